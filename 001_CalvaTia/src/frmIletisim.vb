Imports System.Data.SqlServerCe
Imports CalvaTia.com.calvatia.www

Public Class frmIletisim

    ''' <summary>
    ''' Closable gates FormClosing. Until a successful save or sign-in sets it to True, every
    ''' attempt to close the form is cancelled.
    ''' </summary>
    Friend Closable As Boolean
    ''' <summary>
    ''' myDataset and myAdapter are shared by Load and cbIl_SelectedIndexChanged. The adapter starts
    ''' with an empty command text, so each caller sets CommandText before Fill, and each table is
    ''' cleared before it is refilled.
    ''' </summary>
    Dim myDataset As New DataSet
    Dim myAdapter As New SqlCeDataAdapter("", sConBag)
    ''' <summary>
    ''' blnLoadMode makes cbIl_SelectedIndexChanged return early for index changes raised while Load
    ''' is still binding cbIl, before DisplayMember and ValueMember are set. Load clears it once the
    ''' binding is complete.
    ''' </summary>
    Dim blnLoadMode As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' BindControlsToAdress runs after InitializeComponent, because gbMain and gbOturumAc exist
        ' only once the designer code has created them.
        BindControlsToAdress(gbMain)
        BindControlsToAdress(gbOturumAc)
    End Sub

    Private Sub btnKaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnKaydet.Click
        ' Each check shows a message, focuses its control and exits, so only the first failing
        ' field is reported and nothing is stored until every check passes. Here the text needs at
        ' least 6 characters and a space: "Ali Can" (7 characters, one space) passes, while
        ' "AliCan" fails.
        If (txtAdiSoyadi.Text = "") Or txtAdiSoyadi.Text.Length < 6 Or txtAdiSoyadi.Text.IndexOf(" ") = -1 Then
            MsgBox("Ad Soyad yazmanız zorunludur. Lütfen bilgileri tam ve eksiksiz doldurunuz.", MsgBoxStyle.Exclamation, "CalvaTia © 2013")
            txtAdiSoyadi.Focus()
            Exit Sub
        End If
        ' txtFirmaAdi needs 6 or more characters but no space.
        If (txtFirmaAdi.Text = "") Or txtFirmaAdi.Text.Length < 6 Then
            MsgBox("Kurum/Firma bilgisi yazılması zorunludur. Lütfen bilgileri tam ve eksiksiz doldurunuz.", MsgBoxStyle.Exclamation, "CalvaTia © 2013")
            txtFirmaAdi.Focus()
            Exit Sub
        End If
        ' The mobile number must be at least 10 characters and start with 5 or 0: "5321234567"
        ' passes, "3121234567" fails. The key filter lets spaces through, and they count toward
        ' the length.
        If (txtCepTelefon.Text = "") Or txtCepTelefon.Text.Length < 10 Or (txtCepTelefon.Text.StartsWith("5") = False And txtCepTelefon.Text.StartsWith("0") = False) Then
            MsgBox("Cep Telefonu bilginizin yazılması zorunludur. Lütfen bilgileri tam ve eksiksiz doldurunuz.", MsgBoxStyle.Exclamation, "CalvaTia © 2013")
            txtCepTelefon.Focus()
            Exit Sub
        End If
        ' The landline is optional. An empty box passes, while 1 to 9 characters are rejected.
        If txtTelefon.Text.Length > 0 And txtTelefon.Text.Length < 10 Then
            MsgBox("Sabit Telefon bilginizin eksik yazdınız. Bu alan zorunlu değildir. Boş bırakabilirsiniz.", MsgBoxStyle.Exclamation, "CalvaTia © 2013")
            txtTelefon.Focus()
            Exit Sub
        End If
        ' Same rule as the name, with a 10-character minimum.
        If (txtAdres.Text = "") Or txtAdres.Text.Length < 10 Or txtAdres.Text.IndexOf(" ") = -1 Then
            MsgBox("Adres bilginizin yazılması zorunludur. Lütfen bilgileri tam ve eksiksiz doldurunuz.", MsgBoxStyle.Exclamation, "CalvaTia © 2013")
            txtAdres.Focus()
            Exit Sub
        End If
        If EmailAddressCheck(txtemail.Text) = False Then
            MsgBox("Girdiğiniz mail adresi geçerli bir mail adresi değildir. Lütfen mail adresinizi düzeltiniz", MsgBoxStyle.Exclamation)
            txtemail.Focus()
            Exit Sub
        End If
        ' This is an exact, case-sensitive string comparison. The KeyDown and MouseClick handlers
        ' on both boxes swallow Ctrl key combinations and right-clicks.
        If txtemail.Text <> txtemail2.Text Then
            MsgBox("1. mail adresi ile 2. mail adresi birbiriyle aynı değildir . Lütfen mail adresinizi düzeltiniz", MsgBoxStyle.Exclamation)
            txtemail.Focus()
            Exit Sub
        End If

        ' Only the Text is tested, not whether SelectedValue matches a list item.
        If cbIl.Text = "" Then
            MsgBox("Bulunduğunuz ilin yazılması zorunludur. Lütfen bilgileri tam ve eksiksiz doldurunuz.", MsgBoxStyle.Exclamation)
            cbIl.Focus()
            Exit Sub
        End If

        If cbIlce.Text = "" Then
            MsgBox("Bulunduğunuz ilçenin yazılması zorunludur. Lütfen bilgileri tam ve eksiksiz doldurunuz.", MsgBoxStyle.Exclamation)
            cbIlce.Focus()
            Exit Sub
        End If

        ' tblYetkili is emptied first, so after this block it holds only the single row built
        ' below, with YetkiliID 1.
        Dim myCmd As New SqlCeCommand("Delete from tblYetkili", sConBag)
        myCmd.ExecuteNonQuery()

        Dim adp As New SqlCeDataAdapter("Select * from tblYetkili", sConBag)
        ' The command builder derives the insert and update statements from the select statement's
        ' schema.
        Dim cb As New SqlCeCommandBuilder(adp)
        Dim ds As New DataSet

        adp.InsertCommand = cb.GetInsertCommand
        adp.UpdateCommand = cb.GetUpdateCommand

        ' After the delete, Fill loads no rows but gives the DataTable its columns, which NewRow
        ' needs.
        adp.Fill(ds, "tblYetkili")

        Dim dr As DataRow
        dr = ds.Tables("tblYetkili").NewRow
        With dr
            .Item("YetkiliID") = 1
            .Item("AdiSoyadi") = txtAdiSoyadi.Text
            .Item("KurumAdi") = txtFirmaAdi.Text
            .Item("BelgeNo") = txtBelgeNo.Text
        End With
        ds.Tables("tblYetkili").Rows.Add(dr)
        ' Update sends the single added row through InsertCommand.
        adp.Update(ds.Tables("tblYetkili"))

        ' From here to the end of the method, any runtime error makes execution continue at the
        ' next statement. Registry writes, the web-service calls and the closing steps all run
        ' even if an earlier one fails.
        On Error Resume Next
        Cursor.Current = Cursors.WaitCursor

        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "AdiSoyadi", txtAdiSoyadi.Text)
        ' Load reads this value back through UnprotectPassword.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Sifre", ProtectPassword(txtSifre.Text))
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "FirmaAdi", txtFirmaAdi.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "BelgeNo", txtBelgeNo.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Telefon", txtTelefon.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Cep", txtCepTelefon.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Adres", txtAdres.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", txtemail.Text)
        ' The province and district IDs are stored as strings taken from SelectedValue.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "IlID", cbIl.SelectedValue.ToString, Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "IlceID", cbIlce.SelectedValue.ToString, Microsoft.Win32.RegistryValueKind.String)

        ' Load and cbIl_SelectedIndexChanged read UserInfo.IlID and UserInfo.IlceID to preselect
        ' the combo boxes the next time the form opens.
        UserInfo.IlID = cbIl.SelectedValue
        UserInfo.IlceID = cbIlce.SelectedValue
        UserInfo.YetkiliAdi = txtAdiSoyadi.Text
        UserInfo.KurumAdi = txtFirmaAdi.Text
        UserInfo.BelgeNo = txtBelgeNo.Text
        UserInfo.Cep = txtCepTelefon.Text
        UserInfo.Sifre = txtSifre.Text

        ' The registry and UserInfo are already written before the existence check. An email that
        ' is already registered therefore keeps the local data, switches to tab 1 for sign-in and
        ' leaves Closable unchanged.
        Dim sw As New Service1
        If sw.isuserexist(txtemail.Text) > 0 Then
            tcIletisim.SelectedIndex = 1
            Cursor.Current = Cursors.Default
            MessageBox.Show("Bu mail adresi ile daha önce kayıt yapılmıştır. Eğer bu mail adresi size aitse şifrenizi girerek oturum açınız. Size ait değilse başka bir mail adresi kullanınız.", "Üye Girişi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A numeric result is taken as the new member ID. Any other string is shown to the user as
        ' the error text.
        Dim strResult As String = sw.adduser(txtemail.Text, txtSifre.Text, txtAdiSoyadi.Text, Convert.ToInt32(cbIlce.SelectedValue), txtFirmaAdi.Text, txtTelefon.Text, txtCepTelefon.Text, txtAdres.Text, LicenceStatus.Counter, 0, LicenceStatus.Licenced, LicenceStatus.Baslangic)

        Cursor.Current = Cursors.Default
        btnKaydet.Enabled = True
        ' Closable is set on both outcomes, so the form closes after either the success message or
        ' the error message.
        Closable = True
        If IsNumeric(strResult) Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "ID", strResult)
            UserInfo.ID = strResult
            MsgBox("Bilgileriniz başarıyla kaydedilmiştir.", MsgBoxStyle.Information, "CalvaTia © 2013")
        Else
            MessageBox.Show("Bilgilerinizi Kaydederken bir hata oluştu. " & vbNewLine & strResult, "Üyelik Kayıt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Me.Close()
    End Sub

    Private Sub frmIletisim_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is blocked while Closable is False, including closes from the title bar.
        e.Cancel = Not Closable
    End Sub

    Private Sub frmIletisim_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.txtAdiSoyadi.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "AdiSoyadi", "").ToString()
        Me.txtFirmaAdi.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "FirmaAdi", "").ToString()
        Me.txtBelgeNo.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "BelgeNo", "").ToString()
        Me.txtTelefon.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Telefon", "").ToString()
        Me.txtCepTelefon.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Cep", "").ToString()
        Me.txtAdres.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Adres", "").ToString()
        Me.txtemail.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", "").ToString()
        ' The stored email fills both the confirmation box and the sign-in box.
        Me.txtemail2.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", "").ToString()
        Me.txtOemail.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", "").ToString()
        Me.txtSifre.Text = UnprotectPassword(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Sifre", "").ToString())

        ' Load runs before any parameter is added to the select command, so this query needs no
        ' Parameters.Clear.
        myAdapter.SelectCommand.CommandText = "Select IlID,Il from tblIl"
        If myDataset.Tables.Contains("tblIl") Then myDataset.Tables("tblIl").Clear()
        myAdapter.Fill(myDataset, "tblIl")
        cbIl.DataSource = myDataset.Tables("tblIl")
        cbIl.DisplayMember = "Il"
        cbIl.ValueMember = "IlID"
        ' The flag is cleared only after ValueMember is set, so SelectedValue from here on yields
        ' the IlID column.
        blnLoadMode = False

        ' SelectedValue matching compares against the column's boxed values, so the cast type must
        ' match the IlID column. A value outside 0–255 makes CByte throw OverflowException.
        cbIl.SelectedValue = CByte(UserInfo.IlID)

        ' The handler is called directly because assigning SelectedValue raises
        ' SelectedIndexChanged only when the index actually changes. Without this call, the
        ' districts would not load when the stored province is already the selected item.
        cbIl_SelectedIndexChanged(Me, Nothing)


    End Sub

    Private Sub cbIl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbIl.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and in that case there is no IlID to
        ' query.
        If cbIl.SelectedIndex = -1 Then Exit Sub

        If blnLoadMode = True Then Exit Sub

        ' Clearing first keeps repeated province changes from piling up @IlID parameters on the
        ' shared command.
        myAdapter.SelectCommand.Parameters.Clear()
        myAdapter.SelectCommand.CommandText = "Select IlceID,Ilce from tblIlce Where IlID=@IlID"
        myAdapter.SelectCommand.Parameters.AddWithValue("@IlID", cbIl.SelectedValue)
        If myDataset.Tables.Contains("tblIlce") Then myDataset.Tables("tblIlce").Clear()


        myAdapter.Fill(myDataset, "tblIlce")
        ' The DataView has an empty filter and sorts by Ilce, so districts are listed
        ' alphabetically whatever the table's row order.
        cbIlce.DataSource = New DataView(myDataset.Tables("tblIlce"), "", "Ilce", DataViewRowState.CurrentRows)
        cbIlce.DisplayMember = "Ilce"
        cbIlce.ValueMember = "IlceID"

        ' Same matching rule as cbIl: CShort must match the IlceID column type.
        cbIlce.SelectedValue = CShort(UserInfo.IlceID)
    End Sub

    Private Sub txtTelefon_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefon.KeyPress, txtCepTelefon.KeyPress
        ' Backspace (8) and space (32) pass through. Any other key outside '0'–'9' (48–57), such
        ' as '-' (45), is marked handled and never reaches the box.
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 32 Then

        Else
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtemail_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtemail.KeyDown, txtemail2.KeyDown
        ' Any keystroke with Ctrl held is marked handled, and the selection is collapsed to zero
        ' length.
        If e.Control = True Then
            e.Handled = True
            Dim txt As TextBox
            txt = sender
            txt.SelectionLength = 0
        End If
    End Sub

    Private Sub tcIletisim_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tcIletisim.SelectedIndexChanged

        ' Tab 0 (registration) uses the tall layout and tab 1 (sign-in) the short one. The save
        ' path switches to tab 1 for an existing email, which also runs this resize.
        If tcIletisim.SelectedIndex = 0 Then
            Me.Size = New Size(450, 595)
            Me.txtAdiSoyadi.Focus()
        ElseIf tcIletisim.SelectedIndex = 1 Then
            Me.Size = New Size(450, 235)
            Me.txtOemail.Focus()
        End If
    End Sub

    Private Sub txtemail_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtemail.MouseClick, txtemail2.MouseClick
        ' Right-clicking either email box collapses its selection, as the Ctrl handler does.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim txt As TextBox
            txt = sender
            txt.SelectionLength = 0
        End If
    End Sub

    Private Sub btnOturumAc_Click(sender As System.Object, e As System.EventArgs) Handles btnOturumAc.Click
        Dim sw As New Service1
        Dim dt As DataTable

        ' A table with zero rows means the email and password did not match. In that case Closable
        ' stays False and the form stays open.
        dt = sw.getUserInfo(txtOemail.Text, txtOsifre.Text)
        If dt.Rows.Count = 0 Then
            MessageBox.Show("Hatalı kullanıcı adı veya şifre girdiniz. Lütfen tekrar deneyiniz.", "Hatalı Kullanıcı", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' The column names, including their Turkish characters, must match the table returned
            ' by getUserInfo exactly.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "AdiSoyadi", dt.Rows(0).Item("AdıSoyadı").ToString())
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Sifre", ProtectPassword(dt.Rows(0).Item("Şifre").ToString()))
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "FirmaAdi", dt.Rows(0).Item("FirmaAdı").ToString())
            ' BelgeNo is blanked because no column of the returned row is used for it.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "BelgeNo", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Telefon", dt.Rows(0).Item("Telefon").ToString())
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Cep", dt.Rows(0).Item("Cep").ToString())
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Adres", dt.Rows(0).Item("Adres").ToString())
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Email", dt.Rows(0).Item("email").ToString())
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "IlceID", dt.Rows(0).Item("İlçeID").ToString(), Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "ID", dt.Rows(0).Item("ID").ToString())
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "Counter", dt.Rows(0).Item("Kullanım").ToString())

            ' The province is the one that holds the member's district.
            Dim cmdIl As New SqlCeCommand("Select IlID from tblIlce Where IlceID=@IlceID", sConBag)
            cmdIl.Parameters.AddWithValue("@IlceID", dt.Rows(0).Item("İlçeID"))
            ' If the district is not in the local tblIlce, ExecuteScalar gives Nothing.
            ' Concatenating "" turns that into an empty string, and Val turns it into 0.
            UserInfo.IlID = Val(cmdIl.ExecuteScalar() & "")
            ' IlID is written only after the local lookup, so the registry and UserInfo hold the
            ' same province.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\CalvaTia", "IlID", UserInfo.IlID.ToString, Microsoft.Win32.RegistryValueKind.String)
            UserInfo.IlceID = dt.Rows(0).Item("İlçeID")
            UserInfo.YetkiliAdi = dt.Rows(0).Item("AdıSoyadı").ToString()
            UserInfo.KurumAdi = dt.Rows(0).Item("FirmaAdı").ToString()
            UserInfo.Cep = dt.Rows(0).Item("Cep").ToString()
            UserInfo.Telefon = dt.Rows(0).Item("Telefon").ToString()
            UserInfo.Sifre = dt.Rows(0).Item("Şifre").ToString()
            UserInfo.ID = dt.Rows(0).Item("ID").ToString()

            ' Closable is set only on this success branch, after the registry and UserInfo have
            ' been filled from the returned row.
            Cursor.Current = Cursors.Default
            btnKaydet.Enabled = True
            Closable = True
            Me.Close()
        End If
    End Sub

    Private Sub frmIletisim_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is converted into a Tab keystroke, which moves focus to the next control in tab
        ' order.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
