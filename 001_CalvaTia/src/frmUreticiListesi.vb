Public Class frmUreticiListesi
    Inherits System.Windows.Forms.Form
    Friend strKaynak As String
End Class
