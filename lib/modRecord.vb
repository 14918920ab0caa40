Imports System.Reflection

''' <summary>
''' The column of each record field shared by the customer master (KMF) and its copy (SKMF):
''' reading a row into a record and writing a record, values as parameters.
''' </summary>
Friend Module modRecord

    Private ReadOnly mstrColumns As String() = Split(
        "KAISHA:mintKAISYA KOKYAKU_CD:mlngCD KOKYAKU_CD_COMP:mlngCCD KOKYAKU_NM:mstrNM KOKYAKU_KANA:mstrKANA " &
        "TEL_NO:mstrTEL KEITAI_TEL_NO:mstrKEITAI FAX_NO:mstrFAX E_MAIL_ADDRESS:mstrMAIL E_MAIL_ADDRESS1:mstrMAIL1 " &
        "POST_NO:mstrZIPCD ADDRESS1:mstrADDR1 ADDRESS2:mstrADDR2 ADDRESS3:mstrADDR3 PARENT_CD:mlngOYACD " &
        "ENTERED_TEMPO_COD:mintTENPO TANTO_SYAIN_NO:mintTANTO SYOUKAI_KOKYAKU_CD:mlngSYOKAISYA ADD_YMD:mintNYUKAI " &
        "SEX:mintSEX KEKKON_ANI:mintMARR BIRTHDATE:mintTYMD SYOKGYOU_ID:mintSYKGYO TIKU_CD:mintCHIKU KOKYAKU_RANK:mintRANK " &
        "KOKYAKU_FREE_SEG1:mintSKUBN1 KOKYAKU_FREE_SEG2:mintSKUBN2 KOKYAKU_FREE_SEG3:mintSKUBN3 " &
        "KOKYAKU_FREE_SEG4:mintSKUBN4 KOKYAKU_FREE_SEG5:mintSKUBN5 KOKYAKU_FREE_SEG6:mintSKUBN6 " &
        "NAME_ATTRIBUTE:mintMEIFLG DMFLG:mintDMFLG MAILFLG:mintMAILFLG BKKUBN:mintBKKUBN KAKFLG:mintKAKFLG " &
        "URI_OYACODE:mlngUOYACD GENDO:mdecGENDO SIME_DATE1:mintSIME1 SIME_SITE1:mintSITE1 SIME_DATE2:mintSIME2 " &
        "SIME_SITE2:mintSITE2 SIME_DATE3:mintSIME3 SIME_SITE3:mintSITE3 SIME_DATE4:mintSIME4 SIME_SITE4:mintSITE4 " &
        "KOKYAKU_KBN:mintKYAKUKUBN UPD_YMD:mintUDATE LAST_BUY_YMD:mintPDATE POINT:mintPOINT MEMO:mstrMEMO " &
        "KAITAKU_YMD:mintSETDATE HEN_YMD:mintHENDATE DEL_YMD:mintDELDATE KOS_DATE:mintKOSDATE KOS_TIME:mintKOSTIME " &
        "TNMTNO:mintTNMTNO PGMID:mstrPGMID POINT_RNK_UPD_TIME:mintPTIME POINT_RNK:mintPRANK YUKO_YMD:mintYukoDate " &
        "DEL_FLAG:mintDELFLAG", " ")

    ''' <summary>The columns of the record's type, each with its field</summary>
    Private Iterator Function fncFields(ByVal typ As Type) As IEnumerable(Of KeyValuePair(Of String, FieldInfo))
        For Each strPair As String In mstrColumns
            Dim f As FieldInfo = typ.GetField(Split(strPair, ":")(1))
            If f IsNot Nothing Then Yield New KeyValuePair(Of String, FieldInfo)(Split(strPair, ":")(0), f)
        Next
    End Function

    ''' <summary>Empties a record: strings "", numbers 0</summary>
    Friend Function fncClear(Of T As Structure)(ByVal udt As T) As T
        Dim obj As ValueType = udt
        For Each p In fncFields(GetType(T))
            If p.Value.FieldType Is GetType(String) Then p.Value.SetValue(obj, "")
        Next
        Return CType(obj, T)
    End Function

    ''' <summary>Reads the first row of the key into the record; False when there is none</summary>
    Friend Function fncRead(Of T As Structure)(ByVal cnn As OracleConnection, ByVal strSQL As String, ByRef udt As T, ByVal ParamArray objKey() As Object) As Boolean
        Using cmd As OracleCommand = fncCommand(cnn, strSQL, objKey)
            Using rdr As OracleDataReader = cmd.ExecuteReader()
                If Not rdr.Read() Then Return False
                Dim obj As ValueType = fncClear(udt)
                For Each p In fncFields(GetType(T))
                    Dim v As Object = rdr(p.Key)
                    If v IsNot Nothing Then p.Value.SetValue(obj, Convert.ChangeType(v, p.Value.FieldType))
                Next
                udt = CType(obj, T)
            End Using
        End Using
        Return True
    End Function

    ''' <summary>Inserts the record, or updates the row of strWhere (keys :k0, :k1 …); True when a row was written</summary>
    Friend Function fncWrite(Of T As Structure)(ByVal cnn As OracleConnection, ByVal strTable As String, ByVal udt As T, ByVal strWhere As String, ByVal ParamArray objKey() As Object) As Boolean
        Dim lstCol As New List(Of String)
        Using cmd As OracleCommand = fncCommand(cnn, "", objKey)
            For Each p In fncFields(GetType(T))
                lstCol.Add(p.Key)
                cmd.Parameters.AddWithValue(":" & p.Key, If(p.Value.GetValue(udt), ""))
            Next
            If strWhere = "" Then
                cmd.CommandText = "INSERT INTO " & strTable & " (" & Join(lstCol.ToArray(), ", ") & ") VALUES (:" & Join(lstCol.ToArray(), ", :") & ")"
            Else
                cmd.CommandText = "UPDATE " & strTable & " SET " & String.Join(", ", lstCol.ConvertAll(Function(c) c & " = :" & c)) & " WHERE " & strWhere
            End If
            Return cmd.ExecuteNonQuery() > 0
        End Using
    End Function

    ''' <summary>The values of the first row of a look-up, or Nothing</summary>
    Friend Function fncRow(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray objKey() As Object) As Object()
        Using cmd As OracleCommand = fncCommand(cnn, strSQL, objKey)
            Using rdr As OracleDataReader = cmd.ExecuteReader()
                If Not rdr.Read() Then Return Nothing
                Dim objRow(rdr.FieldCount - 1) As Object
                For i As Integer = 0 To rdr.FieldCount - 1
                    objRow(i) = rdr(i)
                Next
                Return objRow
            End Using
        End Using
    End Function

    ''' <summary>A command with the key values as parameters :k0, :k1 …</summary>
    Private Function fncCommand(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal objKey() As Object) As OracleCommand
        Dim cmd As New OracleCommand(strSQL, cnn)
        For i As Integer = 0 To objKey.Length - 1
            cmd.Parameters.AddWithValue(":k" & i, objKey(i))
        Next
        Return cmd
    End Function

End Module
