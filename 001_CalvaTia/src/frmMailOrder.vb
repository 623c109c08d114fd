Public Class frmMailOrder
    Inherits System.Windows.Forms.Form
End Class
