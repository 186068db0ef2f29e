' Stands in for DAO's DBEngine (a COM class), which does not exist here: only CompactDatabase, on
' the SQLite files that stand in for the Jet databases.
Imports Mono.Data.Sqlite

Namespace DAO

    Public Class DBEngine
        ''' <summary>
        ''' Writes a compacted copy of the database src to the new file dst (an error if dst
        ''' exists); src is left as it is.
        ''' </summary>
        Public Sub CompactDatabase(src As String, dst As String)
            Using db As New SqliteConnection("Data Source=" & src & ";Pooling=False;FailIfMissing=True"), c = db.CreateCommand()
                db.Open()
                c.CommandText = "VACUUM INTO ?"
                c.Parameters.Add(New SqliteParameter With {.Value = dst})
                c.ExecuteNonQuery()
            End Using
        End Sub
    End Class

End Namespace
