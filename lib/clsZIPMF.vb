Namespace clsZIPMF

    ''' <summary>郵便番号マスタ</summary>
    Public Class mclsZIPMF

        Public Structure Data
            Public mintCD As Integer
            Public mstrNM1 As String
            Public mstrNM2 As String
        End Structure

        ''' <summary>
        ''' A one-element array; the lookup reads and fills element 0 only.
        ''' </summary>
        Public mudtZIPMF() As Data = New Data(0) {}
        Private mobjCommDB As clsCommDB.mclsCommDB

        Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
            mobjCommDB = objCommDB
        End Sub

        ''' <summary>郵便番号検索: fills both address lines of mudtZIPMF(0).mintCD</summary>
        Public Function fnc郵便番号_get() As Boolean
            ' The caller sets mudtZIPMF(0).mintCD before calling.
            Dim objRow As Object() = fncRow(mobjCommDB.mcnnMate, "SELECT ADDRESS1, ADDRESS2 FROM ZIPMF WHERE ZIP_CD = :k0", mudtZIPMF(0).mintCD)
            ' With no row, both address lines keep their earlier values.
            If objRow Is Nothing Then Return False
            mudtZIPMF(0).mstrNM1 = objRow(0)
            mudtZIPMF(0).mstrNM2 = objRow(1)
            Return True
        End Function

    End Class

End Namespace
