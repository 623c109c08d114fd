' Shows the distinct upper-cased Latince values from tblRuhsat in a grid and filters them again on
' each keystroke or radio-button change. A double-click copies the chosen value into frmMain's
' txtLatince and closes the form. blnLoadMode stays True until Load has filled the unfiltered
' list, so earlier events skip querying.
Imports System.Data.SqlServerCe
Public Class frmLatince
    Dim myAdapter As New SqlCeDataAdapter("Select Upper(Latince) as Latince from tblRuhsat Group by Latince Order by Latince", sConBag)
    Dim blnLoadMode As Boolean = True
    Private Sub frmLatince_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtLatince.Focus()
    End Sub
    Private Sub frmLatince_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    Private Sub frmLatince_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        tblLatince.Clear()
        myAdapter.Fill(tblLatince)
        blnLoadMode = False
    End Sub
    Private Sub txtLatince_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLatince.TextChanged
        FindLatince()
    End Sub
    Private Sub FindLatince()
        If blnLoadMode Then Exit Sub
        myAdapter.SelectCommand.CommandText = "Select Upper(Latince) as Latince from tblRuhsat Where Latince like @Latince Group by Latince Order by Latince"
        ' Clearing first stops a second @Latince parameter piling up on every call.
        myAdapter.SelectCommand.Parameters.Clear()
        ' With rbIcinde checked, "ros" becomes "%ros%" (contains). Otherwise it becomes "ros%"
        ' (starts with).
        myAdapter.SelectCommand.Parameters.AddWithValue("@Latince", IIf(rbIcinde.Checked, "%", "") & CriteriaFilter(txtLatince.Text) & "%")
        tblLatince.Clear()
        myAdapter.Fill(tblLatince)
    End Sub
    Private Sub dgListe_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgListe.CellMouseDoubleClick
        ' An empty table leaves no current row to read.
        If tblLatince.Rows.Count = 0 Then Exit Sub
        frmMain.txtLatince.Text = dgListe("cLatince", dgListe.CurrentRow.Index).Value
        txtLatince.Text = ""
        Close()
    End Sub
    Private Sub myCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTam.CheckedChanged, rbIcinde.CheckedChanged
        FindLatince()
    End Sub
End Class
