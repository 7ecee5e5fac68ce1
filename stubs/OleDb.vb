' Stand-in for the Jet OLE DB provider, a Windows program that is not to be had here, and for
' Mono's System.Data.OleDb, which is not implemented: the adapter and command builder that the
' screens call, handing the work on to Mono.Data.Sqlite. The connection string's Data Source
' names a SQLite file.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnectionString)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function

        Public Sub Dispose()
            Adapter.Dispose()
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class

End Namespace
