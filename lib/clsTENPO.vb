Namespace clsTENPO

    ''' <summary>店舗マスタ</summary>
    Public Class mclsTENPO
        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrTENPO_Name As String = ""
        Private mobjCommDB As clsCommDB.mclsCommDB

        Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
            mobjCommDB = objCommDB
        End Sub

        ''' <summary>店舗検索: the name of mintKAISYA + mintCD, "" when none</summary>
        Public Function fncTENPO_Check() As Boolean
            Dim objRow As Object() = fncRow(mobjCommDB.mcnnMate, "SELECT TENPO_NM FROM TENPO WHERE KAISHA = :k0 AND TENPO_CD = :k1", mintKAISYA, mintCD)
            ' With no row, the name is reset to "" so an earlier store's name does not remain.
            mstrTENPO_Name = If(objRow Is Nothing, "", objRow(0))
            Return objRow IsNot Nothing
        End Function
    End Class

End Namespace
