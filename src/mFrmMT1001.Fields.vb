' Fills the customer maintenance form with its starting values and checks each entered code when
' focus leaves its box. subSetDefault copies every item's default (mstrNewSet in mudt項目Data) into
' text boxes, check boxes and name labels, and looks up a name for each coded item. The lost-focus
' handlers for the zip code, parent, store, staff, introducer, district and the six free codes all
' work the same way: they look up the typed code, then either show its name or show an error label
' and put focus back. The handlers coordinate through form flags. mblnChk_Cancel suppresses checks
' while code moves focus, mblnERR_On marks a failed check so Leave does not record the control,
' and mblnEnd is cleared when an editable box is entered and set once a check finishes. The
' join-date handler recalculates the expiry date only in new-entry mode.
Option Strict Off
Option Explicit On
Imports NnsCntl

Partial Public Class mFrmMT1001
	Inherits System.Windows.Forms.Form

#Region " 項目値設定処理 "

	''' <summary>
	'''  項目値設定（初期データ）
	''' </summary>
	''' <remarks></remarks>
	Private Sub subSetDefault()

		'顧客基本情報
		txt登録日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")

		' Val returns 0 for empty or non-numeric text, so a blank history default falls back to
		' the customer code. txt顧客コード must therefore already be filled when this runs.
		If Val(mudt項目Data(C_履歴).mstrNewSet) = 0 Then
			txt履歴コード.Text = txt顧客コード.Text
		Else
			txt履歴コード.Text = Format(CLng(Val(mudt項目Data(C_履歴).mstrNewSet)), "#0")
		End If
		' The same trimmed default name goes into all four name boxes, so every tab starts with an
		' identical name.
		txt顧客名.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
		txt顧客名属性.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
		txt顧客名売掛.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
		txt顧客名その他.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim

		txtカナ名.Text = mudt項目Data(C_カナ).mstrNewSet.Trim
		txt電話番号.Text = mudt項目Data(C_電話番号).mstrNewSet.Trim
		txtFAX番号.Text = mudt項目Data(C_FAX番号).mstrNewSet.Trim
		txt携帯番号.Text = mudt項目Data(C_携帯番号).mstrNewSet.Trim
		txtメールアドレス.Text = mudt項目Data(C_メール).mstrNewSet.Trim
		txtメールアドレス１.Text = mudt項目Data(C_メール1).mstrNewSet.Trim
		txt郵便番号.Text = mudt項目Data(C_郵便番号).mstrNewSet.Trim
		txt住所１.Text = mudt項目Data(C_住所1).mstrNewSet.Trim
		txt住所２.Text = mudt項目Data(C_住所2).mstrNewSet.Trim
		txt住所３.Text = mudt項目Data(C_住所3).mstrNewSet.Trim

		' Each numeric default passes through Val and then CLng, CInt or CDec before Format, so an
		' empty default shows as "0". "#0" drops leading zeros but keeps one digit, so "007" shows
		' as "7".
		txt親番号.Text = Format(CLng(Val(mudt項目Data(C_親番号).mstrNewSet)), "#0")
		' The name lookup takes the raw default code, not the formatted text.
		lbl親番号名.Text = fncGet顧客名(Val(mudt項目Data(C_親番号).mstrNewSet))
		' Store and staff come from the global start-up values, not from item defaults, and their
		' names are looked up in the same way.
		txt加入店.Text = gintIni店舗.ToString
		lbl加入店名.Text = fncGetTenpoName(gintIni店舗)
		txt担当者.Text = glngIni担当者.ToString
		lbl担当者名.Text = fncGetTantoName(glngIni担当者)

		txt入会日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")
		txt紹介者.Text = Format(CLng(Val(mudt項目Data(C_紹介者).mstrNewSet)), "#0")
		lbl紹介者名.Text = fncGet顧客名(Val(mudt項目Data(C_紹介者).mstrNewSet))
        ' A check box is ticked for any non-zero default; non-numeric text counts as zero and
        ' leaves it unticked.
        If Val(mudt項目Data(C_買上集計).mstrNewSet) = 0 Then
            chk買上履歴集計.Checked = False
        Else
            chk買上履歴集計.Checked = True
        End If

		txtDM.Text = Format(CInt(Val(mudt項目Data(C_DM送付).mstrNewSet)), "0")

        If Val(mudt項目Data(C_メール送付).mstrNewSet) = 0 Then
            chkメール送付.Checked = False
        Else
            chkメール送付.Checked = True
        End If
        '客層情報
        txt生年月日.Text = Format(CInt(Val(mudt項目Data(C_生年月日).mstrNewSet)), "0000/00/00")
        txt性別.Text = Format(CInt(Val(mudt項目Data(C_性別).mstrNewSet)), "0")
        txt結婚.Text = Format(CInt(Val(mudt項目Data(C_結婚).mstrNewSet)), "0")
        txt職業.Text = Format(CLng(Val(mudt項目Data(C_職業).mstrNewSet)), "#0")
        ' Occupation gets no name lookup here; its label simply starts empty.
        lbl職業名.Text = Nothing
		txt地区.Text = Format(CDec(Val(mudt項目Data(C_地区).mstrNewSet)), "#0")
		' Category 90 must match the one txt地区_LostFocus uses, or the initial label and the later
		' check would disagree.
		lbl地区名.Text = fncGetSName(90, Val(mudt項目Data(C_地区).mstrNewSet))

        ' Rank has no name label, so only the number is shown.
        txtランク.Text = Format(CDec(Val(mudt項目Data(C_ランク).mstrNewSet)), "#0")

        txt自由１.Text = Format(CDec(Val(mudt項目Data(C_自由1).mstrNewSet)), "#0")
        ' Categories 91 to 96 pair with free codes 1 to 6, the same pairs the txt自由 handlers use.
        lbl自由名１.Text = fncGetSName(91, Val(mudt項目Data(C_自由1).mstrNewSet))
        txt自由２.Text = Format(CDec(Val(mudt項目Data(C_自由2).mstrNewSet)), "#0")
        lbl自由名２.Text = fncGetSName(92, Val(mudt項目Data(C_自由2).mstrNewSet))
        txt自由３.Text = Format(CDec(Val(mudt項目Data(C_自由3).mstrNewSet)), "#0")
        lbl自由名３.Text = fncGetSName(93, Val(mudt項目Data(C_自由3).mstrNewSet))
        txt自由４.Text = Format(CDec(Val(mudt項目Data(C_自由4).mstrNewSet)), "#0")
        lbl自由名４.Text = fncGetSName(94, Val(mudt項目Data(C_自由4).mstrNewSet))
        txt自由５.Text = Format(CDec(Val(mudt項目Data(C_自由5).mstrNewSet)), "#0")
        lbl自由名５.Text = fncGetSName(95, Val(mudt項目Data(C_自由5).mstrNewSet))
        txt自由６.Text = Format(CDec(Val(mudt項目Data(C_自由6).mstrNewSet)), "#0")
        lbl自由名６.Text = fncGetSName(96, Val(mudt項目Data(C_自由6).mstrNewSet))
        '売掛情報
        If Val(mudt項目Data(C_売掛).mstrNewSet) = 0 Then
            chk売掛.Checked = False
        Else
            chk売掛.Checked = True
        End If
        txt売掛親コード.Text = Format(CLng(Val(mudt項目Data(C_売掛親コード).mstrNewSet)), "#0")
        lbl売掛親名.Text = fncGet顧客名(Val(mudt項目Data(C_売掛親コード).mstrNewSet))
        txt得意先.Text = Format(CInt(Val(mudt項目Data(C_得意先).mstrNewSet)), "#0")
		' "###,##0" inserts thousands separators, for example 1234567 becomes "1,234,567", and 0
		' still shows as "0".
		txt限度額.Text = Format(CDec(Val(mudt項目Data(C_限度額).mstrNewSet)), "###,##0")
        ' Closing day and site are set as four matching pairs, each shown without leading zeros.
        txt締日１.Text = Format(CInt(Val(mudt項目Data(C_締日1).mstrNewSet)), "#0")
        txtサイト１.Text = Format(CInt(Val(mudt項目Data(C_サイト1).mstrNewSet)), "#0")
        txt締日２.Text = Format(CInt(Val(mudt項目Data(C_締日2).mstrNewSet)), "#0")
        txtサイト２.Text = Format(CInt(Val(mudt項目Data(C_サイト2).mstrNewSet)), "#0")
        txt締日３.Text = Format(CInt(Val(mudt項目Data(C_締日3).mstrNewSet)), "#0")
        txtサイト３.Text = Format(CInt(Val(mudt項目Data(C_サイト3).mstrNewSet)), "#0")
        txt締日４.Text = Format(CInt(Val(mudt項目Data(C_締日4).mstrNewSet)), "#0")
        txtサイト４.Text = Format(CInt(Val(mudt項目Data(C_サイト4).mstrNewSet)), "#0")
        '番号整理券
        txt売価区分.Text = Format(CInt(Val(mudt項目Data(C_売価区分).mstrNewSet)), "0")
        ' "0000/00/00" splits an eight-digit integer into 4, 2 and 2 digits with slashes, for
        ' example 12345678 becomes "1234/56/78"; a zero default shows as "0000/00/00".
        txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(CInt(Val(mudt項目Data(C_最終ポイント日).mstrNewSet)), "0000/00/00")
        txt最終ﾎﾟｲﾝﾄ.Text = Format(CInt(Val(mudt項目Data(C_最終ポイント).mstrNewSet)), "###,##0")
        ' Remarks are trimmed text with no numeric conversion.
        txt備考.Text = mudt項目Data(C_備考).mstrNewSet.Trim
	End Sub

	''' <summary>
	''' 入会日のSET時有効日を設定する
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub txt入会日_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt入会日.LostFocus
		Dim dtePrev As Date
		Dim intAdd As Integer = 0

		' The expiry date is recalculated only when mint処理区分 is 新規. In other modes 有効日 keeps
		' whatever it holds.
		If mint処理区分 = 新規 AndAlso IsDate(txt入会日.Text) Then
			' Text converts to Date implicitly here; text that is not a valid date leaves the
			' expiry date as it is, and the box's own check reports it.
			dtePrev = txt入会日.Text
			' gobjSname is a shared lookup object, so it is cleared first; otherwise criteria left
			' by an earlier caller could change this lookup.
			With gobjSname
				Call .subその他名_Clear_All()
				.mudtSNAME(0).mintKAISYA = gintIni会社
				' The record is keyed by company, main 999 and sub 1; its VALUE1 holds the number
				' of years to add.
				.mudtSNAME(0).mintMAIN = 999
				.mudtSNAME(0).mlngSUB = 1
				' When the lookup fails, intAdd stays 0 and the expiry date equals the join date.
				' A VALUE1 of 3 gives the join date plus three years; CInt rounds a fractional
				' value, so 2.5 gives 2.
				If .fncその他名_get Then
					intAdd = CInt(.mudtSNAME(0).mdecVALUE1)
				End If
				' AddYears moves a day that does not exist in the target year to the last day of
				' that month.
				txt有効日.Text = Format(dtePrev.AddYears(intAdd), "yyyy/MM/dd")
			End With
		End If
	End Sub
#End Region

#Region " コントロールイベント "

	''' <summary>
	'''  テキストボックスに焦点が移動時処理
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim intIdx As Integer

		' Tag must hold the item's index as a number; a non-numeric Tag makes CInt throw. This
		' handler has no Handles clause and runs only where it is attached with AddHandler.
		intIdx = CInt(CType(sender, System.Windows.Forms.TextBox).Tag)
		' An item with mintTabStop 0 cannot be edited. The cancel flag stops that box's lost-focus
		' check, and focus moves forward to the next tab stop, wrapping past the last control.
		If mudt項目Data(intIdx).mintTabStop = 0 Then
			mblnChk_Cancel = True
			Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
		Else
			' Clearing mblnEnd marks editing in progress; the lost-focus handlers set it again
			' when their check ends. The item's memo is shown as a hint.
			mblnEnd = False
			lblMemo1.Text = mudt項目Data(intIdx).mstrMemo1
		End If
	End Sub

	''' <summary>
	'''  テキストボックスに焦点が移動解除時処理
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

		' After a failed check, mconCONTROL is left as it was so the failed box is not replaced as
		' the recorded control.
		If mblnERR_On = True Then
			Exit Sub
		End If
		mconCONTROL = Me.ActiveControl

		' Clears any selection so the text is not left highlighted.
		CType(sender, System.Windows.Forms.TextBox).SelectionLength = 0
	End Sub

	Private Sub subTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
		CType(sender, System.Windows.Forms.TextBox).SelectionLength = 0
	End Sub

	Private Sub subTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
	End Sub

    Private Sub txt郵便番号_LostFocus(sender As Object, e As EventArgs) Handles txt郵便番号.LostFocus
        Dim strBuff As String
        Dim intBuff As Integer

        ' Each check starts by clearing the error flag, so a success leaves it False.
        mblnERR_On = False
        ' The check is skipped while focus is moved by code or when the control reports an invalid
        ' value; the flags at the end are still reset.
        If mblnChk_Cancel = True Or txt郵便番号.NnsErrValue Then
            '未処理
        Else
            strBuff = txt郵便番号.Text.Trim
            ' Hyphens are removed first, so "123-4567" reads as 1234567. Val stops at the first
            ' non-digit, so letters give a partial number or 0.
            intBuff = Val(Replace(strBuff, "-", ""))

            ' Zero, including blank or non-numeric input, clears the box and skips the lookup.
            If intBuff = 0 Then
                txt郵便番号.Text = Nothing
            Else
                ' A value under 1000 is treated as a three-digit prefix: 123 is shown as
                ' "123-0000" and looked up as 1230000.
                If intBuff < 1000 Then
                    '3桁以下
                    txt郵便番号.Text = Format(intBuff, "000") & "-0000"
                    intBuff = intBuff * 10000
                Else
                    ' Other values are padded, so 1234567 shows as "123-4567" and 12345 as
                    ' "001-2345".
                    txt郵便番号.Text = Format(intBuff, "000-0000")
                End If
                ' A fresh one-element array replaces whatever the shared zip object held before
                ' the key is set.
                gobjZipmf.mudtZIPMF = New clsZIPMF.mclsZIPMF.Data(0) {}
                gobjZipmf.mudtZIPMF(0).mintCD = intBuff

                If gobjZipmf.fnc郵便番号_get = True Then

                    ' Address lines are filled only when blank, so typed addresses are kept.
                    ' Comparing with Nothing is True for an empty string.
                    If txt住所１.Text.Trim = Nothing Then
                        txt住所１.Text = gobjZipmf.mudtZIPMF(0).mstrNM1.Trim
                    End If
                    If txt住所２.Text.Trim = Nothing Then
                        txt住所２.Text = gobjZipmf.mudtZIPMF(0).mstrNM2.Trim
                    End If
                Else
                    ' On failure the cancel flag is raised before Focus, so focus changes during
                    ' the refocus skip their checks; mblnERR_On then stops Leave from recording
                    ' the control.
                    MsgBox("未登録郵便番号", MsgBoxStyle.OkOnly, "エラー")
                    mblnChk_Cancel = True
                    txt郵便番号.Focus()
                    mblnERR_On = True
                End If
            End If
        End If
        ' Reached on every path: the cancel flag is cleared even after a failure, so the next lost
        ' focus checks again.
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same pattern for the parent customer code, using the customer name lookup.
    ''' </summary>
    Private Sub txt親番号_LostFocus(sender As Object, e As EventArgs) Handles txt親番号.LostFocus
        Dim strBuff As String
        Dim lngBuff As Long

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt親番号.NnsErrValue Then
            '未処理
        Else
            lngBuff = Val(txt親番号.Text)
            ' Zero means no parent: the label is cleared and no error is raised.
            If lngBuff = 0 Then
                lbl親番号名.Text = Nothing
            Else
                strBuff = fncGet顧客名(lngBuff).Trim
                ' A blank name means the code is not registered; the error text stays in the label
                ' until a valid code is entered.
                If strBuff = Nothing Then
                    lbl親番号名.Text = "顧客未登録"
                    mblnChk_Cancel = True
                    txt親番号.Focus()
                    mblnERR_On = True
                Else
                    lbl親番号名.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same pattern for the store code, using the store name lookup.
    ''' </summary>
    Private Sub txt加入店_LostFocus(sender As Object, e As EventArgs) Handles txt加入店.LostFocus
        Dim strBuff As String
        Dim intBuff As Integer

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt加入店.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt加入店.Text)
            If intBuff = 0 Then
                lbl加入店名.Text = Nothing
            Else
                strBuff = fncGetTenpoName(intBuff).Trim
                If strBuff = Nothing Then
                    lbl加入店名.Text = "店舗未登録"
                    mblnChk_Cancel = True
                    txt加入店.Focus()
                    mblnERR_On = True
                Else
                    lbl加入店名.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same pattern for the staff code, using the staff name lookup.
    ''' </summary>
    Private Sub txt担当者_LostFocus(sender As Object, e As EventArgs) Handles txt担当者.LostFocus
        Dim strBuff As String
        Dim intBuff As Integer

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt担当者.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt担当者.Text)
            If intBuff = 0 Then
                lbl担当者名.Text = Nothing
            Else
                strBuff = fncGetTantoName(intBuff).Trim
                If strBuff = Nothing Then
                    lbl担当者名.Text = "担当者未登録"
                    mblnChk_Cancel = True
                    txt担当者.Focus()
                    mblnERR_On = True
                Else
                    lbl担当者名.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same pattern for the introducer, which is also a customer code.
    ''' </summary>
    Private Sub txt紹介者_LostFocus(sender As Object, e As EventArgs) Handles txt紹介者.LostFocus
        Dim strBuff As String
        Dim lngBuff As Long

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt紹介者.NnsErrValue Then
            '未処理
        Else
            lngBuff = Val(txt紹介者.Text)
            If lngBuff = 0 Then
                lbl紹介者名.Text = Nothing
            Else
                strBuff = fncGet顧客名(lngBuff).Trim
                If strBuff = Nothing Then
                    lbl紹介者名.Text = "顧客未登録"
                    mblnChk_Cancel = True
                    txt紹介者.Focus()
                    mblnERR_On = True
                Else
                    lbl紹介者名.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt地区_LostFocus(sender As Object, e As EventArgs) Handles txt地区.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt地区.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt地区.Text)
            If intBuff = 0 Then
                lbl地区名.Text = Nothing
            Else
                ' The district name is not trimmed before the blank test, so a name made only of
                ' spaces counts as found.
                strBuff = fncGetSName(90, intBuff)
                If strBuff = Nothing Then
                    lbl地区名.Text = "地区未登録"
                    mblnChk_Cancel = True
                    txt地区.Focus()
                    mblnERR_On = True
                Else
                    lbl地区名.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由１_LostFocus(sender As Object, e As EventArgs) Handles txt自由１.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt自由１.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt自由１.Text)
            If intBuff = 0 Then
                lbl自由名１.Text = Nothing
            Else
                ' Free code 1 uses category 91. Its error label begins with that code's caption
                ' from gstrFreeCode(0).
                strBuff = fncGetSName(91, intBuff).Trim
                If strBuff = Nothing Then
                    lbl自由名１.Text = gstrFreeCode(0) & "未登録"
                    mblnChk_Cancel = True
                    txt自由１.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名１.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由２_LostFocus(sender As Object, e As EventArgs) Handles txt自由２.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt自由２.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt自由２.Text)
            If intBuff = 0 Then
                lbl自由名２.Text = Nothing
            Else
                ' Free code 2 uses category 92 and caption gstrFreeCode(1).
                strBuff = fncGetSName(92, intBuff).Trim
                If strBuff = Nothing Then
                    lbl自由名２.Text = gstrFreeCode(1) & "未登録"
                    mblnChk_Cancel = True
                    txt自由２.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名２.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由３_LostFocus(sender As Object, e As EventArgs) Handles txt自由３.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt自由３.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt自由３.Text)
            If intBuff = 0 Then
                lbl自由名３.Text = Nothing
            Else
                ' Free code 3 uses category 93 and caption gstrFreeCode(2).
                strBuff = fncGetSName(93, intBuff).Trim
                If strBuff = Nothing Then
                    lbl自由名３.Text = gstrFreeCode(2) & "未登録"
                    mblnChk_Cancel = True
                    txt自由３.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名３.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由４_LostFocus(sender As Object, e As EventArgs) Handles txt自由４.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt自由４.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt自由４.Text)
            If intBuff = 0 Then
                lbl自由名４.Text = Nothing
            Else
                ' Free code 4 uses category 94 and caption gstrFreeCode(3).
                strBuff = fncGetSName(94, intBuff).Trim
                If strBuff = Nothing Then
                    lbl自由名４.Text = gstrFreeCode(3) & "未登録"
                    mblnChk_Cancel = True
                    txt自由４.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名４.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由５_LostFocus(sender As Object, e As EventArgs) Handles txt自由５.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt自由５.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt自由５.Text)
            If intBuff = 0 Then
                lbl自由名５.Text = Nothing
            Else
                ' Free code 5 uses category 95 and caption gstrFreeCode(4).
                strBuff = fncGetSName(95, intBuff).Trim
                If strBuff = Nothing Then
                    lbl自由名５.Text = gstrFreeCode(4) & "未登録"
                    mblnChk_Cancel = True
                    txt自由５.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名５.Text = strBuff
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub


    Private Sub txt自由６_LostFocus(sender As Object, e As EventArgs) Handles txt自由６.LostFocus
        Dim intBuff As Integer
        Dim strBuff As String

        mblnERR_On = False

        If mblnChk_Cancel = True Or txt自由６.NnsErrValue Then
            '未処理
        Else
            intBuff = Val(txt自由６.Text)
            If intBuff = 0 Then
                lbl自由名６.Text = Nothing
            Else
                ' Free code 6 uses category 96 and caption gstrFreeCode(5).
                strBuff = fncGetSName(96, intBuff).Trim
                If strBuff = Nothing Then
                    If intBuff <> 0 Then
                        lbl自由名６.Text = gstrFreeCode(5) & "未登録"
                        mblnChk_Cancel = True
                        txt自由６.Focus()
                        mblnERR_On = True
                    End If
                Else
                    lbl自由名６.Text = strBuff
                End If
            End If
        End If
        ' As in every handler, these last two flags are set on every path.
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub
#End Region

End Class
