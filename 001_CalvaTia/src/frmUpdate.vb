Public Class frmUpdate
    Inherits System.Windows.Forms.Form
End Class
