' Routes keyboard input and footer function keys on the customer maintenance form to their
' actions. KeyDown handles navigation, tab-page switching and check-box toggling, and hands F1–F24
' to the footer panel CntFP, which raises cntFkey_Down back into CntFP_cntFkey_Down. Home opens
' the shared master lookup dialog and writes the chosen code and name back into the field that was
' active. Choosing a staff member through the lookup runs subTANTO_Get, which can ask for a
' password and reopens the lookup on failure. Two form flags link these steps: mblnChk_Cancel
' suppresses the staff check while set, and mblnERR_On makes the next footer call stop early.
#Region "@（参照設定）"
Imports System.Windows.Forms
Imports NnsTextBox
Imports cntHaedPanel
Imports cntFkeyPanel
Imports clsCommDB
Imports FrmKMF_Out
Imports frmMASTER_GET
Imports MT1001.ModMT1001_Main
#End Region

Partial Public Class mFrmMT1001
    Inherits Form

#Region "@（画面処理：キー制御）"
    Private Sub FrmMt1001_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Raised for the whole dispatch and cleared on exit; subTANTO_Get skips its staff lookup
        ' while this flag is set.
        mblnChk_Cancel = True
        If e.KeyCode = Keys.ShiftKey Then
            ' Holding Shift switches the footer to display set 2; KeyUp restores set 1 when Shift
            ' is released.
            CntFP.cntsubFP_Disp(2)
        ElseIf (e.KeyCode >= Keys.F1) And (e.KeyCode <= Keys.F24) Then
            ' Keys.F1 is 112, so subtracting 111 gives the function-key number, e.g. F12 (123)
            ' becomes 12.
            Select Case (e.KeyCode - 111)
                Case 1, 3, 5, 6, 7
                Case Else
                    ' Keys 1, 3, 5, 6 and 7 leave focus where it is; every other key first moves
                    ' focus to the footer panel, so the current field has already lost focus
                    ' before the key's action runs.
                    CntFP.Focus()
            End Select
            CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
        ElseIf e.KeyCode = Keys.Home Then
            Dim intTAG As Integer
            intTAG = CInt(ActiveControl.Tag)
            ' A Home lookup opens only when this field's entry in mudt項目Data has a nonzero
            ' mintHome, which subHome_Key_Down passes on as the master number.
            If mudt項目Data(intTAG).mintHome > 0 Then
                Call subHome_Key_Down(intTAG)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Moves to the previous control in tab order, entering nested containers and wrapping
            ' from the first control round to the last.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.PageUp Then
            txt顧客コード.Focus()
        ElseIf e.KeyCode = Keys.PageDown Then
            ' Selects the control just before the customer code field in tab order, wrapping if
            ' needed.
            Me.SelectNextControl(txt顧客コード, False, True, True, True)
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ' For these check boxes the last-field markers are compared against the Tag; for every
            ' other control they are compared against TabIndex.
            If Me.ActiveControl.Name = "chk買上履歴集計" Or Me.ActiveControl.Name = "chkDM送付" Or _
                Me.ActiveControl.Name = "chkメール送付" Then
                If CInt(Me.ActiveControl.Tag) = mintLastFieldOfMain Then
                    Tab顧客.SelectedIndex = C_属性Tab
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            ElseIf Me.ActiveControl.Name = "chk売掛" Then
                If CInt(Me.ActiveControl.Tag) = mintLastFieldOfKake Then
                    Tab顧客.SelectedIndex = C_その他Tab
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            Else
                ' The last field of each page advances to the next page, cycling main → attributes
                ' → receivables → other → main.
                If Me.ActiveControl.TabIndex = mintLastFieldOfMain Then
                    Tab顧客.SelectedIndex = C_属性Tab
                ElseIf Me.ActiveControl.TabIndex = mintLastFieldOfAttr Then
                    Tab顧客.SelectedIndex = C_売掛Tab
                ElseIf Me.ActiveControl.TabIndex = mintLastFieldOfKake Then
                    Tab顧客.SelectedIndex = C_その他Tab
                ElseIf Me.ActiveControl.TabIndex = mintLastFieldOfEtc Then
                    Tab顧客.SelectedIndex = C_メインTab
                Else
                    If Me.ActiveControl.Name = "txt顧客コード" Then
                        mblnChk_Cancel = False
                        ' The customer code field runs its LostFocus handler directly with the
                        ' cancel flag cleared, so its own code decides where focus goes next.
                        txt顧客コード_LostFocus(Me.ActiveControl, e)
                    Else
                        mblnChk_Cancel = False
                        ' NnsExitCheckSh is held False only while DoEvents processes queued
                        ' messages, then set back to True before focus moves on.
                        NnsTextBox.NnsTextBox.NnsExitCheckSh = False
                        Application.DoEvents()
                        NnsTextBox.NnsTextBox.NnsExitCheckSh = True
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                End If
            End If
            ' Marking Enter/Tab as handled keeps the key from reaching the active control.
            e.Handled = True
        ElseIf e.KeyCode = Keys.Space Then          'ＣＨＥＣＫＢＯＸ用 2004/01/28
            ' Only controls whose names start with "chk" are cast to CheckBox and toggled; Space
            ' on any other control is still marked handled.
            If Mid$(Me.ActiveControl.Name, 1, 3) = "chk" Then
                CType(Me.ActiveControl, System.Windows.Forms.CheckBox).Checked = _
                                Not CType(Me.ActiveControl, System.Windows.Forms.CheckBox).Checked
            End If
            e.Handled = True
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub FrmMt1001_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(1)
        End If
        ' Every KeyUp is marked handled, not only the Shift release.
        e.Handled = True
    End Sub
#End Region

#Region "@（フッター：キー処理）"
    ''' <summary>
    ''' e is the function-key number from the footer; 11 and 13 are also accepted beside the F1–F9
    ''' and F12 actions.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        If e = 1 Then
            '画面閉じる
            Call Close()
        ElseIf e = 3 Then
            ' As in KeyDown, NnsExitCheckSh stays False while pending messages are processed, then
            ' reset to True before the screen is reinitialised.
            NnsTextBox.NnsTextBox.NnsExitCheckSh = False
            Application.DoEvents()
            NnsTextBox.NnsTextBox.NnsExitCheckSh = True
            Call sub画面初期化()
            '顧客コードにカーソル設定
            txt顧客コード.Enabled = True : cmd検索.Enabled = True
            txt顧客コード.Focus()
        ElseIf e = 13 Then
            ' ホームキー処理
            mblnChk_Cancel = True
            ' Key 13 always opens the staff lookup (entry 0) whatever field is active; key 11 uses
            ' the active field's Tag instead.
            Call subHome_Key_Down(0)
        ElseIf e = 5 Then
            ' Keys 5 to 8 pick the processing mode (free, new, change, delete); sub処理区分画面設定 then
            ' recolours the form and focuses the customer code field.
            mint処理区分 = フリー
            Call sub処理区分画面設定()
        ElseIf e = 6 Then
            mint処理区分 = 新規
            Call sub処理区分画面設定()
        ElseIf e = 7 Then
            mint処理区分 = 変更
            Call sub処理区分画面設定()
        ElseIf e = 8 Then
            mint処理区分 = 削除
            Call sub処理区分画面設定()
        ElseIf e = 9 Then
            '************************************************************************
            Dim FrmKMF_Out As New mFrmKMF_Out
            With FrmKMF_Out
                .mintInKaisya = gintIni会社
                .mintInTenpo = gintIni店舗
                .CommDB = gobjCommDB      'パラメータ.CommDB
                .mblnIn有効 = gobjKmf.mbln有効
                ' Opens the KMF_Out dialog for master 22 in mode 1 with the company, store, shared
                ' DB object and valid flag from the INI globals.
                .mintInMaster = 22
                .mintInMode = 1
                mblnChk_Cancel = True
                .ShowDialog()
            End With
            FrmKMF_Out = Nothing
            mblnChk_Cancel = True
            ' If the customer code field is disabled, focus goes to the next control after it in
            ' tab order.
            If txt顧客コード.Enabled Then
                txt顧客コード.Focus()
            Else
                Me.SelectNextControl(txt顧客コード, True, True, True, True)
            End If
            '************************************************************************
        ElseIf e = 11 Then
            ' ホームキー処理
            Call subHome_Key_Down(CInt(Me.ActiveControl.Tag))
        ElseIf e = 17 Then
            Dim FrmMT1001_設定 As New FrmMT1001_設定
            FrmMT1001_設定.ShowDialog()
            FrmMT1001_設定 = Nothing
            Call CntFP.cntsubFP_Disp(1)
        End If
        ' A true flag, as left by a failed staff check, is consumed here and ends the call, so key
        ' 12 executes only while the flag is clear.
        If mblnERR_On = True Then
            mblnERR_On = False
            Exit Sub
        End If
        If e = 12 Then
            ' The screen is reset and focus returned to the customer code field only when fnc実行処理
            ' reports success; on False the entered data stays on screen.
            If fnc実行処理() = True Then
                Call sub画面初期化()
                '顧客コードにカーソル設定
                txt顧客コード.Enabled = True : cmd検索.Enabled = True
                txt顧客コード.Focus()
            End If
        End If
        ' e is passed ByVal, so this assignment does not reach the caller.
        e = 0
    End Sub
    ''' <summary>
    ''' Sets the form and tab-page background colour and the mode label from mint処理区分; a value
    ''' outside the four modes changes neither.
    ''' </summary>
    Private Sub sub処理区分画面設定()
        Select Case mint処理区分
            Case フリー '-----フリー処理
                Call fncChangeBackColor(gcolBフリー)
                lbl処理区分.ForeColor = gcolFフリー : lbl処理区分.Text = gstrフリー処理
            Case 新規 '-----新規処理
                Call fncChangeBackColor(gcolB新規)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF新規 : lbl処理区分.Text = gstr新規処理
            Case 変更 '-----変更処理
                Call fncChangeBackColor(gcolB変更)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF変更 : lbl処理区分.Text = gstr変更処理
            Case 削除 '-----削除処理
                Call fncChangeBackColor(gcolB削除)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF削除 : lbl処理区分.Text = gstr削除処理
        End Select
        ' Focus goes to the customer code field, or to the next control after it when the field is
        ' disabled.
        mblnChk_Cancel = True
        If txt顧客コード.Enabled Then
            txt顧客コード.Focus()
        Else
            Me.SelectNextControl(txt顧客コード, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Applies one colour to the form and all four tab pages; the result is always True.
    ''' </summary>
    Private Function fncChangeBackColor(ByRef colColor As Color) As Boolean
        fncChangeBackColor = True
        Me.BackColor = colColor
        tabメイン.BackColor = colColor
        tab属性.BackColor = colColor
        tab売掛.BackColor = colColor
        tabその他.BackColor = colColor
    End Function

    ' 機能: ホームキーによるジャンプ処理
    Private Sub subHome_Key_Down(ByVal intTag As Integer)
        'SUB領域宣言
        Dim intMASTER As Integer = 0 'マスタ№格納
        Dim objKComF As frmMASTER_GET.mfrmMASTER_GET  '「マスタ呼出し」用

        ' Tag 0 always stands for the staff master; any other Tag picks the field's entry, and its
        ' mintHome becomes the master number the dialog searches.
        intMASTER = mudt項目Data(intTag).mintHome

        objKComF = New frmMASTER_GET.mfrmMASTER_GET

        ' Both search conditions are cleared before the field-specific condition is set, so no
        ' values carry over between lookups.
        With objKComF
            '-----起動パラメータ取得
            .mobjCmn = gobjCommDB     'パラメータ.cnn
            .mcnnMate = gobjCommDB.mcnnMate    'パラメータ.mateCnn
            '----- 「検索」画面パラメータ初期化
            .mblnInCond1_Flag = False : .mstrInCond1_Name = Nothing
            .mlngInCond1_From = 0 : .mlngInCond1_To = 0
            .mblnInCond2_Flag = False : .mstrInCond2_Name = Nothing
            .mlngInCond2_From = 0 : .mlngInCond2_To = 0
            .mintInMaster = intMASTER
            .mintInKaisya = gintIni会社

        End With

        ' Set so validation is suppressed while the dialog takes focus.
        mblnChk_Cancel = True

        ' 検索条件のセット
        If intTag = 0 Then
            '"担当者マスタ"
            objKComF.mstrInCond1_Name = "担当者コード:"
            objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999999999999
        Else
            ' The condition label and code range depend on the active control's name; a field not
            ' listed here opens the lookup with only the master number set and both conditions
            ' cleared.
            Select Case Me.ActiveControl.Name
                Case "txt顧客コード"
                    '"顧客マスタ"
                    objKComF.mstrInCond1_Name = "顧客コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999999999999
                Case "txt履歴コード"
                    '"顧客マスタ"
                    objKComF.mstrInCond1_Name = "履歴コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999999999999
                Case "txt郵便番号"
                    '"郵便番号マスタ"
                    objKComF.mstrInCond1_Name = "郵便番号:"
                    ' Postal codes are searched as plain 7-digit numbers, from 0 to 9999999.
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999999
                Case "txt親番号"
                    '"顧客マスタ"
                    objKComF.mstrInCond1_Name = "顧客コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999999999999
                Case "txt加入店"
                    '"店舗マスタ"
                    objKComF.mstrInCond1_Name = "店舗コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999
                Case "txt担当者"
                    '"担当者マスタ"
                    objKComF.mstrInCond1_Name = "担当者コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999
                Case "txt紹介者"
                    '"顧客マスタ"
                    objKComF.mstrInCond1_Name = "顧客コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999
                Case "txt地区"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 90     '地区
                    objKComF.mstrInCond1_Name = "地区:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 99999
                Case "txt自由１"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 91    '自由
                    ' The free-field labels come from gstrFreeCode indexes 0 to 5, matching free
                    ' fields 1 to 6.
                    objKComF.mstrInCond1_Name = gstrFreeCode(0) & ":"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
                Case "txt自由２"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 92    '自由
                    objKComF.mstrInCond1_Name = gstrFreeCode(1) & ":"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
                Case "txt自由３"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 93    '自由
                    objKComF.mstrInCond1_Name = gstrFreeCode(2) & ":"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
                Case "txt自由４"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 94    '自由
                    objKComF.mstrInCond1_Name = gstrFreeCode(3) & ":"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
                Case "txt自由５"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 95    '自由
                    objKComF.mstrInCond1_Name = gstrFreeCode(4) & ":"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
                Case "txt自由６"
                    '"その他マスタ"
                    objKComF.mintInMasterSub = 96    '自由
                    objKComF.mstrInCond1_Name = gstrFreeCode(5) & ":"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
                Case "txt売掛親コード"
                    '"顧客マスタ"
                    objKComF.mstrInCond1_Name = "顧客コード:"
                    objKComF.mlngInCond1_From = 0 : objKComF.mlngInCond1_To = 9999
            End Select
        End If
        If objKComF.mblnInCond1_Flag Then
            objKComF.Height = 500
            If objKComF.mblnInCond2_Flag Then
                objKComF.Height = 525
            End If
        End If

        mblnChk_Cancel = True
        '"検索"画面 呼び出し
        objKComF.ShowDialog()

        ' Fields change only when the dialog returns a selection; otherwise they keep their
        ' values.
        If objKComF.mblnOutFlag = True Then

            If intTag = 0 Then
                ' A chosen staff member becomes the global staff, is shown in header slot 8 ("#0"
                ' gives 42 → "42"), and is checked by subTANTO_Get with the cancel flag cleared so
                ' the check actually runs.
                glngIni担当者 = objKComF.mlngOutCD
                CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "#0")
                mblnChk_Cancel = False
                Call subTANTO_Get(True)
                Call subFkey_Function()
                CntHP.mcntHP_Disp() : CntFP.cntsubFP_Disp(1)
            Else
                Select Case Me.ActiveControl.Name
                    Case "txt顧客コード"
                        txt顧客コード.Text = Format(objKComF.mlngOutCD, "#0")
                        txt顧客名.Text = fncGet顧客名(objKComF.mlngOutCD)
                        mblnChk_Cancel = False
                        ' Focus passes through the footer first and then lands on the history code
                        ' field rather than the next control in tab order.
                        CntFP.Focus()
                        txt履歴コード.Focus()
                    Case "txt履歴コード"
                        txt履歴コード.Text = Format(objKComF.mlngOutCD, "#0")
                    Case "txt郵便番号"
                        ' The "000-0000" format turns 1234567 into "123-4567".
                        txt郵便番号.Text = Format(objKComF.mlngOutCD, "000-0000")
                        ' Address lines are filled from the lookup only when they are blank, so
                        ' typed addresses are kept.
                        If txt住所１.Text.Trim = Nothing Then
                            txt住所１.Text = objKComF.mstrOutNM.Trim
                        End If
                        If txt住所２.Text.Trim = Nothing Then
                            txt住所２.Text = objKComF.mstrOutNM2.Trim
                        End If
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt親番号"
                        txt親番号.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl親番号名.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt加入店"
                        txt加入店.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl加入店名.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt担当者"
                        txt担当者.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl担当者名.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt紹介者"
                        txt紹介者.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl紹介者名.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt地区"
                        txt地区.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl地区名.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由１"
                        txt自由１.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl自由名１.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由２"
                        txt自由２.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl自由名２.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由３"
                        txt自由３.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl自由名３.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由４"
                        txt自由４.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl自由名４.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由５"
                        txt自由５.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl自由名５.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由６"
                        txt自由６.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl自由名６.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt売掛親コード"
                        txt売掛親コード.Text = Format(objKComF.mlngOutCD, "#0")
                        lbl売掛親名.Text = objKComF.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select
            End If
        Else
            ' Cancelling the staff lookup still refreshes the function-key settings.
            If intTag = 0 Then Call subFkey_Function()
        End If

        objKComF = Nothing

    End Sub
    ''' <summary>
    ''' Resolves the staff code in header slot 8 against the staff master and accepts it through
    ''' subTANTO_OK, asking for a password only when blnCheck is True and the staff member has a
    ''' nonzero password.
    ''' </summary>
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)
        Dim lngTANTO As Long
        Dim blnFound As Boolean
        ' Set first so that any path not reaching subTANTO_OK leaves the error flag raised for
        ' CntFP_cntFkey_Down to consume.
        mblnERR_On = True
        ' While the cancel flag is set the lookup is skipped, but the header is still redrawn and
        ' the flag cleared at the exit label.
        If mblnChk_Cancel = True Then GoTo Exit_subTANTO_Get
        ' Header slot 8 holds the code as text and is converted to Long here.
        lngTANTO = CntHP.mcntHP_NAME(8)

        '担当者マスタ検索
        gobjTanto.mintKAISYA = gintIni会社
        gobjTanto.mlngCD = lngTANTO
        blnFound = gobjTanto.fncTANTO_Check

        If blnFound = True Then
            If blnCheck = False Then
                Call subTANTO_OK(lngTANTO) : GoTo Exit_subTANTO_Get
            End If

            ' A stored password of 0 means none is asked for.
            If gobjTanto.mintPassWord = 0 Then
                Call subTANTO_OK(lngTANTO) : GoTo Exit_subTANTO_Get
            End If
            gobjPassWord.ShowDialog()

            If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                Call subTANTO_OK(lngTANTO)
            Else
                ' On a wrong password, message 32 is shown and the staff lookup reopens; that
                ' lookup calls back into this method, so it repeats until a valid choice or a
                ' cancel.
                Call gobjCommDB.FncGET_MSG(32, 0)
                MsgBox(gobjCommDB.mstrMsg_1)
                mblnERR_On = True
                Call subHome_Key_Down(0)
            End If

        Else
            ' An unknown code shows "担当者未登録" in header slot 9 and reopens the staff lookup.
            CntHP.mcntHP_NAME(9) = "担当者未登録"
            mblnERR_On = True
            Call subHome_Key_Down(0)
        End If

Exit_subTANTO_Get:
        CntHP.mcntHP_Disp()
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Shows the code and name in header slots 8 and 9, updates the global staff code and level,
    ''' clears the error flag, and moves focus to the FAX field or the control after it.
    ''' </summary>
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        '担当者表示、コントロールの設定
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "#0")
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        glngIni担当者 = lngTANTO
        gintIni担当Level = gobjTanto.mintLevel
        '次項目設定
        mblnERR_On = False
        If txtFAX番号.Enabled Then
            txtFAX番号.Focus()
        Else
            Me.SelectNextControl(txtFAX番号, True, True, True, True)
        End If
    End Sub
#End Region

#Region "@（Nnsﾌﾘｶﾞﾅ用）"
    Private Sub txt顧客名_NnsFurigana(ByVal strFurigana As String) Handles txt顧客名.NnsFurigana
        If strFurigana <> "" Then
            ' The reading is converted to katakana, then to narrow (half-width) form, and cut to
            ' 32 characters before being appended; the cut applies to each appended piece, not to
            ' the field's total length.
            txtカナ名.Text &= Strings.Left(StrConv(StrConv(strFurigana, VbStrConv.Katakana, 0), VbStrConv.Narrow, 0), 32)
        Else
            ' An empty reading clears the kana field instead of appending.
            txtカナ名.Text = ""
        End If
    End Sub
#End Region

End Class
