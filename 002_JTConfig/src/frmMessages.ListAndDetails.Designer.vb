Partial Class frmMessages
    Inherits System.Windows.Forms.Form

    Friend WithEvents lvwMessages As System.Windows.Forms.ListView
    Friend WithEvents hdrMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents hdrMsgID As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbxMessageDetails As System.Windows.Forms.GroupBox
    Friend WithEvents chkMSGClearCb As System.Windows.Forms.CheckBox
    Friend WithEvents cmdMSGUndo As System.Windows.Forms.Button
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents nudMsgInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMsgDispFor As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpDays As System.Windows.Forms.GroupBox
    Friend WithEvents cmdMsgDaysSwap As System.Windows.Forms.Button
    Friend WithEvents cmdMsgSelAll As System.Windows.Forms.Button
    Friend WithEvents chkMsgSun As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgSat As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgFri As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgThu As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgWed As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgTue As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgMon As System.Windows.Forms.CheckBox
    Friend WithEvents grpBetween As System.Windows.Forms.GroupBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents dtpMsgStopTm As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMsgStartTm As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpDateRange As System.Windows.Forms.GroupBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents dtpMsgStopDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMsgStartDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdMsgAdd As System.Windows.Forms.Button
    Friend WithEvents cmdMsgClear As System.Windows.Forms.Button
    Friend WithEvents cmdMsgPaste As System.Windows.Forms.Button
    Friend WithEvents cmdMsgCopy As System.Windows.Forms.Button
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents chkMSGActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtMsgTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents txtMsgID As System.Windows.Forms.TextBox
    Friend WithEvents lblPreview As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents chkMsgNever As System.Windows.Forms.CheckBox
    Friend WithEvents cmdMsgSetToNow As System.Windows.Forms.Button
    Friend WithEvents cmdAllDay As System.Windows.Forms.Button
    Friend WithEvents cmdMSGClearCB As System.Windows.Forms.Button
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents ttA As System.Windows.Forms.ToolTip
    Friend WithEvents cmdDefault As System.Windows.Forms.Button

End Class
