Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.DataBaseClassLibrary

    ''' <summary>
    ''' The program's data helper. The data is kept in a SQLite file beside the program, made from
    ''' schema.sql when it is missing. Values for new SQL are handed on as ? parameters.
    ''' </summary>
    Public Class Oledbhelper

        Public Shared ReadOnly DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "veldeVex.db")
        ' The UI thread and SplashScreen1's background worker call in at the same time.
        Private Shared ReadOnly locker As New Object

        ''' <summary>The first column of the first row as text; empty when there is no row.</summary>
        Public Shared Function ExeOnlyOne(ByVal sql As String, ByVal ParamArray values() As Object) As String
            Return Run(sql, values, Function(cmd) Convert.ToString(cmd.ExecuteScalar()))
        End Function

        Public Shared Function ExeAll(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Return Run(sql, values, Function(cmd)
                                        Dim dt As New DataTable
                                        Using reader As SqliteDataReader = cmd.ExecuteReader()
                                            dt.Load(reader)
                                        End Using
                                        Return dt
                                    End Function)
        End Function

        ''' <summary>Runs an insert, update or delete; gives the count of rows changed.</summary>
        Public Shared Function ExeCUD(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Return Run(sql, values, Function(cmd) cmd.ExecuteNonQuery())
        End Function

        Private Shared Function Run(Of T)(ByVal sql As String, ByVal values() As Object, ByVal work As Func(Of SqliteCommand, T)) As T
            SyncLock locker
                Dim isNew As Boolean = Not File.Exists(DataFile)
                ' A second copy of the program may write the same file: wait for its lock.
                Using conn As New SqliteConnection("Data Source=" & DataFile & ";Default Timeout=30")
                    conn.Open()
                    If isNew Then
                        Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), conn)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                    Using cmd As New SqliteCommand(sql, conn)
                        For Each value As Object In values
                            cmd.Parameters.Add(New SqliteParameter With {.Value = value})
                        Next
                        Return work(cmd)
                    End Using
                End Using
            End SyncLock
        End Function

    End Class

End Namespace
