Namespace clsSNAME

    ''' <summary>その他名称マスタ: names of a main code (90 地区, 91-96 自由, 999 有効年数) by sub code</summary>
    Public Class mclsSNAME

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mdecVALUE1 As Decimal
        End Structure

        Public mudtSNAME() As Data = New Data(0) {}
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""
        Private mobjCommDB As clsCommDB.mclsCommDB
        ''' <summary>
        ''' Both lookups use this query. fncSname_Check reads the name and fncその他名_get reads VALUE1.
        ''' </summary>
        Private Const SQL_GET As String = "SELECT SNAME_NM, VALUE1 FROM SNAME WHERE KAISHA = :k0 AND MAIN_CD = :k1 AND SUB_CD = :k2"

        Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
            mobjCommDB = objCommDB
        End Sub

        ''' <summary>名称検索: the name of mintKaisya / mintMain / mlngSub, "" when none</summary>
        Public Function fncSname_Check() As Boolean
            Dim objRow As Object() = fncRow(mobjCommDB.mcnnMate, SQL_GET, mintKaisya, mintMain, mlngSub)
            ' With no row, the name becomes "" and the function returns False.
            mstrSname_Name = If(objRow Is Nothing, "", objRow(0))
            Return objRow IsNot Nothing
        End Function

        Public Sub subその他名_Clear_All()
            ' The array is replaced with one row whose keys and value are all zero.
            mudtSNAME = New Data(0) {}
        End Sub

        ''' <summary>その他名読込: the row of mudtSNAME(0)'s keys, VALUE1 included</summary>
        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                ' Here the keys come from mudtSNAME(0), not from the mintKaisya / mintMain /
                ' mlngSub fields.
                Dim objRow As Object() = fncRow(mobjCommDB.mcnnMate, SQL_GET, .mintKAISYA, .mintMAIN, .mlngSUB)
                If objRow Is Nothing Then Return False
                ' Only VALUE1 is copied; the name column is left unused here.
                .mdecVALUE1 = objRow(1)
            End With
            Return True
        End Function
    End Class

End Namespace
