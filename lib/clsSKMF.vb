Namespace clsSKMF

    ''' <summary>顧客マスタ複写 (SKMF): the copy of KMF with its delete flag</summary>
    Public Class mclsSKMF

        Public Structure Data
            Public mintKAISYA, mintTENPO, mintTANTO, mintNYUKAI, mintSEX, mintMARR, mintTYMD, mintSYKGYO As Integer
            Public mintCHIKU, mintRANK, mintSKUBN1, mintSKUBN2, mintSKUBN3, mintSKUBN4, mintSKUBN5, mintSKUBN6 As Integer
            Public mintMEIFLG, mintDMFLG, mintMAILFLG, mintBKKUBN, mintKAKFLG, mintKYAKUKUBN As Integer
            Public mintSIME1, mintSITE1, mintSIME2, mintSITE2, mintSIME3, mintSITE3, mintSIME4, mintSITE4 As Integer
            Public mintUDATE, mintPDATE, mintSETDATE, mintHENDATE, mintDELDATE, mintKOSDATE, mintKOSTIME As Integer
            Public mintTNMTNO, mintPTIME, mintPRANK, mintYukoDate, mintDELFLAG As Integer
            Public mlngCCD, mlngCD, mlngOYACD, mlngSYOKAISYA, mlngUOYACD As Long
            Public mdecGENDO As Decimal
            Public mstrNM, mstrKANA, mstrTEL, mstrKEITAI, mstrFAX, mstrMAIL, mstrMAIL1, mstrZIPCD As String
            Public mstrADDR1, mstrADDR2, mstrADDR3, mstrMEMO, mstrPGMID As String
        End Structure

        Public mudtSKMF() As Data = New Data(0) {}
        Public mintKaisya As Integer
        Public mlngCCD As Long
        Public mlngCD As Long

        Private mobjCommDB As clsCommDB.mclsCommDB
        ''' <summary>
        ''' One key is shared by the existence check and the change. Its parameters bind in order to
        ''' mintKaisya, mlngCCD and mlngCD.
        ''' </summary>
        Private Const WHERE_KEY As String = "KAISHA = :k0 AND KOKYAKU_CD_COMP = :k1 AND KOKYAKU_CD = :k2"

        Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
            mobjCommDB = objCommDB
        End Sub

        ''' <summary>True when the copy of mintKaisya / mlngCCD / mlngCD exists</summary>
        Public Function fncSKmf_Check() As Boolean
            ' SELECT 1 tests only whether the row exists; no row data is read.
            Return fncRow(mobjCommDB.mcnnMate, "SELECT 1 FROM SKMF WHERE " & WHERE_KEY, mintKaisya, mlngCCD, mlngCD) IsNot Nothing
        End Function

        Public Function fncSKMF_新規() As Boolean
            Return fncWrite(mobjCommDB.mcnnMate, "SKMF", mudtSKMF(0), "")
        End Function

        Public Function fncSKMF_変更() As Boolean
            ' The key comes from the class fields, not from mudtSKMF(0), so both must describe the
            ' same customer.
            Return fncWrite(mobjCommDB.mcnnMate, "SKMF", mudtSKMF(0), WHERE_KEY, mintKaisya, mlngCCD, mlngCD)
        End Function

    End Class

End Namespace
