' Saves a customer record from this form into slot 0 of the shared gobjKmf customer object, for a
' new record, a change or a deletion. Each function fills gobjKmf.mudtKMF(0) from the form
' controls and calls the matching gobjKmf insert or change routine. If that call fails, the
' function returns False at once. Otherwise it writes point history and returns the result of
' fncSKMF更新処理. Deletion removes no row: it stamps a deletion date from gobjCommDB and saves
' through the same change routine.
Imports MT1001.ModMT1001_Main

Partial Public Class mFrmMT1001
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------
    ' 機能      : 新規登録処理
    ' 返り値    : 
    ' 機能説明  : 
    ' 備考      : 
    '---------------------------------------------------------------------------
    Private Function fnc新規登録処理() As Boolean

        Dim blnRtn As Boolean

        ' This runs before any field is set, so fields whose mbln有効 flag is off keep whatever
        ' state this call leaves, not values from an earlier record.
        gobjKmf.sub顧客_Clear_All()

        'デフォルト担当者設定
        gobjKmf.mlngTANTO = glngIni担当者

        With gobjKmf.mudtKMF(0)
            .mintKAISYA = gintIni会社

            ' Each field is copied only when its mbln有効 entry is True. Indexes 2 to 55 follow the
            ' form's input fields in order, and the customer code on the next line is copied
            ' without a flag. Val reads leading digits, so "12abc" gives 12 and an empty box gives
            ' 0.
            If mbln有効(2) Then .mlngCD = Val(txt履歴コード.Text)
            .mlngCCD = txt顧客コード.Text
            If mbln有効(4) Then .mstrNM = txt顧客名.Text.Trim
            If mbln有効(5) Then .mstrKANA = txtカナ名.Text.Trim
            If mbln有効(6) Then .mstrTEL = txt電話番号.Text.Trim
            If mbln有効(7) Then .mstrKEITAI = txt携帯番号.Text.Trim
            If mbln有効(8) Then .mstrFAX = txtFAX番号.Text.Trim
            If mbln有効(9) Then .mstrMAIL = txtメールアドレス.Text.Trim
            If mbln有効(10) Then .mstrMAIL1 = txtメールアドレス１.Text.Trim
            If mbln有効(11) Then .mstrZIPCD = txt郵便番号.Text.Trim
            If mbln有効(12) Then .mstrADDR1 = txt住所１.Text.Trim
            If mbln有効(13) Then .mstrADDR2 = txt住所２.Text.Trim
            If mbln有効(14) Then .mstrADDR3 = txt住所３.Text.Trim
            If mbln有効(15) Then .mlngOYACD = Val(txt親番号.Text)
            If mbln有効(16) Then .mintTENPO = Val(txt加入店.Text)
            If mbln有効(17) Then .mintTANTO = Val(txt担当者.Text)
            If mbln有効(18) Then .mlngSYOKAISYA = Val(txt紹介者.Text)
            ' Slashes are removed so a "yyyy/MM/dd" entry is stored as eight digits. Text that is
            ' not in that shape passes through unchanged apart from the removed slashes.
            If mbln有効(19) Then .mintNYUKAI = Replace(txt入会日.Text.Trim, "/", "")
            If mbln有効(20) Then .mintSEX = Val(txt性別.Text)
            If mbln有効(21) Then .mintMARR = Val(txt結婚.Text)
            If mbln有効(22) Then .mintTYMD = Replace(txt生年月日.Text.Trim, "/", "")
            If mbln有効(23) Then .mintSYKGYO = Val(txt職業.Text)
            If mbln有効(24) Then .mintCHIKU = txt地区.Text.Trim
            If mbln有効(25) Then .mintRANK = txtランク.Text.Trim
            If mbln有効(26) Then .mintSKUBN1 = Val(txt自由１.Text)
            If mbln有効(27) Then .mintSKUBN2 = Val(txt自由２.Text)
            If mbln有効(28) Then .mintSKUBN3 = Val(txt自由３.Text)
            If mbln有効(29) Then .mintSKUBN4 = Val(txt自由４.Text)
            If mbln有効(30) Then .mintSKUBN5 = Val(txt自由５.Text)
            If mbln有効(31) Then .mintSKUBN6 = Val(txt自由６.Text)
            ' In a single-line If, the Else binds to the inner If. So when mbln有効(32) is False,
            ' neither branch runs and the flag keeps its earlier value.
            If mbln有効(32) Then If chk買上履歴集計.Checked = True Then .mintMEIFLG = 1 Else .mintMEIFLG = 0
            If mbln有効(33) Then .mintDMFLG = Val(txtDM.Text)
            If mbln有効(34) Then If chkメール送付.Checked = True Then .mintMAILFLG = 1 Else .mintMAILFLG = 0
            If mbln有効(35) Then .mintBKKUBN = txt売価区分.Text.Trim
            ' The stored flag is the inverse of the check box: checked gives 0 and unchecked gives
            ' 1.
            If mbln有効(36) Then If chk売掛.Checked = True Then .mintKAKFLG = 0 Else .mintKAKFLG = 1
            If mbln有効(37) Then .mlngUOYACD = txt売掛親コード.Text.Trim
            If mbln有効(38) Then .mdecGENDO = txt限度額.Text.Trim
            If mbln有効(39) Then .mintSIME1 = txt締日１.Text.Trim
            If mbln有効(40) Then .mintSITE1 = txtサイト１.Text.Trim
            If mbln有効(41) Then .mintSIME2 = txt締日２.Text.Trim
            If mbln有効(42) Then .mintSITE2 = txtサイト２.Text.Trim
            If mbln有効(43) Then .mintSIME3 = txt締日３.Text.Trim
            If mbln有効(44) Then .mintSITE3 = txtサイト３.Text.Trim
            If mbln有効(45) Then .mintSIME4 = txt締日４.Text.Trim
            If mbln有効(46) Then .mintSITE4 = txtサイト４.Text.Trim
            If mbln有効(47) Then .mintKYAKUKUBN = txt得意先.Text.Trim

            If mbln有効(48) Then .mintUDATE = Replace(txt最終買上日.Text.Trim, "/", "")
            If mbln有効(49) Then .mintPDATE = Replace(txt最終ﾎﾟｲﾝﾄ更新日.Text.Trim, "/", "")
            If mbln有効(50) Then .mintPOINT = txt最終ﾎﾟｲﾝﾄ.Text.Trim
            If mbln有効(51) Then .mstrMEMO = txt備考.Text.Trim

            If mbln有効(52) Then .mintPTIME = Replace(txt最終ポイント時間.Text.Trim, ":", "")
            If mbln有効(53) Then .mintDELDATE = Replace(txt削除日.Text.Trim, "/", "")
            If mbln有効(54) Then .mintPRANK = Val(txtポイントランク.Text.Trim)
            If mbln有効(55) Then .mintYukoDate = Replace(txt有効日.Text.Trim, "/", "")

            ' Terminal number and program ID are always set, whatever the mbln有効 flags say.
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID

        End With

        '顧客新規登録
        blnRtn = gobjKmf.fnc顧客_新規()

        ' Returning here on failure means no point history and no SKMF update happen for a record
        ' that was not inserted. Point history for a new record is recorded with 0 as the previous
        ' balance.
        If blnRtn = False Then Return blnRtn

        'ポイント履歴の登録
        sub顧客ポイント履歴(0, gobjKmf.mudtKMF(0).mintPOINT)

        'SKMFテーブル更新
        Return fncSKMF更新処理()

    End Function


    '---------------------------------------------------------------------------
    ' 機能      : 変更処理
    ' 返り値    : 
    ' 機能説明  : 
    ' 備考      : 
    '---------------------------------------------------------------------------
    Private Function fnc変更処理() As Boolean

        ' Unlike the insert path, no mbln有効 flags are checked here, so every field in slot 0 is
        ' overwritten from the form.
        Dim blnRtn As Boolean

        '★★★顧客マスタ"0"番目に値をセット☆☆☆
        With gobjKmf.mudtKMF(0)
            .mintKAISYA = gintIni会社
            .mintTENPO = gintIni処理店舗
            If txt最終買上日.Text = "0000/00/00" Then
                .mintUDATE = 0
            Else
                .mintUDATE = Format(CDate(txt最終買上日.Text), "yyyyMMdd")
            End If

            .mlngCD = Val(txt履歴コード.Text)
            .mlngCCD = Val(txt顧客コード.Text)

            .mstrNM = txt顧客名.Text.Trim
            .mstrKANA = txtカナ名.Text.Trim
            .mstrTEL = txt電話番号.Text.Trim
            .mstrKEITAI = txt携帯番号.Text.Trim
            .mstrFAX = txtFAX番号.Text.Trim
            .mstrMAIL = txtメールアドレス.Text.Trim
            .mstrMAIL1 = txtメールアドレス１.Text.Trim
            .mstrZIPCD = txt郵便番号.Text.Trim

            .mstrADDR1 = txt住所１.Text.Trim
            .mstrADDR2 = txt住所２.Text.Trim
            .mstrADDR3 = txt住所３.Text.Trim

            .mlngOYACD = Val(txt親番号.Text)
            .mintTENPO = Val(txt加入店.Text)
            .mintTANTO = Val(txt担当者.Text)
            .mlngSYOKAISYA = Val(txt紹介者.Text)
            ' In this path the date text is not trimmed before the slashes are removed.
            .mintNYUKAI = Replace(txt入会日.Text, "/", "")
            .mintSEX = Val(txt性別.Text)
            .mintMARR = Val(txt結婚.Text)
            .mintTYMD = Replace(txt生年月日.Text, "/", "")
            .mintSYKGYO = Val(txt職業.Text)

            ' Here Val is used where the insert path assigns trimmed text directly, so a
            ' non-numeric entry becomes 0.
            .mintCHIKU = Val(txt地区.Text)

            .mintRANK = Val(txtランク.Text)
            .mintSKUBN1 = Val(txt自由１.Text)
            .mintSKUBN2 = Val(txt自由２.Text)
            .mintSKUBN3 = Val(txt自由３.Text)
            .mintSKUBN4 = Val(txt自由４.Text)
            .mintSKUBN5 = Val(txt自由５.Text)
            .mintSKUBN6 = Val(txt自由６.Text)

            If chk買上履歴集計.Checked = True Then
                .mintMEIFLG = 1
            Else
                .mintMEIFLG = 0
            End If

            .mintDMFLG = Val(txtDM.Text)

            If chkメール送付.Checked = True Then
                .mintMAILFLG = 1
            Else
                .mintMAILFLG = 0
            End If

            .mintBKKUBN = Val(txt売価区分.Text)

            '売掛は反転させる
            If chk売掛.Checked = True Then
                .mintKAKFLG = 0
            Else
                .mintKAKFLG = 1
            End If

            .mlngUOYACD = Val(txt売掛親コード.Text)

            ' Commas are stripped first because Val stops at a comma. For "1,500", Val alone gives
            ' 1, but after Replace it reads "1500" and gives 1500.
            .mdecGENDO = Val(Replace(txt限度額.Text, ",", ""))

            .mintSIME1 = Val(txt締日１.Text)
            .mintSITE1 = Val(txtサイト１.Text)
            .mintSIME2 = Val(txt締日２.Text)
            .mintSITE2 = Val(txtサイト２.Text)
            .mintSIME3 = Val(txt締日３.Text)
            .mintSITE3 = Val(txtサイト３.Text)
            .mintSIME4 = Val(txt締日４.Text)
            .mintSITE4 = Val(txtサイト４.Text)
            .mintKYAKUKUBN = Val(txt得意先.Text)


            ' Slashes are stripped from the trimmed text, so an entry of "0000/00/00" is stored as
            ' "00000000".
            .mintUDATE = Replace(txt最終買上日.Text.Trim, "/", "")

            .mintPDATE = Replace(txt最終ﾎﾟｲﾝﾄ更新日.Text, "/", "")
            ' As with the limit amount, commas are removed so "2,000" yields 2000 rather than 2.
            .mintPOINT = Val(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""))

            .mstrMEMO = txt備考.Text.Trim

            ' Colons are removed, so a time entered as "12:34" is stored as "1234".
            .mintPTIME = Replace(txt最終ポイント時間.Text.Trim, ":", "")
            .mintDELDATE = Replace(txt削除日.Text.Trim, "/", "")
            .mintPRANK = Val(txtポイントランク.Text.Trim)


            .mintYukoDate = Replace(txt有効日.Text.Trim, "/", "")

            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID

        End With

        '★★★共通関数・顧客マスタのデータを"0"番目にて更新
        blnRtn = gobjKmf.fnc顧客_変更()

        ' On failure this returns before point history and the SKMF update. On success, history is
        ' recorded from gintPoint_Old to the saved point value, which lets the history step see
        ' the change made by this edit.
        If blnRtn = False Then Return blnRtn

        'ポイント履歴の登録
        sub顧客ポイント履歴(gintPoint_Old, gobjKmf.mudtKMF(0).mintPOINT)

        'SKMFテーブル更新
        Return fncSKMF更新処理()

    End Function

    '---------------------------------------------------------------------------
    ' 機能      : 削除処理
    ' 返り値    : 
    ' 機能説明  : 
    ' 備考      : 
    '---------------------------------------------------------------------------
    Private Function fnc削除処理() As Boolean

        '更新条件項目セット
        With gobjKmf.mudtKMF(0)
            ' Only the key fields and the audit stamps are set here. Other fields of slot 0 are
            ' not reset, so the change call writes whatever they already hold.
            .mintKAISYA = gintIni会社

            .mlngCCD = Val(txt顧客コード.Text)
            .mlngCD = Val(txt履歴コード.Text)

            ' The deletion date and the work date both take the system date from gobjCommDB, and
            ' the work time comes from its matching time value.
            .mintDELDATE = gobjCommDB.mintSYSDATE  'システム日付セット
            .mintKOSDATE = gobjCommDB.mintSYSDATE    '更新時の作業日付
            .mintKOSTIME = gobjCommDB.mintSYSDATE_Time '更新時の作業時間
            .mintTNMTNO = gintIni端末 '端末NO更新
            .mstrPGMID = gstrPGMID
        End With

        '顧客マスタの更新
        If gobjKmf.fnc顧客_変更() = False Then
            ' A failed change skips point history and the SKMF update. A successful one records
            ' history from gintPoint_Old to the unchanged point value already in slot 0.
            Return False
        End If

        'ポイント履歴の登録
        sub顧客ポイント履歴(gintPoint_Old, gobjKmf.mudtKMF(0).mintPOINT)

        'SKMFテーブル更新
        Return fncSKMF更新処理()

    End Function

End Class
