' Maintains one customer master record on a tabbed form. Leaving the customer-code box reads the
' record into gobjKmf.mudtKMF(0) through fnc顧客_get2. sub顧客読込_OK or sub顧客読込_NG then sets the mode
' in mint処理区分, unlocks the tabs and sets the function keys, and sub顧客内容表示 copies the record into
' the fields. fnc実行処理 later asks for confirmation, re-reads the same key and calls the register,
' change or delete routine, then posts the result to CntFP. mblnChk_Cancel is a shared flag that
' is set True before focus moves the code makes itself; txt顧客コード_LostFocus runs its check only
' while the flag is False and sets it back to False when it ends.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient
Imports MT1001.ModMT1001_Main

Partial Public Class mFrmMT1001
    Inherits System.Windows.Forms.Form

#Region "顧客マスター処理"

    '
    'Function fnc実行処理() As Boolean
    '
    ' 機能      : ﾃﾞｰﾀ処理実行処理
    '
    ' 返り値    :
    '
    ' 機能説明  : 各処理を実行する
    '
    ' 備考      :
    '
    Private Function fnc実行処理() As Boolean

        ' Ret records whether a record with the current key exists, so that each mode can reject
        ' the wrong case before anything is written.
        Dim Ret As Boolean
        Dim ans As System.Windows.Forms.DialogResult
        Dim msg As String = ""

        '処理の確認をするかを判定
        If gblnIni実行chk = True Then
            ' Confirmation is asked only when gblnIni実行chk is on. The message number depends on
            ' the mode: 11 for register, 12 for change, 13 for delete. In any other mode msg keeps
            ' its initial value.
            Select Case mint処理区分

                Case 新規
                    '登録確認
                    gobjCommDB.FncGET_MSG(11, 0)
                    msg = gobjCommDB.mstrMsg_1

                Case 変更
                    '変更確認
                    gobjCommDB.FncGET_MSG(12, 0)
                    msg = gobjCommDB.mstrMsg_1

                Case 削除
                    '削除確認
                    gobjCommDB.FncGET_MSG(13, 0)
                    msg = gobjCommDB.mstrMsg_1

            End Select

            '処理確認メッセージを表示
            ans = MessageBox.Show(msg, "確認", MessageBoxButtons.YesNo)

            ' Answering No returns False before any database read, so nothing is written and no
            ' result message is posted.
            If ans = Windows.Forms.DialogResult.No Then
                '処理を中止する場合は、終了

                fnc実行処理 = False
                Exit Function

            End If

        End If

        Dim msg1 As String

        '顧客マスタ情報をセットする
        With gobjKmf.mudtKMF(0)
            ' Builds the key in element 0 without a ReDim, so element 0 must already exist;
            ' txt顧客コード_LostFocus creates it. Val reads the leading digits only, so "12a" gives 12.
            .mintKAISYA = gintIni会社
            .mintTENPO = gintIni処理店舗
            .mlngCCD = Val(txt顧客コード.Text)
            .mlngCD = Val(txt履歴コード.Text)
        End With

        '顧客マスタデータが既に存在するかを判定
        Ret = gobjKmf.fnc顧客_get2()

        '新規登録処理の場合
        If mint処理区分 = 新規 Then
            ' In register mode an existing record is an error. Message 122/85 is wrapped around
            ' the code and message 41 is appended, and the function returns False without writing.
            If Ret = True Then

                gobjCommDB.FncGET_MSG(122, 85)
                msg1 = gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

                gobjCommDB.FncGET_MSG(41, 0)
                MsgBox(msg1 & vbCrLf & vbCrLf & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")

                fnc実行処理 = False

                '新規登録の場合
            Else
                fnc実行処理 = fnc新規登録処理()
            End If

            '処理が新規登録処理以外の場合
        Else
            ' In change or delete mode a missing record is an error, shown with messages 122/86
            ' and 42.
            If Ret = False Then
                gobjCommDB.FncGET_MSG(122, 86)
                msg1 = gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

                gobjCommDB.FncGET_MSG(42, 0)
                MsgBox(msg1 & vbCrLf & vbCrLf & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")

                fnc実行処理 = False

                '変更処理の場合
            Else
                ' Every mode that is neither 新規 nor 変更 and reaches this point goes to fnc削除処理.
                If mint処理区分 = 変更 Then
                    fnc実行処理 = fnc変更処理()

                    '変更処理以外の場合
                Else
                    '削除処理
                    fnc実行処理 = fnc削除処理()

                End If
            End If
        End If

        ' Reads the function's own return value. On success the footer text becomes msg_1 & " : "
        ' & code & msg_2 with the per-mode message 81, 82 or 83; for code 1234 the middle part is
        ' " : 1234". On failure only message 89 is stored, and cntsubFP_Disp is not called in this
        ' branch.
        If fnc実行処理 = True Then
            Select Case mint処理区分

                Case 新規
                    gobjCommDB.FncGET_MSG(122, 81)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

                Case 変更
                    gobjCommDB.FncGET_MSG(122, 82)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

                Case 削除
                    gobjCommDB.FncGET_MSG(122, 83)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

            End Select
            CntFP.cntsubFP_Disp(5)
        Else

            gobjCommDB.FncGET_MSG(122, 89)
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

        End If

    End Function

    ''' <summary>
    ''' Runs when a tab is chosen. It moves focus onto the new tab, and it sends the user back to
    ''' the main tab when the current mode has no fields on the chosen tab.
    ''' </summary>
    Private Sub Tab顧客_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tab顧客.Selected
        Dim ii As Integer
        Dim tabNo As Integer
        '------------------------------------------------------------------------------------------------------------------------------------------------------
        tabNo = Tab顧客.SelectedIndex

        Select Case tabNo
            Case C_メインTab
                ' The loop only checks that at least one enabled field with a text box exists from
                ' C_履歴 upward. SelectNextControl moves on from the active control, not from
                ' cntTextBox(ii).
                For ii = C_履歴 To mintMax_項目
                    If mbln有効(ii) = True Then
                        If Not cntTextBox(ii) Is Nothing Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            Exit For
                        End If
                    End If
                Next ii

            Case C_属性Tab
                ' A value of zero in mintLastFieldOfAttr means the mode has no attribute fields.
                ' The flag is set before the message box and again before the tab is switched
                ' back, because each of these moves focus. Setting SelectedIndex raises this
                ' handler again for the main tab.
                If mintLastFieldOfAttr = 0 Then
                    mblnChk_Cancel = True
                    gobjCommDB.FncGET_MSG(92, 0)
                    '現在の処理では属性項目が選択できません
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    mblnChk_Cancel = True
                    Tab顧客.SelectedIndex = C_メインTab
                    Exit Sub
                End If
                For ii = C_生年月日 To mintMax_項目
                    If mbln有効(ii) = True Then
                        If Not cntTextBox(ii) Is Nothing Then
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            Exit For
                        End If
                    End If
                Next ii

            Case C_売掛Tab
                If mintLastFieldOfKake = 0 Then
                    mblnChk_Cancel = True
                    gobjCommDB.FncGET_MSG(92, 0)
                    '現在の処理では売掛項目が選択できません
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    mblnChk_Cancel = True
                    Tab顧客.SelectedIndex = C_メインTab
                    Exit Sub
                End If
                ' Unlike the main and attribute branches, this loop does not check that
                ' cntTextBox(ii) exists; it only tests mbln有効.
                For ii = C_売掛 To mintMax_項目
                    If mbln有効(ii) = True Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Exit For
                    End If
                Next ii

            Case C_その他Tab
                If mintLastFieldOfEtc = 0 Then
                    mblnChk_Cancel = True
                    gobjCommDB.FncGET_MSG(92, 0)
                    '現在の処理ではその他項目が選択できません
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    mblnChk_Cancel = True
                    Tab顧客.SelectedIndex = C_メインTab
                    Exit Sub
                End If
                ' Same pattern for the other-items tab, starting from C_売価区分.
                For ii = C_売価区分 To mintMax_項目
                    If mbln有効(ii) = True Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Exit For
                    End If
                Next ii
        End Select
    End Sub

    ''' <summary>
    ''' Passes the Tag of whatever control is active when the button is clicked to subHome_Key_Down.
    ''' </summary>
    Private Sub cmd検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd検索.Click
        '顧客検索ボタンを押された時
        subHome_Key_Down(Me.ActiveControl.Tag)

    End Sub

    ''' <summary>
    ''' Owner-draw handler for the tab headers. The chosen tab gets red text and the others get gray
    ''' text on white, with the text centered in each header.
    ''' </summary>
    Public Sub TabCon_Draw(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Tab顧客.DrawItem


        Dim myBrush As System.Drawing.Brush
        Dim myControl As System.Windows.Forms.TabControl
        Dim myText As String
        Dim sformat As StringFormat
        Dim blnExitCheck As Boolean = NnsTextBox.NnsTextBox.NnsExitCheckSh

        myControl = CType(sender, System.Windows.Forms.TabControl)
        myText = myControl.TabPages.Item(e.Index).Text

        sformat = New StringFormat

        ' The exit check on NnsTextBox is shared and stays off while the tab is painted. It is set
        ' back to what it was before at the end.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = False

        sformat.Alignment = StringAlignment.Center
        sformat.LineAlignment = StringAlignment.Center

        'アイテムが選択された状態であるか調べる
        If (e.State = DrawItemState.Selected) Then
            'アイテムが選択されている
            myBrush = System.Drawing.Brushes.Red
            ' A transparent fill paints nothing, so the chosen tab keeps the background the
            ' control drew. Unselected tabs are filled white.
            e.Graphics.FillRectangle(System.Drawing.Brushes.Transparent, e.Bounds)
        Else
            'アイテムが選択されていない
            myBrush = System.Drawing.Brushes.Gray
            e.Graphics.FillRectangle(System.Drawing.Brushes.White, e.Bounds)
        End If

        e.Graphics.DrawString(myText, e.Font, myBrush, e.Bounds, sformat)
        ' The StringFormat is disposed once the text is drawn; it is created again for each tab
        ' that is painted.
        sformat.Dispose()

        NnsTextBox.NnsTextBox.NnsExitCheckSh = blnExitCheck


    End Sub

    'マウスでFkeyボタンが押された時の処理
    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse

        ' For F1, F3, F5, F6 and F7, e is copied into mblnChk_Cancel and its opposite into the
        ' shared exit check. While e is True, the code box's LostFocus check and the NnsTextBox
        ' exit check are both skipped. Other keys are ignored here.
        Select Case intI
            Case 1, 3, 5, 6, 7 'F1　登録 　F3　終了,F5 クリア,F6 変更,F7 削除
                mblnChk_Cancel = e
                NnsTextBox.NnsTextBox.NnsExitCheckSh = Not e
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Each lookup helper sets the key fields on a shared global object, calls its check method and
    ''' returns the name property. A later call therefore replaces the key fields left by an earlier
    ''' one.
    ''' </summary>
    Private Function fncGetTenpoName(ByRef inTenpo As Integer) As String
        gobjTenpo.mintKAISYA = gintIni会社
        gobjTenpo.mintCD = inTenpo
        gobjTenpo.fncTENPO_Check()
        Return gobjTenpo.mstrTENPO_Name
    End Function

    Private Function fncGet顧客名(ByRef inCd As Long) As String

        gobjKmf.mintKaisya = gintIni会社
        gobjKmf.mlngCd = inCd
        gobjKmf.fncKmf_Check2()
        Return gobjKmf.mstrKmf_Name

    End Function
    ''' <summary>
    ''' A sub key of 0 returns Nothing without any lookup. MainKey picks the code category:
    ''' sub顧客内容表示 uses 90 for district and 91 to 96 for the six free fields.
    ''' </summary>
    Private Function fncGetSName(ByVal MainKey As Integer, ByVal SubKey As Integer) As String
        If SubKey = 0 Then Return Nothing

        gobjSname.mintKaisya = gintIni会社
        gobjSname.mintMain = MainKey
        gobjSname.mlngSub = SubKey
        gobjSname.fncSname_Check()
        Return gobjSname.mstrSname_Name

    End Function

    Private Function fncGetTantoName(ByVal lngTanto As Long) As String

        gobjTanto.mintKAISYA = gintIni会社
        gobjTanto.mlngCD = lngTanto
        gobjTanto.fncTANTO_Check()
        Return gobjTanto.mstrTANTO_Name

    End Function


    Private Sub txt顧客コード_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt顧客コード.KeyDown
        ' Enter moves focus to CntFP, which fires txt顧客コード_LostFocus and so starts the customer
        ' read.
        If e.KeyCode = Keys.Enter Then
            CntFP.Focus()
        End If
    End Sub

    Private Sub txt顧客コード_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客コード.LostFocus
        Dim lngCCd As Long
        Dim lngCd As Long
        Dim intTenpo As Integer
        Dim blnRet As Boolean

        ' mblnERR_On is cleared here and set True again on each error path, so it describes only
        ' this pass.
        mblnERR_On = False

        ' mconCONTROL stores the control that now has focus, that is, the one focus is moving to.
        mconCONTROL = Me.ActiveControl
        '中止ボタンを押した時は処理を行わない
        'エラーチェック
        If mblnChk_Cancel = False And txt顧客コード.NnsErrValue = False Then

            ' A blank code puts focus back in the box and flags an error. The flag is set first so
            ' that giving focus back does not run this check again.
            If txt顧客コード.Text = Nothing Then
                mblnChk_Cancel = True
                txt顧客コード.Focus()
                mblnERR_On = True

            ElseIf CInt(txt顧客コード.Text) <> 0 Then

                '前の店舗番号を保存する
                intTenpo = gintIni処理店舗
                ' A code of 0 skips the read completely but still reaches the flag resets at the
                ' end. Before the read, intTenpo takes the processing store held in gintIni処理店舗.
                lngCCd = Val(txt顧客コード.Text)
                lngCd = Val(txt履歴コード.Text)

                ' ReDim leaves exactly one new element, so no field from a previously read
                ' customer is carried into this read.
                ReDim gobjKmf.mudtKMF(0)
                With gobjKmf.mudtKMF(0)
                    .mintKAISYA = gintIni会社
                    .mintTENPO = intTenpo
                    .mlngCCD = lngCCd
                    .mlngCD = lngCd
                End With

                '顧客テーブルデータ読込
                blnRet = gobjKmf.fnc顧客_get2()

                If blnRet = True Then
                    sub顧客読込_OK(lngCCd)
                Else
                    sub顧客読込_NG(lngCCd)
                End If
            End If
        End If

        ' These run on every path, including a blank code and an active cancel flag. As a result
        ' the next LostFocus always performs its check unless the flag is set again.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Handles a found record. Free mode becomes change mode. Register mode rejects the code: it
    ''' shows a message, clears the box and returns with focus back on it. Change and delete modes
    ''' go on unchanged.
    ''' </summary>
    Private Sub sub顧客読込_OK(ByVal lngCCd As Long)
        'キーが存在した時

        txt顧客名.Text = gobjKmf.mudtKMF(0).mstrNM

        '項目へデータセット
        sub顧客内容表示()


        Select Case mint処理区分
            Case フリー
                mint処理区分 = 変更        'データがある場合、変更モードへ

            Case 新規
                gobjCommDB.FncGET_MSG(122, 85)
                mblnChk_Cancel = True

                MsgBox(gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, " #0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "注意")
                txt顧客コード.Text = Nothing
                mblnChk_Cancel = True
                txt顧客コード.Focus()
                mblnERR_On = True
                Return

        End Select

        '処理区分により各項目の初期設定
        sub処理区分画面設定()

        ' The cancel flag is set again before each step that moves focus: disabling the code box,
        ' focusing the tab, and moving past the history box.
        mblnChk_Cancel = True
        '処理区分反映
        'コード入力不可
        txt顧客コード.Enabled = False
        txt顧客コード.SelectionLength = 0

        '顧客検索不可
        cmd検索.Enabled = False


        Tab顧客.Enabled = True
        Tab顧客.SelectedIndex = C_メインTab

        Tab顧客.Focus()

        mblnChk_Cancel = True
        '履歴番号へ移動
        txt履歴コード.Enabled = False
        ' DoEvents lets pending focus and paint messages run after the history box is disabled and
        ' before focus moves on past it.
        Call System.Windows.Forms.Application.DoEvents()
        mblnChk_Cancel = True
        Me.SelectNextControl(txt履歴コード, True, True, True, True)

        '処理区分により各項目の初期設定
        sub処理区分画面設定()

        '変更時Fkey Enable/Disable 設定
        '1 登録
        '3 終了
        '5 クリア
        '6 変更
        '7 削除
        '8 検索
        '9 検索解除
        '11 該当データ削除
        '13 Notes送付履歴
        Fkey(1) = False
        ' For an existing record, keys 3, 7, 8, 9 and 12 are on and the rest are off.
        ' subFkey_Function applies the array to the key panel.
        Fkey(3) = True
        Fkey(5) = False
        Fkey(6) = False
        Fkey(7) = True
        Fkey(8) = True
        Fkey(9) = True
        Fkey(11) = False
        Fkey(12) = True
        Fkey(13) = False
        Fkey(17) = False

        subFkey_Function()

        'ファンクションメッセージ
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

    End Sub

    ''' <summary>
    ''' Handles a missing record. Free mode becomes register mode and register mode stays as it is.
    ''' Any other mode shows message 122/86 with the code, clears the box and returns.
    ''' </summary>
    Private Sub sub顧客読込_NG(ByVal lngCCd As Long)


        Select Case mint処理区分
            Case フリー
                '顧客テーブルにデータがない時
                mint処理区分 = 新規        'データがない場合、登録モードへ

            Case 新規


            Case Else
                gobjCommDB.FncGET_MSG(122, 86)
                mblnChk_Cancel = True
                MsgBox(gobjCommDB.mstrMsg_1 & Format(lngCCd, " #0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "注意")

                txt顧客コード.Text = Nothing
                mblnChk_Cancel = True
                txt顧客コード.Focus()
                mblnERR_On = True
                Return
        End Select

        'データがない時のデフォルト値セット
        Call subSetDefault()

        ' subSetDefault fills the default values before the form is unlocked for entry.
        mblnChk_Cancel = True

        'コード入力不可
        txt顧客コード.Enabled = False
        txt顧客コード.SelectionLength = 0

        '顧客検索不可
        cmd検索.Enabled = False


        Tab顧客.Enabled = True
        Tab顧客.SelectedIndex = C_メインTab

        mblnChk_Cancel = True
        '履歴番号へ移動
        txt履歴コード.Enabled = True

        Tab顧客.Focus()
        ' Unlike the found-record path, the history box stays enabled and receives focus, so a
        ' history code can be entered for the new record.
        txt履歴コード.Focus()

        '処理区分により各項目の初期設定
        sub処理区分画面設定()

        '新規時Fkey Enable/Disable 設定

        '1 登録
        '3 終了
        '5 クリア
        '6 変更
        '7 削除
        '8 検索
        '9 検索解除
        '11 該当データ削除
        '13 Notes送付履歴
        Fkey(1) = False
        ' For a new record only keys 3 and 12 are on.
        Fkey(3) = True
        Fkey(5) = False
        Fkey(6) = False
        Fkey(7) = False
        Fkey(8) = False
        Fkey(9) = False
        Fkey(11) = False
        Fkey(12) = True
        Fkey(13) = False
        Fkey(17) = False

        subFkey_Function()

        'ファンクションメッセージ
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

    End Sub

    ''' <summary>
    ''' Copies the record in element 0 into every tab. Eight-digit numbers shown with "0000/00/00"
    ''' come out as 12345678 → "1234/56/78". The time field uses "00:00", so 930 gives "09:30".
    ''' </summary>
    Private Sub sub顧客内容表示()
        With gobjKmf
            txt登録日.Text = Format(.mudtKMF(0).mintSETDATE, "0000/00/00")
            txt最終買上日.Text = Format(.mudtKMF(0).mintUDATE, "0000/00/00")
            txt削除日.Text = Format(.mudtKMF(0).mintDELDATE, "0000/00/00")

            txt履歴コード.Text = Format(.mudtKMF(0).mlngCD, "#0")
            txt顧客名.Text = .mudtKMF(0).mstrNM.Trim
            txtカナ名.Text = .mudtKMF(0).mstrKANA.Trim
            txt電話番号.Text = .mudtKMF(0).mstrTEL.Trim
            txtFAX番号.Text = .mudtKMF(0).mstrFAX.Trim
            txt携帯番号.Text = .mudtKMF(0).mstrKEITAI.Trim
            txtメールアドレス.Text = .mudtKMF(0).mstrMAIL.Trim
            txtメールアドレス１.Text = .mudtKMF(0).mstrMAIL1.Trim
            txt郵便番号.Text = .mudtKMF(0).mstrZIPCD.Trim
            txt住所１.Text = .mudtKMF(0).mstrADDR1.Trim
            txt住所２.Text = .mudtKMF(0).mstrADDR2.Trim
            txt住所３.Text = .mudtKMF(0).mstrADDR3.Trim
            txt親番号.Text = Format(.mudtKMF(0).mlngOYACD, "#0")
            txt加入店.Text = Format(.mudtKMF(0).mintTENPO, "#0")
            txt担当者.Text = Format(.mudtKMF(0).mintTANTO, "#0")
            txt入会日.Text = Format(.mudtKMF(0).mintNYUKAI, "0000/00/00")
            txt紹介者.Text = Format(.mudtKMF(0).mlngSYOKAISYA, "#0")
            txt有効日.Text = Format(.mudtKMF(0).mintYukoDate, "0000/00/00")

            ' A nonzero flag ticks the box and 0 clears it; the same rule applies to the mail flag
            ' below.
            If .mudtKMF(0).mintMEIFLG = 0 Then
                chk買上履歴集計.Checked = False
            Else
                chk買上履歴集計.Checked = True
            End If

            txtDM.Text = Format(.mudtKMF(0).mintDMFLG, "0")

            If .mudtKMF(0).mintMAILFLG = 0 Then
                chkメール送付.Checked = False
            Else
                chkメール送付.Checked = True
            End If


            '属性
            txt顧客名属性.Text = .mudtKMF(0).mstrNM.Trim
            txt生年月日.Text = Format(.mudtKMF(0).mintTYMD, "0000/00/00")


            txt性別.Text = Format(.mudtKMF(0).mintSEX, "0")
            txt結婚.Text = Format(.mudtKMF(0).mintMARR, "0")
            txt職業.Text = Format(.mudtKMF(0).mintSYKGYO, "#0")
            txt地区.Text = Format(.mudtKMF(0).mintCHIKU, "#0")
            ' When a code is 0 the name label is cleared without a lookup. Otherwise the name
            ' comes from fncGetSName with the category key.
            If .mudtKMF(0).mintCHIKU = 0 Then
                lbl地区名.Text = Nothing
            Else
                lbl地区名.Text = fncGetSName(90, .mudtKMF(0).mintCHIKU)
            End If
            txtランク.Text = Format(.mudtKMF(0).mintRANK, "#0")

            txt自由１.Text = Format(.mudtKMF(0).mintSKUBN1, "#0")
            If .mudtKMF(0).mintSKUBN1 = 0 Then
                lbl自由名１.Text = Nothing
            Else
                lbl自由名１.Text = fncGetSName(91, .mudtKMF(0).mintSKUBN1)
            End If

            txt自由２.Text = Format(.mudtKMF(0).mintSKUBN2, "#0")
            If .mudtKMF(0).mintSKUBN2 = 0 Then
                lbl自由名２.Text = Nothing
            Else
                lbl自由名２.Text = fncGetSName(92, .mudtKMF(0).mintSKUBN2)
            End If

            txt自由３.Text = Format(.mudtKMF(0).mintSKUBN3, "#0")
            If .mudtKMF(0).mintSKUBN3 = 0 Then
                lbl自由名３.Text = Nothing
            Else
                lbl自由名３.Text = fncGetSName(93, .mudtKMF(0).mintSKUBN3)
            End If

            txt自由４.Text = Format(.mudtKMF(0).mintSKUBN4, "#0")
            If .mudtKMF(0).mintSKUBN4 = 0 Then
                lbl自由名４.Text = Nothing
            Else
                lbl自由名４.Text = fncGetSName(94, .mudtKMF(0).mintSKUBN4)
            End If

            txt自由５.Text = Format(.mudtKMF(0).mintSKUBN5, "#0")
            If .mudtKMF(0).mintSKUBN5 = 0 Then
                lbl自由名５.Text = Nothing
            Else
                lbl自由名５.Text = fncGetSName(95, .mudtKMF(0).mintSKUBN5)
            End If

            txt自由６.Text = Format(.mudtKMF(0).mintSKUBN6, "#0")
            If .mudtKMF(0).mintSKUBN6 = 0 Then
                lbl自由名６.Text = Nothing
            Else
                lbl自由名６.Text = fncGetSName(96, .mudtKMF(0).mintSKUBN6)
            End If


            '売掛
            txt顧客名売掛.Text = .mudtKMF(0).mstrNM.Trim
            ' This flag is read the other way round: 0 ticks the box and any nonzero value clears
            ' it.
            If .mudtKMF(0).mintKAKFLG = 0 Then
                chk売掛.Checked = True
            Else
                chk売掛.Checked = False
            End If

            txt売掛親コード.Text = Format(.mudtKMF(0).mlngUOYACD, "#0")
            lbl売掛親名.Text = fncGet顧客名(.mudtKMF(0).mlngUOYACD).Trim
            txt得意先.Text = Format(.mudtKMF(0).mintKYAKUKUBN, "#0")
            ' Formats with grouping, so 1234567 gives "1,234,567" and 0 gives "0".
            txt限度額.Text = Format(.mudtKMF(0).mdecGENDO, "##,###,##0")

            txt締日１.Text = Format(.mudtKMF(0).mintSIME1, "#0")
            txtサイト１.Text = Format(.mudtKMF(0).mintSITE1, "#0")
            txt締日２.Text = Format(.mudtKMF(0).mintSIME2, "#0")
            txtサイト２.Text = Format(.mudtKMF(0).mintSITE2, "#0")
            txt締日３.Text = Format(.mudtKMF(0).mintSIME3, "#0")
            txtサイト３.Text = Format(.mudtKMF(0).mintSITE3, "#0")
            txt締日４.Text = Format(.mudtKMF(0).mintSIME4, "#0")
            txtサイト４.Text = Format(.mudtKMF(0).mintSITE4, "#0")


            'その他
            txt顧客名その他.Text = .mudtKMF(0).mstrNM.Trim

            txt売価区分.Text = Format(.mudtKMF(0).mintBKKUBN, "0")
            txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(.mudtKMF(0).mintPDATE, "0000/00/00")
            txt最終ﾎﾟｲﾝﾄ.Text = Format(.mudtKMF(0).mintPOINT, "###,##0")
            ' gintPoint_Old keeps the point value exactly as it was read from the record.
            gintPoint_Old = .mudtKMF(0).mintPOINT
            txt備考.Text = .mudtKMF(0).mstrMEMO.Trim
            txt最終ポイント時間.Text = Format(.mudtKMF(0).mintPTIME, "00:00")
            txtポイントランク.Text = Format(.mudtKMF(0).mintPRANK, "0")

        End With

    End Sub


    Private Sub txt顧客名_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客名.LostFocus
        '属性部のお客様の名前の表示を行う
        txt顧客名属性.Text = txt顧客名.Text
        '売掛部のお客様の名前の表示を行う(項目：顧客名)
        txt顧客名売掛.Text = txt顧客名.Text
        ' Copies the name typed on the main tab into the name boxes on the other three tabs, so
        ' every tab shows the same name.
        txt顧客名その他.Text = txt顧客名.Text
    End Sub

#End Region

End Class
