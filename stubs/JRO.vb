' Stand-in for JRO (Jet and Replication Objects), whose JetEngine compacts a Jet database.
' Here the data file is an SQLite database (see OleDb.vb), and SQLite's VACUUM INTO writes
' the compacted copy.

Imports System.Data.OleDb

Namespace Global.JRO

    Public Class JetEngine

        ''' <summary>
        ''' Writes a compacted copy of the source's data file to the destination's.
        ''' </summary>
        ''' <param name="SourceConnection">Jet connection string of the data file</param>
        ''' <param name="DestConnection">Jet connection string of the copy, a file that must not exist</param>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal DestConnection As String)
            Using Source As New OleDbConnection
                Source.ConnectionString = SourceConnection
                Source.Open()
                Dim Cmd As New OleDbCommand("VACUUM INTO ?", Source)
                Cmd.Parameters.AddWithValue("@Dest", OleDbConnection.Func_DataSource(DestConnection))
                Cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
