' Stand-in for Microsoft.Reporting.WinForms.ReportDataSource: a named table of rows for a report.
Public Class ReportDataSource

    Public Property Name As String = ""
    Public Property Value As Object

End Class
