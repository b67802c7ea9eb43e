' Fills the message list from the Messages table and keeps a form-level default message, mDefault,
' that the editing controls can be loaded from or saved into. LoadMessageList reads every row,
' adds one ticked or unticked list item per message and copies the first row flagged as default
' into mDefault. ApplyDefaults then pushes mDefault into the editing controls. GetDayString turns
' the day checkboxes into a digit string, which DaysChanged writes to the selected message and,
' when the default box is ticked, to mDefault.
Option Strict Off
Option Explicit On

Imports System.Management

Partial Public Class frmMessages
    Inherits System.Windows.Forms.Form

#Region "Messages"
	Public Sub LoadMessageList()

		'Initialise.
		Dim bFirst As Boolean
		Dim rsMsg As New ADODB.Recordset
		Dim sSQL As String
		Dim objLVIMSG As ListViewItem

		Dim sDefault As String
		Dim sType As String

		' Only the first row with Deft = "Y" fills mDefault; clearing bFirst stops later default
		' rows from overwriting it.
		bFirst = True
		mbLoading = True
		rsMsg.LockType = ADODB.LockTypeEnum.adLockPessimistic
		rsMsg.CursorType = ADODB.CursorTypeEnum.adOpenStatic
		sSQL = "SELECT * FROM Messages ORDER BY id"
		rsMsg = mDALVAZAConfig.goDBConnection.Execute(sSQL)
		'Load the list.
		lvwMessages.Items.Clear()
		Do Until rsMsg.EOF
			' The item key is the ID with "M" appended, so ID 7 gives key "7M"; the title is the
			' item text, with image index 0.
			objLVIMSG = lvwMessages.Items.Add(CStr(rsMsg.Fields.Item("ID").Value & "M"), CStr(rsMsg.Fields.Item("Title").Value), 0)
			sType = "" & rsMsg.Fields.Item("MsgTy").Value
			' Only the first letter of MsgTy is shown, and a leading M or m is shown as blank, so
			' "Text" shows as "T".
			If sType <> "" Then
				sType = sType.Substring(0, 1)
				If sType.ToUpper = "M" Then
					sType = ""
				End If
			End If
			objLVIMSG.SubItems.Add(sType)
			objLVIMSG.SubItems.Add(rsMsg.Fields("ID").Value)
			' Only an Active value of exactly "Y" ticks the item.
			objLVIMSG.Checked = (rsMsg.Fields("Active").Value = "Y")

			'Set up defaults.
			sDefault = "" & rsMsg.Fields("Deft").Value
			If sDefault = "Y" And bFirst Then
				' New default loaded.
				mDefault.ID = rsMsg.Fields.Item("ID").Value
				mDefault.Font = "" & rsMsg.Fields("Font").Value
				mDefault.Style = "" & rsMsg.Fields("Style").Value
				mDefault.Size = rsMsg.Fields("Size").Value
				mDefault.Alignment = "" & rsMsg.Fields("Align").Value
				mDefault.Ink = "" & rsMsg.Fields("Ink").Value
				mDefault.Paper = "" & rsMsg.Fields("Paper").Value
				mDefault.StartDate = rsMsg.Fields("StartDate").Value
				mDefault.StartTime = rsMsg.Fields("StartTime").Value
				mDefault.EndNever = ("" & rsMsg.Fields("EndNever").Value) = "Y"
				mDefault.EndDate = rsMsg.Fields("EndDate").Value
				mDefault.EndTime = rsMsg.Fields("EndTime").Value
				mDefault.Days = "" & rsMsg.Fields("Days").Value
				mDefault.DisplayType = "" & rsMsg.Fields("DisplayType").Value
				mDefault.DisplayScroll = "" & rsMsg.Fields("DisplayScroll").Value
				' Val gives 0 when ScrollSpeed is empty or not numeric.
				mDefault.Speed = Val("" & rsMsg.Fields("ScrollSpeed").Value)
				mDefault.DisplayFor = rsMsg.Fields("DisplayFor").Value
				mDefault.Interval = rsMsg.Fields("Interval").Value
				bFirst = False

			End If

			rsMsg.MoveNext()
		Loop

		rsMsg.Close()
		rsMsg = Nothing
		mbLoading = False

	End Sub

	Private Sub ApplyDefaults()

		cboMsgPaper.Text = mDefault.Paper
		cboMsgInk.Text = mDefault.Ink
		cboMSGFont.Text = mDefault.Font
		cboMsgStyle.Text = mDefault.Style
		nudMsgSize.Value = mDefault.Size
		cboAlign.Text = mDefault.Alignment
		dtpMsgStartDt.Value = mDefault.StartDate
		dtpMsgStartTm.Value = mDefault.StartTime
		chkMsgNever.Checked = mDefault.EndNever
		dtpMsgStopDt.Value = mDefault.EndDate
		dtpMsgStopTm.Value = mDefault.EndTime
		nudMsgDispFor.Value = mDefault.DisplayFor
		nudMsgInterval.Value = mDefault.Interval

		SetDays(mDefault.Days)

	End Sub
	Private Sub BgFgColours()

		'Initialise.
		Dim col As Drawing.Color
		Dim cfg As Drawing.Color

		'Set background.
		col = mLibrary.GetColourValue(cboMsgPaper.Text)
		cfg = mLibrary.GetColourValue(cboMsgInk.Text)
		' Both colour boxes take the paper colour as background and the ink colour as text, so
		' each previews the chosen pair.
		cboMsgPaper.BackColor = col
		cboMsgPaper.ForeColor = cfg

		'Set foreground.
		cboMsgInk.BackColor = col
		cboMsgInk.ForeColor = cfg

	End Sub

	Private Function GetDaysChanged() As String

		'Returns a string of days.
		GetDaysChanged = GetDayString()

	End Function
	Private Sub DaysChanged()

		'Return the current days.
		Dim sDays As String
		sDays = GetDayString()

		'If messages loaded...
		If Not txtMsgID.Text = "" Then
			' This runs only while a message ID is shown; it writes the Days field of that
			' message.
			UpdateMessage("Days", sDays, CLng(Val(txtMsgID.Text)), "S")
		End If

		'Save for default if selected.
		If chkDefault.Checked = True Then
			mDefault.Days = sDays
		End If

	End Sub

	Public Function GetDayString() As String

		'Create a days string.
		Dim sDays As String
		sDays = ""
		' Monday to Saturday map to 1 to 6, and Sunday maps to 0 and is appended last. Ticking
		' Mon, Wed and Sun gives "130", and ticking none gives an empty string.
		If chkMsgMon.Checked = True Then sDays = sDays & "1"
		If chkMsgTue.Checked = True Then sDays = sDays & "2"
		If chkMsgWed.Checked = True Then sDays = sDays & "3"
		If chkMsgThu.Checked = True Then sDays = sDays & "4"
		If chkMsgFri.Checked = True Then sDays = sDays & "5"
		If chkMsgSat.Checked = True Then sDays = sDays & "6"
		If chkMsgSun.Checked = True Then sDays = sDays & "0"
		GetDayString = sDays

	End Function

#End Region

End Class
