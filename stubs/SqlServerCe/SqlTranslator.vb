' Part of the SQL Server Compact stand-in: rewrites the SQL Server constructs that the
' programs use and SQLite lacks. Everything else goes to SQLite unchanged.
Imports System.Text
Imports System.Text.RegularExpressions

Friend Module SqlTranslator

    Private ReadOnly Literal As New Regex("'(?:[^']|'')*'")

    Friend Function Translate(ByVal sql As String) As String
        ' TOP (n) and TOP n become LIMIT n at the end.
        Dim limit As String = ""
        Dim top As Match = Regex.Match(sql, "^\s*select\s+top\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)
        If top.Success Then
            limit = " LIMIT " & top.Groups(1).Value
            sql = sql.Remove(top.Groups(0).Index, top.Groups(0).Length).Insert(top.Groups(0).Index, "SELECT ")
        End If

        ' Only the text outside string literals is rewritten; a + next to a literal joins text.
        Dim out As New StringBuilder
        Dim pos As Integer = 0
        For Each m As Match In Literal.Matches(sql)
            out.Append(Rewrite(sql.Substring(pos, m.Index - pos), pos > 0, True))
            out.Append(m.Value)
            pos = m.Index + m.Length
        Next
        out.Append(Rewrite(sql.Substring(pos), pos > 0, False))
        Return out.ToString().TrimEnd().TrimEnd(";"c) & limit
    End Function

    Private Function Rewrite(ByVal part As String, ByVal afterLiteral As Boolean, ByVal beforeLiteral As Boolean) As String
        If afterLiteral Then part = Regex.Replace(part, "^(\s*)\+", "$1||")
        If beforeLiteral Then part = Regex.Replace(part, "\+(\s*)$", "||$1")
        part = Regex.Replace(part, "\bLEN\s*\(", "length(", RegexOptions.IgnoreCase)
        part = Regex.Replace(part, "\bGetDate\s*\(\s*\)", "datetime('now','localtime')", RegexOptions.IgnoreCase)
        part = Regex.Replace(part, "\bDateAdd\s*\(\s*(?:d|dd|day)\s*,\s*([^,()]+?)\s*,\s*([^,()]+?)\s*\)", "datetime($2, ($1) || ' days')", RegexOptions.IgnoreCase)
        part = Regex.Replace(part, "\binformation_schema\.tables\b", "(SELECT name AS table_name FROM sqlite_master WHERE type = 'table')", RegexOptions.IgnoreCase)
        Return part
    End Function
End Module
