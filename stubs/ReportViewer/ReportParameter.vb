' Stand-in for Microsoft.Reporting.WinForms.ReportParameter: a report parameter's name and value.
Public Class ReportParameter

    Friend ReadOnly Name As String
    Friend ReadOnly Value As String

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub

End Class
