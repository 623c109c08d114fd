Public Class frmBackupDatabase
    Inherits System.Windows.Forms.Form
End Class
