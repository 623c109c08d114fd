Imports System
Imports System.Net.Dns
Imports System.Net.NetworkInformation
Imports System.Math
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.String
Imports System.Windows.Forms
Imports System.Security
Imports System.Security.Cryptography
Imports System.Management
Imports System.Management.ManagementObject
Imports System.Management.ManagementObjectSearcher
Imports Microsoft.VisualBasic

Module mdlIni

#Region " INI Dosyalarını işleyen Fonksiyonlar "

    'Ini Dosyalarının Okunması için Kullanılan Fonksiyonlar
    Private Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    'iPath : İni dosyasının yolu
    'iSection : İni dosyasındaki bölüm adı
    'iKey : Bölüm içindeki anahtar kelime(Istenen Değişken)
    'iDefault : İstenen değişken yoksa varsayılan olarak geri döndürülecek değer
    'İniOku(iPath, iSection, iKey, iDefault) : Ini dosyasının iPath, iSection(Bölüm), iKey(Değişken) kısmındaki bilgiyi verir. İstenen bilgi yoksa varsayılan olarak iDefault değerini alır
    Public Function INIRead(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As String
        Dim ERG As Integer
        ' Holds 1024 characters. Longer values come back cut to 1023, leaving room for the
        ' closing null.
        Dim Buffer As String = Space(1024)
        ' ERG is the number of characters copied, without the closing null. A missing key
        ' yields DefaultValue.
        ERG = GetPrivateProfileString(SectionName, KeyName, DefaultValue, Buffer, Buffer.Length, INIPath)
        ' Zero means an empty value with an empty default, and the result is then an empty
        ' string, never Nothing.
        If ERG > 0 Then
            Return Buffer.Substring(0, ERG)
        Else
            Return ""
        End If
    End Function

    'iPath : İni dosyasını yolu
    'iSection : İni dosyasındaki bölüm adı
    'iKey : Bölüm içindeki anahtar kelime(Istenen Değişken)
    'iValue : Anahtar kelimeye atanacak değer
    'Yaz(iPath, iSection, iKey, iValue) : Dosyanın iPath ile belirtilen konumundakini iSection(Bölüm), iKey(Değişken) kısmına iValue değerini atar
    Public Sub INIWrite(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal TheValue As String)
        ' The API result is ignored, so a failed write goes unnoticed. A Nothing TheValue
        ' deletes the key; a Nothing KeyName deletes the whole section.
        WritePrivateProfileString(SectionName, KeyName, TheValue, INIPath)
    End Sub

#End Region

End Module
