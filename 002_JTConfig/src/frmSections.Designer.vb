Partial Class frmSections
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSections))
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.nudS5NdSize = New System.Windows.Forms.NumericUpDown
        Me.cboS5NdStyle = New System.Windows.Forms.ComboBox
        Me.cboS5NdFont = New System.Windows.Forms.ComboBox
        Me.nudS5AmPmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS5AmPmStyle = New System.Windows.Forms.ComboBox
        Me.cboS5AmPmFont = New System.Windows.Forms.ComboBox
        Me.nudS5TmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS5TmStyle = New System.Windows.Forms.ComboBox
        Me.cboS5TmFont = New System.Windows.Forms.ComboBox
        Me.cboS5TmInk = New System.Windows.Forms.ComboBox
        Me.cboS5Image = New System.Windows.Forms.ComboBox
        Me.nudS5Size = New System.Windows.Forms.NumericUpDown
        Me.cboS5Style = New System.Windows.Forms.ComboBox
        Me.chkS5Show = New System.Windows.Forms.CheckBox
        Me.txtS5Title = New System.Windows.Forms.TextBox
        Me.cboS5Font = New System.Windows.Forms.ComboBox
        Me.cboS5Paper = New System.Windows.Forms.ComboBox
        Me.cboS5Ink = New System.Windows.Forms.ComboBox
        Me.nudS4NdSize = New System.Windows.Forms.NumericUpDown
        Me.cboS4NdStyle = New System.Windows.Forms.ComboBox
        Me.cboS4NdFont = New System.Windows.Forms.ComboBox
        Me.nudS4AmPmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS4AmPmStyle = New System.Windows.Forms.ComboBox
        Me.cboS4AmPmFont = New System.Windows.Forms.ComboBox
        Me.nudS4TmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS4TmStyle = New System.Windows.Forms.ComboBox
        Me.cboS4TmFont = New System.Windows.Forms.ComboBox
        Me.cboS4TmInk = New System.Windows.Forms.ComboBox
        Me.cboS4Image = New System.Windows.Forms.ComboBox
        Me.nudS4Size = New System.Windows.Forms.NumericUpDown
        Me.cboS4Style = New System.Windows.Forms.ComboBox
        Me.chkS4Show = New System.Windows.Forms.CheckBox
        Me.txtS4Title = New System.Windows.Forms.TextBox
        Me.cboS4Font = New System.Windows.Forms.ComboBox
        Me.cboS4Paper = New System.Windows.Forms.ComboBox
        Me.cboS4Ink = New System.Windows.Forms.ComboBox
        Me.nudS3NdSize = New System.Windows.Forms.NumericUpDown
        Me.cboS3NdStyle = New System.Windows.Forms.ComboBox
        Me.cboS3NdFont = New System.Windows.Forms.ComboBox
        Me.nudS3AmPmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS3AmPmStyle = New System.Windows.Forms.ComboBox
        Me.cboS3AmPmFont = New System.Windows.Forms.ComboBox
        Me.nudS3TmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS3TmStyle = New System.Windows.Forms.ComboBox
        Me.cboS3TmFont = New System.Windows.Forms.ComboBox
        Me.cboS3TmInk = New System.Windows.Forms.ComboBox
        Me.cboS3Image = New System.Windows.Forms.ComboBox
        Me.nudS3Size = New System.Windows.Forms.NumericUpDown
        Me.cboS3Style = New System.Windows.Forms.ComboBox
        Me.chkS3Show = New System.Windows.Forms.CheckBox
        Me.txtS3Title = New System.Windows.Forms.TextBox
        Me.cboS3Font = New System.Windows.Forms.ComboBox
        Me.cboS3Paper = New System.Windows.Forms.ComboBox
        Me.cboS3Ink = New System.Windows.Forms.ComboBox
        Me.nudS2NdSize = New System.Windows.Forms.NumericUpDown
        Me.cboS2NdStyle = New System.Windows.Forms.ComboBox
        Me.cboS2NdFont = New System.Windows.Forms.ComboBox
        Me.nudS2AmPmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS2AmPmStyle = New System.Windows.Forms.ComboBox
        Me.cboS2AmPmFont = New System.Windows.Forms.ComboBox
        Me.nudS2TmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS2TmStyle = New System.Windows.Forms.ComboBox
        Me.cboS2TmFont = New System.Windows.Forms.ComboBox
        Me.cboS2TmInk = New System.Windows.Forms.ComboBox
        Me.cboS2Image = New System.Windows.Forms.ComboBox
        Me.nudS2Size = New System.Windows.Forms.NumericUpDown
        Me.cboS2Style = New System.Windows.Forms.ComboBox
        Me.chkS2Show = New System.Windows.Forms.CheckBox
        Me.txtS2Title = New System.Windows.Forms.TextBox
        Me.cboS2Font = New System.Windows.Forms.ComboBox
        Me.cboS2Paper = New System.Windows.Forms.ComboBox
        Me.cboS2Ink = New System.Windows.Forms.ComboBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.nudS1NdSize = New System.Windows.Forms.NumericUpDown
        Me.cboS1NdStyle = New System.Windows.Forms.ComboBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.cboS1NdFont = New System.Windows.Forms.ComboBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.nudS1AmPmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS1AmPmStyle = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.cboS1AmPmFont = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.nudS1TmSize = New System.Windows.Forms.NumericUpDown
        Me.Label76 = New System.Windows.Forms.Label
        Me.cboS1TmStyle = New System.Windows.Forms.ComboBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.cboS1TmFont = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.cboS1TmInk = New System.Windows.Forms.ComboBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.cboS1Image = New System.Windows.Forms.ComboBox
        Me.nudS1Size = New System.Windows.Forms.NumericUpDown
        Me.Label81 = New System.Windows.Forms.Label
        Me.cboS1Style = New System.Windows.Forms.ComboBox
        Me.chkS1Show = New System.Windows.Forms.CheckBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.txtS1Title = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.cboS1Font = New System.Windows.Forms.ComboBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.cboS1Paper = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.cboS1Ink = New System.Windows.Forms.ComboBox
        Me.btnSectRefresh = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.lblTpTitle = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudS6NdSize = New System.Windows.Forms.NumericUpDown
        Me.cboS6NdStyle = New System.Windows.Forms.ComboBox
        Me.cboS6NdFont = New System.Windows.Forms.ComboBox
        Me.nudS6AmPmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS6AmPmStyle = New System.Windows.Forms.ComboBox
        Me.cboS6AmPmFont = New System.Windows.Forms.ComboBox
        Me.nudS6TmSize = New System.Windows.Forms.NumericUpDown
        Me.cboS6TmStyle = New System.Windows.Forms.ComboBox
        Me.cboS6TmFont = New System.Windows.Forms.ComboBox
        Me.cboS6TmInk = New System.Windows.Forms.ComboBox
        Me.cboS6Image = New System.Windows.Forms.ComboBox
        Me.nudS6Size = New System.Windows.Forms.NumericUpDown
        Me.cboS6Style = New System.Windows.Forms.ComboBox
        Me.chkS6Show = New System.Windows.Forms.CheckBox
        Me.txtS6Title = New System.Windows.Forms.TextBox
        Me.cboS6Font = New System.Windows.Forms.ComboBox
        Me.cboS6Paper = New System.Windows.Forms.ComboBox
        Me.cboS6Ink = New System.Windows.Forms.ComboBox
        Me.lblHelp = New System.Windows.Forms.LinkLabel
        Me.chkEnableND = New System.Windows.Forms.CheckBox
        CType(Me.nudS5NdSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS5AmPmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS5TmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS5Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS4NdSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS4AmPmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS4TmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS4Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS3NdSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS3AmPmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS3TmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS3Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS2NdSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS2AmPmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS2TmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS2Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS1NdSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS1AmPmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS1TmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS1Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS6NdSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS6AmPmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS6TmSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudS6Size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(824, 426)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(655, 5)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(71, 23)
        Me.Label87.TabIndex = 527
        Me.Label87.Text = "Section 5"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(521, 8)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(70, 23)
        Me.Label86.TabIndex = 526
        Me.Label86.Text = "Section 4"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(375, 4)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(69, 23)
        Me.Label74.TabIndex = 525
        Me.Label74.Text = "Section 3"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(238, 2)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(69, 23)
        Me.Label73.TabIndex = 524
        Me.Label73.Text = "Section 2"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(103, 4)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(68, 23)
        Me.Label72.TabIndex = 523
        Me.Label72.Text = "Section 1"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudS5NdSize
        '
        Me.nudS5NdSize.Location = New System.Drawing.Point(717, 399)
        Me.nudS5NdSize.Name = "nudS5NdSize"
        Me.nudS5NdSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS5NdSize.TabIndex = 522
        Me.nudS5NdSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS5NdStyle
        '
        Me.cboS5NdStyle.FormattingEnabled = True
        Me.cboS5NdStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS5NdStyle.Location = New System.Drawing.Point(641, 398)
        Me.cboS5NdStyle.Name = "cboS5NdStyle"
        Me.cboS5NdStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS5NdStyle.TabIndex = 521
        '
        'cboS5NdFont
        '
        Me.cboS5NdFont.FormattingEnabled = True
        Me.cboS5NdFont.Location = New System.Drawing.Point(641, 371)
        Me.cboS5NdFont.Name = "cboS5NdFont"
        Me.cboS5NdFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS5NdFont.TabIndex = 520
        '
        'nudS5AmPmSize
        '
        Me.nudS5AmPmSize.Location = New System.Drawing.Point(717, 330)
        Me.nudS5AmPmSize.Name = "nudS5AmPmSize"
        Me.nudS5AmPmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS5AmPmSize.TabIndex = 519
        Me.nudS5AmPmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS5AmPmStyle
        '
        Me.cboS5AmPmStyle.FormattingEnabled = True
        Me.cboS5AmPmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS5AmPmStyle.Location = New System.Drawing.Point(641, 329)
        Me.cboS5AmPmStyle.Name = "cboS5AmPmStyle"
        Me.cboS5AmPmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS5AmPmStyle.TabIndex = 518
        '
        'cboS5AmPmFont
        '
        Me.cboS5AmPmFont.FormattingEnabled = True
        Me.cboS5AmPmFont.Location = New System.Drawing.Point(641, 302)
        Me.cboS5AmPmFont.Name = "cboS5AmPmFont"
        Me.cboS5AmPmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS5AmPmFont.TabIndex = 517
        '
        'nudS5TmSize
        '
        Me.nudS5TmSize.Location = New System.Drawing.Point(717, 261)
        Me.nudS5TmSize.Name = "nudS5TmSize"
        Me.nudS5TmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS5TmSize.TabIndex = 516
        Me.nudS5TmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS5TmStyle
        '
        Me.cboS5TmStyle.FormattingEnabled = True
        Me.cboS5TmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS5TmStyle.Location = New System.Drawing.Point(641, 260)
        Me.cboS5TmStyle.Name = "cboS5TmStyle"
        Me.cboS5TmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS5TmStyle.TabIndex = 515
        '
        'cboS5TmFont
        '
        Me.cboS5TmFont.FormattingEnabled = True
        Me.cboS5TmFont.Location = New System.Drawing.Point(641, 233)
        Me.cboS5TmFont.Name = "cboS5TmFont"
        Me.cboS5TmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS5TmFont.TabIndex = 514
        '
        'cboS5TmInk
        '
        Me.cboS5TmInk.FormattingEnabled = True
        Me.cboS5TmInk.Location = New System.Drawing.Point(641, 206)
        Me.cboS5TmInk.Name = "cboS5TmInk"
        Me.cboS5TmInk.Size = New System.Drawing.Size(120, 21)
        Me.cboS5TmInk.TabIndex = 513
        '
        'cboS5Image
        '
        Me.cboS5Image.FormattingEnabled = True
        Me.cboS5Image.Location = New System.Drawing.Point(641, 165)
        Me.cboS5Image.Name = "cboS5Image"
        Me.cboS5Image.Size = New System.Drawing.Size(120, 21)
        Me.cboS5Image.TabIndex = 512
        '
        'nudS5Size
        '
        Me.nudS5Size.Location = New System.Drawing.Point(717, 139)
        Me.nudS5Size.Name = "nudS5Size"
        Me.nudS5Size.Size = New System.Drawing.Size(44, 20)
        Me.nudS5Size.TabIndex = 511
        Me.nudS5Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS5Style
        '
        Me.cboS5Style.FormattingEnabled = True
        Me.cboS5Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS5Style.Location = New System.Drawing.Point(641, 138)
        Me.cboS5Style.Name = "cboS5Style"
        Me.cboS5Style.Size = New System.Drawing.Size(70, 21)
        Me.cboS5Style.TabIndex = 510
        '
        'chkS5Show
        '
        Me.chkS5Show.Location = New System.Drawing.Point(641, 9)
        Me.chkS5Show.Name = "chkS5Show"
        Me.chkS5Show.Size = New System.Drawing.Size(18, 18)
        Me.chkS5Show.TabIndex = 509
        Me.chkS5Show.UseVisualStyleBackColor = True
        '
        'txtS5Title
        '
        Me.txtS5Title.Location = New System.Drawing.Point(641, 31)
        Me.txtS5Title.Name = "txtS5Title"
        Me.txtS5Title.Size = New System.Drawing.Size(120, 20)
        Me.txtS5Title.TabIndex = 508
        '
        'cboS5Font
        '
        Me.cboS5Font.FormattingEnabled = True
        Me.cboS5Font.Location = New System.Drawing.Point(641, 111)
        Me.cboS5Font.Name = "cboS5Font"
        Me.cboS5Font.Size = New System.Drawing.Size(120, 21)
        Me.cboS5Font.TabIndex = 507
        '
        'cboS5Paper
        '
        Me.cboS5Paper.FormattingEnabled = True
        Me.cboS5Paper.Location = New System.Drawing.Point(641, 57)
        Me.cboS5Paper.Name = "cboS5Paper"
        Me.cboS5Paper.Size = New System.Drawing.Size(120, 21)
        Me.cboS5Paper.TabIndex = 506
        '
        'cboS5Ink
        '
        Me.cboS5Ink.FormattingEnabled = True
        Me.cboS5Ink.Location = New System.Drawing.Point(641, 84)
        Me.cboS5Ink.Name = "cboS5Ink"
        Me.cboS5Ink.Size = New System.Drawing.Size(120, 21)
        Me.cboS5Ink.TabIndex = 505
        '
        'nudS4NdSize
        '
        Me.nudS4NdSize.Location = New System.Drawing.Point(575, 403)
        Me.nudS4NdSize.Name = "nudS4NdSize"
        Me.nudS4NdSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS4NdSize.TabIndex = 504
        Me.nudS4NdSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS4NdStyle
        '
        Me.cboS4NdStyle.FormattingEnabled = True
        Me.cboS4NdStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS4NdStyle.Location = New System.Drawing.Point(499, 402)
        Me.cboS4NdStyle.Name = "cboS4NdStyle"
        Me.cboS4NdStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS4NdStyle.TabIndex = 503
        '
        'cboS4NdFont
        '
        Me.cboS4NdFont.FormattingEnabled = True
        Me.cboS4NdFont.Location = New System.Drawing.Point(499, 375)
        Me.cboS4NdFont.Name = "cboS4NdFont"
        Me.cboS4NdFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS4NdFont.TabIndex = 502
        '
        'nudS4AmPmSize
        '
        Me.nudS4AmPmSize.Location = New System.Drawing.Point(575, 334)
        Me.nudS4AmPmSize.Name = "nudS4AmPmSize"
        Me.nudS4AmPmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS4AmPmSize.TabIndex = 501
        Me.nudS4AmPmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS4AmPmStyle
        '
        Me.cboS4AmPmStyle.FormattingEnabled = True
        Me.cboS4AmPmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS4AmPmStyle.Location = New System.Drawing.Point(499, 333)
        Me.cboS4AmPmStyle.Name = "cboS4AmPmStyle"
        Me.cboS4AmPmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS4AmPmStyle.TabIndex = 500
        '
        'cboS4AmPmFont
        '
        Me.cboS4AmPmFont.FormattingEnabled = True
        Me.cboS4AmPmFont.Location = New System.Drawing.Point(499, 306)
        Me.cboS4AmPmFont.Name = "cboS4AmPmFont"
        Me.cboS4AmPmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS4AmPmFont.TabIndex = 499
        '
        'nudS4TmSize
        '
        Me.nudS4TmSize.Location = New System.Drawing.Point(575, 265)
        Me.nudS4TmSize.Name = "nudS4TmSize"
        Me.nudS4TmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS4TmSize.TabIndex = 498
        Me.nudS4TmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS4TmStyle
        '
        Me.cboS4TmStyle.FormattingEnabled = True
        Me.cboS4TmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS4TmStyle.Location = New System.Drawing.Point(499, 264)
        Me.cboS4TmStyle.Name = "cboS4TmStyle"
        Me.cboS4TmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS4TmStyle.TabIndex = 497
        '
        'cboS4TmFont
        '
        Me.cboS4TmFont.FormattingEnabled = True
        Me.cboS4TmFont.Location = New System.Drawing.Point(499, 237)
        Me.cboS4TmFont.Name = "cboS4TmFont"
        Me.cboS4TmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS4TmFont.TabIndex = 496
        '
        'cboS4TmInk
        '
        Me.cboS4TmInk.FormattingEnabled = True
        Me.cboS4TmInk.Location = New System.Drawing.Point(499, 210)
        Me.cboS4TmInk.Name = "cboS4TmInk"
        Me.cboS4TmInk.Size = New System.Drawing.Size(120, 21)
        Me.cboS4TmInk.TabIndex = 495
        '
        'cboS4Image
        '
        Me.cboS4Image.FormattingEnabled = True
        Me.cboS4Image.Location = New System.Drawing.Point(499, 168)
        Me.cboS4Image.Name = "cboS4Image"
        Me.cboS4Image.Size = New System.Drawing.Size(120, 21)
        Me.cboS4Image.TabIndex = 494
        '
        'nudS4Size
        '
        Me.nudS4Size.Location = New System.Drawing.Point(575, 143)
        Me.nudS4Size.Name = "nudS4Size"
        Me.nudS4Size.Size = New System.Drawing.Size(44, 20)
        Me.nudS4Size.TabIndex = 493
        Me.nudS4Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS4Style
        '
        Me.cboS4Style.FormattingEnabled = True
        Me.cboS4Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS4Style.Location = New System.Drawing.Point(499, 142)
        Me.cboS4Style.Name = "cboS4Style"
        Me.cboS4Style.Size = New System.Drawing.Size(70, 21)
        Me.cboS4Style.TabIndex = 492
        '
        'chkS4Show
        '
        Me.chkS4Show.Location = New System.Drawing.Point(499, 11)
        Me.chkS4Show.Name = "chkS4Show"
        Me.chkS4Show.Size = New System.Drawing.Size(16, 18)
        Me.chkS4Show.TabIndex = 491
        Me.chkS4Show.UseVisualStyleBackColor = True
        '
        'txtS4Title
        '
        Me.txtS4Title.Location = New System.Drawing.Point(499, 35)
        Me.txtS4Title.Name = "txtS4Title"
        Me.txtS4Title.Size = New System.Drawing.Size(120, 20)
        Me.txtS4Title.TabIndex = 490
        '
        'cboS4Font
        '
        Me.cboS4Font.FormattingEnabled = True
        Me.cboS4Font.Location = New System.Drawing.Point(499, 115)
        Me.cboS4Font.Name = "cboS4Font"
        Me.cboS4Font.Size = New System.Drawing.Size(120, 21)
        Me.cboS4Font.TabIndex = 489
        '
        'cboS4Paper
        '
        Me.cboS4Paper.FormattingEnabled = True
        Me.cboS4Paper.Location = New System.Drawing.Point(499, 61)
        Me.cboS4Paper.Name = "cboS4Paper"
        Me.cboS4Paper.Size = New System.Drawing.Size(120, 21)
        Me.cboS4Paper.TabIndex = 488
        '
        'cboS4Ink
        '
        Me.cboS4Ink.FormattingEnabled = True
        Me.cboS4Ink.Location = New System.Drawing.Point(499, 88)
        Me.cboS4Ink.Name = "cboS4Ink"
        Me.cboS4Ink.Size = New System.Drawing.Size(120, 21)
        Me.cboS4Ink.TabIndex = 487
        '
        'nudS3NdSize
        '
        Me.nudS3NdSize.Location = New System.Drawing.Point(431, 403)
        Me.nudS3NdSize.Name = "nudS3NdSize"
        Me.nudS3NdSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS3NdSize.TabIndex = 486
        Me.nudS3NdSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS3NdStyle
        '
        Me.cboS3NdStyle.FormattingEnabled = True
        Me.cboS3NdStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS3NdStyle.Location = New System.Drawing.Point(355, 402)
        Me.cboS3NdStyle.Name = "cboS3NdStyle"
        Me.cboS3NdStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS3NdStyle.TabIndex = 485
        '
        'cboS3NdFont
        '
        Me.cboS3NdFont.FormattingEnabled = True
        Me.cboS3NdFont.Location = New System.Drawing.Point(355, 375)
        Me.cboS3NdFont.Name = "cboS3NdFont"
        Me.cboS3NdFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS3NdFont.TabIndex = 484
        '
        'nudS3AmPmSize
        '
        Me.nudS3AmPmSize.Location = New System.Drawing.Point(431, 334)
        Me.nudS3AmPmSize.Name = "nudS3AmPmSize"
        Me.nudS3AmPmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS3AmPmSize.TabIndex = 483
        Me.nudS3AmPmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS3AmPmStyle
        '
        Me.cboS3AmPmStyle.FormattingEnabled = True
        Me.cboS3AmPmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS3AmPmStyle.Location = New System.Drawing.Point(355, 333)
        Me.cboS3AmPmStyle.Name = "cboS3AmPmStyle"
        Me.cboS3AmPmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS3AmPmStyle.TabIndex = 482
        '
        'cboS3AmPmFont
        '
        Me.cboS3AmPmFont.FormattingEnabled = True
        Me.cboS3AmPmFont.Location = New System.Drawing.Point(355, 306)
        Me.cboS3AmPmFont.Name = "cboS3AmPmFont"
        Me.cboS3AmPmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS3AmPmFont.TabIndex = 481
        '
        'nudS3TmSize
        '
        Me.nudS3TmSize.Location = New System.Drawing.Point(431, 265)
        Me.nudS3TmSize.Name = "nudS3TmSize"
        Me.nudS3TmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS3TmSize.TabIndex = 480
        Me.nudS3TmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS3TmStyle
        '
        Me.cboS3TmStyle.FormattingEnabled = True
        Me.cboS3TmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS3TmStyle.Location = New System.Drawing.Point(355, 264)
        Me.cboS3TmStyle.Name = "cboS3TmStyle"
        Me.cboS3TmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS3TmStyle.TabIndex = 479
        '
        'cboS3TmFont
        '
        Me.cboS3TmFont.FormattingEnabled = True
        Me.cboS3TmFont.Location = New System.Drawing.Point(355, 237)
        Me.cboS3TmFont.Name = "cboS3TmFont"
        Me.cboS3TmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS3TmFont.TabIndex = 478
        '
        'cboS3TmInk
        '
        Me.cboS3TmInk.FormattingEnabled = True
        Me.cboS3TmInk.Location = New System.Drawing.Point(355, 210)
        Me.cboS3TmInk.Name = "cboS3TmInk"
        Me.cboS3TmInk.Size = New System.Drawing.Size(120, 21)
        Me.cboS3TmInk.TabIndex = 477
        '
        'cboS3Image
        '
        Me.cboS3Image.FormattingEnabled = True
        Me.cboS3Image.Location = New System.Drawing.Point(355, 168)
        Me.cboS3Image.Name = "cboS3Image"
        Me.cboS3Image.Size = New System.Drawing.Size(120, 21)
        Me.cboS3Image.TabIndex = 476
        '
        'nudS3Size
        '
        Me.nudS3Size.Location = New System.Drawing.Point(431, 143)
        Me.nudS3Size.Name = "nudS3Size"
        Me.nudS3Size.Size = New System.Drawing.Size(44, 20)
        Me.nudS3Size.TabIndex = 475
        Me.nudS3Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS3Style
        '
        Me.cboS3Style.FormattingEnabled = True
        Me.cboS3Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS3Style.Location = New System.Drawing.Point(355, 142)
        Me.cboS3Style.Name = "cboS3Style"
        Me.cboS3Style.Size = New System.Drawing.Size(70, 21)
        Me.cboS3Style.TabIndex = 474
        '
        'chkS3Show
        '
        Me.chkS3Show.Location = New System.Drawing.Point(355, 11)
        Me.chkS3Show.Name = "chkS3Show"
        Me.chkS3Show.Size = New System.Drawing.Size(14, 18)
        Me.chkS3Show.TabIndex = 473
        Me.chkS3Show.UseVisualStyleBackColor = True
        '
        'txtS3Title
        '
        Me.txtS3Title.Location = New System.Drawing.Point(355, 35)
        Me.txtS3Title.Name = "txtS3Title"
        Me.txtS3Title.Size = New System.Drawing.Size(120, 20)
        Me.txtS3Title.TabIndex = 472
        '
        'cboS3Font
        '
        Me.cboS3Font.FormattingEnabled = True
        Me.cboS3Font.Location = New System.Drawing.Point(355, 115)
        Me.cboS3Font.Name = "cboS3Font"
        Me.cboS3Font.Size = New System.Drawing.Size(120, 21)
        Me.cboS3Font.TabIndex = 471
        '
        'cboS3Paper
        '
        Me.cboS3Paper.FormattingEnabled = True
        Me.cboS3Paper.Location = New System.Drawing.Point(355, 61)
        Me.cboS3Paper.Name = "cboS3Paper"
        Me.cboS3Paper.Size = New System.Drawing.Size(120, 21)
        Me.cboS3Paper.TabIndex = 470
        '
        'cboS3Ink
        '
        Me.cboS3Ink.FormattingEnabled = True
        Me.cboS3Ink.Location = New System.Drawing.Point(355, 88)
        Me.cboS3Ink.Name = "cboS3Ink"
        Me.cboS3Ink.Size = New System.Drawing.Size(120, 21)
        Me.cboS3Ink.TabIndex = 469
        '
        'nudS2NdSize
        '
        Me.nudS2NdSize.Location = New System.Drawing.Point(292, 400)
        Me.nudS2NdSize.Name = "nudS2NdSize"
        Me.nudS2NdSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS2NdSize.TabIndex = 468
        Me.nudS2NdSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS2NdStyle
        '
        Me.cboS2NdStyle.FormattingEnabled = True
        Me.cboS2NdStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS2NdStyle.Location = New System.Drawing.Point(216, 399)
        Me.cboS2NdStyle.Name = "cboS2NdStyle"
        Me.cboS2NdStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS2NdStyle.TabIndex = 467
        '
        'cboS2NdFont
        '
        Me.cboS2NdFont.FormattingEnabled = True
        Me.cboS2NdFont.Location = New System.Drawing.Point(216, 372)
        Me.cboS2NdFont.Name = "cboS2NdFont"
        Me.cboS2NdFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS2NdFont.TabIndex = 466
        '
        'nudS2AmPmSize
        '
        Me.nudS2AmPmSize.Location = New System.Drawing.Point(292, 331)
        Me.nudS2AmPmSize.Name = "nudS2AmPmSize"
        Me.nudS2AmPmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS2AmPmSize.TabIndex = 465
        Me.nudS2AmPmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS2AmPmStyle
        '
        Me.cboS2AmPmStyle.FormattingEnabled = True
        Me.cboS2AmPmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS2AmPmStyle.Location = New System.Drawing.Point(216, 330)
        Me.cboS2AmPmStyle.Name = "cboS2AmPmStyle"
        Me.cboS2AmPmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS2AmPmStyle.TabIndex = 464
        '
        'cboS2AmPmFont
        '
        Me.cboS2AmPmFont.FormattingEnabled = True
        Me.cboS2AmPmFont.Location = New System.Drawing.Point(216, 303)
        Me.cboS2AmPmFont.Name = "cboS2AmPmFont"
        Me.cboS2AmPmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS2AmPmFont.TabIndex = 463
        '
        'nudS2TmSize
        '
        Me.nudS2TmSize.Location = New System.Drawing.Point(292, 262)
        Me.nudS2TmSize.Name = "nudS2TmSize"
        Me.nudS2TmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS2TmSize.TabIndex = 462
        Me.nudS2TmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS2TmStyle
        '
        Me.cboS2TmStyle.FormattingEnabled = True
        Me.cboS2TmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS2TmStyle.Location = New System.Drawing.Point(216, 261)
        Me.cboS2TmStyle.Name = "cboS2TmStyle"
        Me.cboS2TmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS2TmStyle.TabIndex = 461
        '
        'cboS2TmFont
        '
        Me.cboS2TmFont.FormattingEnabled = True
        Me.cboS2TmFont.Location = New System.Drawing.Point(216, 234)
        Me.cboS2TmFont.Name = "cboS2TmFont"
        Me.cboS2TmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS2TmFont.TabIndex = 460
        '
        'cboS2TmInk
        '
        Me.cboS2TmInk.FormattingEnabled = True
        Me.cboS2TmInk.Location = New System.Drawing.Point(216, 207)
        Me.cboS2TmInk.Name = "cboS2TmInk"
        Me.cboS2TmInk.Size = New System.Drawing.Size(120, 21)
        Me.cboS2TmInk.TabIndex = 459
        '
        'cboS2Image
        '
        Me.cboS2Image.FormattingEnabled = True
        Me.cboS2Image.Location = New System.Drawing.Point(216, 165)
        Me.cboS2Image.Name = "cboS2Image"
        Me.cboS2Image.Size = New System.Drawing.Size(120, 21)
        Me.cboS2Image.TabIndex = 458
        '
        'nudS2Size
        '
        Me.nudS2Size.Location = New System.Drawing.Point(292, 140)
        Me.nudS2Size.Name = "nudS2Size"
        Me.nudS2Size.Size = New System.Drawing.Size(44, 20)
        Me.nudS2Size.TabIndex = 457
        Me.nudS2Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS2Style
        '
        Me.cboS2Style.FormattingEnabled = True
        Me.cboS2Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS2Style.Location = New System.Drawing.Point(216, 139)
        Me.cboS2Style.Name = "cboS2Style"
        Me.cboS2Style.Size = New System.Drawing.Size(70, 21)
        Me.cboS2Style.TabIndex = 456
        '
        'chkS2Show
        '
        Me.chkS2Show.Location = New System.Drawing.Point(216, 8)
        Me.chkS2Show.Name = "chkS2Show"
        Me.chkS2Show.Size = New System.Drawing.Size(16, 18)
        Me.chkS2Show.TabIndex = 455
        Me.chkS2Show.UseVisualStyleBackColor = True
        '
        'txtS2Title
        '
        Me.txtS2Title.Location = New System.Drawing.Point(216, 32)
        Me.txtS2Title.Name = "txtS2Title"
        Me.txtS2Title.Size = New System.Drawing.Size(120, 20)
        Me.txtS2Title.TabIndex = 454
        '
        'cboS2Font
        '
        Me.cboS2Font.FormattingEnabled = True
        Me.cboS2Font.Location = New System.Drawing.Point(216, 112)
        Me.cboS2Font.Name = "cboS2Font"
        Me.cboS2Font.Size = New System.Drawing.Size(120, 21)
        Me.cboS2Font.TabIndex = 453
        '
        'cboS2Paper
        '
        Me.cboS2Paper.FormattingEnabled = True
        Me.cboS2Paper.Location = New System.Drawing.Point(216, 58)
        Me.cboS2Paper.Name = "cboS2Paper"
        Me.cboS2Paper.Size = New System.Drawing.Size(120, 21)
        Me.cboS2Paper.TabIndex = 452
        '
        'cboS2Ink
        '
        Me.cboS2Ink.FormattingEnabled = True
        Me.cboS2Ink.Location = New System.Drawing.Point(216, 85)
        Me.cboS2Ink.Name = "cboS2Ink"
        Me.cboS2Ink.Size = New System.Drawing.Size(120, 21)
        Me.cboS2Ink.TabIndex = 451
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(77, 354)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(123, 15)
        Me.Label63.TabIndex = 450
        Me.Label63.Text = "'Next Day' Display"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(12, 402)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(64, 13)
        Me.Label64.TabIndex = 449
        Me.Label64.Text = "Style / Size:"
        '
        'nudS1NdSize
        '
        Me.nudS1NdSize.Location = New System.Drawing.Point(156, 400)
        Me.nudS1NdSize.Name = "nudS1NdSize"
        Me.nudS1NdSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS1NdSize.TabIndex = 448
        Me.nudS1NdSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS1NdStyle
        '
        Me.cboS1NdStyle.FormattingEnabled = True
        Me.cboS1NdStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS1NdStyle.Location = New System.Drawing.Point(80, 399)
        Me.cboS1NdStyle.Name = "cboS1NdStyle"
        Me.cboS1NdStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS1NdStyle.TabIndex = 447
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(12, 375)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(31, 13)
        Me.Label66.TabIndex = 446
        Me.Label66.Text = "Font:"
        '
        'cboS1NdFont
        '
        Me.cboS1NdFont.FormattingEnabled = True
        Me.cboS1NdFont.Location = New System.Drawing.Point(80, 372)
        Me.cboS1NdFont.Name = "cboS1NdFont"
        Me.cboS1NdFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS1NdFont.TabIndex = 445
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(77, 285)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(112, 15)
        Me.Label67.TabIndex = 444
        Me.Label67.Text = "AM/PM Indicator"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(12, 333)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(64, 13)
        Me.Label68.TabIndex = 443
        Me.Label68.Text = "Style / Size:"
        '
        'nudS1AmPmSize
        '
        Me.nudS1AmPmSize.Location = New System.Drawing.Point(156, 331)
        Me.nudS1AmPmSize.Name = "nudS1AmPmSize"
        Me.nudS1AmPmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS1AmPmSize.TabIndex = 442
        Me.nudS1AmPmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS1AmPmStyle
        '
        Me.cboS1AmPmStyle.FormattingEnabled = True
        Me.cboS1AmPmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS1AmPmStyle.Location = New System.Drawing.Point(80, 330)
        Me.cboS1AmPmStyle.Name = "cboS1AmPmStyle"
        Me.cboS1AmPmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS1AmPmStyle.TabIndex = 441
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(12, 306)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(31, 13)
        Me.Label70.TabIndex = 440
        Me.Label70.Text = "Font:"
        '
        'cboS1AmPmFont
        '
        Me.cboS1AmPmFont.FormattingEnabled = True
        Me.cboS1AmPmFont.Location = New System.Drawing.Point(80, 303)
        Me.cboS1AmPmFont.Name = "cboS1AmPmFont"
        Me.cboS1AmPmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS1AmPmFont.TabIndex = 439
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label71.Location = New System.Drawing.Point(77, 189)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(90, 15)
        Me.Label71.TabIndex = 438
        Me.Label71.Text = "Time Display"
        '
        'nudS1TmSize
        '
        Me.nudS1TmSize.Location = New System.Drawing.Point(156, 262)
        Me.nudS1TmSize.Name = "nudS1TmSize"
        Me.nudS1TmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS1TmSize.TabIndex = 437
        Me.nudS1TmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(12, 261)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 13)
        Me.Label76.TabIndex = 436
        Me.Label76.Text = "Style / Size:"
        '
        'cboS1TmStyle
        '
        Me.cboS1TmStyle.FormattingEnabled = True
        Me.cboS1TmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS1TmStyle.Location = New System.Drawing.Point(80, 261)
        Me.cboS1TmStyle.Name = "cboS1TmStyle"
        Me.cboS1TmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS1TmStyle.TabIndex = 435
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(12, 237)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(31, 13)
        Me.Label77.TabIndex = 434
        Me.Label77.Text = "Font:"
        '
        'cboS1TmFont
        '
        Me.cboS1TmFont.FormattingEnabled = True
        Me.cboS1TmFont.Location = New System.Drawing.Point(80, 234)
        Me.cboS1TmFont.Name = "cboS1TmFont"
        Me.cboS1TmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS1TmFont.TabIndex = 433
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(12, 210)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(25, 13)
        Me.Label78.TabIndex = 432
        Me.Label78.Text = "Ink:"
        '
        'cboS1TmInk
        '
        Me.cboS1TmInk.FormattingEnabled = True
        Me.cboS1TmInk.Location = New System.Drawing.Point(80, 207)
        Me.cboS1TmInk.Name = "cboS1TmInk"
        Me.cboS1TmInk.Size = New System.Drawing.Size(120, 21)
        Me.cboS1TmInk.TabIndex = 431
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(12, 169)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(39, 13)
        Me.Label79.TabIndex = 430
        Me.Label79.Text = "Image:"
        '
        'cboS1Image
        '
        Me.cboS1Image.FormattingEnabled = True
        Me.cboS1Image.Location = New System.Drawing.Point(80, 165)
        Me.cboS1Image.Name = "cboS1Image"
        Me.cboS1Image.Size = New System.Drawing.Size(120, 21)
        Me.cboS1Image.TabIndex = 429
        '
        'nudS1Size
        '
        Me.nudS1Size.Location = New System.Drawing.Point(156, 140)
        Me.nudS1Size.Name = "nudS1Size"
        Me.nudS1Size.Size = New System.Drawing.Size(44, 20)
        Me.nudS1Size.TabIndex = 428
        Me.nudS1Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 142)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(64, 13)
        Me.Label81.TabIndex = 427
        Me.Label81.Text = "Style / Size:"
        '
        'cboS1Style
        '
        Me.cboS1Style.FormattingEnabled = True
        Me.cboS1Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS1Style.Location = New System.Drawing.Point(80, 139)
        Me.cboS1Style.Name = "cboS1Style"
        Me.cboS1Style.Size = New System.Drawing.Size(70, 21)
        Me.cboS1Style.TabIndex = 426
        '
        'chkS1Show
        '
        Me.chkS1Show.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkS1Show.Location = New System.Drawing.Point(80, 8)
        Me.chkS1Show.Name = "chkS1Show"
        Me.chkS1Show.Size = New System.Drawing.Size(17, 18)
        Me.chkS1Show.TabIndex = 425
        Me.chkS1Show.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(12, 35)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(30, 13)
        Me.Label82.TabIndex = 424
        Me.Label82.Text = "Title:"
        '
        'txtS1Title
        '
        Me.txtS1Title.Location = New System.Drawing.Point(80, 32)
        Me.txtS1Title.Name = "txtS1Title"
        Me.txtS1Title.Size = New System.Drawing.Size(120, 20)
        Me.txtS1Title.TabIndex = 423
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(12, 115)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(31, 13)
        Me.Label83.TabIndex = 422
        Me.Label83.Text = "Font:"
        '
        'cboS1Font
        '
        Me.cboS1Font.FormattingEnabled = True
        Me.cboS1Font.Location = New System.Drawing.Point(80, 112)
        Me.cboS1Font.Name = "cboS1Font"
        Me.cboS1Font.Size = New System.Drawing.Size(120, 21)
        Me.cboS1Font.TabIndex = 421
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(12, 61)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(38, 13)
        Me.Label84.TabIndex = 420
        Me.Label84.Text = "Paper:"
        '
        'cboS1Paper
        '
        Me.cboS1Paper.FormattingEnabled = True
        Me.cboS1Paper.Location = New System.Drawing.Point(80, 58)
        Me.cboS1Paper.Name = "cboS1Paper"
        Me.cboS1Paper.Size = New System.Drawing.Size(120, 21)
        Me.cboS1Paper.TabIndex = 419
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(12, 88)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(25, 13)
        Me.Label85.TabIndex = 418
        Me.Label85.Text = "Ink:"
        '
        'cboS1Ink
        '
        Me.cboS1Ink.FormattingEnabled = True
        Me.cboS1Ink.Location = New System.Drawing.Point(80, 85)
        Me.cboS1Ink.Name = "cboS1Ink"
        Me.cboS1Ink.Size = New System.Drawing.Size(120, 21)
        Me.cboS1Ink.TabIndex = 417
        '
        'btnSectRefresh
        '
        Me.btnSectRefresh.Image = CType(resources.GetObject("btnSectRefresh.Image"), System.Drawing.Image)
        Me.btnSectRefresh.Location = New System.Drawing.Point(705, 426)
        Me.btnSectRefresh.Name = "btnSectRefresh"
        Me.btnSectRefresh.Size = New System.Drawing.Size(32, 23)
        Me.btnSectRefresh.TabIndex = 415
        Me.btnSectRefresh.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(743, 426)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 528
        Me.cmdSave.Text = "&Save All"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblTpTitle
        '
        Me.lblTpTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTpTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpTitle.ForeColor = System.Drawing.Color.Navy
        Me.lblTpTitle.Location = New System.Drawing.Point(-1, 426)
        Me.lblTpTitle.Name = "lblTpTitle"
        Me.lblTpTitle.Size = New System.Drawing.Size(700, 19)
        Me.lblTpTitle.TabIndex = 529
        Me.lblTpTitle.Text = "<Title Goes Here>"
        Me.lblTpTitle.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(801, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 23)
        Me.Label1.TabIndex = 549
        Me.Label1.Text = "Section 6"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudS6NdSize
        '
        Me.nudS6NdSize.Location = New System.Drawing.Point(855, 399)
        Me.nudS6NdSize.Name = "nudS6NdSize"
        Me.nudS6NdSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS6NdSize.TabIndex = 548
        Me.nudS6NdSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS6NdStyle
        '
        Me.cboS6NdStyle.FormattingEnabled = True
        Me.cboS6NdStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS6NdStyle.Location = New System.Drawing.Point(779, 398)
        Me.cboS6NdStyle.Name = "cboS6NdStyle"
        Me.cboS6NdStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS6NdStyle.TabIndex = 547
        '
        'cboS6NdFont
        '
        Me.cboS6NdFont.FormattingEnabled = True
        Me.cboS6NdFont.Location = New System.Drawing.Point(779, 371)
        Me.cboS6NdFont.Name = "cboS6NdFont"
        Me.cboS6NdFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS6NdFont.TabIndex = 546
        '
        'nudS6AmPmSize
        '
        Me.nudS6AmPmSize.Location = New System.Drawing.Point(855, 330)
        Me.nudS6AmPmSize.Name = "nudS6AmPmSize"
        Me.nudS6AmPmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS6AmPmSize.TabIndex = 545
        Me.nudS6AmPmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS6AmPmStyle
        '
        Me.cboS6AmPmStyle.FormattingEnabled = True
        Me.cboS6AmPmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS6AmPmStyle.Location = New System.Drawing.Point(779, 329)
        Me.cboS6AmPmStyle.Name = "cboS6AmPmStyle"
        Me.cboS6AmPmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS6AmPmStyle.TabIndex = 544
        '
        'cboS6AmPmFont
        '
        Me.cboS6AmPmFont.FormattingEnabled = True
        Me.cboS6AmPmFont.Location = New System.Drawing.Point(779, 302)
        Me.cboS6AmPmFont.Name = "cboS6AmPmFont"
        Me.cboS6AmPmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS6AmPmFont.TabIndex = 543
        '
        'nudS6TmSize
        '
        Me.nudS6TmSize.Location = New System.Drawing.Point(855, 261)
        Me.nudS6TmSize.Name = "nudS6TmSize"
        Me.nudS6TmSize.Size = New System.Drawing.Size(44, 20)
        Me.nudS6TmSize.TabIndex = 542
        Me.nudS6TmSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS6TmStyle
        '
        Me.cboS6TmStyle.FormattingEnabled = True
        Me.cboS6TmStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS6TmStyle.Location = New System.Drawing.Point(779, 260)
        Me.cboS6TmStyle.Name = "cboS6TmStyle"
        Me.cboS6TmStyle.Size = New System.Drawing.Size(70, 21)
        Me.cboS6TmStyle.TabIndex = 541
        '
        'cboS6TmFont
        '
        Me.cboS6TmFont.FormattingEnabled = True
        Me.cboS6TmFont.Location = New System.Drawing.Point(779, 233)
        Me.cboS6TmFont.Name = "cboS6TmFont"
        Me.cboS6TmFont.Size = New System.Drawing.Size(120, 21)
        Me.cboS6TmFont.TabIndex = 540
        '
        'cboS6TmInk
        '
        Me.cboS6TmInk.FormattingEnabled = True
        Me.cboS6TmInk.Location = New System.Drawing.Point(779, 206)
        Me.cboS6TmInk.Name = "cboS6TmInk"
        Me.cboS6TmInk.Size = New System.Drawing.Size(120, 21)
        Me.cboS6TmInk.TabIndex = 539
        '
        'cboS6Image
        '
        Me.cboS6Image.FormattingEnabled = True
        Me.cboS6Image.Location = New System.Drawing.Point(779, 165)
        Me.cboS6Image.Name = "cboS6Image"
        Me.cboS6Image.Size = New System.Drawing.Size(120, 21)
        Me.cboS6Image.TabIndex = 538
        '
        'nudS6Size
        '
        Me.nudS6Size.Location = New System.Drawing.Point(855, 139)
        Me.nudS6Size.Name = "nudS6Size"
        Me.nudS6Size.Size = New System.Drawing.Size(44, 20)
        Me.nudS6Size.TabIndex = 537
        Me.nudS6Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboS6Style
        '
        Me.cboS6Style.FormattingEnabled = True
        Me.cboS6Style.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Underline", "Strikeout"})
        Me.cboS6Style.Location = New System.Drawing.Point(779, 138)
        Me.cboS6Style.Name = "cboS6Style"
        Me.cboS6Style.Size = New System.Drawing.Size(70, 21)
        Me.cboS6Style.TabIndex = 536
        '
        'chkS6Show
        '
        Me.chkS6Show.Location = New System.Drawing.Point(779, 7)
        Me.chkS6Show.Name = "chkS6Show"
        Me.chkS6Show.Size = New System.Drawing.Size(16, 18)
        Me.chkS6Show.TabIndex = 535
        Me.chkS6Show.UseVisualStyleBackColor = True
        '
        'txtS6Title
        '
        Me.txtS6Title.Location = New System.Drawing.Point(779, 31)
        Me.txtS6Title.Name = "txtS6Title"
        Me.txtS6Title.Size = New System.Drawing.Size(120, 20)
        Me.txtS6Title.TabIndex = 534
        '
        'cboS6Font
        '
        Me.cboS6Font.FormattingEnabled = True
        Me.cboS6Font.Location = New System.Drawing.Point(779, 111)
        Me.cboS6Font.Name = "cboS6Font"
        Me.cboS6Font.Size = New System.Drawing.Size(120, 21)
        Me.cboS6Font.TabIndex = 533
        '
        'cboS6Paper
        '
        Me.cboS6Paper.FormattingEnabled = True
        Me.cboS6Paper.Location = New System.Drawing.Point(779, 57)
        Me.cboS6Paper.Name = "cboS6Paper"
        Me.cboS6Paper.Size = New System.Drawing.Size(120, 21)
        Me.cboS6Paper.TabIndex = 532
        '
        'cboS6Ink
        '
        Me.cboS6Ink.FormattingEnabled = True
        Me.cboS6Ink.Location = New System.Drawing.Point(779, 84)
        Me.cboS6Ink.Name = "cboS6Ink"
        Me.cboS6Ink.Size = New System.Drawing.Size(120, 21)
        Me.cboS6Ink.TabIndex = 531
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(12, 430)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(268, 17)
        Me.lblHelp.TabIndex = 550
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEnableND
        '
        Me.chkEnableND.AutoSize = True
        Me.chkEnableND.Location = New System.Drawing.Point(56, 355)
        Me.chkEnableND.Name = "chkEnableND"
        Me.chkEnableND.Size = New System.Drawing.Size(15, 14)
        Me.chkEnableND.TabIndex = 551
        Me.chkEnableND.UseVisualStyleBackColor = True
        '
        'frmSections
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 456)
        Me.Controls.Add(Me.chkEnableND)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nudS6NdSize)
        Me.Controls.Add(Me.cboS6NdStyle)
        Me.Controls.Add(Me.cboS6NdFont)
        Me.Controls.Add(Me.nudS6AmPmSize)
        Me.Controls.Add(Me.cboS6AmPmStyle)
        Me.Controls.Add(Me.cboS6AmPmFont)
        Me.Controls.Add(Me.nudS6TmSize)
        Me.Controls.Add(Me.cboS6TmStyle)
        Me.Controls.Add(Me.cboS6TmFont)
        Me.Controls.Add(Me.cboS6TmInk)
        Me.Controls.Add(Me.cboS6Image)
        Me.Controls.Add(Me.nudS6Size)
        Me.Controls.Add(Me.cboS6Style)
        Me.Controls.Add(Me.chkS6Show)
        Me.Controls.Add(Me.txtS6Title)
        Me.Controls.Add(Me.cboS6Font)
        Me.Controls.Add(Me.cboS6Paper)
        Me.Controls.Add(Me.cboS6Ink)
        Me.Controls.Add(Me.lblTpTitle)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.nudS5NdSize)
        Me.Controls.Add(Me.cboS5NdStyle)
        Me.Controls.Add(Me.cboS5NdFont)
        Me.Controls.Add(Me.nudS5AmPmSize)
        Me.Controls.Add(Me.cboS5AmPmStyle)
        Me.Controls.Add(Me.cboS5AmPmFont)
        Me.Controls.Add(Me.nudS5TmSize)
        Me.Controls.Add(Me.cboS5TmStyle)
        Me.Controls.Add(Me.cboS5TmFont)
        Me.Controls.Add(Me.cboS5TmInk)
        Me.Controls.Add(Me.cboS5Image)
        Me.Controls.Add(Me.nudS5Size)
        Me.Controls.Add(Me.cboS5Style)
        Me.Controls.Add(Me.chkS5Show)
        Me.Controls.Add(Me.txtS5Title)
        Me.Controls.Add(Me.cboS5Font)
        Me.Controls.Add(Me.cboS5Paper)
        Me.Controls.Add(Me.cboS5Ink)
        Me.Controls.Add(Me.nudS4NdSize)
        Me.Controls.Add(Me.cboS4NdStyle)
        Me.Controls.Add(Me.cboS4NdFont)
        Me.Controls.Add(Me.nudS4AmPmSize)
        Me.Controls.Add(Me.cboS4AmPmStyle)
        Me.Controls.Add(Me.cboS4AmPmFont)
        Me.Controls.Add(Me.nudS4TmSize)
        Me.Controls.Add(Me.cboS4TmStyle)
        Me.Controls.Add(Me.cboS4TmFont)
        Me.Controls.Add(Me.cboS4TmInk)
        Me.Controls.Add(Me.cboS4Image)
        Me.Controls.Add(Me.nudS4Size)
        Me.Controls.Add(Me.cboS4Style)
        Me.Controls.Add(Me.chkS4Show)
        Me.Controls.Add(Me.txtS4Title)
        Me.Controls.Add(Me.cboS4Font)
        Me.Controls.Add(Me.cboS4Paper)
        Me.Controls.Add(Me.cboS4Ink)
        Me.Controls.Add(Me.nudS3NdSize)
        Me.Controls.Add(Me.cboS3NdStyle)
        Me.Controls.Add(Me.cboS3NdFont)
        Me.Controls.Add(Me.nudS3AmPmSize)
        Me.Controls.Add(Me.cboS3AmPmStyle)
        Me.Controls.Add(Me.cboS3AmPmFont)
        Me.Controls.Add(Me.nudS3TmSize)
        Me.Controls.Add(Me.cboS3TmStyle)
        Me.Controls.Add(Me.cboS3TmFont)
        Me.Controls.Add(Me.cboS3TmInk)
        Me.Controls.Add(Me.cboS3Image)
        Me.Controls.Add(Me.nudS3Size)
        Me.Controls.Add(Me.cboS3Style)
        Me.Controls.Add(Me.chkS3Show)
        Me.Controls.Add(Me.txtS3Title)
        Me.Controls.Add(Me.cboS3Font)
        Me.Controls.Add(Me.cboS3Paper)
        Me.Controls.Add(Me.cboS3Ink)
        Me.Controls.Add(Me.nudS2NdSize)
        Me.Controls.Add(Me.cboS2NdStyle)
        Me.Controls.Add(Me.cboS2NdFont)
        Me.Controls.Add(Me.nudS2AmPmSize)
        Me.Controls.Add(Me.cboS2AmPmStyle)
        Me.Controls.Add(Me.cboS2AmPmFont)
        Me.Controls.Add(Me.nudS2TmSize)
        Me.Controls.Add(Me.cboS2TmStyle)
        Me.Controls.Add(Me.cboS2TmFont)
        Me.Controls.Add(Me.cboS2TmInk)
        Me.Controls.Add(Me.cboS2Image)
        Me.Controls.Add(Me.nudS2Size)
        Me.Controls.Add(Me.cboS2Style)
        Me.Controls.Add(Me.chkS2Show)
        Me.Controls.Add(Me.txtS2Title)
        Me.Controls.Add(Me.cboS2Font)
        Me.Controls.Add(Me.cboS2Paper)
        Me.Controls.Add(Me.cboS2Ink)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.nudS1NdSize)
        Me.Controls.Add(Me.cboS1NdStyle)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.cboS1NdFont)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.nudS1AmPmSize)
        Me.Controls.Add(Me.cboS1AmPmStyle)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.cboS1AmPmFont)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.nudS1TmSize)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.cboS1TmStyle)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.cboS1TmFont)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.cboS1TmInk)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.cboS1Image)
        Me.Controls.Add(Me.nudS1Size)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.cboS1Style)
        Me.Controls.Add(Me.chkS1Show)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.txtS1Title)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.cboS1Font)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.cboS1Paper)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.cboS1Ink)
        Me.Controls.Add(Me.btnSectRefresh)
        Me.Controls.Add(Me.cmdClose)
        Me.Name = "frmSections"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GarraLor: Sections 1-6 Configuration"
        CType(Me.nudS5NdSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS5AmPmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS5TmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS5Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS4NdSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS4AmPmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS4TmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS4Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS3NdSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS3AmPmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS3TmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS3Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS2NdSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS2AmPmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS2TmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS2Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS1NdSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS1AmPmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS1TmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS1Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS6NdSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS6AmPmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS6TmSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudS6Size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
