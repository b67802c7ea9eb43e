Partial Public Class frmInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tblInterface = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlSection1 = New System.Windows.Forms.Panel()
        Me.lblS1Title = New System.Windows.Forms.Label()
        Me.lblS1Time = New System.Windows.Forms.Label()
        Me.lblS1AmPm = New System.Windows.Forms.Label()
        Me.lblS1NextDay = New System.Windows.Forms.Label()
        Me.picS1Image = New System.Windows.Forms.PictureBox()
        Me.pnlSection2 = New System.Windows.Forms.Panel()
        Me.lblS2Title = New System.Windows.Forms.Label()
        Me.lblS2Time = New System.Windows.Forms.Label()
        Me.lblS2AmPm = New System.Windows.Forms.Label()
        Me.lblS2NextDay = New System.Windows.Forms.Label()
        Me.picS2Image = New System.Windows.Forms.PictureBox()
        Me.pnlSection3 = New System.Windows.Forms.Panel()
        Me.lblS3Title = New System.Windows.Forms.Label()
        Me.lblS3Time = New System.Windows.Forms.Label()
        Me.lblS3AmPm = New System.Windows.Forms.Label()
        Me.lblS3NextDay = New System.Windows.Forms.Label()
        Me.picS3Image = New System.Windows.Forms.PictureBox()
        Me.pnlSection4 = New System.Windows.Forms.Panel()
        Me.lblS4Title = New System.Windows.Forms.Label()
        Me.lblS4Time = New System.Windows.Forms.Label()
        Me.lblS4AmPm = New System.Windows.Forms.Label()
        Me.lblS4NextDay = New System.Windows.Forms.Label()
        Me.picS4Image = New System.Windows.Forms.PictureBox()
        Me.pnlSection5 = New System.Windows.Forms.Panel()
        Me.lblS5Title = New System.Windows.Forms.Label()
        Me.lblS5Time = New System.Windows.Forms.Label()
        Me.lblS5AmPm = New System.Windows.Forms.Label()
        Me.lblS5NextDay = New System.Windows.Forms.Label()
        Me.picS5Image = New System.Windows.Forms.PictureBox()
        Me.pnlSection6 = New System.Windows.Forms.Panel()
        Me.lblS6Title = New System.Windows.Forms.Label()
        Me.lblS6Time = New System.Windows.Forms.Label()
        Me.lblS6AmPm = New System.Windows.Forms.Label()
        Me.lblS6NextDay = New System.Windows.Forms.Label()
        Me.picS6Image = New System.Windows.Forms.PictureBox()
        Me.pnlDates = New System.Windows.Forms.Panel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblDate2 = New System.Windows.Forms.Label()
        Me.lblJulian = New System.Windows.Forms.Label()
        Me.clkTime = New AnalogClock.Clock()
        Me.pnlTimeBar = New System.Windows.Forms.Panel()
        Me.lblDigitalClock = New System.Windows.Forms.Label()
        Me.lblDCAmPm = New System.Windows.Forms.Label()
        Me.lblPrayerTime = New System.Windows.Forms.Label()
        Me.lblPTAmPm = New System.Windows.Forms.Label()
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.wbMessage = New System.Windows.Forms.WebBrowser()
        Me.pnlFullScreen = New System.Windows.Forms.Panel()
        Me.lblFSMsg = New System.Windows.Forms.Label()
        Me.picImgMsg = New System.Windows.Forms.PictureBox()
        Me.wbPDFMsg = New System.Windows.Forms.WebBrowser()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.cmdLoadIni = New System.Windows.Forms.Button()
        Me.lblClock = New System.Windows.Forms.Label()
        Me.tmrMarq = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMsg = New System.Windows.Forms.Timer(Me.components)
        Me.tmrShowMsg = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSpecific = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPryrNtice = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCntDwn = New System.Windows.Forms.Timer(Me.components)
        Me.cmsPopUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPopUpConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpReload = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpEditINI = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopUpActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaximise = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMinimise = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuResizable = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        '
        'tblInterface
        '
        Me.tblInterface.ColumnCount = 3
        Me.tblInterface.RowCount = 2
        Me.tblInterface.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.tblInterface.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.tblInterface.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33!))
        Me.tblInterface.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblInterface.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblInterface.Controls.Add(Me.pnlSection1, 0, 0)
        Me.tblInterface.Controls.Add(Me.pnlSection2, 1, 0)
        Me.tblInterface.Controls.Add(Me.pnlSection3, 2, 0)
        Me.tblInterface.Controls.Add(Me.pnlSection4, 0, 1)
        Me.tblInterface.Controls.Add(Me.pnlSection5, 1, 1)
        Me.tblInterface.Controls.Add(Me.pnlSection6, 2, 1)
        Me.tblInterface.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblInterface.Name = "tblInterface"
        '
        'pnlSection1
        '
        Me.pnlSection1.Controls.Add(Me.lblS1Time)
        Me.pnlSection1.Controls.Add(Me.lblS1AmPm)
        Me.pnlSection1.Controls.Add(Me.lblS1NextDay)
        Me.pnlSection1.Controls.Add(Me.lblS1Title)
        Me.pnlSection1.Controls.Add(Me.picS1Image)
        Me.pnlSection1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection1.Name = "pnlSection1"
        Me.lblS1Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS1Title.Height = 40
        Me.lblS1Title.Name = "lblS1Title"
        Me.lblS1Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS1Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS1Time.Name = "lblS1Time"
        Me.lblS1Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS1AmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblS1AmPm.Width = 50
        Me.lblS1AmPm.Name = "lblS1AmPm"
        Me.lblS1AmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblS1NextDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblS1NextDay.Height = 30
        Me.lblS1NextDay.Name = "lblS1NextDay"
        Me.lblS1NextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picS1Image.Name = "picS1Image"
        Me.picS1Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picS1Image.Size = New System.Drawing.Size(0, 0)
        '
        'pnlSection2
        '
        Me.pnlSection2.Controls.Add(Me.lblS2Time)
        Me.pnlSection2.Controls.Add(Me.lblS2AmPm)
        Me.pnlSection2.Controls.Add(Me.lblS2NextDay)
        Me.pnlSection2.Controls.Add(Me.lblS2Title)
        Me.pnlSection2.Controls.Add(Me.picS2Image)
        Me.pnlSection2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection2.Name = "pnlSection2"
        Me.lblS2Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS2Title.Height = 40
        Me.lblS2Title.Name = "lblS2Title"
        Me.lblS2Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS2Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS2Time.Name = "lblS2Time"
        Me.lblS2Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS2AmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblS2AmPm.Width = 50
        Me.lblS2AmPm.Name = "lblS2AmPm"
        Me.lblS2AmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblS2NextDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblS2NextDay.Height = 30
        Me.lblS2NextDay.Name = "lblS2NextDay"
        Me.lblS2NextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picS2Image.Name = "picS2Image"
        Me.picS2Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picS2Image.Size = New System.Drawing.Size(0, 0)
        '
        'pnlSection3
        '
        Me.pnlSection3.Controls.Add(Me.lblS3Time)
        Me.pnlSection3.Controls.Add(Me.lblS3AmPm)
        Me.pnlSection3.Controls.Add(Me.lblS3NextDay)
        Me.pnlSection3.Controls.Add(Me.lblS3Title)
        Me.pnlSection3.Controls.Add(Me.picS3Image)
        Me.pnlSection3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection3.Name = "pnlSection3"
        Me.lblS3Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS3Title.Height = 40
        Me.lblS3Title.Name = "lblS3Title"
        Me.lblS3Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS3Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS3Time.Name = "lblS3Time"
        Me.lblS3Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS3AmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblS3AmPm.Width = 50
        Me.lblS3AmPm.Name = "lblS3AmPm"
        Me.lblS3AmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblS3NextDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblS3NextDay.Height = 30
        Me.lblS3NextDay.Name = "lblS3NextDay"
        Me.lblS3NextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picS3Image.Name = "picS3Image"
        Me.picS3Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picS3Image.Size = New System.Drawing.Size(0, 0)
        '
        'pnlSection4
        '
        Me.pnlSection4.Controls.Add(Me.lblS4Time)
        Me.pnlSection4.Controls.Add(Me.lblS4AmPm)
        Me.pnlSection4.Controls.Add(Me.lblS4NextDay)
        Me.pnlSection4.Controls.Add(Me.lblS4Title)
        Me.pnlSection4.Controls.Add(Me.picS4Image)
        Me.pnlSection4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection4.Name = "pnlSection4"
        Me.lblS4Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS4Title.Height = 40
        Me.lblS4Title.Name = "lblS4Title"
        Me.lblS4Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS4Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS4Time.Name = "lblS4Time"
        Me.lblS4Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS4AmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblS4AmPm.Width = 50
        Me.lblS4AmPm.Name = "lblS4AmPm"
        Me.lblS4AmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblS4NextDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblS4NextDay.Height = 30
        Me.lblS4NextDay.Name = "lblS4NextDay"
        Me.lblS4NextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picS4Image.Name = "picS4Image"
        Me.picS4Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picS4Image.Size = New System.Drawing.Size(0, 0)
        '
        'pnlSection5
        '
        Me.pnlSection5.Controls.Add(Me.lblS5Time)
        Me.pnlSection5.Controls.Add(Me.lblS5AmPm)
        Me.pnlSection5.Controls.Add(Me.lblS5NextDay)
        Me.pnlSection5.Controls.Add(Me.lblS5Title)
        Me.pnlSection5.Controls.Add(Me.picS5Image)
        Me.pnlSection5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection5.Name = "pnlSection5"
        Me.lblS5Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS5Title.Height = 40
        Me.lblS5Title.Name = "lblS5Title"
        Me.lblS5Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS5Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS5Time.Name = "lblS5Time"
        Me.lblS5Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS5AmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblS5AmPm.Width = 50
        Me.lblS5AmPm.Name = "lblS5AmPm"
        Me.lblS5AmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblS5NextDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblS5NextDay.Height = 30
        Me.lblS5NextDay.Name = "lblS5NextDay"
        Me.lblS5NextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picS5Image.Name = "picS5Image"
        Me.picS5Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picS5Image.Size = New System.Drawing.Size(0, 0)
        '
        'pnlSection6
        '
        Me.pnlSection6.Controls.Add(Me.lblS6Time)
        Me.pnlSection6.Controls.Add(Me.lblS6AmPm)
        Me.pnlSection6.Controls.Add(Me.lblS6NextDay)
        Me.pnlSection6.Controls.Add(Me.lblS6Title)
        Me.pnlSection6.Controls.Add(Me.picS6Image)
        Me.pnlSection6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection6.Name = "pnlSection6"
        Me.lblS6Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblS6Title.Height = 40
        Me.lblS6Title.Name = "lblS6Title"
        Me.lblS6Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS6Time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblS6Time.Name = "lblS6Time"
        Me.lblS6Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblS6AmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblS6AmPm.Width = 50
        Me.lblS6AmPm.Name = "lblS6AmPm"
        Me.lblS6AmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblS6NextDay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblS6NextDay.Height = 30
        Me.lblS6NextDay.Name = "lblS6NextDay"
        Me.lblS6NextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picS6Image.Name = "picS6Image"
        Me.picS6Image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picS6Image.Size = New System.Drawing.Size(0, 0)
        '
        'pnlDates
        '
        Me.pnlDates.Controls.Add(Me.cmdTest)
        Me.pnlDates.Controls.Add(Me.cmdLoadIni)
        Me.pnlDates.Controls.Add(Me.lblClock)
        Me.pnlDates.Controls.Add(Me.lblJulian)
        Me.pnlDates.Controls.Add(Me.lblDate2)
        Me.pnlDates.Controls.Add(Me.lblDate)
        Me.pnlDates.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDates.Height = 90
        Me.pnlDates.Name = "pnlDates"
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDate.Height = 40
        Me.lblDate.Name = "lblDate"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDate2.Height = 40
        Me.lblDate2.Name = "lblDate2"
        Me.lblDate2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJulian.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblJulian.Name = "lblJulian"
        Me.lblJulian.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdTest.Location = New System.Drawing.Point(0, 0)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(60, 23)
        Me.cmdTest.Text = "Test"
        Me.cmdLoadIni.Location = New System.Drawing.Point(60, 0)
        Me.cmdLoadIni.Name = "cmdLoadIni"
        Me.cmdLoadIni.Size = New System.Drawing.Size(60, 23)
        Me.cmdLoadIni.Text = "Load Ini"
        Me.lblClock.AutoSize = True
        Me.lblClock.Location = New System.Drawing.Point(120, 4)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Visible = False
        '
        'clkTime
        '
        Me.clkTime.Dock = System.Windows.Forms.DockStyle.Left
        Me.clkTime.Name = "clkTime"
        Me.clkTime.Width = 300
        '
        'pnlTimeBar
        '
        Me.pnlTimeBar.Controls.Add(Me.lblDigitalClock)
        Me.pnlTimeBar.Controls.Add(Me.lblDCAmPm)
        Me.pnlTimeBar.Controls.Add(Me.lblPrayerTime)
        Me.pnlTimeBar.Controls.Add(Me.lblPTAmPm)
        Me.pnlTimeBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTimeBar.Height = 50
        Me.pnlTimeBar.Name = "pnlTimeBar"
        Me.pnlTimeBar.Visible = False
        Me.lblDigitalClock.AutoSize = True
        Me.lblDigitalClock.Name = "lblDigitalClock"
        Me.lblDCAmPm.AutoSize = True
        Me.lblDCAmPm.Name = "lblDCAmPm"
        Me.lblDCAmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrayerTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPrayerTime.Name = "lblPrayerTime"
        Me.lblPrayerTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPTAmPm.AutoSize = True
        Me.lblPTAmPm.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPTAmPm.Name = "lblPTAmPm"
        Me.lblPTAmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMessage
        '
        Me.pnlMessage.Controls.Add(Me.wbMessage)
        Me.pnlMessage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMessage.Height = 120
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Visible = False
        Me.wbMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbMessage.Name = "wbMessage"
        '
        'pnlFullScreen
        '
        Me.pnlFullScreen.Controls.Add(Me.lblFSMsg)
        Me.pnlFullScreen.Controls.Add(Me.picImgMsg)
        Me.pnlFullScreen.Controls.Add(Me.wbPDFMsg)
        Me.pnlFullScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFullScreen.Name = "pnlFullScreen"
        Me.pnlFullScreen.Visible = False
        Me.lblFSMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFSMsg.Name = "lblFSMsg"
        Me.picImgMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImgMsg.Name = "picImgMsg"
        Me.picImgMsg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.wbPDFMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbPDFMsg.Name = "wbPDFMsg"
        '
        'Timers: the message, prayer-notice and count-down timers tick each second
        '
        Me.tmrFlash.Interval = 500
        Me.tmrMsg.Interval = 10000
        Me.tmrShowMsg.Interval = 1000
        Me.tmrSpecific.Interval = 1000
        Me.tmrPryrNtice.Interval = 1000
        Me.tmrCntDwn.Interval = 1000
        '
        'cmsPopUp
        '
        Me.cmsPopUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPopUpConfig, Me.mnuPopUpReload, Me.mnuPopUpEditINI, Me.mnuPopUpSep1, Me.mnuPopUpActivate, Me.mnuPopUpSep2, Me.mnuHelp, Me.mnuAbout, Me.ToolStripSeparator1, Me.mnuExit, Me.mnuMaximise, Me.mnuMinimise, Me.ToolStripSeparator2, Me.mnuResizable})
        Me.cmsPopUp.Name = "cmsPopUp"
        Me.mnuPopUpConfig.Name = "mnuPopUpConfig"
        Me.mnuPopUpConfig.Text = "Config"
        Me.mnuPopUpReload.Name = "mnuPopUpReload"
        Me.mnuPopUpReload.Text = "Reload"
        Me.mnuPopUpEditINI.Name = "mnuPopUpEditINI"
        Me.mnuPopUpEditINI.Text = "Edit INI"
        Me.mnuPopUpSep1.Name = "mnuPopUpSep1"
        Me.mnuPopUpActivate.Name = "mnuPopUpActivate"
        Me.mnuPopUpActivate.Text = "Activate"
        Me.mnuPopUpSep2.Name = "mnuPopUpSep2"
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "Help"
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "About"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "Exit"
        Me.mnuMaximise.Name = "mnuMaximise"
        Me.mnuMaximise.Text = "Maximise"
        Me.mnuMinimise.Name = "mnuMinimise"
        Me.mnuMinimise.Text = "Minimise"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.mnuResizable.Name = "mnuResizable"
        Me.mnuResizable.Text = "Resizable"
        '
        'frmInterface
        '
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.tblInterface)
        Me.Controls.Add(Me.pnlFullScreen)
        Me.Controls.Add(Me.clkTime)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.pnlTimeBar)
        Me.Controls.Add(Me.pnlDates)
        Me.ContextMenuStrip = Me.cmsPopUp
        Me.Name = "frmInterface"
        Me.Text = "GarraLor"
        Me.ResumeLayout(False)
    End Sub

End Class
