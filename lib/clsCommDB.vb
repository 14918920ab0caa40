Namespace clsCommDB

    ''' <summary>
    ''' 共通DB: the connection every master class works on, messages, the system date and the
    ''' slip-number sequence.
    ''' </summary>
    Public Class mclsCommDB
        ''' <summary>
        ''' The connection is opened in the constructor and handed to every master class. If it
        ''' cannot be opened, construction throws.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mintUritzSEQ_999 As Integer

        Public Sub New(ByVal strConnect As String)
            mcnnMate = New OracleConnection(strConnect)
            mcnnMate.Open()
        End Sub

        ''' <summary>メッセージ取得: True when the message exists</summary>
        Public Function FncGET_MSG(ByVal intMain As Integer, ByVal intSub As Integer) As Boolean
            ' Both messages are cleared first, so when no message exists they stay "".
            mstrMsg_1 = "" : mstrMsg_2 = ""
            Using cmd As New OracleCommand("SELECT MSG1, MSG2 FROM MSG WHERE MAIN_CD = :main AND SUB_CD = :sub", mcnnMate)
                cmd.Parameters.AddWithValue(":main", intMain)
                cmd.Parameters.AddWithValue(":sub", intSub)
                Using rdr As OracleDataReader = cmd.ExecuteReader()
                    ' Returning inside the Using blocks still disposes the reader and the command.
                    If Not rdr.Read() Then Return False
                    mstrMsg_1 = rdr("MSG1")
                    mstrMsg_2 = rdr("MSG2")
                End Using
            End Using
            Return True
        End Function

        ''' <summary>システム日付取得: yyyymmdd and hhmmss of the database</summary>
        Public Function pfcGetSysdate() As Boolean
            ' The date and time come from the database clock, not the client's clock.
            Using cmd As New OracleCommand("SELECT TO_CHAR(SYSDATE, 'YYYYMMDD'), TO_CHAR(SYSDATE, 'HH24MISS') FROM DUAL", mcnnMate)
                Using rdr As OracleDataReader = cmd.ExecuteReader()
                    ' DUAL returns a single row, so the result of Read is not checked.
                    rdr.Read()
                    ' The digit strings become integers, so 09:30:05 is stored as 93005 because
                    ' the leading zero is dropped.
                    mintSYSDATE = CInt(rdr(0))
                    mintSYSDATE_Time = CInt(rdr(1))
                End Using
            End Using
            Return True
        End Function

        ''' <summary>伝票番号取得: the next value of the slip-number sequence</summary>
        Public Function pfcGetUriitzSEQ_999() As Boolean
            Using cmd As New OracleCommand("SELECT URITZ_SEQ_999.NEXTVAL FROM DUAL", mcnnMate)
                ' Each call uses up a sequence number, whether or not a slip is written with it.
                mintUritzSEQ_999 = CInt(cmd.ExecuteScalar())
            End Using
            Return True
        End Function
    End Class

End Namespace
