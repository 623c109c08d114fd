''' <summary>
''' Displays an embedded local report: the caller sets the Friend fields, then Load binds one or two
''' tables as named data sources, picks the report definition, applies any parameters and renders
''' it, while the key handler closes the form on Escape.
''' </summary>
Public Class frmRecetePreview
    ''' <summary>
    ''' Load reads these only once, so the caller must set them before showing the form.
    ''' </summary>
    Friend DataSource As String, DataSource2 As String, Report As String, sourceTable As DataTable, sourceTable2 As DataTable, reportParams() As Microsoft.Reporting.WinForms.ReportParameter

    Private Sub frmRecetePreview_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmRecetePreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rptds As New Microsoft.Reporting.WinForms.ReportDataSource
        rptds.Name = DataSource
        rptds.Value = sourceTable
        ' VB compares Nothing as equal to an empty string, so the second source is added only when
        ' a name was given.
        If DataSource2 <> "" Then
            Dim rptds2 As New Microsoft.Reporting.WinForms.ReportDataSource
            rptds2.Name = DataSource2
            rptds2.Value = sourceTable2
            rvReport.LocalReport.DataSources.Add(rptds2)
        End If
        rvReport.LocalReport.DataSources.Add(rptds)
        rvReport.LocalReport.ReportEmbeddedResource = Report
        ' Parameters are applied before RefreshReport so the rendered report uses them.
        If Not IsNothing(reportParams) Then rvReport.LocalReport.SetParameters(reportParams)

        rvReport.RefreshReport()
    End Sub
End Class
