Public Class frmEtiketInfo
    Inherits System.Windows.Forms.Form
    Friend RuhsatAnaID As Integer
End Class
