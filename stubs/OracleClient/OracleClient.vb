' Stand-in for System.Data.OracleClient, the Oracle client that cannot be had here.
' It keeps the namespace and the members the program calls, and hands every statement on to
' PostgreSQL through Npgsql. Only the Oracle words the program's SQL uses are mapped:
' SYSDATE, FROM DUAL and a sequence's NEXTVAL. Parameters keep Oracle's :name form.
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace System.Data.OracleClient

    Public Class OracleConnection
        Friend mcnn As NpgsqlConnection

        Public Sub New(ByVal connectionString As String)
            mcnn = New NpgsqlConnection(connectionString)
        End Sub

        Public Sub Open()
            mcnn.Open()
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            Return New OracleTransaction(mcnn.BeginTransaction())
        End Function
    End Class

    Public Class OracleTransaction
        Implements IDisposable
        Friend mtrn As NpgsqlTransaction

        Friend Sub New(ByVal trn As NpgsqlTransaction)
            mtrn = trn
        End Sub

        Public Sub Commit()
            mtrn.Commit()
        End Sub

        Public Sub Rollback()
            mtrn.Rollback()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mtrn.Dispose()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Friend mcol As NpgsqlParameterCollection

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            mcol.AddWithValue(name.TrimStart(":"c), If(value, DBNull.Value))
        End Sub
    End Class

    Public Class OracleCommand
        Implements IDisposable
        Private mcmd As New NpgsqlCommand

        Public Sub New(ByVal sql As String, ByVal cnn As OracleConnection, Optional ByVal trn As OracleTransaction = Nothing)
            CommandText = sql
            mcmd.Connection = cnn.mcnn
            If trn IsNot Nothing Then mcmd.Transaction = trn.mtrn
        End Sub

        Public Property CommandText As String

        Public ReadOnly Property Parameters As OracleParameterCollection
            Get
                ' Each read of Parameters wraps the command's single Npgsql collection in a new
                ' object, whereas System.Data.OracleClient returns the same
                ' OracleParameterCollection instance every time.
                Return New OracleParameterCollection With {.mcol = mcmd.Parameters}
            End Get
        End Property

        ' Oracle's own words in the program's SQL, turned into PostgreSQL's.
        Private Sub subPrepare()
            Dim sql As String = CommandText
            sql = Regex.Replace(sql, "\bSYSDATE\b", "LOCALTIMESTAMP", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\s+FROM\s+DUAL\b", "", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\b(\w+)\.NEXTVAL\b", "nextval('$1')", RegexOptions.IgnoreCase)
            mcmd.CommandText = sql
        End Sub

        Public Function ExecuteNonQuery() As Integer
            subPrepare()
            Return mcmd.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            subPrepare()
            Return mcmd.ExecuteScalar()
        End Function

        Public Function ExecuteReader() As OracleDataReader
            subPrepare()
            Return New OracleDataReader(mcmd.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mcmd.Dispose()
        End Sub
    End Class

    Public Class OracleDataReader
        Implements IDisposable
        Private mrdr As NpgsqlDataReader

        Friend Sub New(ByVal rdr As NpgsqlDataReader)
            mrdr = rdr
        End Sub

        Public Function Read() As Boolean
            Return mrdr.Read()
        End Function

        Public ReadOnly Property FieldCount As Integer
            Get
                Return mrdr.FieldCount
            End Get
        End Property

        ' A NULL column reads as Nothing, as the program's Trim and Val calls expect a value.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Item(mrdr.GetOrdinal(name))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                ' In this stub a NULL column comes back as Nothing, whereas
                ' System.Data.OracleClient's OracleDataReader indexer returns DBNull.Value for it.
                If mrdr.IsDBNull(i) Then Return Nothing
                Return mrdr.GetValue(i)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            mrdr.Dispose()
        End Sub
    End Class

End Namespace
