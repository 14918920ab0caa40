Namespace clsURTZ

    ''' <summary>
    ''' 売上履歴 (point history): a slip row of mudtKey with one mudtT row, and the sales-total
    ''' history of rows of mudtT, both inside the caller's transaction mtrnOracle. Nothing is
    ''' committed here: the caller commits.
    ''' </summary>
    Public Class ClsURTZ

        ''' <summary>
        ''' The slip key is shared by every row written for one slip. Only the T part changes from
        ''' row to row.
        ''' </summary>
        Public Structure Key
            Public intS_DATE, intTENPO, intREGNO, intKUBN, intDDATE, intDENP As Integer
            Public lngKYAKU, lngCCD As Long
        End Structure

        Public Structure T
            Public intKYKSO, intUTIME, intDKUBN As Integer
            Public DecDATA1, DecDATA5, DecDATA7 As Decimal
        End Structure

        ''' <summary>
        ''' The caller sets mcnnMate and mtrnOracle before any write, and every command is enrolled
        ''' in that transaction.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction
        ''' <summary>
        ''' The system stamps, staff, terminal and program id are copied into every row exactly as
        ''' the caller set them.
        ''' </summary>
        Public mintSysDate, mintSysTime As Integer
        Public mintM_udt_Max, mintMB_udt_Max, mintT_udt_Max As Integer
        Public mudtKey As Key
        Public mudtT() As T
        Public mintKaisya As Integer
        Public mlngTANTO As Long
        Public mintTNMTNO As Integer
        Public mstrPGMID As String

        ''' <summary>
        ''' Holds the command built by subMakeSQL_Insert_T until FncSQL_Write_Exec runs and disposes
        ''' it.
        ''' </summary>
        Private mcmdSQL As OracleCommand

        ''' <summary>INSERT文作成: the slip row of mudtKey with mudtT(i)</summary>
        Public Sub subMakeSQL_Insert_T(ByVal i As Integer)
            ' This must be called before FncSQL_Write_Exec. Here i picks the mudtT row that goes
            ' into the slip row.
            mcmdSQL = fncInsert("URTZ", i)
        End Sub

        ''' <summary>SQL実行: runs the prepared insert in mtrnOracle</summary>
        Public Function FncSQL_Write_Exec() As Boolean
            Return fncExec(mcmdSQL)
        End Function

        ''' <summary>売上合計履歴: rows intFrom..intTo of mudtT into the sales-total history</summary>
        Public Function Fnc売上合計履歴_Write_Syori(ByVal intFrom As Integer, ByVal intTo As Integer) As Boolean
            ' The range is inclusive. The first failure stops the loop, and rows already inserted
            ' stay in the open transaction for the caller to roll back.
            For i As Integer = intFrom To intTo
                If Not fncExec(fncInsert("URTZ_RIREKI", i)) Then Return False
            Next
            Return True
        End Function

        Private Function fncInsert(ByVal strTable As String, ByVal i As Integer) As OracleCommand
            ' Both tables get the same column list and values; only the table name differs.
            Dim cmd As New OracleCommand("INSERT INTO " & strTable & " (KAISHA, S_DATE, TENPO, REGNO, KUBN, KYAKU, CCD, DDATE, DENP, " &
                "KYKSO, UTIME, DKUBN, DATA1, DATA5, DATA7, TANTO, SYS_DATE, SYS_TIME, TNMTNO, PGMID) VALUES (:kaisha, :sdate, " &
                ":tenpo, :regno, :kubn, :kyaku, :ccd, :ddate, :denp, :kykso, :utime, :dkubn, :data1, :data5, :data7, :tanto, " &
                ":sys_date, :sys_time, :tnmtno, :pgmid)", mcnnMate, mtrnOracle)
            With cmd.Parameters
                .AddWithValue(":kaisha", mintKaisya) : .AddWithValue(":sdate", mudtKey.intS_DATE)
                .AddWithValue(":tenpo", mudtKey.intTENPO) : .AddWithValue(":regno", mudtKey.intREGNO)
                .AddWithValue(":kubn", mudtKey.intKUBN) : .AddWithValue(":kyaku", mudtKey.lngKYAKU)
                .AddWithValue(":ccd", mudtKey.lngCCD) : .AddWithValue(":ddate", mudtKey.intDDATE)
                .AddWithValue(":denp", mudtKey.intDENP) : .AddWithValue(":kykso", mudtT(i).intKYKSO)
                .AddWithValue(":utime", mudtT(i).intUTIME) : .AddWithValue(":dkubn", mudtT(i).intDKUBN)
                .AddWithValue(":data1", mudtT(i).DecDATA1) : .AddWithValue(":data5", mudtT(i).DecDATA5)
                .AddWithValue(":data7", mudtT(i).DecDATA7) : .AddWithValue(":tanto", mlngTANTO)
                .AddWithValue(":sys_date", mintSysDate) : .AddWithValue(":sys_time", mintSysTime)
                .AddWithValue(":tnmtno", mintTNMTNO) : .AddWithValue(":pgmid", mstrPGMID)
            End With
            Return cmd
        End Function

        Private Function fncExec(ByVal cmd As OracleCommand) As Boolean
            Try
                ' Success means exactly one row was inserted.
                Return cmd.ExecuteNonQuery() = 1
            Catch ex As Exception
                ' Any database error becomes False, so callers see failure only as the return
                ' value.
                Return False
            Finally
                ' The command is disposed whether the insert succeeded, failed or threw.
                cmd.Dispose()
            End Try
        End Function

    End Class

End Namespace
