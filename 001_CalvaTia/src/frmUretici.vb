Public Class frmUretici
    Inherits System.Windows.Forms.Form
    Friend strBitki As String
    Friend strHastalik As String
End Class
