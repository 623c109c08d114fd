' Stand-in for System.Data.SqlServerCe.SqlCeCommandBuilder: builds the insert, update and delete
' commands of the table that the adapter's select reads, keyed on that table's primary key.
Imports System.Text.RegularExpressions

Public Class SqlCeCommandBuilder

    Public Property DataAdapter As SqlCeDataAdapter

    ''' <summary>
    ''' Only the adapter is kept here; the public builder also attaches itself to the adapter's
    ''' RowUpdating event, so that the adapter's Update builds missing commands on its own, which
    ''' does not happen with this stub.
    ''' </summary>
    Public Sub New(ByVal adapter As SqlCeDataAdapter)
        DataAdapter = adapter
    End Sub

    ''' <summary>
    ''' The select's table, its columns as the select names them, and
    ''' which of them form the primary key.
    ''' </summary>
    Private Function ReadSchema(ByRef table As String, ByVal keys As List(Of String)) As List(Of KeyValuePair(Of String, String))
        Dim sel As SqlCeCommand = DataAdapter.SelectCommand
        table = Regex.Match(sel.CommandText, "\bfrom\s+\[?(\w+)\]?", RegexOptions.IgnoreCase).Groups(1).Value
        Dim opened As Boolean = sel.Connection.State <> ConnectionState.Open
        If opened Then sel.Connection.Open()
        Try
            Dim tableColumns As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
            Using info As SqlCeDataReader = New SqlCeCommand("PRAGMA table_info([" & table & "])", sel.Connection).ExecuteReader()
                While info.Read()
                    tableColumns(CStr(info("name"))) = CLng(info("pk")) > 0
                End While
            End Using
            If tableColumns.Count = 0 Then Throw New InvalidOperationException("The table '" & table & "' of the SelectCommand does not exist.")
            ' Each pair is (base column, source column of the filled table).
            Dim columns As New List(Of KeyValuePair(Of String, String))
            Using reader As SqlCeDataReader = sel.ExecuteReader(CommandBehavior.SchemaOnly)
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim name As String = reader.GetName(i)
                    If tableColumns.ContainsKey(name) Then
                        columns.Add(New KeyValuePair(Of String, String)(name, name))
                        If tableColumns(name) Then keys.Add(name)
                    End If
                Next
            End Using
            Return columns
        Finally
            If opened Then sel.Connection.Close()
        End Try
    End Function

    Private Function NewCommand(ByVal text As String) As SqlCeCommand
        Return New SqlCeCommand(text, DataAdapter.SelectCommand.Connection)
    End Function

    Private Shared Function AddParameter(ByVal cmd As SqlCeCommand, ByVal sourceColumn As String, ByVal version As DataRowVersion) As String
        Dim p As New SqlCeParameter()
        p.ParameterName = "@p" & (cmd.Parameters.Count + 1)
        p.SourceColumn = sourceColumn
        p.SourceVersion = version
        cmd.Parameters.Add(p)
        Return p.ParameterName
    End Function

    ''' <summary>
    ''' This stub matches rows on the original values of the primary key alone, while the public
    ''' builder by default also compares the original values of every other searchable column.
    ''' </summary>
    Private Shared Function KeyFilter(ByVal cmd As SqlCeCommand, ByVal keys As List(Of String)) As String
        If keys.Count = 0 Then Throw New InvalidOperationException("Dynamic SQL generation for the UpdateCommand or DeleteCommand is not supported against a SelectCommand that does not return any key column information.")
        Dim parts As New List(Of String)
        For Each k As String In keys
            parts.Add("[" & k & "] = " & AddParameter(cmd, k, DataRowVersion.Original))
        Next
        Return " WHERE " & String.Join(" AND ", parts)
    End Function

    Public Function GetInsertCommand() As SqlCeCommand
        Dim table As String = ""
        Dim columns = ReadSchema(table, New List(Of String))
        Dim cmd As SqlCeCommand = NewCommand("")
        Dim names As New List(Of String), values As New List(Of String)
        For Each c In columns
            names.Add("[" & c.Key & "]")
            values.Add(AddParameter(cmd, c.Value, DataRowVersion.Current))
        Next
        cmd.CommandText = "INSERT INTO [" & table & "] (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", values) & ")"
        Return cmd
    End Function

    Public Function GetUpdateCommand() As SqlCeCommand
        Dim table As String = ""
        Dim keys As New List(Of String)
        Dim columns = ReadSchema(table, keys)
        Dim cmd As SqlCeCommand = NewCommand("")
        Dim sets As New List(Of String)
        For Each c In columns
            sets.Add("[" & c.Key & "] = " & AddParameter(cmd, c.Value, DataRowVersion.Current))
        Next
        cmd.CommandText = "UPDATE [" & table & "] SET " & String.Join(", ", sets) & KeyFilter(cmd, keys)
        Return cmd
    End Function

    Public Function GetDeleteCommand() As SqlCeCommand
        Dim table As String = ""
        Dim keys As New List(Of String)
        ReadSchema(table, keys)
        Dim cmd As SqlCeCommand = NewCommand("")
        cmd.CommandText = "DELETE FROM [" & table & "]" & KeyFilter(cmd, keys)
        Return cmd
    End Function
End Class
