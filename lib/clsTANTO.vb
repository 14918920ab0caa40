Namespace clsTANTO

    ''' <summary>担当者マスタ</summary>
    Public Class mclsTANTO
        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer
        Public mintLevel As Integer
        Private mobjCommDB As clsCommDB.mclsCommDB

        Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
            mobjCommDB = objCommDB
        End Sub

        ''' <summary>担当者検索: name, password and level of mintKAISYA + mlngCD</summary>
        Public Function fncTANTO_Check() As Boolean
            Dim objRow As Object() = fncRow(mobjCommDB.mcnnMate, "SELECT TANTO_NM, PASSWORD, TANTO_LEVEL FROM TANTO WHERE KAISHA = :k0 AND TANTO_CD = :k1", mintKAISYA, mlngCD)
            ' A missing row is replaced by defaults, so the name, password and level from an
            ' earlier lookup never remain.
            If objRow Is Nothing Then objRow = New Object() {"", 0, 0}
            mstrTANTO_Name = objRow(0)
            mintPassWord = objRow(1)
            mintLevel = objRow(2)
            ' Success depends on the name, so a row whose name is empty counts as not found.
            Return mstrTANTO_Name <> ""
        End Function
    End Class

End Namespace
