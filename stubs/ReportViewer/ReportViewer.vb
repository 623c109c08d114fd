' Stand-in for Microsoft.Reporting.WinForms.ReportViewer. No report renderer: RefreshReport shows
' the local report's parameters and data rows as plain text, or, when the report cannot be
' loaded, the error. Text holds what the viewer shows.
Public Class ReportViewer
    Inherits ContainerControl

    Private ReadOnly mView As New TextBox With {.Font = New Font(FontFamily.GenericMonospace, 9), .Multiline = True,
        .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(mView)
    End Sub

    Public ReadOnly Property LocalReport As New LocalReport

    Public Sub RefreshReport()
        Try
            Text = LocalReport.Render()
            mView.ForeColor = SystemColors.WindowText
        Catch ex As Exception
            Text = "The report could not be shown." & Environment.NewLine & ex.Message
            mView.ForeColor = Color.Red
        End Try
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        mView.Text = Text
        MyBase.OnTextChanged(e)
    End Sub

End Class
