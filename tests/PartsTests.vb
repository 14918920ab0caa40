Imports System.Reflection

''' <summary>The shared parts' rules: database classes, controls and dialogs</summary>
Public Class CommDBTests

    ''' <summary>
    ''' Checks message lookup, the system date and the slip sequence against the test database.
    ''' UI.Reset first empties the customer tables and the record of shown windows, so no earlier
    ''' test leaves rows behind.
    ''' </summary>
    <Fact>
    Public Sub Messages_date_and_slip_numbers_come_from_the_database()
        UI.Run(Sub()
                   UI.Reset()
                   ' A message pair that exists returns True and fills mstrMsg_1 with its text.
                   Assert.True(gobjCommDB.FncGET_MSG(122, 85))
                   Assert.Equal("顧客コード", gobjCommDB.mstrMsg_1)
                   ' A pair with no message returns False and must also empty mstrMsg_1, so a
                   ' caller never reads the text left by the previous lookup.
                   Assert.False(gobjCommDB.FncGET_MSG(1, 1))
                   Assert.Equal("", gobjCommDB.mstrMsg_1)
                   gobjCommDB.pfcGetSysdate()
                   ' The expected value is the database's own local date as a yyyymmdd integer, so
                   ' mintSYSDATE is compared with the server clock and not with the test
                   ' machine's.
                   Assert.Equal(CInt(UI.Sql("SELECT TO_CHAR(LOCALTIMESTAMP, 'YYYYMMDD')::int")), gobjCommDB.mintSYSDATE)
                   gobjCommDB.pfcGetUriitzSEQ_999()
                   ' The first number is kept because the second call overwrites mintUritzSEQ_999.
                   ' The test only proves that two calls in a row differ, not by how much.
                   Dim intFirst As Integer = gobjCommDB.mintUritzSEQ_999
                   gobjCommDB.pfcGetUriitzSEQ_999()
                   Assert.NotEqual(intFirst, gobjCommDB.mintUritzSEQ_999)
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs the same insert twice, first rolled back and then committed, to show that the URTZ row
    ''' and its URTZ_RIREKI history row both belong to the transaction handed over in mtrnOracle.
    ''' </summary>
    <Fact>
    Public Sub Point_history_is_kept_only_when_committed()
        UI.Run(Sub()
                   UI.Reset()
                   ' The order matters. After the rolled-back pass both counts are 0, and after
                   ' the committed pass both are exactly 1. With True first, the rollback pass
                   ' would still count the committed row and expect 0 wrongly.
                   For Each blnCommit In {False, True}
                       Dim objURTZ As New clsURTZ.ClsURTZ With {.mcnnMate = gobjCommDB.mcnnMate, .mintKaisya = 1, .mstrPGMID = "MT1001"}
                       ' ReDim to 1 gives elements 0 and 1; only element 1 is filled and written,
                       ' matching the index passed to subMakeSQL_Insert_T and the history write.
                       ReDim objURTZ.mudtT(1)
                       objURTZ.mudtKey.lngCCD = 900
                       objURTZ.mudtT(1).DecDATA7 = 10
                       ' The transaction is opened on the program's shared connection, the same
                       ' one UI.Sql uses. The counts at 39 and 40 are read only after Commit or
                       ' Rollback has ended it.
                       Dim trn = gobjCommDB.mcnnMate.BeginTransaction()
                       objURTZ.mtrnOracle = trn
                       objURTZ.subMakeSQL_Insert_T(1)
                       Assert.True(objURTZ.FncSQL_Write_Exec())
                       Assert.True(objURTZ.Fnc売上合計履歴_Write_Syori(1, 1))
                       If blnCommit Then trn.Commit() Else trn.Rollback()
                       Assert.Equal(If(blnCommit, 1L, 0L), UI.Sql("SELECT COUNT(*) FROM URTZ"))
                       Assert.Equal(If(blnCommit, 1L, 0L), UI.Sql("SELECT COUNT(*) FROM URTZ_RIREKI"))
                   Next
               End Sub)
    End Sub
End Class

Public Class MasterTests

    ''' <summary>
    ''' Fills every field of the customer record with a distinct value, writes it, clears it and
    ''' reads it back, so any column dropped or swapped by the insert or the read shows up as a
    ''' mismatch.
    ''' </summary>
    <Fact>
    Public Sub A_customer_is_written_read_back_and_changed_field_for_field()
        UI.Run(Sub()
                   UI.Reset()
                   Dim objKmf As New clsKMF.mclsKMF(gobjCommDB)
                   objKmf.sub顧客_Clear_All()
                   Dim udt As clsKMF.mclsKMF.Data = objKmf.mudtKMF(0)
                   ' The structure is boxed first because FieldInfo.SetValue on a value type would
                   ' change only a temporary copy. Setting fields on the boxed object and unboxing
                   ' it at 61 keeps every change.
                   Dim obj As ValueType = udt
                   Dim i As Integer = 0
                   For Each f In GetType(clsKMF.mclsKMF.Data).GetFields()
                       i += 1
                       ' String fields get "値" plus the counter; every other field gets the
                       ' counter converted to its type. For example, a numeric fifth field
                       ' receives 5.
                       f.SetValue(obj, Convert.ChangeType(If(f.FieldType Is GetType(String), "値" & i, CObj(i)), f.FieldType))
                   Next
                   objKmf.mudtKMF(0) = DirectCast(obj, clsKMF.mclsKMF.Data)
                   Assert.True(objKmf.fnc顧客_新規())
                   ' Taken after the insert, so anything fnc顧客_新規 itself sets in the record is
                   ' part of the expected value. Data is a structure, so this is a copy that the
                   ' clear at 64 does not touch.
                   Dim udtWritten = objKmf.mudtKMF(0)
                   objKmf.sub顧客_Clear_All()
                   ' Only the company and customer code are put back, so the read-back starts from
                   ' a cleared record that holds just the key.
                   objKmf.mudtKMF(0).mintKAISYA = udtWritten.mintKAISYA
                   objKmf.mudtKMF(0).mlngCCD = udtWritten.mlngCCD
                   Assert.True(objKmf.fnc顧客_get2())
                   ' Equality on the structure compares field by field, so every field must come
                   ' back exactly as written.
                   Assert.Equal(udtWritten, objKmf.mudtKMF(0))
                   objKmf.mudtKMF(0).mstrNM = "変更後"
                   Assert.True(objKmf.fnc顧客_変更())
                   ' fncKmf_Check2 takes its key from the object's own mintKaisya and mlngCd
                   ' fields, separate from mudtKMF(0), so both are set here.
                   objKmf.mintKaisya = udtWritten.mintKAISYA
                   objKmf.mlngCd = udtWritten.mlngCCD
                   objKmf.fncKmf_Check2()
                   Assert.Equal("変更後", objKmf.mstrKmf_Name)
                   ' Code 1 was never written after the reset. The check must fail and leave the
                   ' name empty rather than keep the previous customer's name.
                   objKmf.mlngCd = 1
                   Assert.False(objKmf.fncKmf_Check2())
                   Assert.Equal("", objKmf.mstrKmf_Name)
                   objKmf.mudtKMF(0).mlngCCD = 1
                   Assert.False(objKmf.fnc顧客_get2())
               End Sub)
    End Sub

    ''' <summary>
    ''' The copy record is first absent, is found after the insert, and after the update its delete
    ''' flag is read straight from the SKMF table.
    ''' </summary>
    <Fact>
    Public Sub The_customer_copy_is_inserted_then_updated()
        UI.Run(Sub()
                   UI.Reset()
                   Dim objSKmf As New clsSKMF.mclsSKMF(gobjCommDB) With {.mintKaisya = 1, .mlngCCD = 5, .mlngCD = 5}
                   objSKmf.mudtSKMF(0) = New clsSKMF.mclsSKMF.Data With {.mintKAISYA = 1, .mlngCCD = 5, .mlngCD = 5, .mstrNM = "複写"}
                   Assert.False(objSKmf.fncSKmf_Check())
                   Assert.True(objSKmf.fncSKMF_新規())
                   Assert.True(objSKmf.fncSKmf_Check())
                   objSKmf.mudtSKMF(0).mintDELFLAG = 1
                   Assert.True(objSKmf.fncSKMF_変更())
                   Assert.Equal(1, UI.Sql("SELECT DEL_FLAG FROM SKMF WHERE KOKYAKU_CD_COMP = 5"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Postal_codes_staff_stores_and_other_names_are_found_or_not()
        UI.Run(Sub()
                   UI.Reset()
                   ' Reset truncates ZIPMF and deletes every SNAME row except MAIN_CD 999, so
                   ' these two inserted rows are the only postal code and the only main-91 name
                   ' the lookups below can find.
                   UI.Sql("INSERT INTO ZIPMF VALUES (1000001, '東京都', '千代田区')")
                   UI.Sql("INSERT INTO SNAME VALUES (1, 91, 3, '会員', 2.5)")
                   gobjZipmf.mudtZIPMF(0).mintCD = 1000001
                   Assert.True(gobjZipmf.fnc郵便番号_get())
                   Assert.Equal("千代田区", gobjZipmf.mudtZIPMF(0).mstrNM2)
                   gobjZipmf.mudtZIPMF(0).mintCD = 1000002
                   Assert.False(gobjZipmf.fnc郵便番号_get())
                   ' Reset keeps only TANTO_CD 1, so staff 1 is found with level 1, while 77 is
                   ' not found and its name is left empty.
                   gobjTanto.mintKAISYA = 1 : gobjTanto.mlngCD = 1
                   Assert.True(gobjTanto.fncTANTO_Check())
                   Assert.Equal(1, gobjTanto.mintLevel)
                   gobjTanto.mlngCD = 77
                   Assert.False(gobjTanto.fncTANTO_Check())
                   Assert.Equal("", gobjTanto.mstrTANTO_Name)
                   ' Store 2 is expected to be absent from the test database, so the check fails
                   ' and clears the store name.
                   gobjTenpo.mintKAISYA = 1 : gobjTenpo.mintCD = 2
                   Assert.False(gobjTenpo.fncTENPO_Check())
                   Assert.Equal("", gobjTenpo.mstrTENPO_Name)
                   gobjSname.mintKaisya = 1 : gobjSname.mintMain = 91 : gobjSname.mlngSub = 3
                   Assert.True(gobjSname.fncSname_Check())
                   Assert.Equal("会員", gobjSname.mstrSname_Name)
                   ' Main code 92 has no rows after the reset, so the same sub code 3 is not
                   ' found.
                   gobjSname.mintMain = 92
                   Assert.False(gobjSname.fncSname_Check())
                   gobjSname.subその他名_Clear_All()
                   ' fncその他名_get reads by the key in mudtSNAME(0), which is why the record is
                   ' cleared and only the key is set before the call.
                   gobjSname.mudtSNAME(0).mintKAISYA = 1 : gobjSname.mudtSNAME(0).mintMAIN = 91 : gobjSname.mudtSNAME(0).mlngSUB = 3
                   Assert.True(gobjSname.fncその他名_get())
                   Assert.Equal(2.5D, gobjSname.mudtSNAME(0).mdecVALUE1)
               End Sub)
    End Sub
End Class

Public Class ControlTests

    ''' <summary>The box left with strText: True when the box takes it</summary>
    Private Shared Function Leave(ByVal txt As NnsTextBox.NnsTextBox, ByVal strText As String) As Boolean
        ' The text is set first and OnLostFocus is then invoked by reflection, because it is
        ' protected, to run the box's leave check without a real focus change.
        txt.Text = strText
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(txt, New Object() {EventArgs.Empty})
        ' UI's timer answers modal windows every 50 ms, so pumping for 100 ms lets a refusal
        ' message be shown, recorded in UI.Shown and closed before the flag is read.
        UI.Pump(100)
        Return Not txt.NnsErrValue
    End Function

    <Fact>
    Public Sub The_leave_check_follows_the_mode()
        UI.Run(Sub()
                   ' NnsExitCheckSh is a shared switch for every box. It is switched off at 171
                   ' and back on at 174, so the tests after it see it restored.
                   NnsTextBox.NnsTextBox.NnsExitCheckSh = True
                   Dim txt As New NnsTextBox.NnsTextBox With {.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値, .NnsMinValue = 0, .NnsMaxValue = 9999, .NnsFormat = "#,##0", .NnsMsg = "範囲外"}
                   ' In number mode with format #,##0, "1234" is shown as "1,234", and that
                   ' formatted text must pass the check again on the next leave.
                   Assert.True(Leave(txt, "1234"), "1234")
                   Assert.Equal("1,234", txt.Text)
                   Assert.True(Leave(txt, "1,234"), "1,234")
                   ' 10000 exceeds NnsMaxValue, and the box's own NnsMsg is the message recorded
                   ' in UI.Shown.
                   Assert.False(Leave(txt, "10000"), "10000")
                   Assert.Contains("範囲外", UI.Shown)
                   ' -1 is below the minimum, 1.5 has a decimal where none is allowed, and "abc"
                   ' is not a number. An empty box is accepted.
                   Assert.False(Leave(txt, "-1"), "-1")
                   Assert.False(Leave(txt, "1.5"), "1.5")
                   Assert.False(Leave(txt, "abc"), "abc")
                   Assert.True(Leave(txt, ""), "")
                   ' With the minimum lowered to -10, minus signs allowed and one decimal place,
                   ' -1.5 passes every limit.
                   txt.NnsMinValue = -10 : txt.Nnsﾏｲﾅｽ = True : txt.NnsDecimal = 1
                   Assert.True(Leave(txt, "-1.5"), "-1.5")
                   ' In date mode, eight digits are reformatted with slashes, and the all-zero
                   ' date is accepted. February 29 of a non-leap year is refused, and so is an
                   ' unpadded slash form.
                   txt.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付 : txt.NnsFormat = "0000/00/00"
                   Assert.True(Leave(txt, "20240229"), "20240229")
                   Assert.Equal("2024/02/29", txt.Text)
                   Assert.True(Leave(txt, "2024/02/29"), "2024/02/29")
                   Assert.True(Leave(txt, "0000/00/00"), "0000/00/00")
                   Assert.False(Leave(txt, "20230229"), "20230229")
                   Assert.False(Leave(txt, "2024/1/1"), "2024/1/1")
                   ' In time mode, "930" is padded to four digits and shown as 09:30. 2460 is
                   ' refused.
                   txt.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.時間 : txt.NnsFormat = "00:00"
                   Assert.True(Leave(txt, "930"), "930")
                   Assert.Equal("09:30", txt.Text)
                   Assert.False(Leave(txt, "2460"), "2460")
                   ' With a 4-byte limit, two full-width characters pass and three are refused, so
                   ' each counts as two bytes.
                   txt.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角 : txt.NnsMaxByte = 4
                   Assert.True(Leave(txt, "あい"), "あい")
                   Assert.False(Leave(txt, "あいう"), "あいう")
                   NnsTextBox.NnsTextBox.NnsExitCheckSh = False
                   ' The flag is cleared by hand so that what Leave returns reflects only this
                   ' leave, not the refusal just before it.
                   txt.NnsErrValue = False
                   Assert.True(Leave(txt, "あいう"), "あいう")
                   NnsTextBox.NnsTextBox.NnsExitCheckSh = True
                   ' The box's own NnsExitCheck off skips the check even while the shared switch
                   ' is on.
                   txt.NnsExitCheck = False
                   Assert.True(Leave(txt, "あいう"), "あいう")
               End Sub)
    End Sub

    <Fact>
    Public Sub Typing_stops_at_the_byte_limit_and_the_allowed_characters()
        UI.Run(Sub()
                   ' "あ" already uses 2 of the 3 bytes, so one more single-byte character fits (3)
                   ' but another full-width one would make 4.
                   Dim txt As New NnsTextBox.NnsTextBox With {.NnsMaxByte = 3, .Text = "あ"}
                   Dim fnc = Function(c As Char)
                                 Dim e As New KeyPressEventArgs(c)
                                 txt.SelectionStart = txt.Text.Length
                                 ' Invoking OnKeyPress only runs the key check and inserts
                                 ' nothing, so Text stays "あ" for every call. The caret is set to
                                 ' the end so the check sees an append.
                                 GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(txt, New Object() {e})
                                 Return e.Handled
                             End Function
                   Assert.False(fnc("a"c))
                   Assert.True(fnc("い"c))
                   ' With NnsOnlyChar set, a letter is refused and a digit passes.
                   txt.NnsOnlyChar = "0123456789"
                   Assert.True(fnc("a"c))
                   Assert.False(fnc("1"c))
               End Sub)
    End Sub

    <Fact>
    Public Sub Function_keys_raise_their_slot_only_when_enabled()
        UI.Run(Sub()
                   Dim pnl As New cntFkeyPanel86.cntFkeyPanel86
                   Dim lst As New List(Of Integer)
                   ' Each raised slot number is collected, so the final assertion checks both
                   ' which keys fire and in what order.
                   AddHandler pnl.cntFkey_Down, Sub(n) lst.Add(n)
                   pnl.mcntFP_Init()
                   pnl.mcntFPintF_FUNC(0) = True
                   pnl.mcntFPintF_FUNC(3) = True
                   pnl.mcntFPintF_FUNC(13) = True
                   pnl.cntsubFP_Disp(1)
                   pnl.cntFkey_Down_Chk(1)
                   pnl.cntFkey_Down_Chk(3)
                   ' Clicking the panel's F3 button is expected to raise the same slot as the F3
                   ' key.
                   GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pnl.Controls.Find("F3", True)(0), New Object() {EventArgs.Empty})
                   pnl.cntsubFP_Disp(2)
                   pnl.cntFkey_Down_Chk(1)
                   pnl.cntFkey_Down_Chk(3)
                   pnl.mcntFPintF_FUNC(0) = False
                   pnl.cntsubFP_Disp(1)
                   pnl.cntFkey_Down_Chk(3)
                   ' Traced: on page 1, F1 raises nothing because slot 1 is off, while F3 and the
                   ' F3 click each raise 3. On page 2, F1 raises 13 (12 + 1) and F3 raises nothing
                   ' because slot 15 is off. With slot 0 off, page 1 F3 raises nothing.
                   Assert.Equal({3, 3, 13}, lst.ToArray())
               End Sub)
    End Sub
End Class

Public Class DialogTests

    <Fact>
    Public Sub The_look_up_lists_the_range_and_Esc_picks_nothing()
        UI.Run(Sub()
                   UI.Reset()
                   ' JobTests2.AddCustomer inserts the three customers after Reset emptied KMF, so
                   ' they are the only ones the dialog can list.
                   For Each lngCd In {100, 200, 300}
                       JobTests2.AddCustomer(lngCd, "顧客" & lngCd)
                   Next
                   Dim frm As New frmMASTER_GET.mfrmMASTER_GET With {.mobjCmn = gobjCommDB, .mintInMaster = 22, .mintInKaisya = 1, .mlngInCond1_From = 150, .mlngInCond1_To = 300}
                   Dim strCodes As String() = Nothing
                   ' The reply runs from UI's timer while the dialog is modal, so the list is read
                   ' while it is open. Pick then selects 300 and sends Enter, which ends
                   ' ShowDialog.
                   UI.Reply(Sub(f)
                                strCodes = Ctl(Of ListView)(f, "lvwList").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                UI.Pick("300")(f)
                            End Sub)
                   frm.ShowDialog()
                   ' The range is 150 to 300 inclusive, so 100 is left out and 200 and 300 are
                   ' listed in code order.
                   Assert.Equal({"200", "300"}, strCodes)
                   Assert.True(frm.mblnOutFlag)
                   Assert.Equal(300L, frm.mlngOutCD)
                   Assert.Equal("顧客300", frm.mstrOutNM)
                   frm = New frmMASTER_GET.mfrmMASTER_GET With {.mobjCmn = gobjCommDB, .mintInMaster = 14, .mintInKaisya = 1, .mlngInCond1_To = 99999}
                   ' Esc alone must close the dialog with mblnOutFlag left False.
                   UI.Reply(Sub(f) UI.KeyOnly(f, Keys.Escape))
                   frm.ShowDialog()
                   Assert.False(frm.mblnOutFlag)
               End Sub)
    End Sub

    <Fact>
    Public Sub The_output_holds_each_customer_and_only_the_enabled_columns()
        UI.Run(Sub()
                   UI.Reset()
                   JobTests2.AddCustomer(100, "山田")
                   JobTests2.AddCustomer(200, "佐藤")
                   ' Moving customer 200 to company 2 leaves 100 as the only customer of company
                   ' 1, so the file holds one data row.
                   UI.Sql("UPDATE KMF SET KAISHA = 2 WHERE KOKYAKU_CD_COMP = 200")
                   Dim blnSlot(60) As Boolean
                   ' Only slots 3 and 4 are enabled, and the header shows they give the code and
                   ' name columns.
                   blnSlot(3) = True : blnSlot(4) = True
                   ' GetTempFileName creates an empty file, so the assertion checks exactly what
                   ' the dialog wrote over it.
                   Dim strFile As String = IO.Path.GetTempFileName()
                   Dim frm As New FrmKMF_Out.mFrmKMF_Out With {.CommDB = gobjCommDB, .mintInKaisya = 1, .mblnIn有効 = blnSlot}
                   UI.Reply(Sub(f)
                                Ctl(Of TextBox)(f, "txtFile").Text = strFile
                                Ctl(Of Button)(f, "cmd実行").PerformClick()
                                ' Closing the form after the click ends ShowDialog so the file can
                                ' be read.
                                f.Close()
                            End Sub)
                   frm.ShowDialog()
                   Assert.Equal({"KOKYAKU_CD_COMP,KOKYAKU_NM", """100"",""山田"""}, IO.File.ReadAllLines(strFile, Text.Encoding.GetEncoding("Shift_JIS")))
                   Dim strMissing As String = IO.Path.Combine(IO.Path.GetTempPath(), "mt1001-none.csv")
                   ' The file is deleted first, so its absence at 276 proves that Esc wrote
                   ' nothing.
                   IO.File.Delete(strMissing)
                   frm = New FrmKMF_Out.mFrmKMF_Out With {.CommDB = gobjCommDB, .mintInKaisya = 1, .mblnIn有効 = blnSlot}
                   UI.Reply(Sub(f)
                                Ctl(Of TextBox)(f, "txtFile").Text = strMissing
                                UI.KeyOnly(f, Keys.Escape)
                            End Sub)
                   frm.ShowDialog()
                   Assert.False(IO.File.Exists(strMissing))
               End Sub)
    End Sub

    <Fact>
    Public Sub The_password_dialog_gives_the_number_typed_or_0_on_Esc()
        UI.Run(Sub()
                   ' The same gobjPassWord form is shown twice. UI's VisibleChanged handler
                   ' forgets it once it is hidden, so the second showing is answered too.
                   UI.Reply(UI.PassWord("4321"))
                   gobjPassWord.ShowDialog()
                   Assert.Equal(4321, gobjPassWord.mintPassWord)
                   UI.Reply(UI.Press(DialogResult.Cancel))
                   gobjPassWord.ShowDialog()
                   Assert.Equal(0, gobjPassWord.mintPassWord)
               End Sub)
    End Sub
End Class
