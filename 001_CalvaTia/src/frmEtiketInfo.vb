Imports System.Data.SqlServerCe

''' <summary>
''' The label of one licence: its active substance, amount and formulation from tblRuhsatAna, and
''' the crop, pest, Latin name, dose and harvest interval of each tblRuhsat row.
''' </summary>
Public Class frmEtiketInfo

    Private mRuhsatAnaID As Integer

    ''' <summary>
    ''' The licence shown. The form stays open between uses, so setting this shows that licence's
    ''' label at once.
    ''' </summary>
    Friend Property RuhsatAnaID() As Integer
        Get
            Return mRuhsatAnaID
        End Get
        Set(ByVal value As Integer)
            mRuhsatAnaID = value
            FindEtiket()
        End Set
    End Property

    Private Sub FindEtiket()
        Dim myCommand As New SqlCeCommand("Select EtkiliMadde, MaddeMiktari, Formulasyon from tblRuhsatAna Where RuhsatAnaID=@RuhsatAnaID", sConBag)
        myCommand.Parameters.AddWithValue("@RuhsatAnaID", mRuhsatAnaID)
        Dim myReader As SqlCeDataReader = myCommand.ExecuteReader
        If myReader.Read Then
            lblEtkiliMadde.Text = myReader("EtkiliMadde").ToString
            lblMaddeMiktari.Text = myReader("MaddeMiktari").ToString
            lblFormulasyon.Text = myReader("Formulasyon").ToString
        End If
        myReader.Close()

        Dim myAdapter As New SqlCeDataAdapter("Select Bitki, Hastalik, Latince, KullanimDozu, HasatSuresi from tblRuhsat Where RuhsatAnaID=@RuhsatAnaID Order by Bitki, Hastalik", sConBag)
        myAdapter.SelectCommand.Parameters.AddWithValue("@RuhsatAnaID", mRuhsatAnaID)
        tblEtiket.Clear()
        myAdapter.Fill(tblEtiket)
    End Sub

End Class
