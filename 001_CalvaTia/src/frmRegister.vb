''' <summary>
''' Shows this computer's serial number, which the seller needs, and takes the licence number
''' that the seller gives: the four parts and the last one that CheckLicence reads.
''' </summary>
Public Class frmRegister

    Private ReadOnly mValueNames() As String = {"Serial1", "Serial2", "Serial3", "Serial4", "Oem2"}

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSeriNo.Text = SerialNumber()
    End Sub

    ''' <summary>
    ''' Stores the number and checks it. A refused number is taken back and checked again: the
    ''' trial goes on, unless the check has ended it (Processing 0) for a number dated more than
    ''' a year ahead.
    ''' </summary>
    Private Sub btnKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKaydet.Click
        Dim mParts() As String = {txtSerial1.Text, txtSerial2.Text, txtSerial3.Text, txtSerial4.Text, txtOem2.Text}
        Dim mOld(4) As String
        For i As Integer = 0 To 4
            mOld(i) = My.Computer.Registry.GetValue(glbProgramRegistry, mValueNames(i), "")
            My.Computer.Registry.SetValue(glbProgramRegistry, mValueNames(i), mParts(i).Trim)
        Next

        Try
            CheckLicence()
        Catch ex As Exception
            ' A date part that cannot be read: LicenceStatus.Licenced stays False.
        End Try

        If LicenceStatus.Licenced Then
            MsgBox(IIf(LicenceStatus.Expired, "Lisans numaranız kaydedildi, ancak lisans süreniz dolmuştur.", "Lisans numaranız kaydedildi. Program artık lisanslıdır."), MsgBoxStyle.Information, Me.Text)
            Me.Close()
        Else
            For i As Integer = 0 To 4
                My.Computer.Registry.SetValue(glbProgramRegistry, mValueNames(i), mOld(i))
            Next
            CheckLicence()
            MsgBox("Girdiğiniz lisans numarası bu bilgisayar için geçerli değildir. Lütfen numarayı kontrol ediniz." & IIf(LicenceStatus.Expired, vbCrLf & "Deneme süreniz sona ermiştir.", ""), MsgBoxStyle.Exclamation, Me.Text)
        End If
    End Sub

End Class
