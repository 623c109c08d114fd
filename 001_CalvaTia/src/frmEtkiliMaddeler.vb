' A lookup form that lists active ingredients with their amount and formulation from tblRuhsatAna,
' filters the list as the user types, and on double-click copies the chosen ingredient and amount
' into frmMain. Load fills the table unfiltered and then clears blnLoadMode. From then on, text
' changes and radio-button changes rerun FindMadde, which rewrites the adapter's query. Kaynak
' picks which pair of frmMain fields receives the choice.
Imports System.Data.SqlServerCe

Public Class frmEtkiliMaddeler

    Dim myAdapter As New SqlCeDataAdapter("Select EtkiliMadde as Madde,MaddeMiktari,Formulasyon from tblRuhsatAna Order by EtkiliMadde", sConBag)
    ''' <summary>
    ''' Stays True until the first Fill in Load finishes, so TextChanged or CheckedChanged events
    ''' raised during loading skip FindMadde.
    ''' </summary>
    Dim blnLoadMode As Boolean = True

    Friend Kaynak As String

    Private Sub frmEtkiliMaddeler_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtAktifMadde.Focus()
    End Sub

    Private Sub frmEtkiliMaddeler_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frmEtkiliMaddeler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.tblMadde.Clear()
        myAdapter.Fill(tblMadde)
        blnLoadMode = False
    End Sub

    Private Sub txtAktifMadde_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAktifMadde.TextChanged
        FindMadde()
    End Sub

    Private Sub FindMadde()
        If blnLoadMode Then Exit Sub
        myAdapter.SelectCommand.CommandText = "Select EtkiliMadde as Madde,MaddeMiktari,Formulasyon from tblRuhsatAna Where EtkiliMadde like @Madde Order by EtkiliMadde"
        ' Clearing first keeps repeated calls from adding a second @Madde parameter.
        myAdapter.SelectCommand.Parameters.Clear()
        ' With rbIcinde checked and the text "par", the pattern is "%par%" and matches anywhere in
        ' the name; otherwise it is "par%" and matches only names that start with "par".
        myAdapter.SelectCommand.Parameters.AddWithValue("@Madde", IIf(rbIcinde.Checked, "%", "") & Me.txtAktifMadde.Text & "%")
        tblMadde.Clear()
        myAdapter.Fill(tblMadde)
    End Sub

    Private Sub dgListe_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgListe.CellMouseDoubleClick

        If Me.tblMadde.Rows.Count = 0 Then Exit Sub

        ' Any value other than "Ilac", Nothing included, fills the second set of fields.
        If Kaynak = "Ilac" Then
            frmMain.txtAktifMadde.Text = Me.dgListe.Item("cMadde", Me.dgListe.CurrentRow.Index).Value
            frmMain.txtAktifMadde_LostFocus(Me, Nothing)
            My.Application.DoEvents()
            frmMain.cbMaddeMiktari.Text = Me.dgListe.Item("cMaddeMiktari", Me.dgListe.CurrentRow.Index).Value
        Else
            frmMain.txtAktifMadde2.Text = Me.dgListe.Item("cMadde", Me.dgListe.CurrentRow.Index).Value
            frmMain.txtAktifMadde2_LostFocus(Me, Nothing)
            My.Application.DoEvents()
            frmMain.cbMaddeMiktari2.Text = Me.dgListe.Item("cMaddeMiktari", Me.dgListe.CurrentRow.Index).Value
        End If

        ' This raises TextChanged, so FindMadde runs once more before the form closes.
        txtAktifMadde.Text = ""
        Me.Close()

    End Sub

    Private Sub myCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTam.CheckedChanged, rbIcinde.CheckedChanged
        FindMadde()
    End Sub
End Class
