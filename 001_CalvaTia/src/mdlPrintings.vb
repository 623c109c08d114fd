Module mdlPrintings
    Public Sub ReceteYazdir(ByVal ReceteUstID As Integer)
    End Sub
End Module
