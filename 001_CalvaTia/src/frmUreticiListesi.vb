Imports System.Data.SqlServerCe

''' <summary>
''' Lists the registered growers with a search by name. A double-click hands the grower to the
''' form named by strKaynak and closes the list.
''' </summary>
Public Class frmUreticiListesi

    ''' <summary>
    ''' The Name of the form that opened the list.
    ''' </summary>
    Friend strKaynak As String

    Private myAdapter As New SqlCeDataAdapter("", sConBag)
    Private tblUretici As New DataTable

    Private Sub frmUreticiListesi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAra.Text = ""
        FindUretici()
    End Sub

    Private Sub FindUretici()
        myAdapter.SelectCommand.CommandText = "Select UreticiNo,AdiSoyadi,KimlikNo,BabaAdi from tblUretici Where AdiSoyadi like @AdiSoyadi Order by AdiSoyadi"
        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.AddWithValue("@AdiSoyadi", "%" & txtAra.Text & "%")
        tblUretici.Clear()
        myAdapter.Fill(tblUretici)
        dgUretici.DataSource = tblUretici
    End Sub

    Private Sub txtAra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAra.TextChanged
        FindUretici()
    End Sub

    Private Sub dgUretici_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUretici.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        With tblUretici.DefaultView(e.RowIndex)
            Select Case strKaynak
                Case "frmReceteRaporu"
                    ' The number's TextChanged filters the prescription history.
                    frmReceteRaporu.lblAdiSoyadi.Text = .Item("AdiSoyadi").ToString
                    frmReceteRaporu.lblBabaAdi.Text = .Item("BabaAdi").ToString
                    frmReceteRaporu.txtUreticiNo.Text = .Item("UreticiNo").ToString
            End Select
        End With
        Me.Close()
    End Sub

    Private Sub frmUreticiListesi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
