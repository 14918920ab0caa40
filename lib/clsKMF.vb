Namespace clsKMF

    ''' <summary>顧客マスタ (KMF)</summary>
    Public Class mclsKMF

        ''' <summary>
        ''' One customer row. KMF's Data has mintPOINT; SKMF's Data lacks it and has mintDELFLAG
        ''' instead.
        ''' </summary>
        Public Structure Data
            Public mintKAISYA, mintTENPO, mintTANTO, mintNYUKAI, mintSEX, mintMARR, mintTYMD, mintSYKGYO As Integer
            Public mintCHIKU, mintRANK, mintSKUBN1, mintSKUBN2, mintSKUBN3, mintSKUBN4, mintSKUBN5, mintSKUBN6 As Integer
            Public mintMEIFLG, mintDMFLG, mintMAILFLG, mintBKKUBN, mintKAKFLG, mintKYAKUKUBN As Integer
            Public mintSIME1, mintSITE1, mintSIME2, mintSITE2, mintSIME3, mintSITE3, mintSIME4, mintSITE4 As Integer
            Public mintUDATE, mintPDATE, mintPOINT, mintSETDATE, mintHENDATE, mintDELDATE, mintKOSDATE, mintKOSTIME As Integer
            Public mintTNMTNO, mintPTIME, mintPRANK, mintYukoDate As Integer
            Public mlngCCD, mlngCD, mlngOYACD, mlngSYOKAISYA, mlngUOYACD As Long
            Public mdecGENDO As Decimal
            Public mstrNM, mstrKANA, mstrTEL, mstrKEITAI, mstrFAX, mstrMAIL, mstrMAIL1, mstrZIPCD As String
            Public mstrADDR1, mstrADDR2, mstrADDR3, mstrMEMO, mstrPGMID As String
        End Structure

        ''' <summary>
        ''' A one-element array; every method here works on element 0.
        ''' </summary>
        Public mudtKMF() As Data = New Data(0) {}
        ''' <summary>使用する項目の有効・無効 (slots 0..60)</summary>
        Public mbln有効() As Boolean = New Boolean(60) {}
        ''' <summary>デフォルト担当者: the staff of a new customer that names none</summary>
        Public mlngTANTO As Long
        ' 顧客名検索
        Public mintKaisya As Integer
        Public mlngCd As Long
        Public mstrKmf_Name As String = ""

        Private mobjCommDB As clsCommDB.mclsCommDB

        Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
            mobjCommDB = objCommDB
        End Sub

        ''' <summary>顧客読込: the row of mudtKMF(0)'s company and customer code</summary>
        Public Function fnc顧客_get2() As Boolean
            ' The caller sets mudtKMF(0).mintKAISYA and .mlngCCD before calling. The key is
            ' company plus KOKYAKU_CD_COMP.
            Return fncRead(mobjCommDB.mcnnMate, "SELECT * FROM KMF WHERE KAISHA = :k0 AND KOKYAKU_CD_COMP = :k1",
                           mudtKMF(0), mudtKMF(0).mintKAISYA, mudtKMF(0).mlngCCD)
        End Function

        ''' <summary>顧客新規登録: registration and update stamps from the database date</summary>
        Public Function fnc顧客_新規() As Boolean
            ' Dates are taken from the database clock, so stamps agree across clients.
            mobjCommDB.pfcGetSysdate()
            With mudtKMF(0)
                ' A staff number of 0 means none was given, so the default mlngTANTO is used.
                If .mintTANTO = 0 Then .mintTANTO = mlngTANTO
                ' SETDATE records the registration date. KOSDATE and KOSTIME record the last
                ' update and are set again on every change.
                .mintSETDATE = mobjCommDB.mintSYSDATE
                .mintKOSDATE = mobjCommDB.mintSYSDATE
                .mintKOSTIME = mobjCommDB.mintSYSDATE_Time
            End With
            Return fncWrite(mobjCommDB.mcnnMate, "KMF", mudtKMF(0), "")
        End Function

        ''' <summary>顧客変更: the row of company, history code and customer code, with the change stamps</summary>
        Public Function fnc顧客_変更() As Boolean
            ' Only the change and update stamps are refreshed; the registration date SETDATE keeps
            ' its value.
            mobjCommDB.pfcGetSysdate()
            With mudtKMF(0)
                .mintHENDATE = mobjCommDB.mintSYSDATE
                .mintKOSDATE = mobjCommDB.mintSYSDATE
                .mintKOSTIME = mobjCommDB.mintSYSDATE_Time
                ' The key values bind in order: :k0 company, :k1 KOKYAKU_CD (mlngCD), :k2
                ' KOKYAKU_CD_COMP (mlngCCD).
                Return fncWrite(mobjCommDB.mcnnMate, "KMF", mudtKMF(0), "KAISHA = :k0 AND KOKYAKU_CD = :k1 AND KOKYAKU_CD_COMP = :k2",
                                .mintKAISYA, .mlngCD, .mlngCCD)
            End With
        End Function

        Public Sub sub顧客_Clear_All()
            ' A fresh array drops any extra rows. fncClear then resets the single remaining row.
            mudtKMF = New Data(0) {}
            mudtKMF(0) = fncClear(mudtKMF(0))
        End Sub

        ''' <summary>顧客名: the name of customer mlngCd of company mintKaisya, "" when none</summary>
        Public Function fncKmf_Check2() As Boolean
            ' The lookup goes by KOKYAKU_CD_COMP, not KOKYAKU_CD.
            Dim objRow As Object() = fncRow(mobjCommDB.mcnnMate, "SELECT KOKYAKU_NM FROM KMF WHERE KAISHA = :k0 AND KOKYAKU_CD_COMP = :k1", mintKaisya, mlngCd)
            mstrKmf_Name = If(objRow Is Nothing, "", If(objRow(0), ""))
            ' The result reports only whether the row exists, so a customer with an empty name
            ' still returns True.
            Return objRow IsNot Nothing
        End Function

    End Class

End Namespace
