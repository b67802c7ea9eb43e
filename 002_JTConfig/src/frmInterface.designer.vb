<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInterface
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInterface))
        Me.tipInterface = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipOrganisation = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdGeneral = New System.Windows.Forms.Button()
        Me.cmdSections = New System.Windows.Forms.Button()
        Me.cmdMessages = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdTimes = New System.Windows.Forms.Button()
        Me.lblHelp = New System.Windows.Forms.LinkLabel()
        Me.cmdEditIni = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tipInterface
        '
        Me.tipInterface.AutoPopDelay = 5000
        Me.tipInterface.InitialDelay = 500
        Me.tipInterface.ReshowDelay = 50
        Me.tipInterface.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipInterface.ToolTipTitle = "Information"
        '
        'tipOrganisation
        '
        Me.tipOrganisation.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipOrganisation.ToolTipTitle = "Organisation Settings"
        '
        'cmdGeneral
        '
        Me.cmdGeneral.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGeneral.Location = New System.Drawing.Point(12, 12)
        Me.cmdGeneral.Name = "cmdGeneral"
        Me.cmdGeneral.Size = New System.Drawing.Size(268, 50)
        Me.cmdGeneral.TabIndex = 0
        Me.cmdGeneral.Text = "General Configurations"
        Me.cmdGeneral.UseVisualStyleBackColor = True
        '
        'cmdSections
        '
        Me.cmdSections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSections.Location = New System.Drawing.Point(12, 68)
        Me.cmdSections.Name = "cmdSections"
        Me.cmdSections.Size = New System.Drawing.Size(268, 50)
        Me.cmdSections.TabIndex = 1
        Me.cmdSections.Text = "Time Panels 1 - 6 Configurations"
        Me.cmdSections.UseVisualStyleBackColor = True
        '
        'cmdMessages
        '
        Me.cmdMessages.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMessages.Location = New System.Drawing.Point(12, 124)
        Me.cmdMessages.Name = "cmdMessages"
        Me.cmdMessages.Size = New System.Drawing.Size(268, 50)
        Me.cmdMessages.TabIndex = 2
        Me.cmdMessages.Text = "Messages"
        Me.cmdMessages.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(12, 332)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(268, 50)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdTimes
        '
        Me.cmdTimes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTimes.Location = New System.Drawing.Point(12, 180)
        Me.cmdTimes.Name = "cmdTimes"
        Me.cmdTimes.Size = New System.Drawing.Size(268, 50)
        Me.cmdTimes.TabIndex = 4
        Me.cmdTimes.Text = "Enter Times"
        Me.cmdTimes.UseVisualStyleBackColor = True
        '
        'lblHelp
        '
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(12, 289)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(268, 17)
        Me.lblHelp.TabIndex = 5
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdEditIni
        '
        Me.cmdEditIni.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditIni.Location = New System.Drawing.Point(12, 236)
        Me.cmdEditIni.Name = "cmdEditIni"
        Me.cmdEditIni.Size = New System.Drawing.Size(268, 50)
        Me.cmdEditIni.TabIndex = 6
        Me.cmdEditIni.Text = "Edit .INI File"
        Me.cmdEditIni.UseVisualStyleBackColor = True
        '
        'frmInterface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 394)
        Me.Controls.Add(Me.cmdEditIni)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.cmdTimes)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdMessages)
        Me.Controls.Add(Me.cmdSections)
        Me.Controls.Add(Me.cmdGeneral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInterface"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GarraLor: Configuration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tipInterface As System.Windows.Forms.ToolTip
    Friend WithEvents tipOrganisation As System.Windows.Forms.ToolTip
    Friend WithEvents cmdGeneral As System.Windows.Forms.Button
    Friend WithEvents cmdSections As System.Windows.Forms.Button
    Friend WithEvents cmdMessages As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdTimes As System.Windows.Forms.Button
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdEditIni As System.Windows.Forms.Button
End Class
