Public Class frmWebRegister
    Inherits System.Windows.Forms.Form
End Class
