' Stand-in for System.Data.SqlServerCe.SqlCeEngine: checks, repairs and compacts the SQLite
' database file that the connection string names.
Public Enum RepairOption
    DeleteCorruptedRows = 0
    RecoverCorruptedRows = 1
    RecoverAllPossibleRows = 2
    RecoverAllOrFail = 3
End Enum

Public Class SqlCeEngine

    Public Property LocalConnectionString As String

    Public Sub New(ByVal connectionString As String)
        LocalConnectionString = connectionString
    End Sub

    Private Function Run(ByVal sql As String) As Object
        Using con As New SqlCeConnection(LocalConnectionString)
            con.Open()
            Return New SqlCeCommand(sql, con).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' True when SQLite finds the file sound.
    ''' </summary>
    Public Function Verify() As Boolean
        Return CStr(Run("PRAGMA integrity_check")) = "ok"
    End Function

    ''' <summary>
    ''' Rebuilds the indexes and the file in place.
    ''' </summary>
    Public Sub Repair(ByVal destConnectionString As String, ByVal options As RepairOption)
        Run("REINDEX")
        Run("VACUUM")
    End Sub

    Public Sub Compact(ByVal destConnectionString As String)
        Run("VACUUM")
    End Sub
End Class
