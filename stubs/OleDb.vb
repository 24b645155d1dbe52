' Stand-in for System.Data.OleDb, compiled into the program only off Windows: Mono's OleDb throws
' NotImplementedException and the Jet provider is Windows-only. It hands on to SQLite through
' Mono.Data.Sqlite, with the .mdb file named in the connection string read as a SQL script
' (C:\dados\Northwind.mdb is dados/Northwind.sql in the program's folder), run in memory.

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Implements IDisposable

        Private ReadOnly scriptPath As String
        Private sqlite As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Dim path As String = CStr(builder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            If path.Length > 1 AndAlso path(1) = ":"c Then path = path.Substring(2)
            scriptPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
                                         IO.Path.ChangeExtension(path.TrimStart(IO.Path.DirectorySeparatorChar), ".sql"))
        End Sub

        ' Runs the script on first use, as opening the .mdb file would read it.
        Friend Function Database() As Global.Mono.Data.Sqlite.SqliteConnection
            If sqlite Is Nothing Then
                Dim script As String = IO.File.ReadAllText(scriptPath)
                sqlite = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=:memory:")
                sqlite.Open()
                Using command As New Global.Mono.Data.Sqlite.SqliteCommand(script, sqlite)
                    command.ExecuteNonQuery()
                End Using
            End If
            Return sqlite
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If sqlite IsNot Nothing Then sqlite.Dispose()
        End Sub
    End Class

    Friend Class OleDbDataAdapter

        Private ReadOnly selectCommandText As String
        Private ReadOnly selectConnection As OleDbConnection

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.selectCommandText = selectCommandText
            Me.selectConnection = selectConnection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New Global.Mono.Data.Sqlite.SqliteDataAdapter(selectCommandText, selectConnection.Database())
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class
End Namespace
