' The data file of the program: one SQLite file that holds the breaks, today's breaks, the queue
' of due breaks and the log. The worker threads share it with the forms, so each call holds the
' connection's lock.
Imports Mono.Data.Sqlite

Namespace TSSFL

    Public Class FileDB
        Public DbFile As String = String.Empty
        Public DbPwd As String = String.Empty

        Private _conn As SqliteConnection
        Private ReadOnly _lock As New Object

        ''' <summary>
        ''' Opens DbFile and reads its table list; False when the file is not an SQLite data file.
        ''' A password is used only where the SQLite library can encrypt.
        ''' </summary>
        Public Function Connect() As Boolean
            SyncLock _lock
                Try
                    Try
                        Open(DbPwd)
                    Catch ex As EntryPointNotFoundException
                        Open(String.Empty)
                    End Try
                    Using cmd As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master", _conn)
                        cmd.ExecuteScalar()
                    End Using
                    Return True
                Catch ex As Exception
                    Disconnect()
                    Return False
                End Try
            End SyncLock
        End Function

        Private Sub Open(ByVal pwd As String)
            Disconnect()
            Dim csb As New SqliteConnectionStringBuilder()
            ' The native SQLite library gets the path as it is, so "\" becomes this system's separator.
            csb.DataSource = DbFile.Replace("\"c, IO.Path.DirectorySeparatorChar)
            csb.FailIfMissing = True
            If pwd.Length > 0 Then csb.Password = pwd
            _conn = New SqliteConnection(csb.ToString())
            _conn.Open()
        End Sub

        Public Sub Disconnect()
            SyncLock _lock
                If _conn IsNot Nothing Then
                    _conn.Dispose()
                    _conn = Nothing
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Runs a statement that changes data and returns the number of rows changed; values are
        ''' bound in order to the parameters @0, @1 and so on.
        ''' </summary>
        Public Function Modify(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            SyncLock _lock
                Using cmd As SqliteCommand = Command(sql, values)
                    Return cmd.ExecuteNonQuery()
                End Using
            End SyncLock
        End Function

        ''' <summary>The first value of the first row as text, or "" when there is no row.</summary>
        Public Function Retrieve1V(ByVal sql As String) As String
            SyncLock _lock
                Using cmd As SqliteCommand = Command(sql, New Object() {})
                    Dim v As Object = cmd.ExecuteScalar()
                    If v Is Nothing OrElse IsDBNull(v) Then Return String.Empty
                    Return v.ToString()
                End Using
            End SyncLock
        End Function

        Public Function RetrieveSet(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            SyncLock _lock
                Dim dt As New DataTable
                Using da As New SqliteDataAdapter(Command(sql, values))
                    da.Fill(dt)
                End Using
                Return dt
            End SyncLock
        End Function

        Private Function Command(ByVal sql As String, ByVal values() As Object) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, _conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@" & i, values(i))
            Next
            Return cmd
        End Function
    End Class

End Namespace
