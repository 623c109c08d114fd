Public Class frmWait

End Class
