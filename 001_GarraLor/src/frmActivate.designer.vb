<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivate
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
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblUserInfo = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSpell = New System.Windows.Forms.Label()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.lblSpell2 = New System.Windows.Forms.Label()
        Me.cmdDateFile = New System.Windows.Forms.Button()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.nudYear = New System.Windows.Forms.NumericUpDown()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lblCalRange = New System.Windows.Forms.Label()
        CType(Me.nudYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(786, 18)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = "When asked by the Support Agent, please quote the following Installation key:"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 435)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(786, 66)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To activate call +44 (0) 1632 960 000, or Visit www.activation.example"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUserInfo
        '
        Me.lblUserInfo.Location = New System.Drawing.Point(12, 136)
        Me.lblUserInfo.Name = "lblUserInfo"
        Me.lblUserInfo.Size = New System.Drawing.Size(439, 13)
        Me.lblUserInfo.TabIndex = 3
        Me.lblUserInfo.Text = "and enter the Activation Key into the boxes below:"
        Me.lblUserInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKey
        '
        Me.txtKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey.Location = New System.Drawing.Point(42, 180)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(378, 35)
        Me.txtKey.TabIndex = 4
        Me.txtKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(43, 369)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(75, 23)
        Me.btnActivate.TabIndex = 13
        Me.btnActivate.Text = "Activate"
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(688, 369)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblSpell
        '
        Me.lblSpell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpell.Location = New System.Drawing.Point(436, 34)
        Me.lblSpell.Name = "lblSpell"
        Me.lblSpell.Size = New System.Drawing.Size(327, 115)
        Me.lblSpell.TabIndex = 15
        '
        'lblKey
        '
        Me.lblKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey.Location = New System.Drawing.Point(42, 34)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(378, 36)
        Me.lblKey.TabIndex = 19
        Me.lblKey.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSpell2
        '
        Me.lblSpell2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpell2.Location = New System.Drawing.Point(436, 180)
        Me.lblSpell2.Name = "lblSpell2"
        Me.lblSpell2.Size = New System.Drawing.Size(338, 115)
        Me.lblSpell2.TabIndex = 20
        '
        'cmdDateFile
        '
        Me.cmdDateFile.Location = New System.Drawing.Point(383, 369)
        Me.cmdDateFile.Name = "cmdDateFile"
        Me.cmdDateFile.Size = New System.Drawing.Size(157, 23)
        Me.cmdDateFile.TabIndex = 21
        Me.cmdDateFile.Text = "Create Islamic Dates File"
        Me.cmdDateFile.UseVisualStyleBackColor = True
        Me.cmdDateFile.Visible = False
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.Location = New System.Drawing.Point(250, 369)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(51, 19)
        Me.lblYear.TabIndex = 23
        Me.lblYear.Text = "Year:"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudYear
        '
        Me.nudYear.Location = New System.Drawing.Point(307, 369)
        Me.nudYear.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudYear.Minimum = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.nudYear.Name = "nudYear"
        Me.nudYear.Size = New System.Drawing.Size(59, 20)
        Me.nudYear.TabIndex = 38
        Me.nudYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudYear.Value = New Decimal(New Integer() {2011, 0, 0, 0})
        '
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(176, 84)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(110, 23)
        Me.cmdCopy.TabIndex = 39
        Me.cmdCopy.Text = "Copy to Clipboard"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtFileName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.Location = New System.Drawing.Point(43, 401)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(720, 16)
        Me.txtFileName.TabIndex = 40
        Me.txtFileName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCalRange
        '
        Me.lblCalRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalRange.Location = New System.Drawing.Point(253, 307)
        Me.lblCalRange.Name = "lblCalRange"
        Me.lblCalRange.Size = New System.Drawing.Size(510, 50)
        Me.lblCalRange.TabIndex = 41
        Me.lblCalRange.Text = "Calendar Range"
        Me.lblCalRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmActivate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 501)
        Me.Controls.Add(Me.lblCalRange)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.nudYear)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.cmdDateFile)
        Me.Controls.Add(Me.lblSpell2)
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.lblSpell)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.lblUserInfo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblInfo)
        Me.Name = "frmActivate"
        Me.Text = "Activate"
        CType(Me.nudYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUserInfo As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblSpell As System.Windows.Forms.Label
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents lblSpell2 As System.Windows.Forms.Label
    Friend WithEvents cmdDateFile As System.Windows.Forms.Button
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents nudYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblCalRange As System.Windows.Forms.Label
End class
