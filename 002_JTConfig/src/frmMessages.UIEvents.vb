' Event handlers for the message editor form. Most edit controls write their own column of the
' Messages row for the ID in txtMsgID through UpdateMessage as soon as they change or lose focus,
' and most refresh the sample through ShowPreview. Copy snapshots the screen into mClip. Paste
' first saves the screen into mUndo, then loads mClip into the controls, and Undo writes mUndo
' back to the row and reloads the list. List items are looked up by the message ID followed by
' "M". The message type chooses which of three parameter panels is shown in the same place.
Partial Public Class frmMessages
    Inherits System.Windows.Forms.Form

#Region "Module Variables"

#End Region
#Region "UI Events"
#Region "Top Buttons and listview"
    ''' <summary>
    ''' Resets the loaded message to blank values, both on screen and in its database row. It does
    ''' nothing when no message is loaded. The controls are cleared first so that the list entry and
    ''' the preview below pick up the blank values.
    ''' </summary>
    Private Sub cmdMsgClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgClear.Click
        Dim lConn As ADODB.Recordset = Nothing
        If txtMsgID.Text = "" Then Exit Sub

        'ui first
        chkMSGActive.Checked = False
        txtMsgTitle.Text = ""
        chkDefault.Checked = False
        txtMsg.Text = ""
        lblCount.Text = ""
        cboMsgPaper.Text = ""
        cboMsgInk.Text = ""
        cboMSGFont.Text = ""
        cboMsgStyle.Text = ""
        ' Setting the controls also raises their own change handlers in this file, such as Paper,
        ' Ink, Size and Align, so some columns are written twice. The SQL below still sets every
        ' column in one statement.
        nudMsgSize.Value = 0
        cboAlign.Text = "MiddleCenter"
        optMsgPanel.Checked = True
        chkMsgPanelScroll.Checked = False
        dtpMsgStartDt.Value = Now()
        dtpMsgStartTm.Value = Now()
        dtpMsgStopDt.Value = Now()
        dtpMsgStopTm.Value = Now()
        chkMsgNever.Checked = False
        chkMsgSun.Checked = False
        chkMsgMon.Checked = False
        chkMsgTue.Checked = False
        chkMsgWed.Checked = False
        chkMsgThu.Checked = False
        chkMsgFri.Checked = False
        chkMsgSat.Checked = False

        nudMsgDispFor.Value = 0
        nudMsgInterval.Value = 0

        ' CLng keeps the value spliced into the SQL numeric. For example, "12abc" becomes 12.
        Dim sSQL As String = "UPDATE Messages SET     " &
                             "Messages.Active = 'N', Messages.Deft = 'N', Messages.Title = '', Messages.Message = '', " &
                             "    Messages.Font = '', Messages.Style = '', Messages.[Size] = 0, Messages.Ink = '', Messages.Paper = '', " &
                             "    Messages.StartDate = Now(), Messages.StartTime = Now(), Messages.EndNever = 'N', Messages.EndDate = Now(), " &
                             "    Messages.EndTime = Now(), Messages.Days = '', Messages.DisplayType = 'P', Messages.DisplayScroll = 'N', " &
                             "    Messages.DisplayFor = 0, Messages.[Interval] = 0 " &
                             "WHERE (((Messages.ID)=" & CStr(CLng(Val(txtMsgID.Text))) & "));"

        ' Execute runs the UPDATE directly on the shared connection, so no recordset is opened or
        ' closed here.
        goDBConnection.Execute(sSQL)
        'goDBConnection wrote to the database but not to lcConn
        lvwMessages.Items(txtMsgID.Text & "M").Text = txtMsgTitle.Text 'a new message

        ' Redraws the sample from the now-empty controls.
        ShowPreview()
    End Sub

    ''' <summary>
    ''' Takes a snapshot of every message setting on screen into mClip and enables Paste. Nothing is
    ''' written to the database. DisplayType and DisplayScroll are kept as the same "P"/"F" and
    ''' "Y"/"N" codes that Paste decodes, and Days is kept as the string built by GetDayString.
    ''' </summary>
    Private Sub cmdMsgCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgCopy.Click
        If txtMsgID.Text = "" Then Exit Sub
        mClip.ID = txtMsgID.Text
        mClip.Active = chkMSGActive.Checked
        mClip.Title = txtMsgTitle.Text
        mClip.IsDefault = chkDefault.Checked
        mClip.Message = txtMsg.Text
        mClip.Paper = cboMsgPaper.Text
        mClip.Ink = cboMsgInk.Text
        mClip.Font = cboMSGFont.Text
        mClip.Style = cboMsgStyle.Text
        mClip.Size = nudMsgSize.Value
        mClip.Alignment = cboAlign.Text
        mClip.DisplayType = IIf(optMsgPanel.Checked, "P", "F")
        mClip.DisplayScroll = IIf(chkMsgPanelScroll.Checked, "Y", "N")
        mClip.Speed = nudScrollSpeed.Value
        mClip.StartDate = dtpMsgStartDt.Value
        mClip.StartTime = dtpMsgStartTm.Value
        mClip.EndDate = dtpMsgStopDt.Value
        mClip.EndTime = dtpMsgStopTm.Value
        mClip.EndNever = chkMsgNever.Checked
        mClip.Days = GetDayString()
        mClip.DisplayFor = nudMsgDispFor.Value
        mClip.Interval = nudMsgInterval.Value
        cmdMsgPaste.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the Active flag of the checked or unchecked row, using the ID held in sub-item 2,
    ''' whether or not that row is the one on screen. mbLoading stops the writes while the list is
    ''' being filled.
    ''' </summary>
    Private Sub lvwMessages_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvwMessages.ItemChecked
        If mbLoading Then Exit Sub

        ' Only when the toggled row is the message on screen does the detail checkbox follow it.
        ' This keeps other rows from changing the loaded message.
        If txtMsgID.Text = e.Item.SubItems(2).Text Then chkMSGActive.Checked = e.Item.Checked 'only check one item
        UpdateMessage("Active", IIf(e.Item.Checked, "Y", "N"), Val(e.Item.SubItems(2).Text), "S")
    End Sub

    ''' <summary>
    ''' Pastes the copied settings into the loaded message. Before anything changes, the current
    ''' screen is saved into mUndo so that Undo can write it back. Title, Message and Days are
    ''' written here directly. Paper, Ink, Size, Alignment, EndNever, DisplayFor and Interval reach
    ''' the database through their own change handlers, and only when the pasted value differs from
    ''' the one on screen.
    ''' </summary>
    Private Sub cmdMsgPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgPaste.Click
        Dim tmp As String
        If txtMsgID.Text = "" Then Exit Sub

        'save current screen fields
        mUndo.ID = txtMsgID.Text
        mUndo.Active = chkMSGActive.Checked
        mUndo.Title = txtMsgTitle.Text
        mUndo.IsDefault = chkDefault.Checked
        mUndo.Message = txtMsg.Text
        mUndo.Paper = cboMsgPaper.Text
        mUndo.Ink = cboMsgInk.Text
        mUndo.Font = cboMSGFont.Text
        mUndo.Style = cboMsgStyle.Text
        mUndo.Size = nudMsgSize.Value
        mUndo.Alignment = cboAlign.Text
        mUndo.DisplayType = IIf(optMsgPanel.Checked, "P", "F")
        mUndo.DisplayScroll = IIf(chkMsgPanelScroll.Checked, "Y", "N")
        mUndo.Speed = nudScrollSpeed.Value
        mUndo.StartDate = dtpMsgStartDt.Value
        mUndo.StartTime = dtpMsgStartTm.Value
        mUndo.EndDate = dtpMsgStopDt.Value
        mUndo.EndTime = dtpMsgStopTm.Value
        mUndo.EndNever = chkMsgNever.Checked
        mUndo.Days = GetDayString()
        mUndo.DisplayFor = nudMsgDispFor.Value
        mUndo.Interval = nudMsgInterval.Value

        'copy clipboard to UI
        chkMSGActive.Checked = mClip.Active
        txtMsgTitle.Text = mClip.Title
        UpdateMessage("Title", txtMsgTitle.Text, Val(txtMsgID.Text), "S")
        ' The list entry is keyed by ID plus "M" and shows the title, so it is renamed to the
        ' pasted title.
        lvwMessages.Items(txtMsgID.Text & "M").Text = txtMsgTitle.Text 'can be done amany times as needed
        chkDefault.Checked = mClip.IsDefault
        txtMsg.Text = mClip.Message
        ' Double quotes are stored as backticks, as in txtMsg_LostFocus. For example, Say "hi" is
        ' written as Say `hi`.
        tmp = txtMsg.Text.Replace(Chr(34), "`")
        UpdateMessage("Message", tmp, Val(txtMsgID.Text), "S")
        lblCount.Text = MsgSize()
        cboMsgPaper.Text = mClip.Paper
        cboMsgInk.Text = mClip.Ink
        cboMSGFont.Text = mClip.Font
        cboMsgStyle.Text = mClip.Style
        nudMsgSize.Value = mClip.Size
        cboAlign.Text = mClip.Alignment
        optMsgPanel.Checked = (mClip.DisplayType = "P")
        chkMsgPanelScroll.Checked = (mClip.DisplayScroll = "Y")
        nudScrollSpeed.Value = mClip.Speed
        ' Alignment can only be edited when full-screen display is selected.
        cboAlign.Enabled = optMsgFullScr.Checked
        dtpMsgStartDt.Value = mClip.StartDate     'start with today - could be adjusted later
        dtpMsgStartTm.Value = mClip.StartTime
        dtpMsgStopDt.Value = mClip.EndDate
        dtpMsgStopTm.Value = mClip.EndTime
        chkMsgNever.Checked = mClip.EndNever
        ' The boxes are cleared first, so the day string written below is the pasted days alone. An
        ' empty Days leaves every box clear.
        For Each chkDay As CheckBox In {chkMsgSun, chkMsgMon, chkMsgTue, chkMsgWed, chkMsgThu, chkMsgFri, chkMsgSat}
            chkDay.Checked = False
        Next
        ' Each character of Days is a weekday digit, from "0" for Sunday to "6" for Saturday. For
        ' example, "135" ticks Monday, Wednesday and Friday. Characters outside 0 to 6 are
        ' ignored.
        If mClip.Days <> "" Then            'This says: at least one day is set
            'start cycle through the days
            Dim aryDays As String() = Array.ConvertAll(mClip.Days.ToCharArray(), Function(c) CStr(c))    'Split the days into 0-based array 
            For i As Integer = 0 To UBound(aryDays)
                Select Case aryDays(i)
                    Case "0"
                        chkMsgSun.Checked = True
                    Case "1"
                        chkMsgMon.Checked = True
                    Case "2"
                        chkMsgTue.Checked = True
                    Case "3"
                        chkMsgWed.Checked = True
                    Case "4"
                        chkMsgThu.Checked = True
                    Case "5"
                        chkMsgFri.Checked = True
                    Case "6"
                        chkMsgSat.Checked = True
                End Select
            Next i
        End If
        'update database
        UpdateMessage("Days", GetDayString(), Val(txtMsgID.Text), "S")

        nudMsgDispFor.Value = mClip.DisplayFor
        nudMsgInterval.Value = mClip.Interval

        ShowPreview()

        ' With the auto-clear option ticked, the clipboard can be used only once: it is emptied
        ' and Paste is disabled. Undo stays available either way.
        If chkMSGClearCb.Checked Then
            mClip = Nothing
            cmdMsgPaste.Enabled = False
        End If
        cmdMSGUndo.Enabled = True
    End Sub

#End Region
#Region "Message Paramters"
    ''' <summary>
    ''' Stores the scroll choice for the loaded message as "Y" or "N".
    ''' </summary>
    Private Sub chkMsgPanelScroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgPanelScroll.Click

        If txtMsgID.Text = "" Then Exit Sub
        UpdateMessage("DisplayScroll", IIf(chkMsgPanelScroll.Checked, "Y", "N"), Val(txtMsgID.Text), "S")

    End Sub

    ''' <summary>
    ''' Loads the clicked message into the editor.
    ''' </summary>
    Private Sub lvwMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwMessages.Click
        UpdateForm()
    End Sub


    ''' <summary>
    ''' The message text is saved when the box loses focus rather than on every keystroke. The
    ''' preview is redrawn only for non-empty text.
    ''' </summary>
    Private Sub txtMsg_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMsg.LostFocus
        Dim tmp As String

        If Len(txtMsg.Text) > 0 Then ShowPreview()
        If txtMsgID.Text <> "" Then
            tmp = txtMsg.Text.Replace(Chr(34), "`")
            UpdateMessage("Message", tmp, Val(txtMsgID.Text), "S")
        End If
    End Sub
    ''' <summary>
    ''' A size of 0 is still saved, but it skips the preview redraw.
    ''' </summary>
    Private Sub nudMsgSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMsgSize.ValueChanged
        'this is MS - it fires when it wants
        If nudMsgSize.Value > 0 Then ShowPreview()
        If txtMsgID.Text <> "" Then UpdateMessage("Size", nudMsgSize.Value, Val(txtMsgID.Text), "N")
    End Sub

    ''' <summary>
    ''' Paper and Ink are saved on every text change, so typing into the combo writes each partial
    ''' value.
    ''' </summary>
    Private Sub cboMsgPaper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMsgPaper.TextChanged
        If Len(cboMsgPaper.Text) > 0 Then ShowPreview()
        If txtMsgID.Text <> "" Then UpdateMessage("Paper", cboMsgPaper.Text, Val(txtMsgID.Text), "S")
    End Sub

    Private Sub cboMsgInk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMsgInk.TextChanged
        If Len(cboMsgInk.Text) > 0 Then ShowPreview()
        If txtMsgID.Text <> "" Then UpdateMessage("Ink", cboMsgInk.Text, Val(txtMsgID.Text), "S")
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both numeric timing values are saved with the "N" kind, as Size is.
    ''' </summary>
    Private Sub nudMsgDispFor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMsgDispFor.ValueChanged
        If txtMsgID.Text <> "" Then UpdateMessage("DisplayFor", nudMsgDispFor.Value, Val(txtMsgID.Text), "N")
    End Sub

    Private Sub nudMsgInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMsgInterval.ValueChanged
        If txtMsgID.Text <> "" Then UpdateMessage("Interval", nudMsgInterval.Value, Val(txtMsgID.Text), "N")
    End Sub

    ''' <summary>
    ''' Only the size label is updated on each keystroke. The text itself is saved in
    ''' txtMsg_LostFocus.
    ''' </summary>
    Private Sub txtMsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMsg.TextChanged
        lblCount.Text = MsgSize()
    End Sub
    Private Sub nudScrollSpeed_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudScrollSpeed.LostFocus
        UpdateMessage("ScrollSpeed", nudScrollSpeed.Value, Val(txtMsgID.Text), "S")
    End Sub

    ''' <summary>
    ''' These handlers use MouseUp rather than CheckedChanged. Assigning Checked in code, as Paste
    ''' and Clear do, does not run PanelScroll; only the mouse does.
    ''' </summary>
    Private Sub optMsgPanel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optMsgPanel.MouseUp
        PanelScroll()
    End Sub

    Private Sub optMsgFullScr_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optMsgFullScr.MouseUp
        PanelScroll()
    End Sub
    Private Sub chkMsgPanelScroll_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMsgPanelScroll.MouseUp
        ScrollSpeed()
    End Sub

    ''' <summary>
    ''' Only the start date is moved to now. The start time is left as it was.
    ''' </summary>
    Private Sub cmdMsgSetToNow_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgSetToNow.Click
        dtpMsgStartDt.Value = Now()
    End Sub

    ''' <summary>
    ''' Converting a time-only string gives today's date with that time. The two pickers then span
    ''' 00:00:00 to 23:59:59.
    ''' </summary>
    Private Sub cmdAllDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllDay.Click
        dtpMsgStartTm.Value = Convert.ToDateTime("00:00:00")
        dtpMsgStopTm.Value = Convert.ToDateTime("23:59:59")
    End Sub

#End Region
#End Region
#Region "UI Routines"

    ''' <summary>
    ''' Arrow keys change the selection without raising Click, so the editor is reloaded here as
    ''' well.
    ''' </summary>
    Private Sub lvwMessages_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwMessages.KeyUp
        'catches selection changes made by keyboard
        UpdateForm()
    End Sub


    ''' <summary>
    ''' Writes the settings saved by the last Paste back into the message they came from, then
    ''' rebuilds the list and the form. Optimistic locking with a keyset cursor gives an updatable
    ''' recordset whose RecordCount is known. The row is found by mUndo.ID, not by the message now
    ''' on screen.
    ''' </summary>
    Private Sub cmdMSGUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMSGUndo.Click
        Dim lconn As New ADODB.Recordset
        Dim sSQL As String = ""

        'undo - take mundo and write it to the database
        'be smart and check to see if ID is found first
        lconn.LockType = ADODB.LockTypeEnum.adLockOptimistic
        lconn.CursorType = ADODB.CursorTypeEnum.adOpenKeyset
        sSQL = "SELECT * FROM Messages WHERE ID = " & mUndo.ID
        lconn.Open(sSQL, goDBConnection)
        If lconn.RecordCount = 0 Then
        End If
        'update each field
        lconn.Fields("Active").Value = IIf(mUndo.Active, "Y", "N")
        lconn.Fields("Deft").Value = IIf(mUndo.IsDefault, "Y", "N")
        lconn.Fields("Title").Value = mUndo.Title
        lconn.Fields("Message").Value = mUndo.Message
        lconn.Fields("Font").Value = mUndo.Font
        lconn.Fields("Style").Value = mUndo.Style
        lconn.Fields("Size").Value = mUndo.Size
        lconn.Fields("Align").Value = mUndo.Alignment
        lconn.Fields("Ink").Value = mUndo.Ink
        lconn.Fields("Paper").Value = mUndo.Paper
        lconn.Fields("StartDate").Value = mUndo.StartDate
        lconn.Fields("StartTime").Value = mUndo.StartTime
        lconn.Fields("EndNever").Value = IIf(mUndo.EndNever, "Y", "N")
        lconn.Fields("EndDate").Value = mUndo.EndDate
        lconn.Fields("EndTime").Value = mUndo.EndTime
        lconn.Fields("Days").Value = mUndo.Days
        lconn.Fields("DisplayType").Value = mUndo.DisplayType
        lconn.Fields("DisplayScroll").Value = mUndo.DisplayScroll
        lconn.Fields("ScrollSpeed").Value = mUndo.Speed
        lconn.Fields("DisplayFor").Value = mUndo.DisplayFor
        lconn.Fields("Interval").Value = mUndo.Interval
        ' Update saves all the field assignments above in one write. They include Align and
        ' ScrollSpeed, which the Clear SQL does not touch.
        lconn.Update()

        lconn.Close()
        lconn = Nothing
        ' LoadMessageList rebuilds the list, so the restored row must be reselected by its ID plus
        ' "M" key before UpdateForm can show it.
        LoadMessageList()                'this enters mUndo back into the listview
        lvwMessages.Items(mUndo.ID & "M").Selected = True 'select the item again
        UpdateForm()                     'click simply updates the form - that is what is needed
        ' Undo goes back one step only: the saved copy is dropped and the button is disabled until
        ' the next Paste.
        mUndo = Nothing
        cmdMSGUndo.Enabled = False

    End Sub

    ''' <summary>
    ''' Empties both the clipboard and the undo copy, disables Paste and Undo, and unticks the
    ''' auto-clear option.
    ''' </summary>
    Private Sub cmdMSGClearCB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMSGClearCB.Click                   'clears both the clipboard and the undo copy
        mClip = Nothing
        mUndo = Nothing
        cmdMsgPaste.Enabled = False
        chkMSGClearCb.Checked = False
        cmdMSGUndo.Enabled = False
    End Sub
#End Region

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'implements the WEB and local help

        Dim sHelp As String = ""

        If IsConnectionAvailable(gsHelpLink) Then
            sHelp = gsHelpLink
        Else        'try offline
            sHelp = My.Application.Info.DirectoryPath & "\help\index.html"
            If FileExists(sHelp) = False Then
                sHelp = ""
            End If
        End If

        If sHelp = "" Then Exit Sub
        Process.Start(sHelp)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Stores "Y" or "N" for never-ending, but only when a message is loaded.
    ''' </summary>
    Private Sub chkMsgNever_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgNever.CheckedChanged
        If txtMsgID.Text <> "" Then UpdateMessage("EndNever", IIf(chkMsgNever.Checked, "Y", "N"), Val(txtMsgID.Text), "S")
    End Sub

    Private Sub cboAlign_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAlign.TextChanged
        If txtMsgID.Text <> "" Then UpdateMessage("Align", cboAlign.Text, Val(txtMsgID.Text), "S")
    End Sub
    Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click

        ApplyDefaults()

    End Sub

    ''' <summary>
    ''' Each weekday checkbox passes its change to DaysChanged.
    ''' </summary>
    Private Sub chkMsgMon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgMon.CheckedChanged

        DaysChanged()

    End Sub

    Private Sub chkMsgTue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgTue.CheckedChanged

        DaysChanged()

    End Sub

    Private Sub chkMsgWed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgWed.CheckedChanged

        DaysChanged()

    End Sub

    Private Sub chkMsgThu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgThu.CheckedChanged

        DaysChanged()

    End Sub

    Private Sub chkMsgFri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgFri.CheckedChanged

        DaysChanged()

    End Sub

    Private Sub chkMsgSat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgSat.CheckedChanged

        DaysChanged()

    End Sub

    Private Sub chkMsgSun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMsgSun.CheckedChanged

        DaysChanged()

    End Sub

    ''' <summary>
    ''' Acts only when the type really changes, comparing without regard to case, so choosing the
    ''' same type again neither redraws the panels nor writes to the row. All three panels share
    ''' position (9, 45), and only the one for the chosen type is made visible. Any type other than
    ''' IMAGE and PDF gets the text-message panel. MsgTy is stored in upper case.
    ''' </summary>
    Private Sub cboMsgType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMsgType.SelectedIndexChanged

        Dim sNewMsgTy As String = cboMsgType.Text.ToUpper

        If msOldMsgTy.ToUpper <> sNewMsgTy Then
            'changed to some other message type
            pnlImgParams.Visible = False
            pnlMsgParams.Visible = False
            pnlPDFParams.Visible = False

            'setup for the new selection
            Select Case sNewMsgTy
                Case "IMAGE"
                    pnlImgParams.Location = New Point(9, 45)
                    pnlImgParams.Visible = True
                Case "PDF"
                    pnlPDFParams.Location = New Point(9, 45)
                    pnlPDFParams.Visible = True
                Case Else
                    pnlMsgParams.Location = New Point(9, 45)
                    pnlMsgParams.Visible = True
            End Select

            UpdateMessage("MsgTy", sNewMsgTy, Val(txtMsgID.Text), "S")
            msOldMsgTy = cboMsgType.Text
        End If

    End Sub

    Private Sub txtImgFn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImgFn.LostFocus

        ' Concatenating with "" and taking Val turns empty or non-numeric text into 0. The check
        ' below then skips the write.
        Dim lMSGID As Long = Val("" & txtMsgID.Text)

        ' The first letter of the type, "I" for image, decides whether the file name belongs to
        ' this message.
        If lMSGID > 0& And cboMsgType.Text.Substring(0, 1) = "I" Then UpdateMessage("Filename", txtImgFn.Text, lMSGID, "S")
        'don't update other types with the image file - what nonsense that would generate!

    End Sub

    Private Sub txtPDFFn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPDFFn.LostFocus

        Dim lMSGID As Long = Val("" & txtMsgID.Text)

        ' Same rule as the image box, but only for a type starting with "P".
        If lMSGID > 0& And cboMsgType.Text.Substring(0, 1) = "P" Then UpdateMessage("Filename", txtPDFFn.Text, lMSGID, "S")
        'don't update other types with the PDF file - what nonsense that would generate!

    End Sub

    ''' <summary>
    ''' Lets the user pick an image file, starting in the application folder. Cancel leaves the name
    ''' unchanged. A picked name is saved only when a message is loaded.
    ''' </summary>
    Private Sub cmdImgBrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImgBrw.Click

        Dim lMSGID As Long = Val("" & txtMsgID.Text)
        Dim sTemp As String = txtImgFn.Text

        ofdImages.InitialDirectory = My.Application.Info.DirectoryPath  'start with application folder
        If ofdImages.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ofdImages.FileName <> "" Then
            txtImgFn.Text = ofdImages.FileName
            If lMSGID > 0& Then UpdateMessage("Filename", txtImgFn.Text, lMSGID, "S")
        End If

    End Sub

    ''' <summary>
    ''' Same as the image browser, but it fills the PDF file name and uses the PDF dialog.
    ''' </summary>
    Private Sub cmdPDFBrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDFBrw.Click

        Dim lMSGID As Long = Val("" & txtMsgID.Text)
        Dim sTemp As String = txtPDFFn.Text

        ofdPDFs.InitialDirectory = My.Application.Info.DirectoryPath    'start with application folder
        If ofdPDFs.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ofdPDFs.FileName <> "" Then
            txtPDFFn.Text = ofdPDFs.FileName
            If lMSGID > 0& Then UpdateMessage("Filename", txtPDFFn.Text, lMSGID, "S")
        End If

    End Sub

    ''' <summary>
    ''' A specific date and time turns off the repeat settings: the end date and time, never-ending,
    ''' the day boxes and the interval. The choice is stored as "Y" or "N" in SpecificDtTm.
    ''' </summary>
    Private Sub chkSpecific_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecific.CheckedChanged

        Dim sTemp As String = "N"           'defalt not checked
        Dim lMsgID As Long = Val("" & txtMsgID.Text)

        If chkSpecific.Checked Then
            'disable several fields
            dtpMsgStopDt.Enabled = False
            chkMsgNever.Enabled = False
            dtpMsgStopTm.Enabled = False
            grpDays.Enabled = False
            nudMsgInterval.Enabled = False
            sTemp = "Y"
        Else
            'enable several fields
            dtpMsgStopDt.Enabled = True
            chkMsgNever.Enabled = True
            dtpMsgStopTm.Enabled = True
            grpDays.Enabled = True
            nudMsgInterval.Enabled = True
            sTemp = "N"
        End If

        UpdateMessage("SpecificDtTm", sTemp, lMsgID, "S")

    End Sub

End Class
