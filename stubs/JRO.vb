' Stand-in for JRO (Jet and Replication Objects), a COM server that is not on this machine. It
' compacts the SQLite file that the ADODB stand-in works on.
Imports Mono.Data.Sqlite

Namespace JRO

    Public Interface JetEngine
        Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
    End Interface

    Public Class JetEngineClass
        Implements JetEngine

        ''' <summary>
        ''' Writes a compacted copy of the source database to the destination file; like Jet, it
        ''' fails when the destination already exists.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String) Implements JetEngine.CompactDatabase
            Dim source As String = ADODB.Connection.DataSource(SourceConnection)
            Dim destination As String = ADODB.Connection.DataSource(Destconnection)
            If System.IO.File.Exists(destination) Then
                Throw New System.IO.IOException("Database already exists.")
            End If
            Using link As New SqliteConnection("Data Source=" & source)
                link.Open()
                Using command As New SqliteCommand("VACUUM INTO @destination", link)
                    command.Parameters.AddWithValue("@destination", destination)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

End Namespace
