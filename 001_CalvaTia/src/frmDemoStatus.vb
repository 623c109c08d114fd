''' <summary>
''' Shows what is left of the trial or the licence, or that it has expired.
''' </summary>
Public Class frmDemoStatus

    ''' <summary>
    ''' Picks one of three messages. Expired is tested before Licenced, so an expired licence and an
    ''' expired trial share the second sentence and differ only in the first.
    ''' </summary>
    Private Sub ShowStatus()
        If LicenceStatus.Expired Then
            lblDurum.Text = IIf(LicenceStatus.Licenced, "Lisans süreniz dolmuştur.", "Deneme süreniz dolmuştur.") & " Programı tam olarak kullanabilmek için lisans almanız gerekmektedir."
        ElseIf LicenceStatus.Licenced Then
            ' A licence runs 365 days: UsedDays 300 shows 65.
            lblDurum.Text = String.Format("Kalan lisans süreniz {0} gündür.", 365 - LicenceStatus.UsedDays)
        Else
            ' The trial length comes from DemoTime.
            lblDurum.Text = String.Format("Programın deneme sürümünü kullanıyorsunuz. Deneme sürenizin bitmesine {0} gün kalmıştır.", DemoTime - LicenceStatus.UsedDays)
        End If
    End Sub

    Private Sub frmDemoStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowStatus()
    End Sub

    Private Sub btnLisans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLisans.Click
        frmRegister.ShowDialog()
        ' Runs again once the register dialog closes, so the label reflects LicenceStatus as it
        ' stands then.
        ShowStatus()
    End Sub

    Private Sub btnSatinAl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSatinAl.Click
        frmMailOrder.ShowDialog()
    End Sub

End Class
