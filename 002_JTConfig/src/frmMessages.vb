' Designer-managed half of a Windows Forms window. It declares the form's controls, a file-open
' dialog pair and a timer as WithEvents fields, plus a little editing state. The constructor
' builds the controls, and Dispose releases the component container before handing off to the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmMessages
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents cboMsgType As System.Windows.Forms.ComboBox
    Friend WithEvents pnlImgParams As System.Windows.Forms.Panel
    Friend WithEvents cmdImgBrw As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtImgFn As System.Windows.Forms.TextBox
    Friend WithEvents pnlMsgParams As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAlign As System.Windows.Forms.ComboBox
    Friend WithEvents lblScrollSpeed As System.Windows.Forms.Label
    Friend WithEvents nudScrollSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMsgPanelScroll As System.Windows.Forms.CheckBox
    Friend WithEvents optMsgFullScr As System.Windows.Forms.RadioButton
    Friend WithEvents optMsgPanel As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents nudMsgSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboMsgStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents cboMsgPaper As System.Windows.Forms.ComboBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents cboMsgInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents cboMSGFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents hdrMsgTy As System.Windows.Forms.ColumnHeader
    Friend WithEvents ofdImages As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ofdPDFs As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlPDFParams As System.Windows.Forms.Panel
    Friend WithEvents cmdPDFBrw As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPDFFn As System.Windows.Forms.TextBox
    Friend WithEvents chkSpecific As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblSaved As System.Windows.Forms.Label
    Friend WithEvents tmr As System.Windows.Forms.Timer

    ''' <summary>
    ''' Three independent slots of the same tClipboard type, private to each form instance.
    ''' </summary>
    Private mClip As mDALVAZAConfig.tClipboard
    Private mUndo As mDALVAZAConfig.tClipboard
    Private mDefault As mDALVAZAConfig.tClipboard
    ''' <summary>
    ''' Public and initially False, so code outside the form can set or read it.
    ''' </summary>
    Public mbLoading As Boolean = False
    ''' <summary>
    ''' Holds Nothing until first assigned.
    ''' </summary>
    Private msOldMsgTy As String

    ''' <summary>
    ''' InitializeComponent must run first, or every WithEvents field stays Nothing and no handlers
    ''' are attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose, not from the finalizer, and the
        ' Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal always runs last, after the form's own cleanup.
        MyBase.Dispose(disposing)
    End Sub
End Class
