Imports System.Data.SqlServerCe

''' <summary>
''' Chooses the grower of a new prescription: a registered one from tblUretici, or a new one typed
''' in (frmRecete numbers new growers when it saves). OK writes the prescription's header row
''' into frmMain.tblReceteUst.
''' </summary>
Public Class frmUretici

    ''' <summary>
    ''' The crop and pest of the product being added; an empty crop lets the user pick one.
    ''' </summary>
    Friend strBitki As String
    Friend strHastalik As String

    Private myAdapter As New SqlCeDataAdapter("", sConBag)
    Private tblUretici As New DataTable
    Private tblIl As New DataTable
    Private tblIlce As New DataTable
    Private tblBitki As New DataTable

    Public Sub New()
        InitializeComponent()
        BindControlsToAdress(gbUretici)
    End Sub

    Private Sub frmUretici_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default instance is shown again for each prescription, so every field starts empty.
        txtAra.Text = ""
        FindUretici()
        lblUreticiNo.Text = ""
        txtAdiSoyadi.Text = ""
        txtKimlikNo.Text = ""
        txtMahalle.Text = ""
        txtAraziMiktari.Text = ""
        txtHastalik.Text = strHastalik

        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.CommandText = "Select IlID,Il from tblIl Order by Il"
        tblIl.Clear()
        myAdapter.Fill(tblIl)
        cbIl.DataSource = tblIl
        cbIl.DisplayMember = "Il"
        cbIl.ValueMember = "IlID"
        ' The lists hold IlID as Byte and IlceID as Short; Mono finds a SelectedValue by Equals.
        cbIl.SelectedValue = CByte(UserInfo.IlID)
        cbIl_SelectedIndexChanged(Me, Nothing)

        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.CommandText = "Select Bitki from tblRuhsat Group by Bitki Order by Bitki"
        tblBitki.Clear()
        myAdapter.Fill(tblBitki)
        cbBitki.DataSource = tblBitki
        cbBitki.DisplayMember = "Bitki"
        ' The crop of the product being added is fixed; otherwise the user picks one.
        cbBitki.Text = strBitki & ""
        cbBitki.Enabled = (strBitki & "") = ""
    End Sub

    Private Sub frmUretici_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        strBitki = ""
        strHastalik = ""
    End Sub

    Private Sub FindUretici()
        myAdapter.SelectCommand.CommandText = "Select UreticiNo,AdiSoyadi,KimlikNo from tblUretici Where AdiSoyadi like @Ara Or KimlikNo like @Ara Order by AdiSoyadi"
        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.AddWithValue("@Ara", "%" & txtAra.Text & "%")
        tblUretici.Clear()
        myAdapter.Fill(tblUretici)
        dgUretici.DataSource = tblUretici
    End Sub

    Private Sub txtAra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAra.TextChanged
        FindUretici()
    End Sub

    Private Sub dgUretici_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUretici.CellClick
        If e.RowIndex < 0 Then Exit Sub
        With tblUretici.DefaultView(e.RowIndex)
            lblUreticiNo.Text = .Item("UreticiNo").ToString
            txtAdiSoyadi.Text = .Item("AdiSoyadi").ToString
            txtKimlikNo.Text = .Item("KimlikNo").ToString
        End With
    End Sub

    ''' <summary>
    ''' Drops the chosen grower so a new one can be typed in.
    ''' </summary>
    Private Sub btnYeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYeni.Click
        lblUreticiNo.Text = ""
        txtAdiSoyadi.Text = ""
        txtKimlikNo.Text = ""
        txtAdiSoyadi.Focus()
    End Sub

    Private Sub cbIl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIl.SelectedIndexChanged
        If cbIl.SelectedIndex = -1 Then Exit Sub
        myAdapter.SelectCommand.CommandText = "Select IlceID,Ilce from tblIlce Where IlID=@IlID Order by Ilce"
        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.AddWithValue("@IlID", cbIl.SelectedValue)
        tblIlce.Clear()
        myAdapter.Fill(tblIlce)
        cbIlce.DataSource = tblIlce
        cbIlce.DisplayMember = "Ilce"
        cbIlce.ValueMember = "IlceID"
        cbIlce.SelectedValue = CShort(UserInfo.IlceID)
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        If txtAdiSoyadi.Text = "" Or cbBitki.Text = "" Or txtHastalik.Text = "" Then
            MsgBox("Üreticinin adını soyadını, bitkiyi ve zararlı organizmayı giriniz.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim r As DataRow = frmMain.tblReceteUst.NewRow
        r("Tarih") = Now
        r("KimlikNo") = txtKimlikNo.Text
        r("AdiSoyadi") = txtAdiSoyadi.Text
        r("Il") = cbIl.Text
        r("Ilce") = cbIlce.Text
        r("Mahalle") = txtMahalle.Text
        r("Bitki") = cbBitki.Text
        r("Hastalik") = txtHastalik.Text
        ' A new grower has no number until frmRecete saves the prescription.
        If lblUreticiNo.Text <> "" Then r("UreticiNo") = lblUreticiNo.Text
        r("AraziMiktari") = txtAraziMiktari.Text
        frmMain.tblReceteUst.Rows.Add(r)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Close()
    End Sub

End Class
