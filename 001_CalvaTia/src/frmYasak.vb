Imports System.Data.SqlServerCe

''' <summary>
''' The bans recorded for one active substance: the crops or pests each covers and its note.
''' </summary>
Public Class frmYasak

    Friend strEtkiliMadde As String

    ''' <summary>
    ''' Lists the tblYasaklilar rows of the active substance named in strEtkiliMadde.
    ''' </summary>
    Friend Sub FindZararli()
        Dim myAdapter As New SqlCeDataAdapter("Select Kapsam, Notu from tblYasaklilar INNER JOIN tblEtkiliMadde ON tblYasaklilar.EtkiliMaddeID = tblEtkiliMadde.EtkiliMaddeID Where EtkiliMadde=@EtkiliMadde Order by YasaklilarID", sConBag)
        myAdapter.SelectCommand.Parameters.AddWithValue("@EtkiliMadde", strEtkiliMadde)
        lblEtkiliMadde.Text = strEtkiliMadde
        tblYasak.Clear()
        myAdapter.Fill(tblYasak)
    End Sub

    ''' <summary>
    ''' Reaches the form because KeyPreview is True.
    ''' </summary>
    Private Sub frmYasak_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
