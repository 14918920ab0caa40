''' <summary>One test a job of the program, through the real screen as Sub Main sets it up</summary>
Public Class JobTests

    <Fact>
    Public Sub Start_lays_out_the_screen_and_header()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   Assert.Equal("顧客コード :", Ctl(Of Label)(frm, "lbl顧客コード").Text)
                   Assert.Equal(178, Ctl(Of Control)(frm, "txt顧客コード").Left)
                   Assert.Equal("フリー", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   Dim hp = Ctl(Of cntHaedPanel.cntHeadPanel)(frm, "CntHP")
                   Assert.Equal("本部担当", hp.mcntHP_NAME(9))
                   Assert.True(frm.ContainsFocus)
                   frm.Close()
               End Sub)
    End Sub
End Class

Public Class JobTests2
    ''' <summary>A customer row written straight into the test database</summary>
    Public Shared Sub AddCustomer(ByVal lngCCD As Long, ByVal strName As String, Optional ByVal intPoint As Integer = 0)
        ' The same code fills both KOKYAKU_CD and KOKYAKU_CD_COMP, and the lookups and checks
        ' below select on KOKYAKU_CD_COMP. Dates are yyyymmdd integers, so ADD_YMD 20250401 is the
        ' one the lookup test expects to see as "2025/04/01". DEL_YMD 0 leaves the row undeleted.
        UI.Sql("INSERT INTO KMF (KAISHA, KOKYAKU_CD, KOKYAKU_CD_COMP, KOKYAKU_NM, KOKYAKU_KANA, TEL_NO, POST_NO, ADDRESS1, " &
               "ENTERED_TEMPO_COD, TANTO_SYAIN_NO, ADD_YMD, SEX, KEKKON_ANI, POINT, KAKFLG, GENDO, DEL_YMD, YUKO_YMD) VALUES (1, " &
               lngCCD & ", " & lngCCD & ", '" & strName & "', 'ﾔﾏﾀﾞ', '03-1111-2222', '100-0001', '東京都千代田区', 1, 1, 20250401, 1, 2, " &
               intPoint & ", 0, 50000, 0, 20260401)")
    End Sub

    <Fact>
    Public Sub Lookup_shows_a_found_customer_in_change_mode()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   AddCustomer(500, "山田太郎", 120)
                   UI.Type(frm, "txt顧客コード", "500")
                   Assert.Equal("山田太郎", Ctl(Of Control)(frm, "txt顧客名").Text)
                   Assert.Equal("03-1111-2222", Ctl(Of Control)(frm, "txt電話番号").Text)
                   Assert.Equal("2025/04/01", Ctl(Of Control)(frm, "txt入会日").Text)
                   ' POINT 120 is shown as is, while GENDO 50000 is expected with a thousands
                   ' separator as "50,000".
                   Assert.Equal("120", Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text)
                   Assert.Equal("50,000", Ctl(Of Control)(frm, "txt限度額").Text)
                   Assert.Equal("変更", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Register_writes_the_customer_its_copy_and_point_history()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.FKey(frm, 6)
                   UI.Type(frm, "txt顧客コード", "700")
                   Assert.Equal("新規登録", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   Ctl(Of Control)(frm, "txt顧客名").Text = "鈴木花子"
                   Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text = "300"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal("鈴木花子", UI.Sql("SELECT KOKYAKU_NM FROM KMF WHERE KOKYAKU_CD_COMP = 700"))
                   ' Subtracting 1 and comparing with 0 requires exactly one live SKMF row for the
                   ' new code. For example, a count of 1 gives 0 and passes, and a count of 2
                   ' gives 1 and fails.
                   Assert.Equal(0L, UI.Sql("SELECT COUNT(*) FROM SKMF WHERE KOKYAKU_CD_COMP = 700 AND DEL_FLAG = 0") - 1)
                   ' A new customer entered with 300 points gets 300 in URTZ.DATA7.
                   Assert.Equal(300D, UI.Sql("SELECT DATA7 FROM URTZ WHERE CCD = 700"))
                   Assert.StartsWith("顧客を登録しました : 700", Ctl(Of cntFkeyPanel.cntFkeyPanel)(frm, "CntFP").mcntFPstrMsg)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Change_updates_the_customer_and_writes_the_point_change()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   AddCustomer(501, "山田太郎", 100)
                   UI.Type(frm, "txt顧客コード", "501")
                   Ctl(Of Control)(frm, "txt顧客名").Text = "山田次郎"
                   Ctl(Of Control)(frm, "txt最終ﾎﾟｲﾝﾄ").Text = "150"
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal("山田次郎", UI.Sql("SELECT KOKYAKU_NM FROM KMF WHERE KOKYAKU_CD_COMP = 501"))
                   Assert.Equal("山田次郎", UI.Sql("SELECT KOKYAKU_NM FROM SKMF WHERE KOKYAKU_CD_COMP = 501"))
                   ' The change test goes from 100 points to 150 and expects DATA7 to hold 50, so
                   ' the history row records the difference and not the new total.
                   Assert.Equal(50D, UI.Sql("SELECT DATA7 FROM URTZ WHERE CCD = 501"))
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_stamps_the_deletion_date_and_keeps_the_row()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   AddCustomer(502, "佐藤一郎")
                   UI.FKey(frm, 8)
                   UI.Type(frm, "txt顧客コード", "502")
                   UI.Reply(UI.Press(DialogResult.Yes))
                   UI.FKey(frm, 12)
                   Assert.Equal(CInt(gobjCommDB.mintSYSDATE), UI.Sql("SELECT DEL_YMD FROM KMF WHERE KOKYAKU_CD_COMP = 502"))
                   Assert.Equal(1, UI.Sql("SELECT DEL_FLAG FROM SKMF WHERE KOKYAKU_CD_COMP = 502"))
                   frm.Close()
               End Sub)
    End Sub
End Class

Public Class JobTests3

    <Fact>
    Public Sub Mode_keys_colour_the_screen_F3_clears_and_F1_closes()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.FKey(frm, 6)
                   Assert.Equal(gcolB新規, frm.BackColor)
                   Assert.Equal("新規登録", Ctl(Of Label)(frm, "lbl処理区分").Text)
                   UI.FKey(frm, 8)
                   Assert.Equal(gcolF削除, Ctl(Of Label)(frm, "lbl処理区分").ForeColor)
                   UI.FKey(frm, 5)
                   JobTests2.AddCustomer(510, "山田太郎")
                   UI.Type(frm, "txt顧客コード", "510")
                   UI.FKey(frm, 3)
                   Assert.Equal("", Ctl(Of Control)(frm, "txt顧客名").Text)
                   Assert.True(Ctl(Of Control)(frm, "txt顧客コード").Enabled)
                   UI.FKey(frm, 1)
                   Assert.True(frm.IsDisposed OrElse Not frm.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Lookup_dialog_fills_the_field_and_its_name()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   ' Two SNAME rows share their first columns and differ in code and name, so
                   ' picking 7 must show 南地区 and not 北地区.
                   UI.Sql("INSERT INTO SNAME VALUES (1, 90, 5, '北地区', 0), (1, 90, 7, '南地区', 0)")
                   UI.Sql("INSERT INTO ZIPMF VALUES (1000001, '東京都千代田区', '千代田')")
                   JobTests2.AddCustomer(530, "山田太郎")
                   UI.Reply(UI.Pick("530"))
                   UI.FKey(frm, 11)
                   Assert.Equal("530", Ctl(Of Control)(frm, "txt顧客コード").Text)
                   Assert.Equal("山田太郎", Ctl(Of Control)(frm, "txt顧客名").Text)
                   UI.FKey(frm, 3)
                   UI.Type(frm, "txt顧客コード", "800")
                   Ctl(Of Control)(frm, "txt郵便番号").Focus()
                   UI.Reply(UI.Pick("1000001"))
                   UI.Key(frm, Keys.Home)
                   ' The postal code picked as 1000001 is displayed as "100-0001", with a hyphen
                   ' after the third digit.
                   Assert.Equal("100-0001", Ctl(Of Control)(frm, "txt郵便番号").Text)
                   Assert.Equal("東京都千代田区", Ctl(Of Control)(frm, "txt住所１").Text)
                   ' The district field is on the second tab, so index 1 is selected before that
                   ' field can take focus.
                   Ctl(Of TabControl)(frm, "Tab顧客").SelectedIndex = 1
                   Ctl(Of Control)(frm, "txt地区").Focus()
                   UI.Reply(UI.Pick("7"))
                   UI.Key(frm, Keys.Home)
                   Assert.Equal("7", Ctl(Of Control)(frm, "txt地区").Text)
                   Assert.Equal("南地区", Ctl(Of Label)(frm, "lbl地区名").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Leaving_a_field_checks_it_and_fills_names()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Sql("INSERT INTO ZIPMF VALUES (1500001, '東京都渋谷区', '神宮前')")
                   UI.Type(frm, "txt顧客コード", "801")
                   UI.Type(frm, "txt郵便番号", "1500001")
                   Assert.Equal("東京都渋谷区", Ctl(Of Control)(frm, "txt住所１").Text)
                   Assert.Equal("神宮前", Ctl(Of Control)(frm, "txt住所２").Text)
                   UI.Type(frm, "txt親番号", "999")
                   ' Parent number 999 matches no customer, so the name label reads 顧客未登録 and
                   ' focus stays in the parent field. Entering 0 afterwards lets the test move on.
                   Assert.Equal("顧客未登録", Ctl(Of Label)(frm, "lbl親番号名").Text)
                   Assert.True(Ctl(Of Control)(frm, "txt親番号").Focused)
                   UI.Type(frm, "txt親番号", "0")
                   UI.Type(frm, "txt入会日", "20240229")
                   ' The leap-day entry date 20240229 is expected to give 2025/02/28 as the valid
                   ' date, because 2025 has no 29 February.
                   Assert.Equal("2025/02/28", Ctl(Of Control)(frm, "txt有効日").Text)
                   ' 20241301 has month 13, so it must raise the date message and leave the
                   ' previous valid date in place.
                   UI.Type(frm, "txt入会日", "20241301")
                   Assert.Contains("入力は日付です。", UI.Shown)
                   Assert.Equal("2025/02/28", Ctl(Of Control)(frm, "txt有効日").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Kana_typed_into_the_name_becomes_its_reading()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Type(frm, "txt顧客コード", "802")
                   Dim txt = Ctl(Of Control)(frm, "txt顧客名")
                   txt.Focus()
                   UI.Pump(100)
                   txt.Text = "やまだ"
                   Assert.Equal("ﾔﾏﾀﾞ", Ctl(Of Control)(frm, "txtカナ名").Text)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Staff_sign_in_checks_the_password_and_shows_the_staff()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Sql("INSERT INTO TANTO VALUES (1, 2, '田中', 1234, 1)")
                   UI.Reply(UI.Pick("2"), UI.PassWord("1234"))
                   UI.FKey(frm, 13)
                   Dim hp = Ctl(Of cntHaedPanel.cntHeadPanel)(frm, "CntHP")
                   Assert.Equal("2", hp.mcntHP_NAME(8))
                   Assert.Equal("田中", hp.mcntHP_NAME(9))
                   Assert.Equal(2L, glngIni担当者)
                   ' After the password is reset to 0, the second sign-in with staff 1 asserts
                   ' nothing. It only has to finish without an exception.
                   UI.Sql("UPDATE TANTO SET PASSWORD = 0 WHERE TANTO_CD = 2")
                   UI.Reply(UI.Pick("1"))
                   UI.FKey(frm, 13)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_open_behind_the_supervisor_password()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Reply(UI.PassWord("1111"))
                   UI.FKey(frm, 17)
                   Assert.Contains("パスワードが違います。処理を終了します。", UI.Shown)
                   Assert.False(Application.OpenForms.OfType(Of FrmMT1001_設定).Any(Function(f) f.Visible))
                   Dim blnOpen, blnClosed, blnByF1 As Boolean
                   ' With 9999 the settings form must open. blnByF1 records whether F1 alone
                   ' raised FormClosing, and the test closes the form itself only when F1 did not.
                   UI.Reply(UI.PassWord("9999"), Sub(f)
                                                     blnOpen = TypeOf f Is FrmMT1001_設定
                                                     AddHandler f.FormClosing, Sub() blnClosed = True
                                                     UI.KeyIn(f, Keys.F1)
                                                     blnByF1 = blnClosed
                                                     If Not blnByF1 Then f.Close()
                                                 End Sub)
                   UI.FKey(frm, 17)
                   Assert.True(blnOpen)
                   Assert.True(blnByF1)
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Output_writes_the_customer_master_to_a_file()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   JobTests2.AddCustomer(520, "山田太郎")
                   JobTests2.AddCustomer(521, "佐藤花子")
                   Dim strFile As String = IO.Path.GetTempFileName()
                   UI.Reply(Sub(f)
                                Ctl(Of TextBox)(f, "txtFile").Text = strFile
                                Ctl(Of Button)(f, "cmd実行").PerformClick()
                                f.Close()
                            End Sub)
                   UI.FKey(frm, 9)
                   Dim strLines = IO.File.ReadAllLines(strFile, Text.Encoding.GetEncoding("Shift_JIS"))
                   ' Two customers give three lines, so the file has one line before the data plus
                   ' one per customer. The second customer is quoted on the last line.
                   Assert.Equal(3, strLines.Length)
                   Assert.Contains("""佐藤花子""", strLines(2))
                   frm.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Keys_move_between_fields_and_tabs()
        UI.Run(Sub()
                   Dim frm = UI.Open()
                   UI.Type(frm, "txt顧客コード", "803")
                   UI.Type(frm, "txt履歴コード", "803")
                   Assert.True(Ctl(Of Control)(frm, "txt顧客名").Focused)
                   UI.Type(frm, "txt備考", "")
                   Assert.Equal(1, Ctl(Of TabControl)(frm, "Tab顧客").SelectedIndex)
                   Ctl(Of TabControl)(frm, "Tab顧客").SelectedIndex = 2
                   Dim chk = Ctl(Of CheckBox)(frm, "chk売掛")
                   chk.Focus()
                   UI.Key(frm, Keys.Space)
                   Assert.True(chk.Checked)
                   Dim e As New KeyPressEventArgs("a"c)
                   Dim tel = Ctl(Of TextBox)(frm, "txt電話番号")
                   ' OnKeyPress is protected, so it is invoked through reflection. Handled set to
                   ' True means the phone field rejects the letter "a".
                   GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tel, New Object() {e})
                   Assert.True(e.Handled)
                   frm.Close()
               End Sub)
    End Sub
End Class
