Partial Class frmMessages
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lvwMessages = New System.Windows.Forms.ListView
        Me.hdrMessage = New System.Windows.Forms.ColumnHeader
        Me.hdrMsgTy = New System.Windows.Forms.ColumnHeader
        Me.hdrMsgID = New System.Windows.Forms.ColumnHeader
        Me.gbxMessageDetails = New System.Windows.Forms.GroupBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.pnlPDFParams = New System.Windows.Forms.Panel
        Me.cmdPDFBrw = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPDFFn = New System.Windows.Forms.TextBox
        Me.pnlImgParams = New System.Windows.Forms.Panel
        Me.cmdImgBrw = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtImgFn = New System.Windows.Forms.TextBox
        Me.pnlMsgParams = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboAlign = New System.Windows.Forms.ComboBox
        Me.lblScrollSpeed = New System.Windows.Forms.Label
        Me.nudScrollSpeed = New System.Windows.Forms.NumericUpDown
        Me.chkMsgPanelScroll = New System.Windows.Forms.CheckBox
        Me.optMsgFullScr = New System.Windows.Forms.RadioButton
        Me.optMsgPanel = New System.Windows.Forms.RadioButton
        Me.Label55 = New System.Windows.Forms.Label
        Me.nudMsgSize = New System.Windows.Forms.NumericUpDown
        Me.cboMsgStyle = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.cboMsgPaper = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.cboMsgInk = New System.Windows.Forms.ComboBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.cboMSGFont = New System.Windows.Forms.ComboBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtMsg = New System.Windows.Forms.TextBox
        Me.cboMsgType = New System.Windows.Forms.ComboBox
        Me.cmdDefault = New System.Windows.Forms.Button
        Me.cmdMSGClearCB = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.chkMSGClearCb = New System.Windows.Forms.CheckBox
        Me.cmdMSGUndo = New System.Windows.Forms.Button
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.nudMsgInterval = New System.Windows.Forms.NumericUpDown
        Me.nudMsgDispFor = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkSpecific = New System.Windows.Forms.CheckBox
        Me.grpDays = New System.Windows.Forms.GroupBox
        Me.cmdMsgDaysSwap = New System.Windows.Forms.Button
        Me.cmdMsgSelAll = New System.Windows.Forms.Button
        Me.chkMsgSun = New System.Windows.Forms.CheckBox
        Me.chkMsgSat = New System.Windows.Forms.CheckBox
        Me.chkMsgFri = New System.Windows.Forms.CheckBox
        Me.chkMsgThu = New System.Windows.Forms.CheckBox
        Me.chkMsgWed = New System.Windows.Forms.CheckBox
        Me.chkMsgTue = New System.Windows.Forms.CheckBox
        Me.chkMsgMon = New System.Windows.Forms.CheckBox
        Me.grpBetween = New System.Windows.Forms.GroupBox
        Me.cmdAllDay = New System.Windows.Forms.Button
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.dtpMsgStopTm = New System.Windows.Forms.DateTimePicker
        Me.dtpMsgStartTm = New System.Windows.Forms.DateTimePicker
        Me.grpDateRange = New System.Windows.Forms.GroupBox
        Me.chkMsgNever = New System.Windows.Forms.CheckBox
        Me.cmdMsgSetToNow = New System.Windows.Forms.Button
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.dtpMsgStopDt = New System.Windows.Forms.DateTimePicker
        Me.dtpMsgStartDt = New System.Windows.Forms.DateTimePicker
        Me.cmdMsgAdd = New System.Windows.Forms.Button
        Me.cmdMsgClear = New System.Windows.Forms.Button
        Me.cmdMsgPaste = New System.Windows.Forms.Button
        Me.cmdMsgCopy = New System.Windows.Forms.Button
        Me.chkDefault = New System.Windows.Forms.CheckBox
        Me.chkMSGActive = New System.Windows.Forms.CheckBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtMsgTitle = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.txtMsgID = New System.Windows.Forms.TextBox
        Me.lblPreview = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.lblHelp = New System.Windows.Forms.LinkLabel
        Me.ttA = New System.Windows.Forms.ToolTip(Me.components)
        Me.ofdImages = New System.Windows.Forms.OpenFileDialog
        Me.ofdPDFs = New System.Windows.Forms.OpenFileDialog
        Me.lblSaved = New System.Windows.Forms.Label
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.gbxMessageDetails.SuspendLayout()
        Me.pnlPDFParams.SuspendLayout()
        Me.pnlImgParams.SuspendLayout()
        Me.pnlMsgParams.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudScrollSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMsgSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMsgInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMsgDispFor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.grpDays.SuspendLayout()
        Me.grpBetween.SuspendLayout()
        Me.grpDateRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwMessages
        '
        Me.lvwMessages.CheckBoxes = True
        Me.lvwMessages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hdrMessage, Me.hdrMsgTy, Me.hdrMsgID})
        Me.lvwMessages.FullRowSelect = True
        Me.lvwMessages.HideSelection = False
        Me.lvwMessages.Location = New System.Drawing.Point(3, 86)
        Me.lvwMessages.Name = "lvwMessages"
        Me.lvwMessages.Size = New System.Drawing.Size(324, 462)
        Me.lvwMessages.TabIndex = 1
        Me.lvwMessages.UseCompatibleStateImageBehavior = False
        Me.lvwMessages.View = System.Windows.Forms.View.Details
        '
        'hdrMessage
        '
        Me.hdrMessage.Text = "Message"
        Me.hdrMessage.Width = 220
        '
        'hdrMsgTy
        '
        Me.hdrMsgTy.Text = "Ty"
        Me.hdrMsgTy.Width = 50
        '
        'hdrMsgID
        '
        Me.hdrMsgID.Text = "ID"
        Me.hdrMsgID.Width = 50
        '
        'gbxMessageDetails
        '
        Me.gbxMessageDetails.Controls.Add(Me.cmdSave)
        Me.gbxMessageDetails.Controls.Add(Me.pnlPDFParams)
        Me.gbxMessageDetails.Controls.Add(Me.pnlImgParams)
        Me.gbxMessageDetails.Controls.Add(Me.pnlMsgParams)
        Me.gbxMessageDetails.Controls.Add(Me.cboMsgType)
        Me.gbxMessageDetails.Controls.Add(Me.cmdDefault)
        Me.gbxMessageDetails.Controls.Add(Me.cmdMSGClearCB)
        Me.gbxMessageDetails.Controls.Add(Me.lblCount)
        Me.gbxMessageDetails.Controls.Add(Me.chkMSGClearCb)
        Me.gbxMessageDetails.Controls.Add(Me.cmdMSGUndo)
        Me.gbxMessageDetails.Controls.Add(Me.Label93)
        Me.gbxMessageDetails.Controls.Add(Me.Label80)
        Me.gbxMessageDetails.Controls.Add(Me.Label75)
        Me.gbxMessageDetails.Controls.Add(Me.Label69)
        Me.gbxMessageDetails.Controls.Add(Me.nudMsgInterval)
        Me.gbxMessageDetails.Controls.Add(Me.nudMsgDispFor)
        Me.gbxMessageDetails.Controls.Add(Me.GroupBox3)
        Me.gbxMessageDetails.Controls.Add(Me.cmdMsgAdd)
        Me.gbxMessageDetails.Controls.Add(Me.cmdMsgClear)
        Me.gbxMessageDetails.Controls.Add(Me.cmdMsgPaste)
        Me.gbxMessageDetails.Controls.Add(Me.cmdMsgCopy)
        Me.gbxMessageDetails.Controls.Add(Me.chkDefault)
        Me.gbxMessageDetails.Controls.Add(Me.chkMSGActive)
        Me.gbxMessageDetails.Controls.Add(Me.Label90)
        Me.gbxMessageDetails.Controls.Add(Me.txtMsgTitle)
        Me.gbxMessageDetails.Controls.Add(Me.Label89)
        Me.gbxMessageDetails.Controls.Add(Me.txtMsgID)
        Me.gbxMessageDetails.Location = New System.Drawing.Point(333, 86)
        Me.gbxMessageDetails.Name = "gbxMessageDetails"
        Me.gbxMessageDetails.Size = New System.Drawing.Size(584, 492)
        Me.gbxMessageDetails.TabIndex = 4
        Me.gbxMessageDetails.TabStop = False
        Me.gbxMessageDetails.Text = " Message Details "
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(364, 463)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(60, 23)
        Me.cmdSave.TabIndex = 400
        Me.cmdSave.Text = "Save"
        Me.ttA.SetToolTip(Me.cmdSave, "Undo the last paste operation")
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'pnlPDFParams
        '
        Me.pnlPDFParams.Controls.Add(Me.cmdPDFBrw)
        Me.pnlPDFParams.Controls.Add(Me.Label3)
        Me.pnlPDFParams.Controls.Add(Me.txtPDFFn)
        Me.pnlPDFParams.Location = New System.Drawing.Point(25, 29)
        Me.pnlPDFParams.Name = "pnlPDFParams"
        Me.pnlPDFParams.Size = New System.Drawing.Size(564, 179)
        Me.pnlPDFParams.TabIndex = 399
        Me.pnlPDFParams.Visible = False
        '
        'cmdPDFBrw
        '
        Me.cmdPDFBrw.Location = New System.Drawing.Point(526, 11)
        Me.cmdPDFBrw.Name = "cmdPDFBrw"
        Me.cmdPDFBrw.Size = New System.Drawing.Size(32, 20)
        Me.cmdPDFBrw.TabIndex = 2
        Me.cmdPDFBrw.Text = "..."
        Me.cmdPDFBrw.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Select PDF:"
        '
        'txtPDFFn
        '
        Me.txtPDFFn.Location = New System.Drawing.Point(84, 12)
        Me.txtPDFFn.Name = "txtPDFFn"
        Me.txtPDFFn.Size = New System.Drawing.Size(436, 20)
        Me.txtPDFFn.TabIndex = 0
        '
        'pnlImgParams
        '
        Me.pnlImgParams.Controls.Add(Me.cmdImgBrw)
        Me.pnlImgParams.Controls.Add(Me.Label2)
        Me.pnlImgParams.Controls.Add(Me.txtImgFn)
        Me.pnlImgParams.Location = New System.Drawing.Point(3, 55)
        Me.pnlImgParams.Name = "pnlImgParams"
        Me.pnlImgParams.Size = New System.Drawing.Size(564, 179)
        Me.pnlImgParams.TabIndex = 395
        Me.pnlImgParams.Visible = False
        '
        'cmdImgBrw
        '
        Me.cmdImgBrw.Location = New System.Drawing.Point(526, 11)
        Me.cmdImgBrw.Name = "cmdImgBrw"
        Me.cmdImgBrw.Size = New System.Drawing.Size(32, 20)
        Me.cmdImgBrw.TabIndex = 2
        Me.cmdImgBrw.Text = "..."
        Me.cmdImgBrw.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Select Image:"
        '
        'txtImgFn
        '
        Me.txtImgFn.Location = New System.Drawing.Point(84, 12)
        Me.txtImgFn.Name = "txtImgFn"
        Me.txtImgFn.Size = New System.Drawing.Size(436, 20)
        Me.txtImgFn.TabIndex = 0
        '
        'pnlMsgParams
        '
        Me.pnlMsgParams.Controls.Add(Me.GroupBox1)
        Me.pnlMsgParams.Controls.Add(Me.Label55)
        Me.pnlMsgParams.Controls.Add(Me.nudMsgSize)
        Me.pnlMsgParams.Controls.Add(Me.cboMsgStyle)
        Me.pnlMsgParams.Controls.Add(Me.Label95)
        Me.pnlMsgParams.Controls.Add(Me.cboMsgPaper)
        Me.pnlMsgParams.Controls.Add(Me.Label94)
        Me.pnlMsgParams.Controls.Add(Me.cboMsgInk)
        Me.pnlMsgParams.Controls.Add(Me.Label92)
        Me.pnlMsgParams.Controls.Add(Me.cboMSGFont)
        Me.pnlMsgParams.Controls.Add(Me.Label91)
        Me.pnlMsgParams.Controls.Add(Me.txtMsg)
        Me.pnlMsgParams.Location = New System.Drawing.Point(9, 46)
        Me.pnlMsgParams.Name = "pnlMsgParams"
        Me.pnlMsgParams.Size = New System.Drawing.Size(564, 179)
        Me.pnlMsgParams.TabIndex = 388
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboAlign)
        Me.GroupBox1.Controls.Add(Me.lblScrollSpeed)
        Me.GroupBox1.Controls.Add(Me.nudScrollSpeed)
        Me.GroupBox1.Controls.Add(Me.chkMsgPanelScroll)
        Me.GroupBox1.Controls.Add(Me.optMsgFullScr)
        Me.GroupBox1.Controls.Add(Me.optMsgPanel)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 123)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(508, 50)
        Me.GroupBox1.TabIndex = 355
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Display"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(342, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 388
        Me.Label1.Text = "Alignment:"
        '
        'cboAlign
        '
        Me.cboAlign.FormattingEnabled = True
        Me.cboAlign.Location = New System.Drawing.Point(401, 18)
        Me.cboAlign.Name = "cboAlign"
        Me.cboAlign.Size = New System.Drawing.Size(97, 21)
        Me.cboAlign.TabIndex = 387
        Me.cboAlign.Tag = ""
        Me.ttA.SetToolTip(Me.cboAlign, "Full Screen Message Alignment")
        '
        'lblScrollSpeed
        '
        Me.lblScrollSpeed.AutoSize = True
        Me.lblScrollSpeed.Location = New System.Drawing.Point(238, 22)
        Me.lblScrollSpeed.Name = "lblScrollSpeed"
        Me.lblScrollSpeed.Size = New System.Drawing.Size(41, 13)
        Me.lblScrollSpeed.TabIndex = 15
        Me.lblScrollSpeed.Text = "Speed:"
        '
        'nudScrollSpeed
        '
        Me.nudScrollSpeed.Location = New System.Drawing.Point(285, 19)
        Me.nudScrollSpeed.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudScrollSpeed.Name = "nudScrollSpeed"
        Me.nudScrollSpeed.Size = New System.Drawing.Size(53, 20)
        Me.nudScrollSpeed.TabIndex = 14
        Me.nudScrollSpeed.Tag = ""
        Me.nudScrollSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudScrollSpeed, "Select the scroll speed for the scrolling message")
        Me.nudScrollSpeed.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'chkMsgPanelScroll
        '
        Me.chkMsgPanelScroll.AutoSize = True
        Me.chkMsgPanelScroll.Location = New System.Drawing.Point(169, 20)
        Me.chkMsgPanelScroll.Name = "chkMsgPanelScroll"
        Me.chkMsgPanelScroll.Size = New System.Drawing.Size(52, 17)
        Me.chkMsgPanelScroll.TabIndex = 13
        Me.chkMsgPanelScroll.Tag = ""
        Me.chkMsgPanelScroll.Text = "Scroll"
        Me.ttA.SetToolTip(Me.chkMsgPanelScroll, "Tick this box if you want the message in the panel to scroll")
        Me.chkMsgPanelScroll.UseVisualStyleBackColor = True
        '
        'optMsgFullScr
        '
        Me.optMsgFullScr.AutoSize = True
        Me.optMsgFullScr.Location = New System.Drawing.Point(6, 19)
        Me.optMsgFullScr.Name = "optMsgFullScr"
        Me.optMsgFullScr.Size = New System.Drawing.Size(78, 17)
        Me.optMsgFullScr.TabIndex = 11
        Me.optMsgFullScr.TabStop = True
        Me.optMsgFullScr.Tag = ""
        Me.optMsgFullScr.Text = "Full Screen"
        Me.ttA.SetToolTip(Me.optMsgFullScr, "Tick this box if you want the message to be displayed in full screen")
        Me.optMsgFullScr.UseVisualStyleBackColor = True
        '
        'optMsgPanel
        '
        Me.optMsgPanel.AutoSize = True
        Me.optMsgPanel.Location = New System.Drawing.Point(109, 19)
        Me.optMsgPanel.Name = "optMsgPanel"
        Me.optMsgPanel.Size = New System.Drawing.Size(52, 17)
        Me.optMsgPanel.TabIndex = 12
        Me.optMsgPanel.TabStop = True
        Me.optMsgPanel.Tag = ""
        Me.optMsgPanel.Text = "Panel"
        Me.ttA.SetToolTip(Me.optMsgPanel, "Select Panel if you want the message to be displayed at the bottom of the screen" & _
                ", below the clock")
        Me.optMsgPanel.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(297, 103)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(64, 13)
        Me.Label55.TabIndex = 354
        Me.Label55.Text = "Style / Size:"
        '
        'nudMsgSize
        '
        Me.nudMsgSize.Location = New System.Drawing.Point(443, 96)
        Me.nudMsgSize.Name = "nudMsgSize"
        Me.nudMsgSize.Size = New System.Drawing.Size(56, 20)
        Me.nudMsgSize.TabIndex = 351
        Me.nudMsgSize.Tag = ""
        Me.nudMsgSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudMsgSize, "Select the message font size")
        Me.nudMsgSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cboMsgStyle
        '
        Me.cboMsgStyle.FormattingEnabled = True
        Me.cboMsgStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboMsgStyle.Location = New System.Drawing.Point(367, 96)
        Me.cboMsgStyle.Name = "cboMsgStyle"
        Me.cboMsgStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboMsgStyle.TabIndex = 350
        Me.cboMsgStyle.Tag = ""
        Me.ttA.SetToolTip(Me.cboMsgStyle, "Select the message font style")
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(6, 78)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(38, 13)
        Me.Label95.TabIndex = 353
        Me.Label95.Text = "Paper:"
        '
        'cboMsgPaper
        '
        Me.cboMsgPaper.FormattingEnabled = True
        Me.cboMsgPaper.Location = New System.Drawing.Point(65, 75)
        Me.cboMsgPaper.Name = "cboMsgPaper"
        Me.cboMsgPaper.Size = New System.Drawing.Size(140, 21)
        Me.cboMsgPaper.TabIndex = 345
        Me.cboMsgPaper.Tag = ""
        Me.ttA.SetToolTip(Me.cboMsgPaper, "Background colour for the message")
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 103)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(25, 13)
        Me.Label94.TabIndex = 352
        Me.Label94.Text = "Ink:"
        '
        'cboMsgInk
        '
        Me.cboMsgInk.FormattingEnabled = True
        Me.cboMsgInk.Location = New System.Drawing.Point(65, 96)
        Me.cboMsgInk.Name = "cboMsgInk"
        Me.cboMsgInk.Size = New System.Drawing.Size(140, 21)
        Me.cboMsgInk.TabIndex = 346
        Me.cboMsgInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboMsgInk, "Forground colour for the message")
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(330, 78)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(31, 13)
        Me.Label92.TabIndex = 349
        Me.Label92.Text = "Font:"
        '
        'cboMSGFont
        '
        Me.cboMSGFont.FormattingEnabled = True
        Me.cboMSGFont.Location = New System.Drawing.Point(367, 75)
        Me.cboMSGFont.Name = "cboMSGFont"
        Me.cboMSGFont.Size = New System.Drawing.Size(191, 21)
        Me.cboMSGFont.TabIndex = 348
        Me.cboMSGFont.Tag = ""
        Me.ttA.SetToolTip(Me.cboMSGFont, "Select the font to be used to display the message")
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(6, 12)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(53, 13)
        Me.Label91.TabIndex = 347
        Me.Label91.Text = "Message:"
        '
        'txtMsg
        '
        Me.txtMsg.Location = New System.Drawing.Point(65, 9)
        Me.txtMsg.MaxLength = 0
        Me.txtMsg.Multiline = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMsg.Size = New System.Drawing.Size(493, 66)
        Me.txtMsg.TabIndex = 344
        Me.txtMsg.Tag = ""
        Me.ttA.SetToolTip(Me.txtMsg, "Type the message you would like to be displayed")
        '
        'cboMsgType
        '
        Me.cboMsgType.FormattingEnabled = True
        Me.cboMsgType.Items.AddRange(New Object() {"Image", "Message", "PDF"})
        Me.cboMsgType.Location = New System.Drawing.Point(478, 19)
        Me.cboMsgType.Name = "cboMsgType"
        Me.cboMsgType.Size = New System.Drawing.Size(95, 21)
        Me.cboMsgType.TabIndex = 386
        '
        'cmdDefault
        '
        Me.cmdDefault.Location = New System.Drawing.Point(412, 17)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(60, 23)
        Me.cmdDefault.TabIndex = 385
        Me.cmdDefault.Text = "Default"
        Me.ttA.SetToolTip(Me.cmdDefault, "Apply Default Settings")
        Me.cmdDefault.UseVisualStyleBackColor = True
        '
        'cmdMSGClearCB
        '
        Me.cmdMSGClearCB.Location = New System.Drawing.Point(7, 463)
        Me.cmdMSGClearCB.Name = "cmdMSGClearCB"
        Me.cmdMSGClearCB.Size = New System.Drawing.Size(87, 23)
        Me.cmdMSGClearCB.TabIndex = 384
        Me.cmdMSGClearCB.Text = "Clear Clipboard"
        Me.ttA.SetToolTip(Me.cmdMSGClearCB, "Click to cl;ear the data in the clipboard")
        Me.cmdMSGClearCB.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCount.Location = New System.Drawing.Point(544, 23)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(0, 16)
        Me.lblCount.TabIndex = 383
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkMSGClearCb
        '
        Me.chkMSGClearCb.Location = New System.Drawing.Point(232, 465)
        Me.chkMSGClearCb.Name = "chkMSGClearCb"
        Me.chkMSGClearCb.Size = New System.Drawing.Size(50, 21)
        Me.chkMSGClearCb.TabIndex = 33
        Me.chkMSGClearCb.Text = "Clear"
        Me.ttA.SetToolTip(Me.chkMSGClearCb, "Check this box if you want the clipboad to be cleared after using the Paste butto" & _
                "n")
        Me.chkMSGClearCb.UseVisualStyleBackColor = True
        '
        'cmdMSGUndo
        '
        Me.cmdMSGUndo.Enabled = False
        Me.cmdMSGUndo.Location = New System.Drawing.Point(288, 463)
        Me.cmdMSGUndo.Name = "cmdMSGUndo"
        Me.cmdMSGUndo.Size = New System.Drawing.Size(60, 23)
        Me.cmdMSGUndo.TabIndex = 34
        Me.cmdMSGUndo.Text = "Undo"
        Me.ttA.SetToolTip(Me.cmdMSGUndo, "Undo the last paste operation")
        Me.cmdMSGUndo.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(503, 435)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(49, 13)
        Me.Label93.TabIndex = 380
        Me.Label93.Text = "minute(s)"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(204, 435)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(53, 13)
        Me.Label80.TabIndex = 379
        Me.Label80.Text = "second(s)"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(328, 435)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(96, 13)
        Me.Label75.TabIndex = 378
        Me.Label75.Text = "and Not Again For:"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(65, 435)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(59, 13)
        Me.Label69.TabIndex = 377
        Me.Label69.Text = "Display for:"
        '
        'nudMsgInterval
        '
        Me.nudMsgInterval.Location = New System.Drawing.Point(429, 433)
        Me.nudMsgInterval.Name = "nudMsgInterval"
        Me.nudMsgInterval.Size = New System.Drawing.Size(65, 20)
        Me.nudMsgInterval.TabIndex = 30
        Me.nudMsgInterval.Tag = ""
        Me.nudMsgInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudMsgInterval, "Set the pause interval in minutes before the message is displayed again")
        '
        'nudMsgDispFor
        '
        Me.nudMsgDispFor.Location = New System.Drawing.Point(130, 433)
        Me.nudMsgDispFor.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.nudMsgDispFor.Name = "nudMsgDispFor"
        Me.nudMsgDispFor.Size = New System.Drawing.Size(68, 20)
        Me.nudMsgDispFor.TabIndex = 29
        Me.nudMsgDispFor.Tag = ""
        Me.nudMsgDispFor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudMsgDispFor, "Select the number of seconds that the message should be displayed for")
        Me.nudMsgDispFor.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkSpecific)
        Me.GroupBox3.Controls.Add(Me.grpDays)
        Me.GroupBox3.Controls.Add(Me.grpBetween)
        Me.GroupBox3.Controls.Add(Me.grpDateRange)
        Me.GroupBox3.Location = New System.Drawing.Point(59, 230)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(514, 197)
        Me.GroupBox3.TabIndex = 344
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Date && Time"
        '
        'chkSpecific
        '
        Me.chkSpecific.AutoSize = True
        Me.chkSpecific.Location = New System.Drawing.Point(9, 30)
        Me.chkSpecific.Name = "chkSpecific"
        Me.chkSpecific.Size = New System.Drawing.Size(125, 17)
        Me.chkSpecific.TabIndex = 376
        Me.chkSpecific.Text = "Specific Date && Time"
        Me.chkSpecific.UseVisualStyleBackColor = True
        '
        'grpDays
        '
        Me.grpDays.Controls.Add(Me.cmdMsgDaysSwap)
        Me.grpDays.Controls.Add(Me.cmdMsgSelAll)
        Me.grpDays.Controls.Add(Me.chkMsgSun)
        Me.grpDays.Controls.Add(Me.chkMsgSat)
        Me.grpDays.Controls.Add(Me.chkMsgFri)
        Me.grpDays.Controls.Add(Me.chkMsgThu)
        Me.grpDays.Controls.Add(Me.chkMsgWed)
        Me.grpDays.Controls.Add(Me.chkMsgTue)
        Me.grpDays.Controls.Add(Me.chkMsgMon)
        Me.grpDays.Location = New System.Drawing.Point(6, 144)
        Me.grpDays.Name = "grpDays"
        Me.grpDays.Size = New System.Drawing.Size(502, 47)
        Me.grpDays.TabIndex = 375
        Me.grpDays.TabStop = False
        Me.grpDays.Text = "on Days:"
        Me.ttA.SetToolTip(Me.grpDays, "Tick the relevant days that you want the message to be displayed on")
        '
        'cmdMsgDaysSwap
        '
        Me.cmdMsgDaysSwap.Location = New System.Drawing.Point(361, 15)
        Me.cmdMsgDaysSwap.Name = "cmdMsgDaysSwap"
        Me.cmdMsgDaysSwap.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgDaysSwap.TabIndex = 27
        Me.cmdMsgDaysSwap.Text = "Swap"
        Me.cmdMsgDaysSwap.UseVisualStyleBackColor = True
        '
        'cmdMsgSelAll
        '
        Me.cmdMsgSelAll.Location = New System.Drawing.Point(432, 15)
        Me.cmdMsgSelAll.Name = "cmdMsgSelAll"
        Me.cmdMsgSelAll.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgSelAll.TabIndex = 28
        Me.cmdMsgSelAll.Text = "Select All"
        Me.cmdMsgSelAll.UseVisualStyleBackColor = True
        '
        'chkMsgSun
        '
        Me.chkMsgSun.AutoSize = True
        Me.chkMsgSun.Location = New System.Drawing.Point(310, 19)
        Me.chkMsgSun.Name = "chkMsgSun"
        Me.chkMsgSun.Size = New System.Drawing.Size(45, 17)
        Me.chkMsgSun.TabIndex = 26
        Me.chkMsgSun.Text = "Sun"
        Me.chkMsgSun.UseVisualStyleBackColor = True
        '
        'chkMsgSat
        '
        Me.chkMsgSat.AutoSize = True
        Me.chkMsgSat.Location = New System.Drawing.Point(262, 19)
        Me.chkMsgSat.Name = "chkMsgSat"
        Me.chkMsgSat.Size = New System.Drawing.Size(42, 17)
        Me.chkMsgSat.TabIndex = 25
        Me.chkMsgSat.Text = "Sat"
        Me.chkMsgSat.UseVisualStyleBackColor = True
        '
        'chkMsgFri
        '
        Me.chkMsgFri.AutoSize = True
        Me.chkMsgFri.Location = New System.Drawing.Point(219, 19)
        Me.chkMsgFri.Name = "chkMsgFri"
        Me.chkMsgFri.Size = New System.Drawing.Size(37, 17)
        Me.chkMsgFri.TabIndex = 24
        Me.chkMsgFri.Text = "Fri"
        Me.chkMsgFri.UseVisualStyleBackColor = True
        '
        'chkMsgThu
        '
        Me.chkMsgThu.AutoSize = True
        Me.chkMsgThu.Location = New System.Drawing.Point(168, 19)
        Me.chkMsgThu.Name = "chkMsgThu"
        Me.chkMsgThu.Size = New System.Drawing.Size(45, 17)
        Me.chkMsgThu.TabIndex = 23
        Me.chkMsgThu.Text = "Thu"
        Me.chkMsgThu.UseVisualStyleBackColor = True
        '
        'chkMsgWed
        '
        Me.chkMsgWed.AutoSize = True
        Me.chkMsgWed.Location = New System.Drawing.Point(113, 19)
        Me.chkMsgWed.Name = "chkMsgWed"
        Me.chkMsgWed.Size = New System.Drawing.Size(49, 17)
        Me.chkMsgWed.TabIndex = 22
        Me.chkMsgWed.Text = "Wed"
        Me.chkMsgWed.UseVisualStyleBackColor = True
        '
        'chkMsgTue
        '
        Me.chkMsgTue.AutoSize = True
        Me.chkMsgTue.Location = New System.Drawing.Point(62, 19)
        Me.chkMsgTue.Name = "chkMsgTue"
        Me.chkMsgTue.Size = New System.Drawing.Size(45, 17)
        Me.chkMsgTue.TabIndex = 21
        Me.chkMsgTue.Text = "Tue"
        Me.chkMsgTue.UseVisualStyleBackColor = True
        '
        'chkMsgMon
        '
        Me.chkMsgMon.AutoSize = True
        Me.chkMsgMon.Location = New System.Drawing.Point(9, 19)
        Me.chkMsgMon.Name = "chkMsgMon"
        Me.chkMsgMon.Size = New System.Drawing.Size(47, 17)
        Me.chkMsgMon.TabIndex = 20
        Me.chkMsgMon.Tag = ""
        Me.chkMsgMon.Text = "Mon"
        Me.chkMsgMon.UseVisualStyleBackColor = True
        '
        'grpBetween
        '
        Me.grpBetween.Controls.Add(Me.cmdAllDay)
        Me.grpBetween.Controls.Add(Me.Label56)
        Me.grpBetween.Controls.Add(Me.Label57)
        Me.grpBetween.Controls.Add(Me.dtpMsgStopTm)
        Me.grpBetween.Controls.Add(Me.dtpMsgStartTm)
        Me.grpBetween.Location = New System.Drawing.Point(303, 64)
        Me.grpBetween.Name = "grpBetween"
        Me.grpBetween.Size = New System.Drawing.Size(205, 74)
        Me.grpBetween.TabIndex = 358
        Me.grpBetween.TabStop = False
        Me.grpBetween.Text = "Between Hours of:"
        '
        'cmdAllDay
        '
        Me.cmdAllDay.Location = New System.Drawing.Point(135, 23)
        Me.cmdAllDay.Name = "cmdAllDay"
        Me.cmdAllDay.Size = New System.Drawing.Size(60, 23)
        Me.cmdAllDay.TabIndex = 18
        Me.cmdAllDay.Text = "All Day"
        Me.ttA.SetToolTip(Me.cmdAllDay, "Click this button to set From and Until time to 24 hours a day")
        Me.cmdAllDay.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(10, 46)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(31, 13)
        Me.Label56.TabIndex = 359
        Me.Label56.Text = "Until:"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(10, 20)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(33, 13)
        Me.Label57.TabIndex = 358
        Me.Label57.Text = "From:"
        '
        'dtpMsgStopTm
        '
        Me.dtpMsgStopTm.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpMsgStopTm.Location = New System.Drawing.Point(50, 42)
        Me.dtpMsgStopTm.Name = "dtpMsgStopTm"
        Me.dtpMsgStopTm.ShowUpDown = True
        Me.dtpMsgStopTm.Size = New System.Drawing.Size(79, 20)
        Me.dtpMsgStopTm.TabIndex = 17
        Me.dtpMsgStopTm.Tag = ""
        Me.ttA.SetToolTip(Me.dtpMsgStopTm, "Select the time of the day when you want the message to stop being displayed")
        '
        'dtpMsgStartTm
        '
        Me.dtpMsgStartTm.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpMsgStartTm.Location = New System.Drawing.Point(50, 16)
        Me.dtpMsgStartTm.Name = "dtpMsgStartTm"
        Me.dtpMsgStartTm.ShowUpDown = True
        Me.dtpMsgStartTm.Size = New System.Drawing.Size(79, 20)
        Me.dtpMsgStartTm.TabIndex = 16
        Me.dtpMsgStartTm.Tag = ""
        Me.ttA.SetToolTip(Me.dtpMsgStartTm, "Select the time of the day when you want the message to start being displayed")
        '
        'grpDateRange
        '
        Me.grpDateRange.Controls.Add(Me.chkMsgNever)
        Me.grpDateRange.Controls.Add(Me.cmdMsgSetToNow)
        Me.grpDateRange.Controls.Add(Me.Label101)
        Me.grpDateRange.Controls.Add(Me.Label99)
        Me.grpDateRange.Controls.Add(Me.dtpMsgStopDt)
        Me.grpDateRange.Controls.Add(Me.dtpMsgStartDt)
        Me.grpDateRange.Location = New System.Drawing.Point(6, 64)
        Me.grpDateRange.Name = "grpDateRange"
        Me.grpDateRange.Size = New System.Drawing.Size(251, 74)
        Me.grpDateRange.TabIndex = 357
        Me.grpDateRange.TabStop = False
        Me.grpDateRange.Text = "Date Range"
        '
        'chkMsgNever
        '
        Me.chkMsgNever.Location = New System.Drawing.Point(168, 47)
        Me.chkMsgNever.Name = "chkMsgNever"
        Me.chkMsgNever.Size = New System.Drawing.Size(82, 18)
        Me.chkMsgNever.TabIndex = 17
        Me.chkMsgNever.Tag = ""
        Me.chkMsgNever.Text = "Cancelled"
        Me.ttA.SetToolTip(Me.chkMsgNever, "Tick this box if you want to continue displaying the message until you cancel")
        Me.chkMsgNever.UseVisualStyleBackColor = True
        '
        'cmdMsgSetToNow
        '
        Me.cmdMsgSetToNow.Location = New System.Drawing.Point(185, 18)
        Me.cmdMsgSetToNow.Name = "cmdMsgSetToNow"
        Me.cmdMsgSetToNow.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgSetToNow.TabIndex = 15
        Me.cmdMsgSetToNow.Text = "Now"
        Me.ttA.SetToolTip(Me.cmdMsgSetToNow, "Click this button to set the From date to today")
        Me.cmdMsgSetToNow.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 49)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(31, 13)
        Me.Label101.TabIndex = 357
        Me.Label101.Text = "Until:"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 23)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(33, 13)
        Me.Label99.TabIndex = 356
        Me.Label99.Text = "From:"
        '
        'dtpMsgStopDt
        '
        Me.dtpMsgStopDt.CustomFormat = "ddd, dd/MM/yyyy"
        Me.dtpMsgStopDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMsgStopDt.Location = New System.Drawing.Point(43, 45)
        Me.dtpMsgStopDt.Name = "dtpMsgStopDt"
        Me.dtpMsgStopDt.Size = New System.Drawing.Size(119, 20)
        Me.dtpMsgStopDt.TabIndex = 16
        Me.dtpMsgStopDt.Tag = ""
        Me.ttA.SetToolTip(Me.dtpMsgStopDt, "Select the last date that the message should be displayed")
        '
        'dtpMsgStartDt
        '
        Me.dtpMsgStartDt.CustomFormat = "ddd, dd/MM/yyyy"
        Me.dtpMsgStartDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMsgStartDt.Location = New System.Drawing.Point(43, 19)
        Me.dtpMsgStartDt.Name = "dtpMsgStartDt"
        Me.dtpMsgStartDt.Size = New System.Drawing.Size(136, 20)
        Me.dtpMsgStartDt.TabIndex = 14
        Me.dtpMsgStartDt.Tag = ""
        Me.ttA.SetToolTip(Me.dtpMsgStartDt, "Select the first date that the message should be displayed")
        '
        'cmdMsgAdd
        '
        Me.cmdMsgAdd.Location = New System.Drawing.Point(513, 463)
        Me.cmdMsgAdd.Name = "cmdMsgAdd"
        Me.cmdMsgAdd.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgAdd.TabIndex = 36
        Me.cmdMsgAdd.Text = "Add"
        Me.ttA.SetToolTip(Me.cmdMsgAdd, "Add a new message")
        Me.cmdMsgAdd.UseVisualStyleBackColor = True
        '
        'cmdMsgClear
        '
        Me.cmdMsgClear.Location = New System.Drawing.Point(442, 463)
        Me.cmdMsgClear.Name = "cmdMsgClear"
        Me.cmdMsgClear.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgClear.TabIndex = 35
        Me.cmdMsgClear.Text = "Clear"
        Me.ttA.SetToolTip(Me.cmdMsgClear, "Clear all details on screen")
        Me.cmdMsgClear.UseVisualStyleBackColor = True
        '
        'cmdMsgPaste
        '
        Me.cmdMsgPaste.Enabled = False
        Me.cmdMsgPaste.Location = New System.Drawing.Point(166, 463)
        Me.cmdMsgPaste.Name = "cmdMsgPaste"
        Me.cmdMsgPaste.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgPaste.TabIndex = 32
        Me.cmdMsgPaste.Text = "Paste"
        Me.ttA.SetToolTip(Me.cmdMsgPaste, "Replace the message on screen with message details in the clipboard")
        Me.cmdMsgPaste.UseVisualStyleBackColor = True
        '
        'cmdMsgCopy
        '
        Me.cmdMsgCopy.Location = New System.Drawing.Point(100, 463)
        Me.cmdMsgCopy.Name = "cmdMsgCopy"
        Me.cmdMsgCopy.Size = New System.Drawing.Size(60, 23)
        Me.cmdMsgCopy.TabIndex = 31
        Me.cmdMsgCopy.Text = "Copy"
        Me.ttA.SetToolTip(Me.cmdMsgCopy, "Copy the current message to the clipboard")
        Me.cmdMsgCopy.UseVisualStyleBackColor = True
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.Location = New System.Drawing.Point(349, 21)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(60, 17)
        Me.chkDefault.TabIndex = 4
        Me.chkDefault.Tag = ""
        Me.chkDefault.Text = "Default"
        Me.ttA.SetToolTip(Me.chkDefault, "Tick this box if you want new messages to look similar to this message")
        Me.chkDefault.UseVisualStyleBackColor = True
        '
        'chkMSGActive
        '
        Me.chkMSGActive.AutoSize = True
        Me.chkMSGActive.Location = New System.Drawing.Point(103, 21)
        Me.chkMSGActive.Name = "chkMSGActive"
        Me.chkMSGActive.Size = New System.Drawing.Size(56, 17)
        Me.chkMSGActive.TabIndex = 2
        Me.chkMSGActive.Tag = ""
        Me.chkMSGActive.Text = "Active"
        Me.ttA.SetToolTip(Me.chkMSGActive, "Check this box to display the message")
        Me.chkMSGActive.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(165, 22)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(30, 13)
        Me.Label90.TabIndex = 5
        Me.Label90.Text = "Title:"
        '
        'txtMsgTitle
        '
        Me.txtMsgTitle.Location = New System.Drawing.Point(201, 19)
        Me.txtMsgTitle.Name = "txtMsgTitle"
        Me.txtMsgTitle.Size = New System.Drawing.Size(142, 20)
        Me.txtMsgTitle.TabIndex = 3
        Me.txtMsgTitle.Tag = ""
        Me.ttA.SetToolTip(Me.txtMsgTitle, "Short name / title to describe the message")
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(6, 22)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(21, 13)
        Me.Label89.TabIndex = 2
        Me.Label89.Text = "ID:"
        '
        'txtMsgID
        '
        Me.txtMsgID.Enabled = False
        Me.txtMsgID.Location = New System.Drawing.Point(59, 19)
        Me.txtMsgID.Name = "txtMsgID"
        Me.txtMsgID.Size = New System.Drawing.Size(38, 20)
        Me.txtMsgID.TabIndex = 1
        Me.txtMsgID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttA.SetToolTip(Me.txtMsgID, "Message ID")
        '
        'lblPreview
        '
        Me.lblPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPreview.Location = New System.Drawing.Point(0, 0)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(921, 75)
        Me.lblPreview.TabIndex = 6
        Me.lblPreview.Text = "Preview"
        Me.lblPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(846, 584)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(60, 23)
        Me.cmdClose.TabIndex = 37
        Me.cmdClose.Text = "Close"
        Me.ttA.SetToolTip(Me.cmdClose, "Close the form")
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(790, 587)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(34, 20)
        Me.lblHelp.TabIndex = 38
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ofdImages
        '
        Me.ofdImages.Filter = "Bitmap Images (*.bmp)|*.bmp|GIF Images (*.gif)|*.gif|JPG Images (*.jpg|*.jpg|All Fi" & _
            "les (*.*)|*.*"
        Me.ofdImages.Title = "Select Image File"
        '
        'ofdPDFs
        '
        Me.ofdPDFs.Filter = "PDF Files (*.pdf|*.pdf|All Files (*.*)|*.*"
        Me.ofdPDFs.Title = "Select PDF File"
        '
        'lblSaved
        '
        Me.lblSaved.AutoSize = True
        Me.lblSaved.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaved.ForeColor = System.Drawing.Color.Purple
        Me.lblSaved.Location = New System.Drawing.Point(335, 588)
        Me.lblSaved.Name = "lblSaved"
        Me.lblSaved.Size = New System.Drawing.Size(64, 20)
        Me.lblSaved.TabIndex = 39
        Me.lblSaved.Text = "Saved!"
        Me.lblSaved.Visible = False
        '
        'tmr
        '
        Me.tmr.Interval = 10000
        '
        'frmMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 619)
        Me.Controls.Add(Me.lblSaved)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblPreview)
        Me.Controls.Add(Me.lvwMessages)
        Me.Controls.Add(Me.gbxMessageDetails)
        Me.Name = "frmMessages"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GarraLor: Message Management"
        Me.gbxMessageDetails.ResumeLayout(False)
        Me.gbxMessageDetails.PerformLayout()
        Me.pnlPDFParams.ResumeLayout(False)
        Me.pnlPDFParams.PerformLayout()
        Me.pnlImgParams.ResumeLayout(False)
        Me.pnlImgParams.PerformLayout()
        Me.pnlMsgParams.ResumeLayout(False)
        Me.pnlMsgParams.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudScrollSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMsgSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMsgInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMsgDispFor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpDays.ResumeLayout(False)
        Me.grpDays.PerformLayout()
        Me.grpBetween.ResumeLayout(False)
        Me.grpBetween.PerformLayout()
        Me.grpDateRange.ResumeLayout(False)
        Me.grpDateRange.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
