' Stand-in for System.Data.SqlServerCe.SqlCeConnection (SQL Server Compact is Windows-only):
' the database file named by Data Source is opened with SQLite through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Public Class SqlCeConnection
    Inherits DbConnection

    Private mConnectionString As String = ""
    Friend Inner As SqliteConnection

    Public Sub New()
    End Sub

    Public Sub New(ByVal connectionString As String)
        mConnectionString = connectionString
    End Sub

    Public Overrides Property ConnectionString As String
        Get
            Return mConnectionString
        End Get
        Set(ByVal value As String)
            mConnectionString = value
        End Set
    End Property

    ''' <summary>
    ''' The Data Source value of the connection string, as a path of this machine. Password and
    ''' the other keys are left alone: SQLite has no password.
    ''' </summary>
    Public Overrides ReadOnly Property DataSource As String
        Get
            Return DataSourceOf(mConnectionString)
        End Get
    End Property

    Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
        For Each part As String In connectionString.Split(";"c)
            Dim pos As Integer = part.IndexOf("="c)
            If pos > 0 AndAlso part.Substring(0, pos).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                Return part.Substring(pos + 1).Trim().Trim("'"c, """"c).Replace("\"c, IO.Path.DirectorySeparatorChar)
            End If
        Next
        Return ""
    End Function

    Public Overrides Sub Open()
        If State = ConnectionState.Open Then Exit Sub
        Dim path As String = DataSource
        If Not IO.File.Exists(path) Then Throw New SqlCeException("The database file cannot be found. Check the path to the database. [ Data Source = " & path & " ]")
        Inner = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
        Inner.Open()
    End Sub

    Public Overrides Sub Close()
        If Inner Is Nothing Then Exit Sub
        Inner.Close()
        Inner.Dispose()
        Inner = Nothing
    End Sub

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            If Inner Is Nothing Then Return ConnectionState.Closed
            Return Inner.State
        End Get
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            ' This stub returns fixed text, while the public class reports the version of the SQL
            ' Server Compact engine in use.
            Return "SQLite"
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Throw New NotSupportedException()
    End Sub

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        ' The isolation level is ignored and the transaction is SQLite's own, while the public
        ' class begins its transaction at the level asked for.
        Return Inner.BeginTransaction()
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New SqlCeCommand("", Me)
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub
End Class

Public Class SqlCeException
    Inherits DbException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
