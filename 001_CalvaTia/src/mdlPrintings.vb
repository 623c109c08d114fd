Imports System.Data.SqlServerCe
Imports Microsoft.Reporting.WinForms

Module mdlPrintings

    ''' <summary>
    ''' Shows the saved prescription ReceteUstID in frmRecetePreview with the Recete.rdlc report:
    ''' its header with the grower and place, its lines with the active substance and formulation
    ''' names, and the issuer from UserInfo as report parameters.
    ''' </summary>
    Public Sub ReceteYazdir(ByVal ReceteUstID As Integer)
        Dim myAdapter As New SqlCeDataAdapter("Select tblReceteUst.ReceteUstID,Tarih,tblReceteUst.UreticiNo,AdiSoyadi,KimlikNo,BabaAdi,Il,Ilce,MahalleKoy,Bitki,Hastalik,AraziMiktari,Aciklama " & _
            "from tblReceteUst inner join tblUretici on tblReceteUst.UreticiNo=tblUretici.UreticiNo left join tblIlce on tblReceteUst.IlceID=tblIlce.IlceID left join tblIl on tblIlce.IlID=tblIl.IlID " & _
            "Where tblReceteUst.ReceteUstID=@ReceteUstID", sConBag)
        myAdapter.SelectCommand.Parameters.AddWithValue("@ReceteUstID", ReceteUstID)
        Dim tblUst As New DataTable("tblReceteUst")
        myAdapter.Fill(tblUst)

        myAdapter.SelectCommand.CommandText = "Select EtkiliMadde,MaddeMiktari,Formulasyon,KullanimDozu,Uygulama,Toplam,Hasat " & _
            "from tblReceteAlt left join tblEtkiliMadde on tblReceteAlt.EtkiliMaddeID=tblEtkiliMadde.EtkiliMaddeID left join tblFormulasyon on tblReceteAlt.FormulasyonID=tblFormulasyon.FormulasyonID " & _
            "Where tblReceteAlt.ReceteUstID=@ReceteUstID Order by ReceteAltID"
        Dim tblAlt As New DataTable("tblReceteAlt")
        myAdapter.Fill(tblAlt)

        ' A new preview each time: its Load adds the data sources to the report.
        Dim frm As New frmRecetePreview
        frm.Report = "CalvaTia.Recete.rdlc"
        frm.DataSource = "dsReceteUst"
        frm.sourceTable = tblUst
        frm.DataSource2 = "dsReceteAlt"
        frm.sourceTable2 = tblAlt
        frm.reportParams = New ReportParameter() {New ReportParameter("KurumAdi", UserInfo.KurumAdi), New ReportParameter("YetkiliAdi", UserInfo.YetkiliAdi), New ReportParameter("BelgeNo", UserInfo.BelgeNo)}
        frm.ShowDialog()
        frm.Dispose()
    End Sub

End Module
