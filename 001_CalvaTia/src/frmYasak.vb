Public Class frmYasak
    Inherits System.Windows.Forms.Form
    Friend strEtkiliMadde As String
    Friend Sub FindZararli()
    End Sub
End Class
