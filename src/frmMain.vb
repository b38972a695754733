' Designer-generated half of the main form, declaring its controls and the lifetime plumbing
' around them. The constructor's only step is InitializeComponent, so every control field stays
' Nothing until that call assigns it. Dispose releases the components container before handing off
' to the base Form. Each control field is declared WithEvents, so handler methods can attach to it
' through Handles clauses. The form also holds timers, a file dialog, an embedded Windows Media
' Player control, and some private position and size fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked first. Releasing it only when disposing is
        ' True keeps a finalizer-driven call from touching other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base Form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container that the Dispose above releases on explicit disposal.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents means assigning a new object to this field moves any Handles-bound handlers to
    ''' that object.
    ''' </summary>
    Friend WithEvents cmdDelete1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDisc As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSubtitles As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFile2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDownSub As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUpSub As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDelete2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdEdit As System.Windows.Forms.PictureBox
    Friend WithEvents tpNews As System.Windows.Forms.TabPage
    Friend WithEvents tpAbout As System.Windows.Forms.TabPage
    Friend WithEvents tpHide As System.Windows.Forms.TabPage
    Friend WithEvents mnPanel As System.Windows.Forms.Panel
    Friend WithEvents ShowPanel As System.Windows.Forms.Timer
    Friend WithEvents Open1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tpOptions As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ActiveX wrapper from AxWMPLib that embeds a media player in the form.
    ''' </summary>
    Friend WithEvents WMP1 As AxWMPLib.AxWindowsMediaPlayer
    Private iX, iY, iHeight, iWidth As Integer
    ''' <summary>
    ''' Declared As Object, so any value type stored here is boxed and member access on these fields
    ''' is late-bound.
    ''' </summary>
    Private iBorder, iWindowsState, pY As Object
    Friend WithEvents cmbFit As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdBuzz As System.Windows.Forms.Button
    Friend WithEvents cmdSoon As System.Windows.Forms.Button
    Friend WithEvents cmdOpening As System.Windows.Forms.Button
    Friend WithEvents cmdNow As System.Windows.Forms.Button
    Friend WithEvents tmSubs As System.Windows.Forms.Timer
    Friend WithEvents Sub1 As System.Windows.Forms.Label
    Friend WithEvents cmdReset As System.Windows.Forms.PictureBox
    Friend WithEvents tmCur1 As System.Windows.Forms.Timer
    Friend WithEvents cmbSub As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

#End Region
End Class
