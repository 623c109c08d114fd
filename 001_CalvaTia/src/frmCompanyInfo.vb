Public Class frmCompanyInfo
    Inherits System.Windows.Forms.Form
    Friend myFirma As String
End Class
