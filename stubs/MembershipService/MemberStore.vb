' Part of the membership service stand-in: the members, kept in an XML file of their own
' (DataSet.WriteXml with its schema), so that they survive a restart.
Public Class MemberStore

    Private ReadOnly mPath As String
    Private ReadOnly mData As New DataSet("Members")
    Private ReadOnly mMembers As DataTable

    ' Columns that mygetUserInfo answers with; the others are kept only.
    Private Shared ReadOnly KeptOnly As String() = {"Program", "Lisanslı", "Başlangıç"}

    Public Sub New(ByVal path As String)
        mPath = path
        If File.Exists(path) Then
            mData.ReadXml(path, XmlReadMode.ReadSchema)
            mMembers = mData.Tables("Member")
        Else
            mMembers = mData.Tables.Add("Member")
            mMembers.Columns.Add("ID", GetType(Integer))
            mMembers.Columns.Add("email", GetType(String))
            mMembers.Columns.Add("Şifre", GetType(String))
            mMembers.Columns.Add("AdıSoyadı", GetType(String))
            mMembers.Columns.Add("İlçeID", GetType(Integer))
            mMembers.Columns.Add("FirmaAdı", GetType(String))
            mMembers.Columns.Add("Telefon", GetType(String))
            mMembers.Columns.Add("Cep", GetType(String))
            mMembers.Columns.Add("Adres", GetType(String))
            mMembers.Columns.Add("Kullanım", GetType(Integer))
            mMembers.Columns.Add("Program", GetType(Byte))
            mMembers.Columns.Add("Lisanslı", GetType(Boolean))
            mMembers.Columns.Add("Başlangıç", GetType(Date))
            mMembers.PrimaryKey = {mMembers.Columns("ID")}
        End If
    End Sub

    Private Sub Save()
        mData.AcceptChanges()
        mData.WriteXml(mPath, XmlWriteMode.WriteSchema)
    End Sub

    Private Function WithEmail(ByVal email As String) As List(Of DataRow)
        Dim found As New List(Of DataRow)
        For Each row As DataRow In mMembers.Rows
            If String.Equals(row("email").ToString(), email, StringComparison.OrdinalIgnoreCase) Then found.Add(row)
        Next
        Return found
    End Function

    Public Function CountEmail(ByVal email As String) As Integer
        Return WithEmail(email).Count
    End Function

    ''' <summary>The new member's number, or the reason why none was made.</summary>
    Public Function Add(ByVal email As String, ByVal sifre As String, ByVal adiSoyadi As String, ByVal ilceID As Integer, ByVal firmaAdi As String, ByVal telefon As String, ByVal cep As String, ByVal adres As String, ByVal kullanim As Integer, ByVal program As Byte, ByVal lisansli As Boolean, ByVal baslangic As Date) As String
        If String.IsNullOrEmpty(email) Then Return "E-posta adresi girilmedi."
        If String.IsNullOrEmpty(sifre) Then Return "Şifre girilmedi."
        If String.IsNullOrEmpty(adiSoyadi) Then Return "Adı soyadı girilmedi."
        If CountEmail(email) > 0 Then Return "Bu e-posta adresi ile kayıtlı bir üye var."

        Dim id As Integer = 1
        For Each row As DataRow In mMembers.Rows
            id = Math.Max(id, CInt(row("ID")) + 1)
        Next
        mMembers.Rows.Add(id, email, sifre, adiSoyadi, ilceID, firmaAdi, telefon, cep, adres, kullanim, program, lisansli, baslangic)
        Save()
        Return id.ToString()
    End Function

    ''' <summary>The member with this e-mail and password (no row when there is none).</summary>
    Public Function GetInfo(ByVal email As String, ByVal sifre As String) As DataTable
        Dim result As DataTable = mMembers.Clone()
        For Each row As DataRow In WithEmail(email)
            If row("Şifre").ToString() = sifre Then result.ImportRow(row)
        Next
        For Each name As String In KeptOnly
            result.Columns.Remove(name)
        Next
        Return result
    End Function

    Public Function UpdateCounter(ByVal id As String, ByVal kullanim As String, ByVal lisansli As Boolean, ByVal baslangic As Date) As Boolean
        Dim number As Integer
        If Not Integer.TryParse(id, number) Then Return False
        Dim row As DataRow = mMembers.Rows.Find(number)
        If row Is Nothing Then Return False
        row("Kullanım") = kullanim
        row("Lisanslı") = lisansli
        row("Başlangıç") = baslangic
        Save()
        Return True
    End Function

End Class
