<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGeneral
    Inherits System.Windows.Forms.Form

    Private msClockImageLocation As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents gbxDigitalClock As System.Windows.Forms.GroupBox
    Friend WithEvents chkDCShow As System.Windows.Forms.CheckBox
    Friend WithEvents btnDCSave As System.Windows.Forms.Button
    Friend WithEvents btnDCRefresh As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents nudDCSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboDCStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboDCFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cboDCPaper As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cboDCInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtDCLocation As System.Windows.Forms.TextBox
    Friend WithEvents gbxDate As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents nudDT2Size As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboDT2Style As System.Windows.Forms.ComboBox
    Friend WithEvents cboDT2Font As System.Windows.Forms.ComboBox
    Friend WithEvents cboDT2Paper As System.Windows.Forms.ComboBox
    Friend WithEvents cboDT2Ink As System.Windows.Forms.ComboBox
    Friend WithEvents txtDT2Format As System.Windows.Forms.TextBox
    Friend WithEvents btnDTSave As System.Windows.Forms.Button
    Friend WithEvents btnDTRefresh As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents nudDTSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboDTStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cboDTFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cboDTPaper As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cboDTInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtDTFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents gbxAnalogueClock As System.Windows.Forms.GroupBox
    Friend WithEvents chkACCirSTrail As System.Windows.Forms.CheckBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents nudACCirSLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkACCirSShow As System.Windows.Forms.CheckBox
    Friend WithEvents nudACCirSWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents cboACCirSInk As System.Windows.Forms.ComboBox
    Friend WithEvents chkACCpShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkACMnHandShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkACHrHandShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkACScHandShow As System.Windows.Forms.CheckBox
    Friend WithEvents btnACSave As System.Windows.Forms.Button
    Friend WithEvents btnACRefresh As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents nudACCpRadius As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cboACCpStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboACCpInk As System.Windows.Forms.ComboBox
    Friend WithEvents nudACScHandWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cboACScHandStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboACScHandInk As System.Windows.Forms.ComboBox
    Friend WithEvents nudACMnHandWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cboACMnHandStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboACMnHandInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents nudACHrHandWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cboACHrHandStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboACHrHandInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtACSymSize As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboACSymInk As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cboACSymFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtACSymbols As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents nudACCsHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudACCsWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboACPicture As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboACPaper As System.Windows.Forms.ComboBox
    Friend WithEvents gbxGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents btnGENSave As System.Windows.Forms.Button
    Friend WithEvents btnGENRefresh As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents nudGENFlashTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nudGENNextTimeDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGENTimeSeparater As System.Windows.Forms.TextBox
    Friend WithEvents cboGENTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGENPMIndicator As System.Windows.Forms.TextBox
    Friend WithEvents txtGENAMIndicator As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtGENDaysOfWeek As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudGENWsHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGENWsWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboGENFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboGENPaper As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboGENInk As System.Windows.Forms.ComboBox
    Friend WithEvents gbxOrganisation As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtORGTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtORGName As System.Windows.Forms.TextBox
    Friend WithEvents btnORGSave As System.Windows.Forms.Button
    Friend WithEvents btnORGRefresh As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents cboDTType As System.Windows.Forms.ComboBox
    Friend WithEvents cboDT2Type As System.Windows.Forms.ComboBox
    Friend WithEvents ttA As System.Windows.Forms.ToolTip
    Friend WithEvents chkShowDefMsg As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowWdwTitle As System.Windows.Forms.CheckBox
End Class
