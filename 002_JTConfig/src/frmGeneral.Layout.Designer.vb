Partial Class frmGeneral
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGeneral))
        Me.gbxDigitalClock = New System.Windows.Forms.GroupBox()
        Me.chkDCShow = New System.Windows.Forms.CheckBox()
        Me.btnDCSave = New System.Windows.Forms.Button()
        Me.btnDCRefresh = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.nudDCSize = New System.Windows.Forms.NumericUpDown()
        Me.cboDCStyle = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cboDCFont = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cboDCPaper = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cboDCInk = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtDCLocation = New System.Windows.Forms.TextBox()
        Me.gbxDate = New System.Windows.Forms.GroupBox()
        Me.cboDT2Type = New System.Windows.Forms.ComboBox()
        Me.cboDTType = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.nudDT2Size = New System.Windows.Forms.NumericUpDown()
        Me.cboDT2Style = New System.Windows.Forms.ComboBox()
        Me.cboDT2Font = New System.Windows.Forms.ComboBox()
        Me.cboDT2Paper = New System.Windows.Forms.ComboBox()
        Me.cboDT2Ink = New System.Windows.Forms.ComboBox()
        Me.txtDT2Format = New System.Windows.Forms.TextBox()
        Me.btnDTSave = New System.Windows.Forms.Button()
        Me.btnDTRefresh = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.nudDTSize = New System.Windows.Forms.NumericUpDown()
        Me.cboDTStyle = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cboDTFont = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cboDTPaper = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cboDTInk = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtDTFormat = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.gbxAnalogueClock = New System.Windows.Forms.GroupBox()
        Me.chkACCirSTrail = New System.Windows.Forms.CheckBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.nudACCirSLength = New System.Windows.Forms.NumericUpDown()
        Me.chkACCirSShow = New System.Windows.Forms.CheckBox()
        Me.nudACCirSWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.cboACCirSInk = New System.Windows.Forms.ComboBox()
        Me.chkACCpShow = New System.Windows.Forms.CheckBox()
        Me.chkACMnHandShow = New System.Windows.Forms.CheckBox()
        Me.chkACHrHandShow = New System.Windows.Forms.CheckBox()
        Me.chkACScHandShow = New System.Windows.Forms.CheckBox()
        Me.btnACSave = New System.Windows.Forms.Button()
        Me.btnACRefresh = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.nudACCpRadius = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cboACCpStyle = New System.Windows.Forms.ComboBox()
        Me.cboACCpInk = New System.Windows.Forms.ComboBox()
        Me.nudACScHandWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cboACScHandStyle = New System.Windows.Forms.ComboBox()
        Me.cboACScHandInk = New System.Windows.Forms.ComboBox()
        Me.nudACMnHandWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboACMnHandStyle = New System.Windows.Forms.ComboBox()
        Me.cboACMnHandInk = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.nudACHrHandWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cboACHrHandStyle = New System.Windows.Forms.ComboBox()
        Me.cboACHrHandInk = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtACSymSize = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cboACSymInk = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cboACSymFont = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtACSymbols = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudACCsHeight = New System.Windows.Forms.NumericUpDown()
        Me.nudACCsWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboACPicture = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboACPaper = New System.Windows.Forms.ComboBox()
        Me.gbxGeneral = New System.Windows.Forms.GroupBox()
        Me.chkShowDefMsg = New System.Windows.Forms.CheckBox()
        Me.btnGENSave = New System.Windows.Forms.Button()
        Me.btnGENRefresh = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudGENFlashTime = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudGENNextTimeDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtGENTimeSeparater = New System.Windows.Forms.TextBox()
        Me.cboGENTimeFormat = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGENPMIndicator = New System.Windows.Forms.TextBox()
        Me.txtGENAMIndicator = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGENDaysOfWeek = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudGENWsHeight = New System.Windows.Forms.NumericUpDown()
        Me.nudGENWsWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboGENFont = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboGENPaper = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboGENInk = New System.Windows.Forms.ComboBox()
        Me.gbxOrganisation = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtORGTitle = New System.Windows.Forms.TextBox()
        Me.txtORGName = New System.Windows.Forms.TextBox()
        Me.btnORGSave = New System.Windows.Forms.Button()
        Me.btnORGRefresh = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblHelp = New System.Windows.Forms.LinkLabel()
        Me.ttA = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkShowWdwTitle = New System.Windows.Forms.CheckBox()
        Me.gbxDigitalClock.SuspendLayout()
        CType(Me.nudDCSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDate.SuspendLayout()
        CType(Me.nudDT2Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDTSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAnalogueClock.SuspendLayout()
        CType(Me.nudACCirSLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACCirSWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACCpRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACScHandWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACMnHandWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACHrHandWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACCsHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACCsWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGeneral.SuspendLayout()
        CType(Me.nudGENFlashTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGENNextTimeDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGENWsHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGENWsWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxOrganisation.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxDigitalClock
        '
        Me.gbxDigitalClock.Controls.Add(Me.chkDCShow)
        Me.gbxDigitalClock.Controls.Add(Me.btnDCSave)
        Me.gbxDigitalClock.Controls.Add(Me.btnDCRefresh)
        Me.gbxDigitalClock.Controls.Add(Me.Label58)
        Me.gbxDigitalClock.Controls.Add(Me.nudDCSize)
        Me.gbxDigitalClock.Controls.Add(Me.cboDCStyle)
        Me.gbxDigitalClock.Controls.Add(Me.Label59)
        Me.gbxDigitalClock.Controls.Add(Me.cboDCFont)
        Me.gbxDigitalClock.Controls.Add(Me.Label60)
        Me.gbxDigitalClock.Controls.Add(Me.cboDCPaper)
        Me.gbxDigitalClock.Controls.Add(Me.Label61)
        Me.gbxDigitalClock.Controls.Add(Me.cboDCInk)
        Me.gbxDigitalClock.Controls.Add(Me.Label62)
        Me.gbxDigitalClock.Controls.Add(Me.txtDCLocation)
        Me.gbxDigitalClock.Location = New System.Drawing.Point(502, 406)
        Me.gbxDigitalClock.Name = "gbxDigitalClock"
        Me.gbxDigitalClock.Size = New System.Drawing.Size(226, 189)
        Me.gbxDigitalClock.TabIndex = 16
        Me.gbxDigitalClock.TabStop = False
        Me.gbxDigitalClock.Visible = False
        '
        'chkDCShow
        '
        Me.chkDCShow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDCShow.Location = New System.Drawing.Point(11, 2)
        Me.chkDCShow.Name = "chkDCShow"
        Me.chkDCShow.Size = New System.Drawing.Size(119, 18)
        Me.chkDCShow.TabIndex = 64
        Me.chkDCShow.Text = "Show Digital Clock:"
        Me.chkDCShow.UseVisualStyleBackColor = True
        '
        'btnDCSave
        '
        Me.btnDCSave.Image = CType(resources.GetObject("btnDCSave.Image"), System.Drawing.Image)
        Me.btnDCSave.Location = New System.Drawing.Point(187, 160)
        Me.btnDCSave.Name = "btnDCSave"
        Me.btnDCSave.Size = New System.Drawing.Size(32, 23)
        Me.btnDCSave.TabIndex = 63
        Me.btnDCSave.UseVisualStyleBackColor = True
        '
        'btnDCRefresh
        '
        Me.btnDCRefresh.Image = CType(resources.GetObject("btnDCRefresh.Image"), System.Drawing.Image)
        Me.btnDCRefresh.Location = New System.Drawing.Point(149, 160)
        Me.btnDCRefresh.Name = "btnDCRefresh"
        Me.btnDCRefresh.Size = New System.Drawing.Size(32, 23)
        Me.btnDCRefresh.TabIndex = 62
        Me.btnDCRefresh.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 133)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(64, 13)
        Me.Label58.TabIndex = 60
        Me.Label58.Text = "Style / Size:"
        '
        'nudDCSize
        '
        Me.nudDCSize.Location = New System.Drawing.Point(153, 131)
        Me.nudDCSize.Name = "nudDCSize"
        Me.nudDCSize.Size = New System.Drawing.Size(66, 20)
        Me.nudDCSize.TabIndex = 59
        Me.nudDCSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboDCStyle
        '
        Me.cboDCStyle.FormattingEnabled = True
        Me.cboDCStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboDCStyle.Location = New System.Drawing.Point(77, 130)
        Me.cboDCStyle.Name = "cboDCStyle"
        Me.cboDCStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboDCStyle.TabIndex = 58
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 106)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(31, 13)
        Me.Label59.TabIndex = 22
        Me.Label59.Text = "Font:"
        '
        'cboDCFont
        '
        Me.cboDCFont.FormattingEnabled = True
        Me.cboDCFont.Location = New System.Drawing.Point(77, 103)
        Me.cboDCFont.Name = "cboDCFont"
        Me.cboDCFont.Size = New System.Drawing.Size(140, 21)
        Me.cboDCFont.TabIndex = 21
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 52)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(38, 13)
        Me.Label60.TabIndex = 20
        Me.Label60.Text = "Paper:"
        '
        'cboDCPaper
        '
        Me.cboDCPaper.FormattingEnabled = True
        Me.cboDCPaper.Location = New System.Drawing.Point(77, 49)
        Me.cboDCPaper.Name = "cboDCPaper"
        Me.cboDCPaper.Size = New System.Drawing.Size(140, 21)
        Me.cboDCPaper.TabIndex = 19
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 79)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(25, 13)
        Me.Label61.TabIndex = 18
        Me.Label61.Text = "Ink:"
        '
        'cboDCInk
        '
        Me.cboDCInk.FormattingEnabled = True
        Me.cboDCInk.Location = New System.Drawing.Point(77, 76)
        Me.cboDCInk.Name = "cboDCInk"
        Me.cboDCInk.Size = New System.Drawing.Size(140, 21)
        Me.cboDCInk.TabIndex = 17
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 26)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(51, 13)
        Me.Label62.TabIndex = 16
        Me.Label62.Text = "Location:"
        '
        'txtDCLocation
        '
        Me.txtDCLocation.Location = New System.Drawing.Point(77, 23)
        Me.txtDCLocation.Name = "txtDCLocation"
        Me.txtDCLocation.Size = New System.Drawing.Size(142, 20)
        Me.txtDCLocation.TabIndex = 15
        '
        'gbxDate
        '
        Me.gbxDate.Controls.Add(Me.cboDT2Type)
        Me.gbxDate.Controls.Add(Me.cboDTType)
        Me.gbxDate.Controls.Add(Me.Label48)
        Me.gbxDate.Controls.Add(Me.Label50)
        Me.gbxDate.Controls.Add(Me.Label51)
        Me.gbxDate.Controls.Add(Me.Label52)
        Me.gbxDate.Controls.Add(Me.Label53)
        Me.gbxDate.Controls.Add(Me.Label54)
        Me.gbxDate.Controls.Add(Me.nudDT2Size)
        Me.gbxDate.Controls.Add(Me.cboDT2Style)
        Me.gbxDate.Controls.Add(Me.cboDT2Font)
        Me.gbxDate.Controls.Add(Me.cboDT2Paper)
        Me.gbxDate.Controls.Add(Me.cboDT2Ink)
        Me.gbxDate.Controls.Add(Me.txtDT2Format)
        Me.gbxDate.Controls.Add(Me.btnDTSave)
        Me.gbxDate.Controls.Add(Me.btnDTRefresh)
        Me.gbxDate.Controls.Add(Me.Label49)
        Me.gbxDate.Controls.Add(Me.nudDTSize)
        Me.gbxDate.Controls.Add(Me.cboDTStyle)
        Me.gbxDate.Controls.Add(Me.Label45)
        Me.gbxDate.Controls.Add(Me.cboDTFont)
        Me.gbxDate.Controls.Add(Me.Label46)
        Me.gbxDate.Controls.Add(Me.cboDTPaper)
        Me.gbxDate.Controls.Add(Me.Label47)
        Me.gbxDate.Controls.Add(Me.cboDTInk)
        Me.gbxDate.Controls.Add(Me.Label44)
        Me.gbxDate.Controls.Add(Me.txtDTFormat)
        Me.gbxDate.Controls.Add(Me.Label43)
        Me.gbxDate.Location = New System.Drawing.Point(12, 406)
        Me.gbxDate.Name = "gbxDate"
        Me.gbxDate.Size = New System.Drawing.Size(482, 189)
        Me.gbxDate.TabIndex = 15
        Me.gbxDate.TabStop = False
        Me.gbxDate.Text = " Date 1 && 2 "
        '
        'cboDT2Type
        '
        Me.cboDT2Type.FormattingEnabled = True
        Me.cboDT2Type.Location = New System.Drawing.Point(292, 21)
        Me.cboDT2Type.Name = "cboDT2Type"
        Me.cboDT2Type.Size = New System.Drawing.Size(140, 21)
        Me.cboDT2Type.TabIndex = 78
        Me.cboDT2Type.Tag = ""
        Me.ttA.SetToolTip(Me.cboDT2Type, "Date Type: Islamic or Julian")
        '
        'cboDTType
        '
        Me.cboDTType.FormattingEnabled = True
        Me.cboDTType.Location = New System.Drawing.Point(64, 20)
        Me.cboDTType.Name = "cboDTType"
        Me.cboDTType.Size = New System.Drawing.Size(140, 21)
        Me.cboDTType.TabIndex = 77
        Me.cboDTType.Tag = ""
        Me.ttA.SetToolTip(Me.cboDTType, "Date Type: Islamic or Julian")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(219, 157)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 13)
        Me.Label48.TabIndex = 76
        Me.Label48.Text = "Style / Size::"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(219, 130)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(31, 13)
        Me.Label50.TabIndex = 75
        Me.Label50.Text = "Font:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(219, 76)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(38, 13)
        Me.Label51.TabIndex = 74
        Me.Label51.Text = "Paper:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(219, 103)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(25, 13)
        Me.Label52.TabIndex = 73
        Me.Label52.Text = "Ink:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(219, 50)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(42, 13)
        Me.Label53.TabIndex = 72
        Me.Label53.Text = "Format:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(219, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 13)
        Me.Label54.TabIndex = 71
        Me.Label54.Text = "Type:"
        '
        'nudDT2Size
        '
        Me.nudDT2Size.Location = New System.Drawing.Point(368, 155)
        Me.nudDT2Size.Name = "nudDT2Size"
        Me.nudDT2Size.Size = New System.Drawing.Size(66, 20)
        Me.nudDT2Size.TabIndex = 70
        Me.nudDT2Size.Tag = ""
        Me.nudDT2Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudDT2Size, "Size of the font used to display the date")
        '
        'cboDT2Style
        '
        Me.cboDT2Style.FormattingEnabled = True
        Me.cboDT2Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboDT2Style.Location = New System.Drawing.Point(292, 154)
        Me.cboDT2Style.Name = "cboDT2Style"
        Me.cboDT2Style.Size = New System.Drawing.Size(70, 21)
        Me.cboDT2Style.TabIndex = 69
        Me.cboDT2Style.Tag = ""
        Me.ttA.SetToolTip(Me.cboDT2Style, "Style for the font used to display the date")
        '
        'cboDT2Font
        '
        Me.cboDT2Font.FormattingEnabled = True
        Me.cboDT2Font.Location = New System.Drawing.Point(292, 127)
        Me.cboDT2Font.Name = "cboDT2Font"
        Me.cboDT2Font.Size = New System.Drawing.Size(140, 21)
        Me.cboDT2Font.TabIndex = 68
        Me.cboDT2Font.Tag = ""
        Me.ttA.SetToolTip(Me.cboDT2Font, "Font used to display the date")
        '
        'cboDT2Paper
        '
        Me.cboDT2Paper.FormattingEnabled = True
        Me.cboDT2Paper.Location = New System.Drawing.Point(292, 73)
        Me.cboDT2Paper.Name = "cboDT2Paper"
        Me.cboDT2Paper.Size = New System.Drawing.Size(140, 21)
        Me.cboDT2Paper.TabIndex = 67
        Me.cboDT2Paper.Tag = ""
        Me.ttA.SetToolTip(Me.cboDT2Paper, "Background colour")
        '
        'cboDT2Ink
        '
        Me.cboDT2Ink.FormattingEnabled = True
        Me.cboDT2Ink.Location = New System.Drawing.Point(292, 100)
        Me.cboDT2Ink.Name = "cboDT2Ink"
        Me.cboDT2Ink.Size = New System.Drawing.Size(140, 21)
        Me.cboDT2Ink.TabIndex = 66
        Me.cboDT2Ink.Tag = ""
        Me.ttA.SetToolTip(Me.cboDT2Ink, "Forground colour")
        '
        'txtDT2Format
        '
        Me.txtDT2Format.Location = New System.Drawing.Point(292, 48)
        Me.txtDT2Format.Name = "txtDT2Format"
        Me.txtDT2Format.Size = New System.Drawing.Size(140, 20)
        Me.txtDT2Format.TabIndex = 65
        Me.txtDT2Format.Tag = ""
        Me.ttA.SetToolTip(Me.txtDT2Format, "Format of the way the Jullian date should be displayed e.g. ddd dd MMM yyyy")
        '
        'btnDTSave
        '
        Me.btnDTSave.Image = CType(resources.GetObject("btnDTSave.Image"), System.Drawing.Image)
        Me.btnDTSave.Location = New System.Drawing.Point(440, 154)
        Me.btnDTSave.Name = "btnDTSave"
        Me.btnDTSave.Size = New System.Drawing.Size(32, 23)
        Me.btnDTSave.TabIndex = 63
        Me.btnDTSave.UseVisualStyleBackColor = True
        '
        'btnDTRefresh
        '
        Me.btnDTRefresh.Image = CType(resources.GetObject("btnDTRefresh.Image"), System.Drawing.Image)
        Me.btnDTRefresh.Location = New System.Drawing.Point(440, 125)
        Me.btnDTRefresh.Name = "btnDTRefresh"
        Me.btnDTRefresh.Size = New System.Drawing.Size(32, 23)
        Me.btnDTRefresh.TabIndex = 62
        Me.btnDTRefresh.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 155)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(33, 13)
        Me.Label49.TabIndex = 60
        Me.Label49.Text = "Style:"
        '
        'nudDTSize
        '
        Me.nudDTSize.Location = New System.Drawing.Point(140, 160)
        Me.nudDTSize.Name = "nudDTSize"
        Me.nudDTSize.Size = New System.Drawing.Size(66, 20)
        Me.nudDTSize.TabIndex = 59
        Me.nudDTSize.Tag = ""
        Me.nudDTSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudDTSize, "Size of the font used to display the date")
        '
        'cboDTStyle
        '
        Me.cboDTStyle.FormattingEnabled = True
        Me.cboDTStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboDTStyle.Location = New System.Drawing.Point(64, 159)
        Me.cboDTStyle.Name = "cboDTStyle"
        Me.cboDTStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboDTStyle.TabIndex = 58
        Me.cboDTStyle.Tag = ""
        Me.ttA.SetToolTip(Me.cboDTStyle, "Style of the font used to display the date")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 128)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 22
        Me.Label45.Text = "Font:"
        '
        'cboDTFont
        '
        Me.cboDTFont.FormattingEnabled = True
        Me.cboDTFont.Location = New System.Drawing.Point(64, 132)
        Me.cboDTFont.Name = "cboDTFont"
        Me.cboDTFont.Size = New System.Drawing.Size(140, 21)
        Me.cboDTFont.TabIndex = 21
        Me.cboDTFont.Tag = ""
        Me.ttA.SetToolTip(Me.cboDTFont, "Font to use to display the date")
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 74)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 13)
        Me.Label46.TabIndex = 20
        Me.Label46.Text = "Paper:"
        '
        'cboDTPaper
        '
        Me.cboDTPaper.FormattingEnabled = True
        Me.cboDTPaper.Location = New System.Drawing.Point(64, 78)
        Me.cboDTPaper.Name = "cboDTPaper"
        Me.cboDTPaper.Size = New System.Drawing.Size(140, 21)
        Me.cboDTPaper.TabIndex = 19
        Me.cboDTPaper.Tag = ""
        Me.ttA.SetToolTip(Me.cboDTPaper, "Background colour")
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 101)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(25, 13)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "Ink:"
        '
        'cboDTInk
        '
        Me.cboDTInk.FormattingEnabled = True
        Me.cboDTInk.Location = New System.Drawing.Point(64, 105)
        Me.cboDTInk.Name = "cboDTInk"
        Me.cboDTInk.Size = New System.Drawing.Size(140, 21)
        Me.cboDTInk.TabIndex = 17
        Me.cboDTInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboDTInk, "Forground colour")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(42, 13)
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "Format:"
        '
        'txtDTFormat
        '
        Me.txtDTFormat.Location = New System.Drawing.Point(64, 52)
        Me.txtDTFormat.Name = "txtDTFormat"
        Me.txtDTFormat.Size = New System.Drawing.Size(140, 20)
        Me.txtDTFormat.TabIndex = 15
        Me.txtDTFormat.Tag = ""
        Me.ttA.SetToolTip(Me.txtDTFormat, "Display format for Julian Date e.g. ddd dd MMM yyyy")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(34, 13)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "Type:"
        '
        'gbxAnalogueClock
        '
        Me.gbxAnalogueClock.Controls.Add(Me.chkACCirSTrail)
        Me.gbxAnalogueClock.Controls.Add(Me.Label96)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACCirSLength)
        Me.gbxAnalogueClock.Controls.Add(Me.chkACCirSShow)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACCirSWidth)
        Me.gbxAnalogueClock.Controls.Add(Me.Label98)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACCirSInk)
        Me.gbxAnalogueClock.Controls.Add(Me.chkACCpShow)
        Me.gbxAnalogueClock.Controls.Add(Me.chkACMnHandShow)
        Me.gbxAnalogueClock.Controls.Add(Me.chkACHrHandShow)
        Me.gbxAnalogueClock.Controls.Add(Me.chkACScHandShow)
        Me.gbxAnalogueClock.Controls.Add(Me.btnACSave)
        Me.gbxAnalogueClock.Controls.Add(Me.btnACRefresh)
        Me.gbxAnalogueClock.Controls.Add(Me.Label39)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACCpRadius)
        Me.gbxAnalogueClock.Controls.Add(Me.Label40)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACCpStyle)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACCpInk)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACScHandWidth)
        Me.gbxAnalogueClock.Controls.Add(Me.Label36)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACScHandStyle)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACScHandInk)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACMnHandWidth)
        Me.gbxAnalogueClock.Controls.Add(Me.Label32)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACMnHandStyle)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACMnHandInk)
        Me.gbxAnalogueClock.Controls.Add(Me.Label29)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACHrHandWidth)
        Me.gbxAnalogueClock.Controls.Add(Me.Label30)
        Me.gbxAnalogueClock.Controls.Add(Me.Label27)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACHrHandStyle)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACHrHandInk)
        Me.gbxAnalogueClock.Controls.Add(Me.Label26)
        Me.gbxAnalogueClock.Controls.Add(Me.txtACSymSize)
        Me.gbxAnalogueClock.Controls.Add(Me.Label25)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACSymInk)
        Me.gbxAnalogueClock.Controls.Add(Me.Label24)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACSymFont)
        Me.gbxAnalogueClock.Controls.Add(Me.Label23)
        Me.gbxAnalogueClock.Controls.Add(Me.txtACSymbols)
        Me.gbxAnalogueClock.Controls.Add(Me.Label20)
        Me.gbxAnalogueClock.Controls.Add(Me.Label21)
        Me.gbxAnalogueClock.Controls.Add(Me.Label22)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACCsHeight)
        Me.gbxAnalogueClock.Controls.Add(Me.nudACCsWidth)
        Me.gbxAnalogueClock.Controls.Add(Me.Label19)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACPicture)
        Me.gbxAnalogueClock.Controls.Add(Me.Label18)
        Me.gbxAnalogueClock.Controls.Add(Me.cboACPaper)
        Me.gbxAnalogueClock.Location = New System.Drawing.Point(273, 5)
        Me.gbxAnalogueClock.Name = "gbxAnalogueClock"
        Me.gbxAnalogueClock.Size = New System.Drawing.Size(525, 329)
        Me.gbxAnalogueClock.TabIndex = 14
        Me.gbxAnalogueClock.TabStop = False
        Me.gbxAnalogueClock.Text = " Analogue Clock "
        '
        'chkACCirSTrail
        '
        Me.chkACCirSTrail.AutoSize = True
        Me.chkACCirSTrail.Location = New System.Drawing.Point(327, 275)
        Me.chkACCirSTrail.Name = "chkACCirSTrail"
        Me.chkACCirSTrail.Size = New System.Drawing.Size(46, 17)
        Me.chkACCirSTrail.TabIndex = 78
        Me.chkACCirSTrail.Tag = ""
        Me.chkACCirSTrail.Text = "Trail"
        Me.ttA.SetToolTip(Me.chkACCirSTrail, "Leave a trail as the moving seconds spot moves")
        Me.chkACCirSTrail.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(186, 276)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(43, 13)
        Me.Label96.TabIndex = 77
        Me.Label96.Text = "Length:"
        '
        'nudACCirSLength
        '
        Me.nudACCirSLength.Location = New System.Drawing.Point(229, 273)
        Me.nudACCirSLength.Name = "nudACCirSLength"
        Me.nudACCirSLength.Size = New System.Drawing.Size(60, 20)
        Me.nudACCirSLength.TabIndex = 76
        Me.nudACCirSLength.Tag = ""
        Me.nudACCirSLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACCirSLength, "Length of the seconds moving spot")
        '
        'chkACCirSShow
        '
        Me.chkACCirSShow.AutoSize = True
        Me.chkACCirSShow.Location = New System.Drawing.Point(229, 230)
        Me.chkACCirSShow.Name = "chkACCirSShow"
        Me.chkACCirSShow.Size = New System.Drawing.Size(15, 14)
        Me.chkACCirSShow.TabIndex = 75
        Me.chkACCirSShow.Tag = ""
        Me.ttA.SetToolTip(Me.chkACCirSShow, "Show the ticking seconds as a moving spot around the clock circumfrence")
        Me.chkACCirSShow.UseVisualStyleBackColor = True
        '
        'nudACCirSWidth
        '
        Me.nudACCirSWidth.Location = New System.Drawing.Point(452, 246)
        Me.nudACCirSWidth.Name = "nudACCirSWidth"
        Me.nudACCirSWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudACCirSWidth.TabIndex = 71
        Me.nudACCirSWidth.Tag = ""
        Me.nudACCirSWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACCirSWidth, "Width of the moving seconds spot")
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(250, 227)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(116, 15)
        Me.Label98.TabIndex = 70
        Me.Label98.Text = "Circular Seconds"
        '
        'cboACCirSInk
        '
        Me.cboACCirSInk.FormattingEnabled = True
        Me.cboACCirSInk.Location = New System.Drawing.Point(229, 246)
        Me.cboACCirSInk.Name = "cboACCirSInk"
        Me.cboACCirSInk.Size = New System.Drawing.Size(140, 21)
        Me.cboACCirSInk.TabIndex = 68
        Me.cboACCirSInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboACCirSInk, "Colour of the seconds spot moving around the clock circumfrence")
        '
        'chkACCpShow
        '
        Me.chkACCpShow.AutoSize = True
        Me.chkACCpShow.Location = New System.Drawing.Point(229, 178)
        Me.chkACCpShow.Name = "chkACCpShow"
        Me.chkACCpShow.Size = New System.Drawing.Size(15, 14)
        Me.chkACCpShow.TabIndex = 67
        Me.chkACCpShow.Tag = ""
        Me.ttA.SetToolTip(Me.chkACCpShow, "Show the clock centre point")
        Me.chkACCpShow.UseVisualStyleBackColor = True
        '
        'chkACMnHandShow
        '
        Me.chkACMnHandShow.AutoSize = True
        Me.chkACMnHandShow.Location = New System.Drawing.Point(229, 80)
        Me.chkACMnHandShow.Name = "chkACMnHandShow"
        Me.chkACMnHandShow.Size = New System.Drawing.Size(15, 14)
        Me.chkACMnHandShow.TabIndex = 66
        Me.chkACMnHandShow.Tag = ""
        Me.ttA.SetToolTip(Me.chkACMnHandShow, "Show the minute hand")
        Me.chkACMnHandShow.UseVisualStyleBackColor = True
        '
        'chkACHrHandShow
        '
        Me.chkACHrHandShow.AutoSize = True
        Me.chkACHrHandShow.Location = New System.Drawing.Point(229, 31)
        Me.chkACHrHandShow.Name = "chkACHrHandShow"
        Me.chkACHrHandShow.Size = New System.Drawing.Size(15, 14)
        Me.chkACHrHandShow.TabIndex = 65
        Me.chkACHrHandShow.Tag = ""
        Me.ttA.SetToolTip(Me.chkACHrHandShow, "Show the hour hand")
        Me.chkACHrHandShow.UseVisualStyleBackColor = True
        '
        'chkACScHandShow
        '
        Me.chkACScHandShow.AutoSize = True
        Me.chkACScHandShow.Location = New System.Drawing.Point(229, 131)
        Me.chkACScHandShow.Name = "chkACScHandShow"
        Me.chkACScHandShow.Size = New System.Drawing.Size(15, 14)
        Me.chkACScHandShow.TabIndex = 64
        Me.chkACScHandShow.Tag = ""
        Me.ttA.SetToolTip(Me.chkACScHandShow, "Show the seconds hand")
        Me.chkACScHandShow.UseVisualStyleBackColor = True
        '
        'btnACSave
        '
        Me.btnACSave.Image = CType(resources.GetObject("btnACSave.Image"), System.Drawing.Image)
        Me.btnACSave.Location = New System.Drawing.Point(480, 284)
        Me.btnACSave.Name = "btnACSave"
        Me.btnACSave.Size = New System.Drawing.Size(32, 23)
        Me.btnACSave.TabIndex = 62
        Me.btnACSave.UseVisualStyleBackColor = True
        '
        'btnACRefresh
        '
        Me.btnACRefresh.Image = CType(resources.GetObject("btnACRefresh.Image"), System.Drawing.Image)
        Me.btnACRefresh.Location = New System.Drawing.Point(445, 285)
        Me.btnACRefresh.Name = "btnACRefresh"
        Me.btnACRefresh.Size = New System.Drawing.Size(32, 23)
        Me.btnACRefresh.TabIndex = 61
        Me.btnACRefresh.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(460, 177)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 13)
        Me.Label39.TabIndex = 60
        Me.Label39.Text = "Radius"
        '
        'nudACCpRadius
        '
        Me.nudACCpRadius.Location = New System.Drawing.Point(452, 197)
        Me.nudACCpRadius.Name = "nudACCpRadius"
        Me.nudACCpRadius.Size = New System.Drawing.Size(60, 20)
        Me.nudACCpRadius.TabIndex = 51
        Me.nudACCpRadius.Tag = ""
        Me.nudACCpRadius.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACCpRadius, "Size of the clock centre point")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(250, 177)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(86, 15)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "Centre Point"
        '
        'cboACCpStyle
        '
        Me.cboACCpStyle.FormattingEnabled = True
        Me.cboACCpStyle.Items.AddRange(New Object() {"Regular", "Star8", "Octagon"})
        Me.cboACCpStyle.Location = New System.Drawing.Point(375, 196)
        Me.cboACCpStyle.Name = "cboACCpStyle"
        Me.cboACCpStyle.Size = New System.Drawing.Size(71, 21)
        Me.cboACCpStyle.TabIndex = 48
        Me.cboACCpStyle.Tag = ""
        Me.ttA.SetToolTip(Me.cboACCpStyle, "Style /type of the clock centre point")
        '
        'cboACCpInk
        '
        Me.cboACCpInk.FormattingEnabled = True
        Me.cboACCpInk.Location = New System.Drawing.Point(229, 197)
        Me.cboACCpInk.Name = "cboACCpInk"
        Me.cboACCpInk.Size = New System.Drawing.Size(140, 21)
        Me.cboACCpInk.TabIndex = 46
        Me.cboACCpInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboACCpInk, "Colour of the clock centre point")
        '
        'nudACScHandWidth
        '
        Me.nudACScHandWidth.Location = New System.Drawing.Point(452, 146)
        Me.nudACScHandWidth.Name = "nudACScHandWidth"
        Me.nudACScHandWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudACScHandWidth.TabIndex = 44
        Me.nudACScHandWidth.Tag = ""
        Me.nudACScHandWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACScHandWidth, "Width of the seconds hand")
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(250, 129)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(93, 15)
        Me.Label36.TabIndex = 43
        Me.Label36.Text = "Second Hand"
        '
        'cboACScHandStyle
        '
        Me.cboACScHandStyle.FormattingEnabled = True
        Me.cboACScHandStyle.Items.AddRange(New Object() {"Regular", "Pointed"})
        Me.cboACScHandStyle.Location = New System.Drawing.Point(375, 143)
        Me.cboACScHandStyle.Name = "cboACScHandStyle"
        Me.cboACScHandStyle.Size = New System.Drawing.Size(71, 21)
        Me.cboACScHandStyle.TabIndex = 41
        Me.cboACScHandStyle.Tag = ""
        Me.ttA.SetToolTip(Me.cboACScHandStyle, "Style / shape of the seconds hand")
        '
        'cboACScHandInk
        '
        Me.cboACScHandInk.FormattingEnabled = True
        Me.cboACScHandInk.Location = New System.Drawing.Point(229, 147)
        Me.cboACScHandInk.Name = "cboACScHandInk"
        Me.cboACScHandInk.Size = New System.Drawing.Size(140, 21)
        Me.cboACScHandInk.TabIndex = 39
        Me.cboACScHandInk.Tag = "Clock Seconds Hand;Colour of the seconds hand"
        '
        'nudACMnHandWidth
        '
        Me.nudACMnHandWidth.Location = New System.Drawing.Point(452, 98)
        Me.nudACMnHandWidth.Name = "nudACMnHandWidth"
        Me.nudACMnHandWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudACMnHandWidth.TabIndex = 37
        Me.nudACMnHandWidth.Tag = ""
        Me.nudACMnHandWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACMnHandWidth, "Width of the minute hand")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(250, 79)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 15)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Minute Hand"
        '
        'cboACMnHandStyle
        '
        Me.cboACMnHandStyle.FormattingEnabled = True
        Me.cboACMnHandStyle.Items.AddRange(New Object() {"Regular", "Pointed"})
        Me.cboACMnHandStyle.Location = New System.Drawing.Point(375, 97)
        Me.cboACMnHandStyle.Name = "cboACMnHandStyle"
        Me.cboACMnHandStyle.Size = New System.Drawing.Size(71, 21)
        Me.cboACMnHandStyle.TabIndex = 34
        Me.cboACMnHandStyle.Tag = ""
        Me.ttA.SetToolTip(Me.cboACMnHandStyle, "Style / shape of the minute hand")
        '
        'cboACMnHandInk
        '
        Me.cboACMnHandInk.FormattingEnabled = True
        Me.cboACMnHandInk.Location = New System.Drawing.Point(229, 101)
        Me.cboACMnHandInk.Name = "cboACMnHandInk"
        Me.cboACMnHandInk.Size = New System.Drawing.Size(140, 21)
        Me.cboACMnHandInk.TabIndex = 32
        Me.cboACMnHandInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboACMnHandInk, "Colour of the minute hand")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(460, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "Width"
        '
        'nudACHrHandWidth
        '
        Me.nudACHrHandWidth.Location = New System.Drawing.Point(452, 48)
        Me.nudACHrHandWidth.Name = "nudACHrHandWidth"
        Me.nudACHrHandWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudACHrHandWidth.TabIndex = 30
        Me.nudACHrHandWidth.Tag = ""
        Me.nudACHrHandWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACHrHandWidth, "Width of the hour hand")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(250, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(99, 15)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "Hour Hand Ink"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(389, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "Style"
        '
        'cboACHrHandStyle
        '
        Me.cboACHrHandStyle.FormattingEnabled = True
        Me.cboACHrHandStyle.Items.AddRange(New Object() {"Regular", "Pointed"})
        Me.cboACHrHandStyle.Location = New System.Drawing.Point(375, 48)
        Me.cboACHrHandStyle.Name = "cboACHrHandStyle"
        Me.cboACHrHandStyle.Size = New System.Drawing.Size(71, 21)
        Me.cboACHrHandStyle.TabIndex = 26
        Me.cboACHrHandStyle.Tag = ""
        Me.ttA.SetToolTip(Me.cboACHrHandStyle, "Style / shape of the hour hand")
        '
        'cboACHrHandInk
        '
        Me.cboACHrHandInk.FormattingEnabled = True
        Me.cboACHrHandInk.Location = New System.Drawing.Point(229, 48)
        Me.cboACHrHandInk.Name = "cboACHrHandInk"
        Me.cboACHrHandInk.Size = New System.Drawing.Size(140, 21)
        Me.cboACHrHandInk.TabIndex = 24
        Me.cboACHrHandInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboACHrHandInk, "Colour of the hour hand")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 226)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "Size:"
        '
        'txtACSymSize
        '
        Me.txtACSymSize.Location = New System.Drawing.Point(70, 223)
        Me.txtACSymSize.Name = "txtACSymSize"
        Me.txtACSymSize.Size = New System.Drawing.Size(140, 20)
        Me.txtACSymSize.TabIndex = 22
        Me.txtACSymSize.Tag = ""
        Me.ttA.SetToolTip(Me.txtACSymSize, "Comma separated list of sizes for the 12 hourly symbols")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 199)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 13)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Ink:"
        '
        'cboACSymInk
        '
        Me.cboACSymInk.FormattingEnabled = True
        Me.cboACSymInk.Location = New System.Drawing.Point(70, 196)
        Me.cboACSymInk.Name = "cboACSymInk"
        Me.cboACSymInk.Size = New System.Drawing.Size(140, 21)
        Me.cboACSymInk.TabIndex = 20
        Me.cboACSymInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboACSymInk, "Foreground colour for the clock symbols")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 173)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Font:"
        '
        'cboACSymFont
        '
        Me.cboACSymFont.FormattingEnabled = True
        Me.cboACSymFont.Location = New System.Drawing.Point(70, 170)
        Me.cboACSymFont.Name = "cboACSymFont"
        Me.cboACSymFont.Size = New System.Drawing.Size(140, 21)
        Me.cboACSymFont.TabIndex = 18
        Me.cboACSymFont.Tag = ""
        Me.ttA.SetToolTip(Me.cboACSymFont, "Font used to display the clock symbols")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 146)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Symbols:"
        '
        'txtACSymbols
        '
        Me.txtACSymbols.Location = New System.Drawing.Point(70, 143)
        Me.txtACSymbols.Name = "txtACSymbols"
        Me.txtACSymbols.Size = New System.Drawing.Size(140, 20)
        Me.txtACSymbols.TabIndex = 16
        Me.txtACSymbols.Tag = ""
        Me.ttA.SetToolTip(Me.txtACSymbols, "Comma separated list of characters for the 12 hour indicators")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 102)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Clock Size:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(158, 84)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Height"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(79, 84)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "Width"
        '
        'nudACCsHeight
        '
        Me.nudACCsHeight.Location = New System.Drawing.Point(151, 100)
        Me.nudACCsHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudACCsHeight.Name = "nudACCsHeight"
        Me.nudACCsHeight.Size = New System.Drawing.Size(60, 20)
        Me.nudACCsHeight.TabIndex = 12
        Me.nudACCsHeight.Tag = ""
        Me.nudACCsHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACCsHeight, "Clock;Height e.g. 490")
        '
        'nudACCsWidth
        '
        Me.nudACCsWidth.Location = New System.Drawing.Point(70, 100)
        Me.nudACCsWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudACCsWidth.Name = "nudACCsWidth"
        Me.nudACCsWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudACCsWidth.TabIndex = 11
        Me.nudACCsWidth.Tag = ""
        Me.nudACCsWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudACCsWidth, "Clock Width e.g. 490")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Picture:"
        '
        'cboACPicture
        '
        Me.cboACPicture.FormattingEnabled = True
        Me.cboACPicture.Location = New System.Drawing.Point(70, 54)
        Me.cboACPicture.Name = "cboACPicture"
        Me.cboACPicture.Size = New System.Drawing.Size(140, 21)
        Me.cboACPicture.TabIndex = 6
        Me.cboACPicture.Tag = ""
        Me.ttA.SetToolTip(Me.cboACPicture, "Clock Background picture")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Paper:"
        '
        'cboACPaper
        '
        Me.cboACPaper.FormattingEnabled = True
        Me.cboACPaper.Location = New System.Drawing.Point(70, 27)
        Me.cboACPaper.Name = "cboACPaper"
        Me.cboACPaper.Size = New System.Drawing.Size(140, 21)
        Me.cboACPaper.TabIndex = 4
        Me.cboACPaper.Tag = ""
        Me.ttA.SetToolTip(Me.cboACPaper, "Clock Background colour")
        '
        'gbxGeneral
        '
        Me.gbxGeneral.Controls.Add(Me.chkShowDefMsg)
        Me.gbxGeneral.Controls.Add(Me.btnGENSave)
        Me.gbxGeneral.Controls.Add(Me.btnGENRefresh)
        Me.gbxGeneral.Controls.Add(Me.Label14)
        Me.gbxGeneral.Controls.Add(Me.Label15)
        Me.gbxGeneral.Controls.Add(Me.nudGENFlashTime)
        Me.gbxGeneral.Controls.Add(Me.Label13)
        Me.gbxGeneral.Controls.Add(Me.Label12)
        Me.gbxGeneral.Controls.Add(Me.nudGENNextTimeDelay)
        Me.gbxGeneral.Controls.Add(Me.Label11)
        Me.gbxGeneral.Controls.Add(Me.txtGENTimeSeparater)
        Me.gbxGeneral.Controls.Add(Me.cboGENTimeFormat)
        Me.gbxGeneral.Controls.Add(Me.Label10)
        Me.gbxGeneral.Controls.Add(Me.Label9)
        Me.gbxGeneral.Controls.Add(Me.Label8)
        Me.gbxGeneral.Controls.Add(Me.txtGENPMIndicator)
        Me.gbxGeneral.Controls.Add(Me.txtGENAMIndicator)
        Me.gbxGeneral.Controls.Add(Me.Label7)
        Me.gbxGeneral.Controls.Add(Me.txtGENDaysOfWeek)
        Me.gbxGeneral.Controls.Add(Me.Label6)
        Me.gbxGeneral.Controls.Add(Me.Label5)
        Me.gbxGeneral.Controls.Add(Me.Label4)
        Me.gbxGeneral.Controls.Add(Me.nudGENWsHeight)
        Me.gbxGeneral.Controls.Add(Me.nudGENWsWidth)
        Me.gbxGeneral.Controls.Add(Me.Label3)
        Me.gbxGeneral.Controls.Add(Me.cboGENFont)
        Me.gbxGeneral.Controls.Add(Me.Label2)
        Me.gbxGeneral.Controls.Add(Me.cboGENPaper)
        Me.gbxGeneral.Controls.Add(Me.Label1)
        Me.gbxGeneral.Controls.Add(Me.cboGENInk)
        Me.gbxGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxGeneral.Location = New System.Drawing.Point(12, 83)
        Me.gbxGeneral.Name = "gbxGeneral"
        Me.gbxGeneral.Size = New System.Drawing.Size(255, 317)
        Me.gbxGeneral.TabIndex = 13
        Me.gbxGeneral.TabStop = False
        Me.gbxGeneral.Text = " General "
        '
        'chkShowDefMsg
        '
        Me.chkShowDefMsg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDefMsg.Location = New System.Drawing.Point(6, 288)
        Me.chkShowDefMsg.Name = "chkShowDefMsg"
        Me.chkShowDefMsg.Size = New System.Drawing.Size(146, 18)
        Me.chkShowDefMsg.TabIndex = 66
        Me.chkShowDefMsg.Text = "Show Default Message:"
        Me.chkShowDefMsg.UseVisualStyleBackColor = True
        '
        'btnGENSave
        '
        Me.btnGENSave.Image = CType(resources.GetObject("btnGENSave.Image"), System.Drawing.Image)
        Me.btnGENSave.Location = New System.Drawing.Point(210, 283)
        Me.btnGENSave.Name = "btnGENSave"
        Me.btnGENSave.Size = New System.Drawing.Size(32, 23)
        Me.btnGENSave.TabIndex = 28
        Me.btnGENSave.UseVisualStyleBackColor = True
        '
        'btnGENRefresh
        '
        Me.btnGENRefresh.Image = CType(resources.GetObject("btnGENRefresh.Image"), System.Drawing.Image)
        Me.btnGENRefresh.Location = New System.Drawing.Point(210, 257)
        Me.btnGENRefresh.Name = "btnGENRefresh"
        Me.btnGENRefresh.Size = New System.Drawing.Size(32, 23)
        Me.btnGENRefresh.TabIndex = 27
        Me.btnGENRefresh.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(130, 264)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Secs"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 264)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Flash for:"
        '
        'nudGENFlashTime
        '
        Me.nudGENFlashTime.Location = New System.Drawing.Point(64, 262)
        Me.nudGENFlashTime.Name = "nudGENFlashTime"
        Me.nudGENFlashTime.Size = New System.Drawing.Size(60, 20)
        Me.nudGENFlashTime.TabIndex = 24
        Me.nudGENFlashTime.Tag = ""
        Me.nudGENFlashTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudGENFlashTime, "Number of seconds that the time should flash for when the time displayed time cha" & _
                "nges")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(130, 238)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Mins"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 238)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Delay:"
        '
        'nudGENNextTimeDelay
        '
        Me.nudGENNextTimeDelay.Location = New System.Drawing.Point(64, 236)
        Me.nudGENNextTimeDelay.Name = "nudGENNextTimeDelay"
        Me.nudGENNextTimeDelay.Size = New System.Drawing.Size(60, 20)
        Me.nudGENNextTimeDelay.TabIndex = 21
        Me.nudGENNextTimeDelay.Tag = ""
        Me.nudGENNextTimeDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudGENNextTimeDelay, "Delay in Minutes before showing next days time")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 212)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Symbol:"
        '
        'txtGENTimeSeparater
        '
        Me.txtGENTimeSeparater.Location = New System.Drawing.Point(144, 209)
        Me.txtGENTimeSeparater.Name = "txtGENTimeSeparater"
        Me.txtGENTimeSeparater.Size = New System.Drawing.Size(60, 20)
        Me.txtGENTimeSeparater.TabIndex = 19
        Me.txtGENTimeSeparater.Tag = ""
        Me.txtGENTimeSeparater.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.txtGENTimeSeparater, "Character separating the Hours and Minues e.g. : or - or .  etc..")
        '
        'cboGENTimeFormat
        '
        Me.cboGENTimeFormat.FormattingEnabled = True
        Me.cboGENTimeFormat.Items.AddRange(New Object() {"12 Hour", "24 Hour"})
        Me.cboGENTimeFormat.Location = New System.Drawing.Point(64, 209)
        Me.cboGENTimeFormat.Name = "cboGENTimeFormat"
        Me.cboGENTimeFormat.Size = New System.Drawing.Size(60, 21)
        Me.cboGENTimeFormat.TabIndex = 18
        Me.cboGENTimeFormat.Tag = ""
        Me.ttA.SetToolTip(Me.cboGENTimeFormat, "12 or 24 hours time format")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(160, 167)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "PM"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(84, 167)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "AM"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "AM/PM:"
        '
        'txtGENPMIndicator
        '
        Me.txtGENPMIndicator.Location = New System.Drawing.Point(144, 183)
        Me.txtGENPMIndicator.Name = "txtGENPMIndicator"
        Me.txtGENPMIndicator.Size = New System.Drawing.Size(60, 20)
        Me.txtGENPMIndicator.TabIndex = 14
        Me.txtGENPMIndicator.Tag = ""
        Me.txtGENPMIndicator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.txtGENPMIndicator, "Symbols to represent pm e.g. p or pm or Pm etc..")
        '
        'txtGENAMIndicator
        '
        Me.txtGENAMIndicator.Location = New System.Drawing.Point(64, 183)
        Me.txtGENAMIndicator.Name = "txtGENAMIndicator"
        Me.txtGENAMIndicator.Size = New System.Drawing.Size(60, 20)
        Me.txtGENAMIndicator.TabIndex = 13
        Me.txtGENAMIndicator.Tag = ""
        Me.txtGENAMIndicator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.txtGENAMIndicator, "Symbols to represent am e.g. a or am or Am etc..")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Days:"
        '
        'txtGENDaysOfWeek
        '
        Me.txtGENDaysOfWeek.Location = New System.Drawing.Point(64, 143)
        Me.txtGENDaysOfWeek.Name = "txtGENDaysOfWeek"
        Me.txtGENDaysOfWeek.Size = New System.Drawing.Size(140, 20)
        Me.txtGENDaysOfWeek.TabIndex = 11
        Me.txtGENDaysOfWeek.Tag = ""
        Me.ttA.SetToolTip(Me.txtGENDaysOfWeek, "Days of the Week: Sun,Mon,Tue,Wed,Thu,Fri,Sat")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Size:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(158, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Height"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(72, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Width"
        '
        'nudGENWsHeight
        '
        Me.nudGENWsHeight.Location = New System.Drawing.Point(144, 119)
        Me.nudGENWsHeight.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudGENWsHeight.Name = "nudGENWsHeight"
        Me.nudGENWsHeight.Size = New System.Drawing.Size(60, 20)
        Me.nudGENWsHeight.TabIndex = 7
        Me.nudGENWsHeight.Tag = ""
        Me.nudGENWsHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudGENWsHeight, "Height e.g. 768")
        '
        'nudGENWsWidth
        '
        Me.nudGENWsWidth.Location = New System.Drawing.Point(64, 117)
        Me.nudGENWsWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudGENWsWidth.Name = "nudGENWsWidth"
        Me.nudGENWsWidth.Size = New System.Drawing.Size(60, 20)
        Me.nudGENWsWidth.TabIndex = 6
        Me.nudGENWsWidth.Tag = ""
        Me.nudGENWsWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttA.SetToolTip(Me.nudGENWsWidth, "Width e.g. 1024")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Font:"
        '
        'cboGENFont
        '
        Me.cboGENFont.FormattingEnabled = True
        Me.cboGENFont.Location = New System.Drawing.Point(64, 73)
        Me.cboGENFont.Name = "cboGENFont"
        Me.cboGENFont.Size = New System.Drawing.Size(140, 21)
        Me.cboGENFont.TabIndex = 4
        Me.cboGENFont.Tag = ""
        Me.ttA.SetToolTip(Me.cboGENFont, "The font of the text on the main application window")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Paper:"
        '
        'cboGENPaper
        '
        Me.cboGENPaper.FormattingEnabled = True
        Me.cboGENPaper.Location = New System.Drawing.Point(64, 19)
        Me.cboGENPaper.Name = "cboGENPaper"
        Me.cboGENPaper.Size = New System.Drawing.Size(140, 21)
        Me.cboGENPaper.TabIndex = 2
        Me.cboGENPaper.Tag = ""
        Me.ttA.SetToolTip(Me.cboGENPaper, "Background Color of main Application Window.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ink:"
        '
        'cboGENInk
        '
        Me.cboGENInk.FormattingEnabled = True
        Me.cboGENInk.Location = New System.Drawing.Point(64, 46)
        Me.cboGENInk.Name = "cboGENInk"
        Me.cboGENInk.Size = New System.Drawing.Size(140, 21)
        Me.cboGENInk.TabIndex = 0
        Me.cboGENInk.Tag = ""
        Me.ttA.SetToolTip(Me.cboGENInk, "Colour of the text on the main application window")
        '
        'gbxOrganisation
        '
        Me.gbxOrganisation.Controls.Add(Me.Label17)
        Me.gbxOrganisation.Controls.Add(Me.Label16)
        Me.gbxOrganisation.Controls.Add(Me.txtORGTitle)
        Me.gbxOrganisation.Controls.Add(Me.txtORGName)
        Me.gbxOrganisation.Controls.Add(Me.btnORGSave)
        Me.gbxOrganisation.Controls.Add(Me.btnORGRefresh)
        Me.gbxOrganisation.Location = New System.Drawing.Point(12, 5)
        Me.gbxOrganisation.Name = "gbxOrganisation"
        Me.gbxOrganisation.Size = New System.Drawing.Size(255, 75)
        Me.gbxOrganisation.TabIndex = 12
        Me.gbxOrganisation.TabStop = False
        Me.gbxOrganisation.Text = " Organisation "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Title:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Name:"
        '
        'txtORGTitle
        '
        Me.txtORGTitle.Location = New System.Drawing.Point(64, 45)
        Me.txtORGTitle.Name = "txtORGTitle"
        Me.txtORGTitle.Size = New System.Drawing.Size(140, 20)
        Me.txtORGTitle.TabIndex = 1
        Me.txtORGTitle.Tag = ""
        Me.ttA.SetToolTip(Me.txtORGTitle, "Application Title to be shown throughout the Application")
        '
        'txtORGName
        '
        Me.txtORGName.Location = New System.Drawing.Point(64, 19)
        Me.txtORGName.Name = "txtORGName"
        Me.txtORGName.Size = New System.Drawing.Size(140, 20)
        Me.txtORGName.TabIndex = 0
        Me.txtORGName.Tag = ""
        Me.ttA.SetToolTip(Me.txtORGName, "Name of the Organisation using this Application")
        '
        'btnORGSave
        '
        Me.btnORGSave.Image = CType(resources.GetObject("btnORGSave.Image"), System.Drawing.Image)
        Me.btnORGSave.Location = New System.Drawing.Point(210, 43)
        Me.btnORGSave.Name = "btnORGSave"
        Me.btnORGSave.Size = New System.Drawing.Size(32, 23)
        Me.btnORGSave.TabIndex = 30
        Me.btnORGSave.UseVisualStyleBackColor = True
        '
        'btnORGRefresh
        '
        Me.btnORGRefresh.Image = CType(resources.GetObject("btnORGRefresh.Image"), System.Drawing.Image)
        Me.btnORGRefresh.Location = New System.Drawing.Point(210, 17)
        Me.btnORGRefresh.Name = "btnORGRefresh"
        Me.btnORGRefresh.Size = New System.Drawing.Size(32, 23)
        Me.btnORGRefresh.TabIndex = 29
        Me.btnORGRefresh.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(738, 572)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(60, 23)
        Me.cmdClose.TabIndex = 18
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(738, 544)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(60, 23)
        Me.cmdSave.TabIndex = 19
        Me.cmdSave.Text = "&Save All"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(751, 517)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(34, 16)
        Me.lblHelp.TabIndex = 20
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowWdwTitle
        '
        Me.chkShowWdwTitle.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowWdwTitle.Location = New System.Drawing.Point(665, 345)
        Me.chkShowWdwTitle.Name = "chkShowWdwTitle"
        Me.chkShowWdwTitle.Size = New System.Drawing.Size(129, 18)
        Me.chkShowWdwTitle.TabIndex = 67
        Me.chkShowWdwTitle.Text = "Show Window Title:"
        Me.chkShowWdwTitle.UseVisualStyleBackColor = True
        '
        'frmGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 607)
        Me.Controls.Add(Me.chkShowWdwTitle)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.gbxDigitalClock)
        Me.Controls.Add(Me.gbxDate)
        Me.Controls.Add(Me.gbxAnalogueClock)
        Me.Controls.Add(Me.gbxGeneral)
        Me.Controls.Add(Me.gbxOrganisation)
        Me.Name = "frmGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GarraLor: General Options"
        Me.gbxDigitalClock.ResumeLayout(False)
        Me.gbxDigitalClock.PerformLayout()
        CType(Me.nudDCSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDate.ResumeLayout(False)
        Me.gbxDate.PerformLayout()
        CType(Me.nudDT2Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDTSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAnalogueClock.ResumeLayout(False)
        Me.gbxAnalogueClock.PerformLayout()
        CType(Me.nudACCirSLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACCirSWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACCpRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACScHandWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACMnHandWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACHrHandWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACCsHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACCsWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGeneral.ResumeLayout(False)
        Me.gbxGeneral.PerformLayout()
        CType(Me.nudGENFlashTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGENNextTimeDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGENWsHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGENWsWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxOrganisation.ResumeLayout(False)
        Me.gbxOrganisation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
