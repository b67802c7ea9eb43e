' Declares the designer-generated part of the frmSections Windows form: the construction and
' disposal plumbing, the controls it holds, and one string field. The constructor builds the
' controls through InitializeComponent, and Dispose later releases the designer's component
' container before handing off to the base Form. The controls come in two parallel groups,
' prefixed S1 and S6, whose suffixes (Ink, Paper, Font, Style, Size, Title, Show, Image) match one
' to one, plus shared buttons, labels and a help link.
Imports System.Drawing.Printing

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSections
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The WithEvents control fields hold Nothing until InitializeComponent runs, so no code that
    ''' touches them may run before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), but the
        ' base Form is disposed in both cases.
        If disposing Then
            ' The container can be Nothing when the designer created no non-visual components, so
            ' the null check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these controls, and
    ''' Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents cboS1TmInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents cboS1Image As System.Windows.Forms.ComboBox
    Friend WithEvents nudS1Size As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents cboS1Style As System.Windows.Forms.ComboBox
    Friend WithEvents chkS1Show As System.Windows.Forms.CheckBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtS1Title As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents cboS1Font As System.Windows.Forms.ComboBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents cboS1Paper As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents cboS1Ink As System.Windows.Forms.ComboBox
    Friend WithEvents btnSectRefresh As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblTpTitle As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The S6 group adds Font, Style and Size trios for the Nd, AmPm and Tm prefixes, while S1 has
    ''' only cboS1TmInk.
    ''' </summary>
    Friend WithEvents nudS6NdSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboS6NdStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6NdFont As System.Windows.Forms.ComboBox
    Friend WithEvents nudS6AmPmSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboS6AmPmStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6AmPmFont As System.Windows.Forms.ComboBox
    Friend WithEvents nudS6TmSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboS6TmStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6TmFont As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6TmInk As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6Image As System.Windows.Forms.ComboBox
    Friend WithEvents nudS6Size As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboS6Style As System.Windows.Forms.ComboBox
    Friend WithEvents chkS6Show As System.Windows.Forms.CheckBox
    Friend WithEvents txtS6Title As System.Windows.Forms.TextBox
    Friend WithEvents cboS6Font As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6Paper As System.Windows.Forms.ComboBox
    Friend WithEvents cboS6Ink As System.Windows.Forms.ComboBox
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents chkEnableND As System.Windows.Forms.CheckBox

#End Region

    ''' <summary>
    ''' It starts as an empty string rather than Nothing, so string operations on it need no null
    ''' check.
    ''' </summary>
    Private msImageLocation As String = ""

End Class
