' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which cannot be had off Windows: classes
' of the same names with only the members the job list's table adapter calls, handing the work to
' SQLite through Mono.Data.Sqlite. The file that the connection string's Data Source names is a
' SQLite database; when it does not exist yet, JobList.sql from the program's folder creates it.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace OleDbStandIn

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim settings As New DbConnectionStringBuilder() With {.ConnectionString = connectionString}
            ' |DataDirectory| is the AppDomain's DataDirectory when one is set, else the program's
            ' folder. SQLite does not see MONO_IOMAP, so backslashes become slashes.
            Dim dataDirectory As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
            Dim file As String = CStr(settings("Data Source")).Replace("|DataDirectory|", dataDirectory & "\").Replace("\", "/")
            Dim isNew As Boolean = Not System.IO.File.Exists(file)
            Connection = New SqliteConnection("Data Source=" & file)
            If isNew Then
                Connection.Open()
                Using create As SqliteCommand = Connection.CreateCommand()
                    create.CommandText = System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JobList.sql"))
                    create.ExecuteNonQuery()
                End Using
                Connection.Close()
            End If
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Connection)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function
    End Class

    ''' <summary>Gives the adapter its insert, update and delete commands, from the key of the select.</summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class
End Namespace
