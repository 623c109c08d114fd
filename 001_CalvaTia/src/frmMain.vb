' Part of a Windows Forms window: it holds the container cleanup in Dispose, a set of controls and
' data columns kept as WithEvents fields, and two private strings. Because the fields are
' WithEvents, methods in the class can attach to their events with a Handles clause. Dispose
' releases the components container first, then always passes on to the base form, even if that
' first step throws.
#Region "Imports"
Imports System.Data.SqlServerCe
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Web
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Management
Imports System.Threading
#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), because
            ' during finalization managed objects may already be collected; a form with no
            ' designer components leaves it Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base Form still releases its window handle and child
            ' controls when components.Dispose raises an exception.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls, and WithEvents moves any
    ''' Handles-bound handlers to the new object whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tsddDokumanlar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmBag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKayisi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmTuruncgil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCilek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDomates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmElma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSeftali As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKiraz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmArmut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmErik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmBiber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPatlican As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKabak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKavun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHiyar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmLahana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPatates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSogan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LisansSatınAlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YedekleYedektenGeriYükleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YedektenGeriYükleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents tspLisans As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cbMaddeMiktari As System.Windows.Forms.ComboBox
    Friend WithEvents cbMaddeMiktari2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents tmrWebUyelik As System.Windows.Forms.Timer
    Friend WithEvents tssDatabase As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn

#Region "Global Declerations and Variables"
    ''' <summary>
    ''' Both strings stay Nothing until some member of the class assigns them.
    ''' </summary>
    Private LastCriteria As String
    Private LastData As String
#End Region

End Class
