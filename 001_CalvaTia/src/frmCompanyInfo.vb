Imports System.Data.SqlServerCe

''' <summary>
''' The record of one firm in tblFirma: its name, address, phone, fax, e-mail and web address.
''' </summary>
Public Class frmCompanyInfo

    Friend myFirma As String

    ''' <summary>
    ''' Runs each time the form is shown as a dialog, so it shows the firm that myFirma names then.
    ''' </summary>
    Private Sub frmCompanyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myCommand As New SqlCeCommand("Select Firma, Adres, Telefon, Faks, Email, Web from tblFirma Where Firma=@Firma", sConBag)
        myCommand.Parameters.AddWithValue("@Firma", myFirma)
        Dim myReader As SqlCeDataReader = myCommand.ExecuteReader
        If myReader.Read Then
            lblFirma.Text = myReader("Firma").ToString
            lblAdres.Text = myReader("Adres").ToString
            lblTelefon.Text = myReader("Telefon").ToString
            lblFaks.Text = myReader("Faks").ToString
            lblEmail.Text = myReader("Email").ToString
            lblWeb.Text = myReader("Web").ToString
        End If
        myReader.Close()
    End Sub

    ''' <summary>
    ''' Reaches the form because KeyPreview is True.
    ''' </summary>
    Private Sub frmCompanyInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
