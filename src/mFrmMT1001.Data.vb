' Holds data and setup routines for the customer maintenance form, which works through shared
' objects. fncSKMF更新処理 copies the single current record in gobjKmf into a fresh one-row gobjSKmf
' buffer. It then either updates or inserts, depending on gobjSKmf's own check. sub画面初期化 clears
' every input, re-enables a set of function keys and applies the configured processing mode while
' mblnChk_Cancel is raised. sub顧客ポイント履歴 records a point change as a sales-history row inside one
' database transaction on the shared connection.
Partial Public Class mFrmMT1001
	Inherits System.Windows.Forms.Form

#Region "グローバル変数"

#End Region

#Region "XML用構造体"
	''' <summary>
	''' Every field is a String, so codes, dates and amounts are carried as text rather than as
	''' numbers.
	''' </summary>
	Structure XmlData
		Public Xml会社 As String
		Public Xml顧客 As String
		Public Xml登録日 As String
		Public Xml最終買上日 As String
		Public Xml削除日 As String
		Public Xml履歴 As String
		Public Xml顧客名 As String
		Public Xmlカナ As String
		Public Xml電話番号 As String
		Public XmlFAX番号 As String
		Public Xml携帯番号 As String
		Public Xmlメール As String
		Public Xmlメール1 As String
		Public Xml郵便番号 As String
		Public Xml住所1 As String
		Public Xml住所2 As String
		Public Xml住所3 As String
		Public Xml親番号 As String
		Public Xml加入店 As String
		Public Xml担当者 As String
		Public Xml紹介者 As String
		Public Xml入会日 As String
		Public Xml買上集計 As String
		Public XmlDM送付 As String
		Public Xmlメール送付 As String

		Public Xml顧客名属性 As String
		Public Xml生年月日 As String
		Public Xml性別 As String
		Public Xml結婚 As String
		Public Xml職業 As String
		Public Xml地区 As String
		Public Xmlランク As String
		Public Xml自由1 As String
		Public Xml自由2 As String
		Public Xml自由3 As String
		Public Xml自由4 As String
		Public Xml自由5 As String
		Public Xml自由6 As String

		Public Xml顧客名売掛 As String
		Public Xml売掛 As String
		Public Xml売掛親コード As String
		Public Xml得意先 As String
		Public Xml限度額 As String
		Public Xml締日1 As String
		Public Xmlサイト1 As String
		Public Xml締日2 As String
		Public Xmlサイト2 As String
		Public Xml締日3 As String
		Public Xmlサイト3 As String
		Public Xml締日4 As String
		Public Xmlサイト4 As String

		Public Xml顧客名その他 As String
		Public Xml売価区分 As String
		Public Xml最終ポイント日 As String
		Public Xml最終ポイント As String
		Public Xml備考 As String
		Public Xmlポイントランク As String
		Public Xml最終ポイント時 As String
		Public Xml有効日 As String
	End Structure
#End Region

	''' <summary>
	''' KMFの内容でSKMFを更新
	''' </summary>
	Private Function fncSKMF更新処理() As Boolean
		' Replaces the buffer with a new array holding only index 0, so any rows left from an
		' earlier call are discarded before the copy.
		gobjSKmf.mudtSKMF = New clsSKMF.mclsSKMF.Data(0) {}

		With gobjSKmf.mudtSKMF(0)
			' Every field comes from row 0 of gobjKmf, so that row must already hold the record to
			' save. Calling this with an empty mudtKMF array fails on the first read.
			.mintKAISYA = gobjKmf.mudtKMF(0).mintKAISYA		'	KAISHA							NUMBER
			.mlngCD = gobjKmf.mudtKMF(0).mlngCD				'	KOKYAKU_CD	 					NUMBER
			.mlngCCD = gobjKmf.mudtKMF(0).mlngCCD				'	KOKYAKU_CD_COMP		           	NUMBER
			.mstrNM = gobjKmf.mudtKMF(0).mstrNM				'	KOKYAKU_NM						VARCHAR2	15
			.mstrKANA = gobjKmf.mudtKMF(0).mstrKANA			'	KOKYAKU_KANA					VARCHAR2	30
			.mstrTEL = gobjKmf.mudtKMF(0).mstrTEL			   '	TEL_NO							VARCHAR2	20
			.mstrKEITAI = gobjKmf.mudtKMF(0).mstrKEITAI		'	KEITAI_TEL_NO					VARCHAR2	30
			.mstrFAX = gobjKmf.mudtKMF(0).mstrFAX			   '	FAX_NO							VARCHAR2	20
			.mstrMAIL = gobjKmf.mudtKMF(0).mstrMAIL			'	E_MAIL_ADDRESS					VARCHAR2	30
			.mstrMAIL1 = gobjKmf.mudtKMF(0).mstrMAIL1			'	E_MAIL_ADDRESS1					VARCHAR2	30
			.mstrZIPCD = gobjKmf.mudtKMF(0).mstrZIPCD			'	POST_NO							VARCHAR2	7
			.mstrADDR1 = gobjKmf.mudtKMF(0).mstrADDR1			'	ADDRESS1						VARCHAR2	20
			.mstrADDR2 = gobjKmf.mudtKMF(0).mstrADDR2			'	ADDRESS2						VARCHAR2	20
			.mstrADDR3 = gobjKmf.mudtKMF(0).mstrADDR3			'	ADDRESS3						VARCHAR2	20
			.mlngOYACD = gobjKmf.mudtKMF(0).mlngOYACD			'	PARENT_CD
			.mintTENPO = gobjKmf.mudtKMF(0).mintTENPO			'	ENTERED_TEMPO_COD				NUMBER
			.mintTANTO = gobjKmf.mudtKMF(0).mintTANTO			'	TANTO_SYAIN_NO					NUMBER
			.mlngSYOKAISYA = gobjKmf.mudtKMF(0).mlngSYOKAISYA 		'	SYOUKAI_KOKYAKU_CD				NUMBER(8)
			.mintNYUKAI = gobjKmf.mudtKMF(0).mintNYUKAI		'	ADD_YMD							NUMBER
			.mintSEX = gobjKmf.mudtKMF(0).mintSEX				'	SEX 								NUMBER
			.mintMARR = gobjKmf.mudtKMF(0).mintMARR			'	KEKKON_ANI 						NUMBER
			.mintTYMD = gobjKmf.mudtKMF(0).mintTYMD			'	BIRTHDATE						NUMBER
			.mintSYKGYO = gobjKmf.mudtKMF(0).mintSYKGYO		'	SYOKGYOU_ID						NUMBER
			.mintCHIKU = gobjKmf.mudtKMF(0).mintCHIKU			' 	TIKU_CD							NUMBER(6)
			.mintRANK = gobjKmf.mudtKMF(0).mintRANK
			.mintSKUBN1 = gobjKmf.mudtKMF(0).mintSKUBN1		'	KOKYAKU_FREE_SEG1				NUMBER
			.mintSKUBN2 = gobjKmf.mudtKMF(0).mintSKUBN2
			.mintSKUBN3 = gobjKmf.mudtKMF(0).mintSKUBN3
			.mintSKUBN4 = gobjKmf.mudtKMF(0).mintSKUBN4
			.mintSKUBN5 = gobjKmf.mudtKMF(0).mintSKUBN5
			.mintSKUBN6 = gobjKmf.mudtKMF(0).mintSKUBN6
			.mintMEIFLG = gobjKmf.mudtKMF(0).mintMEIFLG		'	NAME_ATTRIBUTE 					NUMBER
			.mintDMFLG = gobjKmf.mudtKMF(0).mintDMFLG			'	DMFLG 							NUMBER
			.mintMAILFLG = gobjKmf.mudtKMF(0).mintMAILFLG		'	MAILFLG 						NUMBER
			.mintBKKUBN = gobjKmf.mudtKMF(0).mintBKKUBN		'	BKKUBN 							NUMBER
			.mintKAKFLG = gobjKmf.mudtKMF(0).mintKAKFLG		'	KAKFLG 							NUMBER
			.mlngUOYACD = gobjKmf.mudtKMF(0).mlngUOYACD		'	URI_OYACODE 					NUMBER(6)
			.mdecGENDO = gobjKmf.mudtKMF(0).mdecGENDO			'	GENDO 							NUMBER
			.mintSIME1 = gobjKmf.mudtKMF(0).mintSIME1			'	SIME_DATE1 						NUMBER
			.mintSITE1 = gobjKmf.mudtKMF(0).mintSITE1			'	SIME_SITE1 						NUMBER
			.mintSIME2 = gobjKmf.mudtKMF(0).mintSIME2			'	SIME_DATE2 						NUMBER
			.mintSITE2 = gobjKmf.mudtKMF(0).mintSITE2			'	SIME_SITE2 						NUMBER
			.mintSIME3 = gobjKmf.mudtKMF(0).mintSIME3			'	SIME_DATE3 						NUMBER
			.mintSITE3 = gobjKmf.mudtKMF(0).mintSITE3			'	SIME_SITE3 						NUMBER
			.mintSIME4 = gobjKmf.mudtKMF(0).mintSIME4			'	SIME_DATE4 						NUMBER
			.mintSITE4 = gobjKmf.mudtKMF(0).mintSITE4			'	SIME_SITE4 						NUMBER
			.mintKYAKUKUBN = gobjKmf.mudtKMF(0).mintKYAKUKUBN	'	KOKYAKU_KBN
			.mintUDATE = gobjKmf.mudtKMF(0).mintUDATE			'	UPD_YMD							NUMBER
			.mintPDATE = gobjKmf.mudtKMF(0).mintPDATE			'	LAST_BUY_YMD					NUMBER(8)
			.mstrMEMO = gobjKmf.mudtKMF(0).mstrMEMO			'	MEMO
			.mintSETDATE = gobjKmf.mudtKMF(0).mintSETDATE		'	ｶｲﾀｸ_YMD						NUMBER
			.mintHENDATE = gobjKmf.mudtKMF(0).mintHENDATE		'	HEN_YMD							NUMBER
			.mintDELDATE = gobjKmf.mudtKMF(0).mintDELDATE		'	DEL_YMD							NUMBER
			.mintKOSDATE = gobjKmf.mudtKMF(0).mintKOSDATE		'	KOS_DATE						NUMBER
			.mintKOSTIME = gobjKmf.mudtKMF(0).mintKOSTIME		'	KOS_TIME
			.mintTNMTNO = gobjKmf.mudtKMF(0).mintTNMTNO	 	'	TNMTNO
			.mstrPGMID = gobjKmf.mudtKMF(0).mstrPGMID			'	PGMID							VARCHAR2	8
			.mintPTIME = gobjKmf.mudtKMF(0).mintPTIME			'	POINT_RNK_UPD_TIME
			.mintPRANK = gobjKmf.mudtKMF(0).mintPRANK			'	POINT_RNK						NUMBER
			.mintYukoDate = gobjKmf.mudtKMF(0).mintYukoDate	'	有効期間


			' The delete flag is derived and not copied. A DELDATE of 0 gives 0, and any other
			' value, whatever it is, gives 1.
			If .mintDELDATE = 0 Then
				.mintDELFLAG = 0
			Else
				.mintDELFLAG = 1
			End If
		End With
		'---------------------------------------
		gobjSKmf.mintKaisya = gobjSKmf.mudtSKMF(0).mintKAISYA
		gobjSKmf.mlngCCD = gobjSKmf.mudtSKMF(0).mlngCCD
		gobjSKmf.mlngCD = gobjSKmf.mudtSKMF(0).mlngCD
		' The function's result is whatever the chosen call returns. When the check is True the
		' record goes through fncSKMF_変更, and otherwise through fncSKMF_新規.
		If gobjSKmf.fncSKmf_Check = True Then
			Return gobjSKmf.fncSKMF_変更()
		Else
			Return gobjSKmf.fncSKMF_新規()
		End If

	End Function

	''' <summary>
	''' 初期化処理
	''' </summary>
	Private Sub sub画面初期化()
		'-------------------------------------------------------
		txt顧客コード.Text = Nothing
		' Text boxes are cleared to Nothing and check boxes to False, which returns the screen to
		' an empty state.
		txt登録日.Text = Nothing
		txt最終買上日.Text = Nothing
		txt削除日.Text = Nothing
		txt履歴コード.Text = Nothing
		txt顧客名.Text = Nothing
		txtカナ名.Text = Nothing
		txt電話番号.Text = Nothing
		txt携帯番号.Text = Nothing
		txtFAX番号.Text = Nothing
		txtメールアドレス.Text = Nothing
		txtメールアドレス１.Text = Nothing
		txt郵便番号.Text = Nothing
		txt住所１.Text = Nothing
		txt住所２.Text = Nothing
		txt住所３.Text = Nothing
		txt親番号.Text = Nothing
		lbl親番号名.Text = Nothing
		txt加入店.Text = Nothing
		lbl加入店名.Text = Nothing
		txt担当者.Text = Nothing
		lbl担当者名.Text = Nothing
		txt入会日.Text = Nothing
		txt紹介者.Text = Nothing
		lbl紹介者名.Text = Nothing

		chk買上履歴集計.Checked = False

		txtDM.Text = Nothing
		chkメール送付.Checked = False
		txt生年月日.Text = Nothing
		txt性別.Text = Nothing
		txt結婚.Text = Nothing
		txt職業.Text = Nothing
		lbl職業名.Text = Nothing
		txt地区.Text = Nothing
		lbl地区名.Text = Nothing
		txtランク.Text = Nothing
		chk売掛.Checked = False
		txt売掛親コード.Text = Nothing
		txt得意先.Text = Nothing
		txt限度額.Text = Nothing
		txt締日１.Text = Nothing
		txtサイト１.Text = Nothing
		txt締日２.Text = Nothing
		txtサイト２.Text = Nothing
		txt締日３.Text = Nothing
		txtサイト３.Text = Nothing
		txt締日４.Text = Nothing
		txtサイト４.Text = Nothing
		txt売価区分.Text = Nothing
		txt最終ﾎﾟｲﾝﾄ更新日.Text = Nothing
		txt最終ﾎﾟｲﾝﾄ.Text = Nothing
		' Point rank and last point time get "0" and "00:00" rather than empty text, so they read
		' as zero values after a reset.
		txtポイントランク.Text = "0"
		txt最終ポイント時間.Text = "00:00"
		txt有効日.Text = Nothing
		txt備考.Text = Nothing

		With Me
			' Entries not listed keep their previous state.
			Fkey(1) = True
			Fkey(3) = True
			Fkey(5) = True
			Fkey(6) = True
			Fkey(7) = True
			Fkey(8) = True
			Fkey(9) = True
			Fkey(11) = True
			' F12 is switched off here while the other listed keys are switched on.
			' subFkey_Function is then called, once all the flags are set, to apply them to the
			' screen.
			Fkey(12) = False
			Fkey(13) = True
			Fkey(17) = True
			subFkey_Function()
		End With
		'「ｷｬﾝｾﾙｸﾘｯｸ処理 (True:mcanc_Click()にて処理)
		mblnChk_Cancel = True
		' A configured mode of 0 to 2 (フリー, 新規, 変更) becomes the processing mode; 3
		' or more leaves the current mode as it is.
		If gintIniメンテMode < 3 Then
			mint処理区分 = gintIniメンテMode
			' The screen layout for the mode is applied only when the mode changes here. Otherwise
			' the layout from the current mode stays.
			sub処理区分画面設定()
		End If
		With Me.Tab顧客
			' The customer tabs are disabled and moved back to the main tab, so nothing can be
			' entered until something enables them again.
			.Enabled = False
			.SelectedIndex = C_メインTab
		End With
		' Clearing the flag ends the window in which the mode change and tab change ran with it
		' raised.
		mblnChk_Cancel = False

	End Sub

	''' <summary>
	''' 顧客ポイント履歴の書込み
	''' </summary>
	''' <param name="intOld">変更前ポイント</param>
	''' <param name="intNew">変更後ポイント</param>
	Private Sub sub顧客ポイント履歴(ByVal intOld As Integer, ByVal intNew As Integer)
		Dim blnRtn As Boolean
		Dim objURTZ As New clsURTZ.ClsURTZ
		'----------------------------------------------------
		'伝票番号取得
		'----------------------------------------------------
		Dim intDENNO As Integer
		' The slip number is fetched before the old and new points are compared, so a number is
		' drawn even when nothing will be written.
		gobjCommDB.pfcGetUriitzSEQ_999()
		intDENNO = gobjCommDB.mintUritzSEQ_999
		'-----------------------------------------------------
		If intOld <> intNew Then

			With objURTZ
				' The writer shares the common connection and helper object, and pfcGetSysdate is
				' called on that shared helper to fill the system date and time used below.
				.mcnnMate = gobjCommDB.mcnnMate
				.mobjcommDB = gobjCommDB
				.mobjcommDB.pfcGetSysdate()
				.mintSysDate = .mobjcommDB.mintSYSDATE
				.mintSysTime = .mobjcommDB.mintSYSDATE_Time
				.mintM_udt_Max = 0
				.mintMB_udt_Max = 0
				' Only sales-total rows are prepared, one of them. After the ReDim, mudtT has
				' indices 0 and 1, and only index 1 is filled and written.
				.mintT_udt_Max = 1
				'-----------------------------------------------------
				ReDim .mudtT(1)
				'-----------------------------------------------------
				.mintKaisya = gintIni会社
				' The staff number is read from header slot 8 and converted with CLng. Non-numeric
				' text there raises an exception before the transaction begins.
				.mlngTANTO = CLng(CntHP.mcntHP_NAME(8))
				'------------------------------------------------------------
				'売上合計履歴
				With .mudtKey
					' Today's date is held as an eight-digit yyyyMMdd integer, and the same value
					' is reused as the slip date below.
					.intS_DATE = CInt(Format(Now, "yyyyMMdd"))
					.intTENPO = gintIni店舗
					.intREGNO = gintIni端末
					' Code 28 is set both as the key's category and, further down, as the row's
					' DKUBN.
					.intKUBN = 28                  '売上集計区分'28'客管転記
					' The history code goes through Val, so text that is empty or not a number
					' becomes 0. The customer code on the next line is assigned from the text
					' directly.
					.lngKYAKU = Val(txt履歴コード.Text)
					.lngCCD = txt顧客コード.Text
					.intDDATE = .intS_DATE
					.intDENP = intDENNO
				End With
				'------------------------------------------
				With .mudtT(1)
					.intKYKSO = 0
					.intUTIME = CInt(Format(Now, "HHmmss"))
					.intDKUBN = 28
					' The row keeps the old value, the new value and their difference. For
					' example, 120 going to 150 stores 120, 150 and 30, and 150 going to 120
					' stores a difference of -30.
					.DecDATA1 = intOld
					.DecDATA5 = intNew
					.DecDATA7 = intNew - intOld
				End With
				'-----------------------------------------------------
				.mintTNMTNO = gintIni端末
				.mstrPGMID = gstrPGMID
				'-----------------------------------------
				Dim trnOracle As System.Data.OracleClient.OracleTransaction = .mcnnMate.BeginTransaction()
				.mtrnOracle = trnOracle
				blnRtn = True
				'-------------------------------------
				'INSERT文作成
				.subMakeSQL_Insert_T(1)                 'INSERT
				'-----------------------------------------
				If .FncSQL_Write_Exec = True Then         'SQL実行関数
					' The sales-total write runs only after the insert succeeded; either
					' failure leaves blnRtn False.
					If .Fnc売上合計履歴_Write_Syori(1, 1) = False Then blnRtn = False
				Else
					'----------------------
					' ＳＱＬ実行失敗時
					'----------------------
					blnRtn = False
				End If
				' The commit happens only when both steps succeeded; otherwise both are rolled
				' back, so no transaction stays open on the shared connection.
				If blnRtn = True Then
					trnOracle.Commit()
				Else
					trnOracle.Rollback()
				End If
				' The transaction is disposed on both the commit and rollback paths.
				trnOracle.Dispose()
			End With
		End If
		' Only the reference is released; the shared connection and helper it pointed to stay in
		' use elsewhere.
		objURTZ = Nothing
	End Sub


#Region "処理区分画面設定"
	Structure 項目
		Public mstrName As String
		Public mintLevel As Integer
		Public mintTag As Integer
		Public mintLine As Integer
		Public mintPos1 As Integer
		Public mintPos2 As Integer
		Public mintPos3 As Integer
		Public mintPos4 As Integer
		Public mintIndex As Integer
		Public mintTabStop As Integer
		Public mintHome As Integer
		Public mstrNewSet As String
		Public mstrMemo1 As String
		Public mstrMemo2 As String
	End Structure

#End Region
End Class
