' Shows one medicine's details and the other medicines that share its RuhsatAnaID, and masks
' letters when LicenceStatus.Expired is set. FindMedicine is the entry point and sets the order of
' work. FindMuadil fills tblMuadil, which the grid shows through bsMuadil. Scalar queries then
' fill the detail labels. FindIlacBilgi reads the grid's current row and builds the crop, pest and
' dosage tree. FindOrjinal marks rows last, once the grid holds them. One adapter is reused for
' every list query, and the RuhsatAnaID field set while building the tree later feeds the
' label-info window.
Imports System.Data.SqlServerCe

Public Class frmIlarcAra

    ''' <summary>
    ''' Shared by FindMuadil and FindIlacBilgi. Each use replaces CommandText and clears Parameters
    ''' first, so stale parameters from the previous query are never sent.
    ''' </summary>
    Dim myAdapter As New SqlCeDataAdapter("spIlacMuadil", sConBag)
    Dim myCommand As New SqlCeCommand("", sConBag)
    Dim blnLadMode As Boolean = True
    ''' <summary>
    ''' Set only in FindIlacBilgi; FindMuadil declares its own local of the same name. Until a
    ''' medicine has been loaded it stays 0, and that is what llEtiket and the cEtkiliMadde column
    ''' pass on.
    ''' </summary>
    Dim RuhsatAnaID As Int32

    ''' <summary>
    ''' Entry point for showing a medicine. FindMuadil must run first, because FindIlacBilgi reads
    ''' bsMuadil.Current and FindOrjinal walks the rows it loads.
    ''' </summary>
    Friend Sub FindMedicine(ByVal IlacID As Int16)
        Dim myAktifMadde As SqlCeCommand
        Try
            Cursor.Current = Cursors.WaitCursor

            blnLadMode = True
            'Muadil İlaçları Bul
            Me.FindMuadil(IlacID)

            'İlaç Bilgilerini Bul

            'AktifMadde Bul
            myAktifMadde = New SqlCeCommand("Select EtkiliMadde + ' ' + MaddeMiktari FROM tblIlac INNER JOIN tblEtkiliMadde ON tblIlac.EtkiliMaddeID = tblEtkiliMadde.EtkiliMaddeID Where IlacID=" & IlacID, sConBag)
            ' ExecuteScalar gives Nothing when no row matches and DBNull when the joined value is
            ' null. The two cases get an empty label and "Belirtilmemiş" respectively. Each
            ' ExecuteScalar call runs the query again.
            If Not IsNothing(myAktifMadde.ExecuteScalar()) Then
                Me.lblAktifMadde.Text = IIf(IsDBNull(myAktifMadde.ExecuteScalar), "Belirtilmemiş", myAktifMadde.ExecuteScalar)
            Else
                Me.lblAktifMadde.Text = ""
            End If

            If LicenceStatus.Expired Then
                ' Uppercase letters only are replaced, e.g. "Abc 5" becomes "*bc 5".
                lblAktifMadde.Text = System.Text.RegularExpressions.Regex.Replace(lblAktifMadde.Text, "[A-Z]", "*")
            End If

            'Diğer özellikleri burada bul
            myAktifMadde.CommandText = "Select Adi from tblIlac Where IlacID=" & IlacID
            ' This must be set before FindIlacBilgi, which copies lblIlacAdi into lblSolIlac.
            Me.lblIlacAdi.Text = myAktifMadde.ExecuteScalar
            Me.lblBenzer.Text = myAktifMadde.ExecuteScalar().ToString & " İlacına Benzer İlaçlar"
            myAktifMadde.CommandText = "Select Grubu from tblIlac INNER JOIN tblGrubu ON tblIlac.GrubuID = tblGrubu.GrubuID Where IlacID=" & IlacID
            ' The same pattern repeats for the group, effect type, formulation and chemistry
            ' labels: a null column shows "Belirtilmemiş".
            Me.lblGrubu.Text = IIf(IsDBNull(myAktifMadde.ExecuteScalar), "Belirtilmemiş", myAktifMadde.ExecuteScalar)
            myAktifMadde.CommandText = "Select EtkiSekli from tblIlac Where IlacID=" & IlacID
            Me.lblTipi.Text = IIf(IsDBNull(myAktifMadde.ExecuteScalar), "Belirtilmemiş", myAktifMadde.ExecuteScalar)
            myAktifMadde.CommandText = "Select Formulasyon from tblIlac INNER JOIN tblFormulasyon ON tblIlac.FormulasyonID = tblFormulasyon.FormulasyonID Where IlacID=" & IlacID
            Me.lblFormulasyonu.Text = IIf(IsDBNull(myAktifMadde.ExecuteScalar), "Belirtilmemiş", myAktifMadde.ExecuteScalar)
            myAktifMadde.CommandText = "Select Kimya from tblIlac INNER JOIN tblKimya ON tblIlac.KimyaID = tblKimya.KimyaID Where IlacID=" & IlacID
            Me.lblKimya.Text = IIf(IsDBNull(myAktifMadde.ExecuteScalar), "Belirtilmemiş", myAktifMadde.ExecuteScalar)

            myAktifMadde.CommandText = "Select Ruhsat from tblIlac Where IlacID=" & IlacID
            ' Same no-row versus null handling as the active-substance label.
            If Not IsNothing(myAktifMadde.ExecuteScalar) Then
                Me.lblRuhsat.Text = IIf(IsDBNull(myAktifMadde.ExecuteScalar), "Belirtilmemiş", myAktifMadde.ExecuteScalar)
            Else
                Me.lblRuhsat.Text = ""
            End If

            FindIlacBilgi(IlacID)

            ' Runs after both fills so the grid rows exist to be coloured.
            FindOrjinal()

            blnLadMode = False

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            ' The reset in the Try is skipped when an exception is thrown.
            Cursor.Current = Cursors.Default
            ' Any failing query ends the load here, so later labels keep their previous text.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Highlights grid rows from the tblMuadil columns Orjinal and RuhsatIptal. An empty table
    ''' skips the loop.
    ''' </summary>
    Private Sub FindOrjinal()
        If Me.tblMuadil.Rows.Count = 0 Then Exit Sub
        For X As Int16 = 0 To Me.tblMuadil.Rows.Count - 1
            ' Grid row X shows the binding source's row X, which a sorted column reorders.
            Dim myRow As DataRow = CType(bsMuadil(X), DataRowView).Row
            ' An original medicine gets a red name, an error icon and a tooltip on the name cell
            ' only.
            If myRow("Orjinal") = True Then
                dgMuadil.Rows(X).Cells("cAdi").Style.ForeColor = Color.Red
                dgMuadil.Rows(X).Cells("cAdi").ErrorText = "Orjinal İlaç. Emsal değildir."
                dgMuadil.Rows(X).Cells("cAdi").ToolTipText = "Orjinal İlaç. Emsal değildir."
            End If

            ' A non-null RuhsatIptal colours the whole row red, and its text becomes the row and
            ' cell error and the tooltip.
            If Not IsDBNull(myRow("RuhsatIptal")) Then
                dgMuadil.Rows(X).DefaultCellStyle.BackColor = Color.Red
                dgMuadil.Rows(X).ErrorText = myRow("RuhsatIptal")
                dgMuadil.Rows(X).Cells("cAdi").ErrorText = myRow("RuhsatIptal")
                dgMuadil.Rows(X).Cells("cAdi").ToolTipText = myRow("RuhsatIptal")
            End If

        Next

    End Sub



    ''' <summary>
    ''' Builds the tree in three levels. Level 0 holds the distinct crops. Level 1 holds each crop's
    ''' pests, with Resim in Tag. Level 2 holds three nodes per detail row: the Latin name, "Dozu"
    ''' and "Hasat".
    ''' </summary>
    Private Sub FindIlacBilgi(ByVal IlacID As Int16)
        Cursor.Current = Cursors.WaitCursor
        Me.lblSolIlac.Text = lblIlacAdi.Text

        If Not Me.bsMuadil.Position = -1 Then
            ' The current row of bsMuadil, in the grid's order. A Position of -1 (no rows) leaves
            ' cYasak as it was.
            If Not IsDBNull(CType(Me.bsMuadil.Current, DataRowView)("Yasak")) Then
                Me.cYasak.Visible = True
            Else
                Me.cYasak.Visible = False
            End If
        End If

        Dim myCommand As New SqlCeCommand("", sConBag)
        myCommand.CommandText = "Select RuhsatAnaID from tblIlac Where IlacID=" & IlacID
        ' Stored in the field so the label window opened later uses this medicine's RuhsatAnaID.
        RuhsatAnaID = myCommand.ExecuteScalar()
        ' GROUP BY makes each crop appear once, in alphabetical order.
        myAdapter.SelectCommand.CommandText = "Select Bitki FROM tblRuhsat Where RuhsatAnaID=" & RuhsatAnaID & " GROUP BY Bitki Order by Bitki"
        myAdapter.SelectCommand.CommandType = CommandType.Text

        ' Fill appends to an existing table. Without the Clear, crops of the previously shown
        ' medicine would stay in the tree.
        If dsIlac.Tables.Contains("tblBitki") Then dsIlac.Tables("tblBitki").Clear()

        myAdapter.Fill(dsIlac, "tblBitki")

        Me.tvBilgi.Nodes.Clear()

        Me.pbBar.Value = 0

        If dsIlac.Tables("tblBitki").Rows.Count > 0 Then
            Cursor.Current = Cursors.WaitCursor

            ' There is one step per crop, and the loop adds one per crop. So Value reaches Maximum
            ' exactly, e.g. 4 crops give steps 1 to 4.
            Me.pbBar.Maximum = dsIlac.Tables("tblBitki").Rows.Count

            Dim ana, yeni, ikinci, bitki As TreeNode
            Dim i1, i2, i As Byte
            Dim szRef As String
            For i = 0 To dsIlac.Tables("tblBitki").Rows.Count - 1
                'Bitki Seviyesi
                ana = tvBilgi.Nodes.Add(dsIlac.Tables("tblBitki").Rows(i)("Bitki"))
                ana.ForeColor = Color.Green
                ana.ImageKey = "Plant"
                ana.SelectedImageKey = "Plant"

                'Bitkiyi ikili kısma girmeden Hastalık ve resimini burada al

                myAdapter.SelectCommand.CommandText = "Select Hastalik ,resim FROM tblRuhsat Where RuhsatAnaID=" & RuhsatAnaID & " and Bitki =@Bitki"
                ' Removes parameters left from the previous query; the crop name is then bound as
                ' a parameter.
                myAdapter.SelectCommand.Parameters.Clear()
                myAdapter.SelectCommand.Parameters.AddWithValue("@Bitki", dsIlac.Tables("tblBitki").Rows(i)("Bitki"))
                If dsIlac.Tables.Contains("tblZararli") Then dsIlac.Tables("tblZararli").Clear()
                myAdapter.Fill(dsIlac, "tblZararli")

                If dsIlac.Tables("tblZararli").Rows.Count > 0 Then

                    For i1 = 0 To dsIlac.Tables("tblZararli").Rows.Count - 1
                        'Hastalık seviyesi
                        szRef = dsIlac.Tables("tblZararli").Rows(i1)("Hastalik")
                        ' Pest names lose lowercase letters only, e.g. "Aphid" becomes "A****".
                        If LicenceStatus.Expired Then szRef = System.Text.RegularExpressions.Regex.Replace(szRef, "[a-z]", "*")
                        yeni = ana.Nodes.Add(szRef)
                        ' Resim may be DBNull. tvBilgi_NodeMouseDoubleClick checks for that before
                        ' building the image path.
                        yeni.Tag = dsIlac.Tables("tblZararli").Rows(i1)("Resim")
                        yeni.ForeColor = Color.Red
                        yeni.ImageKey = "Zararli"
                        yeni.SelectedImageKey = "Zararli"

                        ' Rows for one crop and pest pair. Each row adds three child nodes under
                        ' the pest.
                        myAdapter.SelectCommand.CommandText = "Select KullanimDozu,HasatSuresi,Latince FROM tblRuhsat Where RuhsatAnaID=" & RuhsatAnaID & " and Bitki =@Bitki And Hastalik =@Hastalik"
                        myAdapter.SelectCommand.Parameters.Clear()
                        myAdapter.SelectCommand.Parameters.AddWithValue("@Bitki", dsIlac.Tables("tblBitki").Rows(i)("Bitki"))
                        myAdapter.SelectCommand.Parameters.AddWithValue("@Hastalik", dsIlac.Tables("tblZararli").Rows(i1)("Hastalik"))
                        ' Cleared for each pest so earlier pests' rows are not appended again.
                        If dsIlac.Tables.Contains("tblBitkiBilgi") Then dsIlac.Tables("tblBitkiBilgi").Clear()

                        myAdapter.Fill(dsIlac, "tblBitkiBilgi")
                        If dsIlac.Tables("tblBitkiBilgi").Rows.Count > 0 Then
                            For i2 = 0 To dsIlac.Tables("tblBitkiBilgi").Rows.Count - 1
                                'Latince,kullanım dozu,Hasat süresi
                                szRef = dsIlac.Tables("tblBitkiBilgi").Rows(i2)("Latince")
                                If LicenceStatus.Expired Then szRef = System.Text.RegularExpressions.Regex.Replace(szRef, "[a-z]", "*")
                                ikinci = yeni.Nodes.Add(szRef)
                                ikinci.ImageKey = "Latince"
                                ikinci.SelectedImageKey = "Latince"

                                bitki = yeni.Nodes.Add("Dozu : " & dsIlac.Tables("tblBitkiBilgi").Rows(i2)("KullanimDozu"))
                                bitki.ImageKey = "KullanimDozu"
                                bitki.SelectedImageKey = "KullanimDozu"

                                bitki = yeni.Nodes.Add("Hasat : " & dsIlac.Tables("tblBitkiBilgi").Rows(i2)("HasatSuresi"))


                                bitki.ImageKey = "HasatSuresi"
                                bitki.SelectedImageKey = "HasatSuresi"

                            Next

                        End If

                    Next

                End If

                ' One step per crop, matching the Maximum set above.
                Me.pbBar.Value += 1

            Next

        End If

        'Ağacı Aç
        tvBilgi.ExpandAll()

        ' The bar is reset after the tree is built, so it only moves while the loop runs.
        Me.pbBar.Value = 0

        Me.ttDokuman.SetToolTip(Me.llEtiket, "Bu B.K.Ü' nün etiket bilgilerini görmek için tıklayınız.")
        ' Shows the tip for 5000 ms next to the label link, in addition to its hover tooltip.
        Me.ttDokuman.Show("Bu B.K.Ü' nün etiket bilgilerini görmek için tıklayınız.", Me.llEtiket, 5000)
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Loads every medicine sharing the given medicine's RuhsatAnaID into tblMuadil, the given one
    ''' included.
    ''' </summary>
    Private Sub FindMuadil(ByVal IlacID As Integer)
        Me.tblMuadil.Clear()
        myCommand.CommandText = "Select RuhsatAnaID from tblIlac Where IlacID=@IlacID"
        myCommand.Parameters.Clear()
        myCommand.Parameters.Add("@IlacID", SqlDbType.Int)
        myCommand.Parameters("@IlacID").Value = IlacID
        ' Convert.ToInt32 turns a Nothing result (no matching medicine) into 0.
        Dim RuhsatAnaID As Int32 = Convert.ToInt32(myCommand.ExecuteScalar())


        ' When expired, TOP (7) limits the list to seven rows. The LEFT JOIN and GROUP BY keep one
        ' row per medicine, and the CASE turns any matching tblYasaklilar rows into 'Yasak' and
        ' none into ''.
        myAdapter.SelectCommand.CommandText = "SELECT  " & _
        IIf(LicenceStatus.Expired, " Top (7) ", "") & _
        "   tblIlac.IlacID, tblIlac.Adi, tblFirma.Firma, tblEtkiliMadde.EtkiliMadde, tblIlac.MaddeMiktari, tblFormulasyon.Formulasyon,Tipi, " & _
        "CASE COUNT(tblYasaklilar.YasaklilarID) WHEN 0 THEN '' ELSE 'Yasak' END AS Yasak,tblIlac.Ruhsat,tblIlac.EtkiSekli,tblIlac.Orjinal,tblIlac.RuhsatIptal " & _
        "FROM tblIlac " & _
        "INNER JOIN tblEtkiliMadde ON tblIlac.EtkiliMaddeID = tblEtkiliMadde.EtkiliMaddeID " & _
        "INNER JOIN tblFormulasyon ON tblIlac.FormulasyonID = tblFormulasyon.FormulasyonID " & _
        "INNER JOIN tblFirma ON tblIlac.FirmaID = tblFirma.FirmaID " & _
        "INNER JOIN tblTipi ON tblIlac.TipiID = tblTipi.TipiID " & _
        "LEFT OUTER JOIN tblYasaklilar ON tblIlac.EtkiliMaddeID = tblYasaklilar.EtkiliMaddeID " & _
        "WHERE (tblIlac.RuhsatAnaID =@RuhsatAnaID) " & _
        "GROUP BY tblIlac.IlacID, tblIlac.Adi, tblFirma.Firma, tblEtkiliMadde.EtkiliMadde, tblIlac.MaddeMiktari, tblFormulasyon.Formulasyon,Tipi,tblIlac.Ruhsat,tblIlac.EtkiSekli,tblIlac.Orjinal,tblIlac.RuhsatIptal"

        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.Parameters.Add("@RuhsatAnaID", SqlDbType.Int)
        myAdapter.SelectCommand.Parameters("@RuhsatAnaID").Value = RuhsatAnaID
        myAdapter.SelectCommand.CommandType = CommandType.Text
        ' Parameters were rebuilt just above, since the adapter still held the tree queries'
        ' parameters.
        myAdapter.Fill(Me.tblMuadil)

        ' The counter starts at the first row, e.g. "1 / 5". An empty result shows "1 / 0".
        Me.lblIlacSayac.Text = "1 / " & Me.tblMuadil.Rows.Count.ToString

        Me.lblExpired.Visible = LicenceStatus.Expired

        If LicenceStatus.Expired Then Me.HideCharacters()
    End Sub

    Private Sub HideCharacters()
        If tblMuadil.Rows.Count = 0 Then Exit Sub
        Dim sz As String
        ' Masking rewrites the table values themselves. The grid and the cEtkiliMadde value read
        ' in dgMuadil_CellContentClick both get the masked text.
        For X As Integer = 0 To tblMuadil.Rows.Count - 1
            sz = tblMuadil.Rows(X)("Adi").ToString
            ' Names lose lowercase letters, e.g. "Abcd" becomes "A***". Active substances lose
            ' uppercase ones instead.
            tblMuadil.Rows(X)("Adi") = System.Text.RegularExpressions.Regex.Replace(sz, "[a-z]", "*")
            sz = tblMuadil.Rows(X)("EtkiliMadde").ToString
            tblMuadil.Rows(X)("EtkiliMadde") = System.Text.RegularExpressions.Regex.Replace(sz, "[A-Z]", "*")
        Next

    End Sub

    Private Sub tvBilgi_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvBilgi.NodeMouseDoubleClick
        ' The form caption shows the clicked node's level number.
        Me.Text = e.Node.Level
        Select Case e.Node.Level
            ' Only pest nodes (level 1) open a preview. The Parent text is the crop name.
            Case 1

                'Bitkinin Altındaki Hastalıklar
                e.Node.Expand()
                If Not IsDBNull(e.Node.Tag) Then
                    ' The image is the first file of the pest's '|'-separated Resim list, in the
                    ' Images folder.
                    frmPreview.PrintPreview(e.Node.Parent.Text, e.Node.Text, IO.Path.Combine(My.Application.Info.DirectoryPath, "Images", Split(e.Node.Tag, "|")(0)))
                    frmPreview.ShowDialog()
                End If

        End Select


    End Sub

    Private Sub dgMuadil_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMuadil.CellContentClick
        Select Case Me.dgMuadil.Columns(e.ColumnIndex).Name
            Case "cYasak"                                               'Etkili Madde Yasak
                ' The empty string comes from the CASE in FindMuadil and means the active
                ' substance has no ban rows.
                If Me.dgMuadil("cYasak", Me.dgMuadil.CurrentRow.Index).Value = "" Then Exit Sub
                ' Uses the current row rather than e.RowIndex, so the value comes from whichever
                ' row holds the current cell.
                frmYasak.strEtkiliMadde = dgMuadil("cEtkiliMadde", Me.dgMuadil.CurrentRow.Index).Value
                frmYasak.FindZararli()
                frmYasak.ShowDialog()

            Case "cFormulasyon"                                               'Formulasyonu
                ' GetFormData's result for the formulation name is shown in an information box.
                MsgBox(GetFormData(Me.dgMuadil("cFormulasyon", Me.dgMuadil.CurrentRow.Index).Value), MsgBoxStyle.Information, "Formulasyon Bilgisi")

            Case "cFirma"                                               'Firma Bilgileri
                frmCompanyInfo.myFirma = Me.dgMuadil("cFirma", Me.dgMuadil.CurrentRow.Index).Value
                frmCompanyInfo.ShowDialog()

            Case "cEtkiliMadde"

                ' Opens the label window for the medicine loaded last, owned by frmMain and not
                ' modal. This is the same action as llEtiket.
                frmEtiketInfo.RuhsatAnaID = Me.RuhsatAnaID
                frmEtiketInfo.Show(frmMain)

        End Select

    End Sub

    Private Sub frmIlarcAra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next

    End Sub

    Private Sub bsMuadil_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsMuadil.PositionChanged
        ' Position is zero-based, so position 2 of 5 rows shows "3 / 5".
        Me.lblIlacSayac.Text = (Me.bsMuadil.Position + 1).ToString & " / " & Me.tblMuadil.Rows.Count.ToString
    End Sub

    Private Sub llEtiket_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llEtiket.LinkClicked
        ' RuhsatAnaID is the value set by the last FindIlacBilgi, or 0 before any medicine has
        ' been loaded.
        frmEtiketInfo.RuhsatAnaID = RuhsatAnaID
        frmEtiketInfo.Show(frmMain)
    End Sub
End Class
