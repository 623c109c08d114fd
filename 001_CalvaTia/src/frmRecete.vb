' Lets the user enter a prescription, held in the form's tblReceteUst header table and
' tblReceteAlt detail table, and save it to the database through sConBag. Load fills the province
' and district lists and copies any pending prescription from frmMain's tables into the form.
' Function keys, or toolbar buttons routed through the same KeyDown handler, cancel, save, delete
' a detail row, print or close the form. Saving takes new IDs as the current maximum plus one and
' keeps ReceteUstID for a later print. It then clears both frmMain's tables and the form's tables.
Imports System
Imports System.Data
Imports System.Data.SqlServerCe


Public Class frmRecete
    ''' <summary>
    ''' Shared by Load and the province handler, and each of them sets its own command text before
    ''' filling.
    ''' </summary>
    Dim myAdapter As New SqlCeDataAdapter("", sConBag)
    ''' <summary>
    ''' Zero until HareketKaydet runs on this form instance, and F9 refuses to print while it is
    ''' zero.
    ''' </summary>
    Dim ReceteUstID As Integer

    Public Sub New()
        InitializeComponent()
        BindControlsToAdress(gbUretici)
    End Sub

    Private Sub frmRecete_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter                 'NOT: Classic CSAgri tuş kombinasyonu
                SendKeys.Send("{TAB}")
            Case Keys.F4            'İptal et
                If MsgBox("Bu reçeteyi iptal etmek istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "İptal Onay") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Clearing frmMain's copy as well means the next Load finds no pending
                    ' prescription and starts blank.
                    frmMain.tblReceteUst.Clear()
                    frmMain.tblReceteAlt.Clear()
                    Me.tblReceteUst.Clear()
                    Me.tblReceteAlt.Clear()
                    MsgBox("Reçete iptal edilmiştir.", MsgBoxStyle.Information)
                    Me.Close()
                End If
            Case Keys.F5    'Kaydet
                If MsgBox("Bu reçeteyi kaydetmek istediğinizden emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Kayıt Onay") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Validate and EndEdit push any cell still being edited into tblReceteAlt.
                    ' Without them, HareketKaydet would read that row without its last typed
                    ' value.
                    Me.Validate()
                    Me.dgRecete.EndEdit()
                    HareketKaydet()
                End If
            Case Keys.F6    'Etkili Madde Sil
                If MsgBox("Bu etkili madde satırını silmek istediğinizden emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Satır Sil") = MsgBoxResult.No Then
                    Exit Sub
                ElseIf Me.tblReceteAlt.Rows.Count > 0 Then
                    ' Removing the binding source's current row removes it from tblReceteAlt and
                    ' the grid (Mono's grid Rows.Remove leaves the bound row in the table). The
                    ' count check avoids acting on a missing current row.
                    Me.bsReceteAlt.RemoveCurrent()
                End If
            Case Keys.F9    ''Reçete Yazdir
                ' ReceteUstID is only set by a save, so printing always refers to the prescription
                ' saved most recently in this form.
                If ReceteUstID = 0 Then
                    MsgBox("Önce reçeteyi kaydetmeniz gerekmektedir.", MsgBoxStyle.Exclamation)
                    Exit Sub
                ElseIf MsgBox("Bu işlem en son kaydedilmiş olan reçeteyi yazdıracaktır. Devam etmek istiyor musunuz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Yazdır Onay") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ReceteYazdir(ReceteUstID)
                End If
            Case Keys.Escape        'Kapat
                Me.Close()

        End Select
    End Sub

    Private Sub HareketKaydet()
        Dim dst As New DataSet
        Dim drw As DataRow

        ' A header and at least one detail row are both required, and nothing is written without
        ' them.
        If tblReceteUst.Rows.Count = 0 Or tblReceteAlt.Rows.Count = 0 Then
            MsgBox("Reçeteye kaydedecek bilgi yok", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Reçete Üst Adapteri
        Dim adptRecUst As New SqlCeDataAdapter("", sConBag)
        Dim bldAdptRecUst As SqlCeCommandBuilder
        ' IDs assigned here start at 1, so this select returns the table's columns without rows.
        ' The command builder also uses it to generate the insert and update commands.
        adptRecUst.SelectCommand.CommandText = "Select * from tblReceteUst Where ReceteUstID=0"
        adptRecUst.Fill(dst, "tblReceteUstO")
        bldAdptRecUst = New SqlCeCommandBuilder(adptRecUst)
        adptRecUst.InsertCommand = bldAdptRecUst.GetInsertCommand
        adptRecUst.UpdateCommand = bldAdptRecUst.GetUpdateCommand

        'Reçete Alt Adapteri
        Dim adptRecAlt As New SqlCeDataAdapter("", sConBag)
        Dim bldAdptRecAlt As SqlCeCommandBuilder
        adptRecAlt.SelectCommand.CommandText = "Select * from tblReceteAlt Where ReceteAltID=0"
        adptRecAlt.Fill(dst, "tblReceteAltO")
        bldAdptRecAlt = New SqlCeCommandBuilder(adptRecAlt)
        adptRecAlt.InsertCommand = bldAdptRecAlt.GetInsertCommand
        adptRecAlt.UpdateCommand = bldAdptRecAlt.GetUpdateCommand

        ' Max plus one gives the next header ID: a highest ID of 41 gives 42. On an empty table
        ' MAX returns NULL and the ID becomes 1. IIf evaluates both of its arguments, so the query
        ' runs a second time to supply the value.
        Dim cmdIDal As New SqlCeCommand("Select max(ReceteUstID)+1 from tblReceteUst", sConBag)
        ReceteUstID = IIf(IsDBNull(cmdIDal.ExecuteScalar), 1, cmdIDal.ExecuteScalar)

        ' An empty producer number means the producer is not stored yet. A new number is taken the
        ' same way, and the producer row is inserted before the header that refers to it.
        If Me.lblUreticiNo.Text = "" Then
            cmdIDal.CommandText = "Select Max(UreticiNo)+1 from tblUretici"
            Me.lblUreticiNo.Text = IIf(IsDBNull(cmdIDal.ExecuteScalar), "1", cmdIDal.ExecuteScalar)
            'Üretici Adaptörü
            'Entry için yapıldığından yapılandırıldı
            '19 mart 2013
            Dim adptUretici As New SqlCeDataAdapter("", sConBag)
            Dim bldUretici As SqlCeCommandBuilder
            adptUretici.SelectCommand.CommandText = "Select UreticiNo,KimlikNo,AdiSoyadi from tblUretici Where UreticiNO=0"
            adptUretici.Fill(dst, "tblUretici")
            bldUretici = New SqlCeCommandBuilder(adptUretici)
            adptUretici.InsertCommand = bldUretici.GetInsertCommand
            adptUretici.UpdateCommand = bldUretici.GetUpdateCommand
            drw = dst.Tables("tblUretici").NewRow
            drw("UreticiNo") = Me.lblUreticiNo.Text
            drw("AdiSoyadi") = Me.txtAdiSoyadi.Text
            drw("KimlikNo") = Me.txtKimlikNo.Text
            dst.Tables("tblUretici").Rows.Add(drw)
            adptUretici.Update(dst.Tables("tblUretici"))

        End If


        'Reçete Üst
        drw = dst.Tables("tblReceteUstO").NewRow
        ' The producer number is either the one already shown or the one just assigned above.
        drw("UreticiNo") = Me.lblUreticiNo.Text
        drw("ReceteUstID") = ReceteUstID
        drw("Tarih") = Me.dtTarih.Value
        drw("Bitki") = Me.lblBitki.Text
        drw("Hastalik") = Me.lblZararli.Text
        ' The district is stored by the combo's IlceID value, not by its displayed text.
        drw("IlceID") = Me.cbIlce.SelectedValue
        drw("MahalleKoy") = Me.txtMahalle.Text
        drw("Aciklama") = Me.txtAciklama.Text
        drw("AraziMiktari") = Me.txtAraziMiktari.Text
        dst.Tables("tblReceteUstO").Rows.Add(drw)

        'Reçete Alt
        cmdIDal.CommandText = "Select max(ReceteAltID)+1 from tblReceteAlt"
        ' Detail IDs continue from the current maximum. For example, a maximum of 10 and three
        ' grid rows give the IDs 11, 12 and 13, and every row shares ReceteUstID.
        Dim ReceteAltID As Integer = IIf(IsDBNull(cmdIDal.ExecuteScalar), 1, cmdIDal.ExecuteScalar)
        For rec As Byte = 0 To Me.tblReceteAlt.Rows.Count - 1
            drw = dst.Tables("tblReceteAltO").NewRow
            drw("ReceteUstID") = ReceteUstID
            drw("ReceteAltID") = ReceteAltID + rec
            'Etkili madde
            '13 mart 2013
            'Etkili madde ID aratılacak
            cmdIDal.Parameters.Clear()
            ' The grid holds the substance name, and its ID is found by an exact name match.
            cmdIDal.CommandText = "Select EtkiliMaddeID from tblEtkiliMadde Where EtkiliMadde=@EtkiliMadde"
            cmdIDal.Parameters.AddWithValue("@EtkiliMadde", Me.tblReceteAlt.Rows(rec).Item("EtkiliMadde"))
            Dim EtkiliMaddeID As Short = cmdIDal.ExecuteScalar
            drw("EtkiliMaddeID") = EtkiliMaddeID
            drw("MaddeMiktari") = Me.tblReceteAlt.Rows(rec).Item("MaddeMiktari")
            'Formülasyon
            cmdIDal.Parameters.Clear()
            ' The formulation is resolved the same way, from its name to its ID.
            cmdIDal.CommandText = "Select FormulasyonID from tblFormulasyon Where Formulasyon=@Formulasyon"
            cmdIDal.Parameters.AddWithValue("@Formulasyon", Me.tblReceteAlt.Rows(rec).Item("Formulasyon"))
            Dim FormID As Short = cmdIDal.ExecuteScalar
            drw("FormulasyonID") = FormID
            drw("KullanimDozu") = Me.tblReceteAlt.Rows(rec).Item("KullanimDozu")
            drw("Uygulama") = Me.tblReceteAlt.Rows(rec).Item("Uygulama")
            drw("Toplam") = Me.tblReceteAlt.Rows(rec).Item("Toplam")
            drw("Hasat") = Me.tblReceteAlt.Rows(rec).Item("Hasat")
            dst.Tables("tblReceteAltO").Rows.Add(drw)
        Next
        ' The header is written before its detail rows, which carry its ReceteUstID.
        adptRecUst.Update(dst.Tables("tblReceteUstO"))
        adptRecAlt.Update(dst.Tables("tblReceteAltO"))
        MsgBox("Reçeteniz başarıyla kaydedilmiştir.", MsgBoxStyle.Information)
        ' ReceteUstID is already set, so the print prompt and a later F9 both refer to this saved
        ' prescription.
        If MsgBox("Bu reçeteyi yazdırmak istediğinize emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Yazdır Onay") = MsgBoxResult.Yes Then
            ReceteYazdir(ReceteUstID)
        End If
        ' Clearing here, as F4 does, leaves no pending prescription for the next Load to copy.
        frmMain.tblReceteUst.Clear()
        frmMain.tblReceteAlt.Clear()
        Me.tblReceteUst.Clear()
        Me.tblReceteAlt.Clear()

    End Sub

    Private Sub frmRecete_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'İşimizi garantiye almak için..
        If e.KeyChar = Chr(13) Then
            e.Handled = True
        End If
    End Sub

    Private Sub frmRecete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'IL in yüklenmesi
        myAdapter.SelectCommand.CommandText = "Select IlID,Il from tblIl"
        Me.tblIl.Clear()
        myAdapter.Fill(Me.tblIl)
        ' Preselects the province stored in UserInfo.
        Me.cbIl.SelectedValue = UserInfo.IlID

        '10 mart 2013
        cbIl_SelectedIndexChanged(Me, Nothing)

        Me.dtTarih.Value = Now

        '16 Mart 2013
        'Buraya kadar sıkıntı yok. Şimdi eski hareket varsa yükleyelim--------------
        If frmMain.tblReceteUst.Rows.Count = 0 Then
            Exit Sub
        Else
            Dim r As DataRow
            'Reçete üst
            r = Me.tblReceteUst.NewRow
            With frmMain.tblReceteUst.Rows(0)
                r("Tarih") = .Item("Tarih")
                r("KimlikNo") = .Item("KimlikNo")
                r("AdiSoyadi") = .Item("AdiSoyadi")
                r("Il") = .Item("Il")
                r("Ilce") = .Item("Ilce")
                r("Mahalle") = .Item("Mahalle")
                r("Bitki") = .Item("Bitki")
                r("Hastalik") = .Item("Hastalik")
                r("UreticiNo") = .Item("UreticiNo")
                r("AraziMiktari") = .Item("AraziMiktari")
            End With
            Me.tblReceteUst.Rows.Add(r)

            'Reçete Alt
            With frmMain.tblReceteAlt
                If .Rows.Count > 0 Then
                    ' Each detail row is copied by name into a new row of the form's table, so the
                    ' grid can be edited without touching frmMain's data.
                    For rec As Byte = 0 To .Rows.Count - 1
                        r = Me.tblReceteAlt.NewRow
                        r("EtkiliMadde") = .Rows(rec).Item("EtkiliMadde")
                        r("MaddeMiktari") = .Rows(rec).Item("MaddeMiktari")
                        r("Formulasyon") = .Rows(rec).Item("Formulasyon")
                        r("KullanimDozu") = .Rows(rec).Item("KullanimDozu")
                        r("Uygulama") = .Rows(rec).Item("Uygulama")
                        r("Toplam") = .Rows(rec).Item("Toplam")
                        r("Hasat") = .Rows(rec).Item("Hasat")
                        Me.tblReceteAlt.Rows.Add(r)
                    Next
                End If
            End With
        End If


    End Sub

    Private Sub tsBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsBar.ItemClicked
        ' Each toolbar button's Tag holds its shortcut key as SendKeys writes it, such as "{F5}", and
        ' a click runs the same KeyDown branch as the key. The handler is called directly: Mono's
        ' SendKeys does not deliver function keys.
        frmRecete_KeyDown(Me, New KeyEventArgs([Enum].Parse(GetType(Keys), CStr(e.ClickedItem.Tag).Trim("{"c, "}"c).Replace("ESC", "Escape"))))
    End Sub

    Private Sub cbIl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIl.SelectedIndexChanged
        ' With no province selected there is nothing to filter districts by, and the list is left
        ' as it is.
        If cbIl.SelectedIndex = -1 Then Exit Sub
        myAdapter.SelectCommand.CommandText = "Select IlceID,Ilce from tblIlce Where IlID=@IlID"
        ' myAdapter's select command keeps its parameters between calls, so they are cleared first
        ' to avoid a duplicate @IlID.
        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.AddWithValue("@IlID", Me.cbIl.SelectedValue)
        Me.tblIlce.Clear()
        myAdapter.Fill(Me.tblIlce)
        ' After the refill, the district stored in UserInfo is selected.
        Me.cbIlce.SelectedValue = UserInfo.IlceID
    End Sub
End Class
