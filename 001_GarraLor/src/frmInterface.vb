' A Windows Forms display screen with six matching sections, a clock area, date labels, message
' areas, a context menu and several timers. On load it opens the shared ADODB connection and
' caches the IsABRT result. It then sets the test speed and runs LoadSettings, SetTime and
' ApplySettings in that fixed order. It enables the prayer-notice timer only at the very end. The
' seconds-per-period fields hold fixed durations that the form's time arithmetic can use without
' repeating the multiplications.
Imports System.IO.File
Imports System
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInterface
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, and then the managed
        ' components must not be touched. The Nothing check covers a form whose designer added no
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form always runs its own cleanup, whichever branch was taken above.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets members of this class attach event handlers to these controls with Handles
    ''' clauses. The controls exist only after InitializeComponent has run.
    ''' </summary>
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    Friend WithEvents tblInterface As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlSection1 As System.Windows.Forms.Panel
    Friend WithEvents pnlSection2 As System.Windows.Forms.Panel
    Friend WithEvents pnlSection3 As System.Windows.Forms.Panel
    Friend WithEvents pnlSection4 As System.Windows.Forms.Panel
    Friend WithEvents pnlSection5 As System.Windows.Forms.Panel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents tmrMarq As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each of the six sections is built from the same five controls: a title label, a time label,
    ''' an AM/PM label, a next-day label and a picture box. Code that handles one section can follow
    ''' the same pattern for the others.
    ''' </summary>
    Friend WithEvents lblS1NextDay As System.Windows.Forms.Label
    Friend WithEvents picS1Image As System.Windows.Forms.PictureBox
    Friend WithEvents lblS1Title As System.Windows.Forms.Label
    Friend WithEvents lblS1AmPm As System.Windows.Forms.Label
    Friend WithEvents lblS1Time As System.Windows.Forms.Label
    Friend WithEvents lblS2NextDay As System.Windows.Forms.Label
    Friend WithEvents picS2Image As System.Windows.Forms.PictureBox
    Friend WithEvents lblS2Title As System.Windows.Forms.Label
    Friend WithEvents lblS2AmPm As System.Windows.Forms.Label
    Friend WithEvents lblS2Time As System.Windows.Forms.Label
    Friend WithEvents lblS3NextDay As System.Windows.Forms.Label
    Friend WithEvents picS3Image As System.Windows.Forms.PictureBox
    Friend WithEvents lblS3Title As System.Windows.Forms.Label
    Friend WithEvents lblS3AmPm As System.Windows.Forms.Label
    Friend WithEvents lblS3Time As System.Windows.Forms.Label
    Friend WithEvents lblS4NextDay As System.Windows.Forms.Label
    Friend WithEvents picS4Image As System.Windows.Forms.PictureBox
    Friend WithEvents lblS4Title As System.Windows.Forms.Label
    Friend WithEvents lblS4AmPm As System.Windows.Forms.Label
    Friend WithEvents lblS4Time As System.Windows.Forms.Label
    Friend WithEvents lblS5NextDay As System.Windows.Forms.Label
    Friend WithEvents picS5Image As System.Windows.Forms.PictureBox
    Friend WithEvents lblS5Title As System.Windows.Forms.Label
    Friend WithEvents lblS5AmPm As System.Windows.Forms.Label
    Friend WithEvents lblS5Time As System.Windows.Forms.Label
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents lblClock As System.Windows.Forms.Label
    Friend WithEvents cmdLoadIni As System.Windows.Forms.Button
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents tmrMsg As System.Windows.Forms.Timer
    Friend WithEvents tmrShowMsg As System.Windows.Forms.Timer
    Friend WithEvents pnlSection6 As System.Windows.Forms.Panel
    Friend WithEvents picS6Image As System.Windows.Forms.PictureBox
    Friend WithEvents lblS6Title As System.Windows.Forms.Label
    Friend WithEvents lblS6NextDay As System.Windows.Forms.Label
    Friend WithEvents lblS6AmPm As System.Windows.Forms.Label
    Friend WithEvents lblS6Time As System.Windows.Forms.Label
    Friend WithEvents cmsPopUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPopUpConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopUpReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopUpEditINI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlDates As System.Windows.Forms.Panel
    Friend WithEvents lblJulian As System.Windows.Forms.Label
    Friend WithEvents lblDate2 As System.Windows.Forms.Label
    Friend WithEvents mnuPopUpSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPopUpActivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopUpSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlTimeBar As System.Windows.Forms.Panel
    Friend WithEvents lblDigitalClock As System.Windows.Forms.Label
    ''' <summary>
    ''' clkTime is of the AnalogClock.Clock type rather than a standard Windows Forms control.
    ''' </summary>
    Friend WithEvents clkTime As AnalogClock.Clock
    ''' <summary>
    ''' Besides tmrMarq, tmrFlash, tmrMsg and tmrShowMsg, the form has tmrSpecific, tmrPryrNtice and
    ''' tmrCntDwn. Of these, the Load handler starts only tmrPryrNtice.
    ''' </summary>
    Friend WithEvents tmrSpecific As System.Windows.Forms.Timer
    Friend WithEvents lblPrayerTime As System.Windows.Forms.Label
    Friend WithEvents wbMessage As System.Windows.Forms.WebBrowser
    Friend WithEvents lblDCAmPm As System.Windows.Forms.Label
    Friend WithEvents lblPTAmPm As System.Windows.Forms.Label
    Friend WithEvents pnlFullScreen As System.Windows.Forms.Panel
    Friend WithEvents wbPDFMsg As System.Windows.Forms.WebBrowser
    Friend WithEvents lblFSMsg As System.Windows.Forms.Label
    Friend WithEvents picImgMsg As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaximise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMinimise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuResizable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrPryrNtice As System.Windows.Forms.Timer
    Friend WithEvents tmrCntDwn As System.Windows.Forms.Timer

    Private mLettersToShow As Integer = 32
    Private mbConfigRunning As Boolean = False
    ''' <summary>
    ''' Set once during Load from IsABRT. Later changes in whatever IsABRT checks are not picked up
    ''' until the form loads again.
    ''' </summary>
    Private mbABRT As Boolean
    Private pn_num As Integer
    Private pn_secs As Integer
    Private pn_time As String
    Private pn_title As String
    Private pn_color As Color
    Private pn_first As Boolean
    ''' <summary>
    ''' A minute is 60 seconds and an hour is 60 * 60 = 3600 seconds.
    ''' </summary>
    Private secsinMn As Integer = 60
    Private secsinHr As Integer = 3600
    ''' <summary>
    ''' Seconds in 12 hours (12 * 3600) and in a day (24 * 3600).
    ''' </summary>
    Private secsin12Hr As Integer = 43200
    Private secsin24Hr As Integer = 86400

    ''' <summary>
    ''' InitializeComponent creates and lays out every control declared above. Any code that touches
    ''' those controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmInterface_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' goDBConnection is shared beyond this form, so a new Connection object replaces whatever
        ' it held before. Open runs synchronously with the global connection string gsDBCString.
        goDBConnection = New ADODB.Connection
        goDBConnection.ConnectionString = gsDBCString
        ' If Open throws, Load stops here. Then no settings are loaded or applied, and
        ' tmrPryrNtice stays disabled.
        goDBConnection.Open()
        ' Evaluated only after the connection is open.
        mbABRT = IsABRT()
        ' Test mode's clock moves this many minutes each second.
        gAppConfig.APP_TestSpeed = 1
        ' The three calls run strictly in sequence: settings are loaded, then the time is set,
        ' then the settings are applied.
        LoadSettings()
        SetTime()
        ApplySettings()
        ' A Windows Forms timer raises Tick on the UI thread through the message loop. Its first
        ' Tick therefore cannot arrive until this Load handler has returned, by which time all the
        ' setup above is complete.
        tmrPryrNtice.Enabled = True
    End Sub

End Class
