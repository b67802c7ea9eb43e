' Loads one row of the Messages table into the form's editing controls and writes each edited
' value back to that row as it changes. Load opens the shared goDBConnection, fills the colour,
' font and alignment lists, loads the message list and shows the first item through UpdateForm,
' while FormClosing closes and clears that connection. UpdateForm copies the row's columns into
' the controls, then runs PanelScroll, ScrollSpeed and ShowPreview so the enabled states and the
' preview match what was loaded. Most edit handlers save one column through UpdateMessage, keyed
' by the ID held in txtMsgID, and skip the save while that box is empty.
Imports ADODB
Partial Public Class frmMessages
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A list item must be selected before this runs, since SelectedItems.Item(0) throws when
    ''' nothing is selected; the message ID is read from the item's third subitem.
    ''' </summary>
    Private Sub UpdateForm()
        Dim lstItm As ListViewItem
        Dim lngClkId As Long = 0
        Dim rsTmp As ADODB.Recordset
        Dim sMsgTxt As String
        Dim sMTy As String
        lstItm = lvwMessages.SelectedItems.Item(0)
        lngClkId = lstItm.SubItems(2).Text

        ' Now populate the form with the recordset for the selected event
        rsTmp = New ADODB.Recordset
        rsTmp.LockType = LockTypeEnum.adLockPessimistic
        rsTmp.CursorType = CursorTypeEnum.adOpenStatic
        ' The lookup is by ID, so at most one row is expected; if none matches, the block under
        ' Not .EOF is skipped and those controls keep their earlier values.
        rsTmp = goDBConnection.Execute("SELECT * FROM Messages WHERE ID = " & lngClkId)

        With rsTmp
            If Not .EOF Then
                ' txtMsgID is filled first, so every control set after this fires its change
                ' handler with an ID present and writes the loaded value back to the row, e.g. a
                ' null StartDate shown as Now is saved as Now.
                txtMsgID.Text = .Fields("ID").Value
                ' Prefixing "" turns DBNull into an empty string, so a null flag reads as
                ' unchecked; only an exact "Y" counts here, while SpecificDtTm below is
                ' upper-cased first.
                chkMSGActive.Checked = IIf(("" & .Fields("Active").Value = "Y"), True, False)
                txtMsgTitle.Text = "" & .Fields("Title").Value
                chkDefault.Checked = IIf("" & .Fields("Deft").Value = "Y", True, False)
                sMTy = "" & .Fields("MsgTy").Value
                ' The stored type is mapped case-insensitively onto one of three labels, e.g.
                ' "image" becomes "Image"; anything else, including empty or null, becomes
                ' "Message". The label is kept in msOldMsgTy.
                Select Case sMTy.ToUpper
                    Case "IMAGE"
                        msOldMsgTy = "Image"
                    Case "PDF"
                        msOldMsgTy = "PDF"
                    Case Else
                        msOldMsgTy = "Message"
                End Select
                cboMsgType.Text = msOldMsgTy
                ' All three parameter panels are hidden first and then only the matching one is
                ' moved to (9, 45) and shown, so they share one spot and just one is visible.
                pnlImgParams.Visible = False
                pnlMsgParams.Visible = False
                pnlPDFParams.Visible = False
                Select Case msOldMsgTy.ToUpper
                    Case "IMAGE"
                        txtImgFn.Text = "" & .Fields("Filename").Value
                        pnlImgParams.Location = New System.Drawing.Point(9, 45)
                        pnlImgParams.Visible = True
                    Case "PDF"
                        txtPDFFn.Text = "" & .Fields("Filename").Value
                        pnlPDFParams.Location = New System.Drawing.Point(9, 45)
                        pnlPDFParams.Visible = True
                    Case Else     ' MESSAGE
                        pnlMsgParams.Location = New System.Drawing.Point(9, 45)
                        pnlMsgParams.Visible = True
                End Select
                sMsgTxt = "" & .Fields("Message").Value
                ' Backticks in the stored text are shown as double quotes, e.g. stored `Hi`
                ' appears as "Hi".
                sMsgTxt = sMsgTxt.Replace("`", Chr(34))
                txtMsg.Text = sMsgTxt
                lblCount.Text = MsgSize()
                cboMsgPaper.Text = "" & .Fields("Paper").Value
                cboMsgInk.Text = "" & .Fields("Ink").Value
                cboMSGFont.Text = "" & .Fields("Font").Value
                cboMsgStyle.Text = "" & .Fields("Style").Value
                nudMsgSize.Value = .Fields("Size").Value
                cboAlign.Text = "" & .Fields("Align").Value
                chkSpecific.Checked = IIf(("" & .Fields("SpecificDtTm").Value).ToUpper = "Y", True, False)
                ' A null date or time falls back to the current moment rather than leaving the
                ' picker at its old value.
                dtpMsgStartDt.Value = IIf(.Fields("StartDate").Value Is DBNull.Value, Now(), .Fields("StartDate").Value)
                dtpMsgStartTm.Value = IIf(.Fields("StartTime").Value Is DBNull.Value, Now(), .Fields("StartTime").Value)
                chkMsgNever.Checked = IIf("" & .Fields("EndNever").Value = "Y", True, False)
                dtpMsgStopDt.Value = IIf(.Fields("EndDate").Value Is DBNull.Value, Now(), .Fields("EndDate").Value)
                dtpMsgStopTm.Value = IIf(.Fields("EndTime").Value Is DBNull.Value, Now(), .Fields("EndTime").Value)
                SetDays("" & .Fields("Days").Value)
                ' A Deft value of "-" makes ApplyDefaults run after all fields are loaded, so
                ' whatever it sets takes precedence over the values just read.
                If ("" & .Fields("Deft").Value) = "-" Then
                    ApplyDefaults()
                End If
                ' An empty alignment falls back to MiddleCenter, one of the nine entries added in
                ' Load.
                If (cboAlign.Text = "") Then
                    cboAlign.Text = "MiddleCenter"
                End If
            End If
            ' Any DisplayType other than "P", null included, selects full screen; the scroll box
            ' cleared there is then set again from DisplayScroll just below.
            If "" & .Fields("DisplayType").Value = "P" Then
                optMsgPanel.Checked = True
            Else
                optMsgFullScr.Checked = True
                chkMsgPanelScroll.Checked = False
                cboAlign.Enabled = True
            End If
            chkMsgPanelScroll.Checked = IIf("" & .Fields("DisplayScroll").Value = "Y", True, False)
            ' Val turns empty or non-numeric text into 0.
            nudScrollSpeed.Value = Val("" & .Fields("ScrollSpeed").Value)
            nudMsgDispFor.Value = .Fields("DisplayFor").Value
            nudMsgInterval.Value = .Fields("Interval").Value

            Call .Close()
        End With

        rsTmp = Nothing
        ' These run after every value is loaded so the enabled states and preview reflect the new
        ' row.
        PanelScroll()
        ScrollSpeed()
        ShowPreview()
    End Sub

    ''' <summary>
    ''' Builds a one-column UPDATE whose value travels as a positional ? parameter, while the column
    ''' name and ID are joined into the SQL text, so sField must be a real column name. Date values
    ''' from the pickers arrive as text and are parsed back by CDate; text that is not a date is
    ''' stored as a string instead.
    ''' </summary>
    Private Sub UpdateMessage(ByVal sField As String, ByVal sValue As String, ByVal lMsgID As Long, Optional ByVal sDataType As String = "S")
        ' Update the database 
        ' SDataType S=string, D=Date/Time, N=number
        Dim sSql As String = ""
        Dim cmd As New ADODB.Command
        Dim prm As ADODB.Parameter

        Select Case sDataType
            Case "D"
                If IsDate(sValue) Then
                    prm = cmd.CreateParameter("pVal", DataTypeEnum.adDate, ParameterDirectionEnum.adParamInput, , CDate(sValue))
                Else
                    ' The size is at least 1 so that an empty string still gets a non-zero length
                    ' for the variable-width parameter.
                    prm = cmd.CreateParameter("pVal", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(sValue)), "" & sValue)
                End If
            Case "N"
                ' Val keeps only a leading number, e.g. "12abc" gives 12 and "" gives 0.
                prm = cmd.CreateParameter("pVal", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, , Val(sValue))
            Case Else
                prm = cmd.CreateParameter("pVal", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(sValue)), "" & sValue)
        End Select

        sSql = "UPDATE Messages SET Messages." & sField & " = ? WHERE ID = " & lMsgID
        cmd.ActiveConnection = goDBConnection
        cmd.CommandText = sSql
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.Parameters.Append(prm)
        cmd.Execute()
    End Sub

    Private Sub PanelScroll()
        ' Panel mode disables alignment and enables the scroll option; full screen does the
        ' reverse, and ScrollSpeed then follows the result.
        cboAlign.Enabled = Not optMsgPanel.Checked
        chkMsgPanelScroll.Enabled = optMsgPanel.Checked
        ScrollSpeed()
    End Sub

    Private Sub ScrollSpeed()
        ' Speed is editable only when scrolling is both checked and enabled, so a full-screen
        ' message never gets an active speed control even if DisplayScroll is "Y".
        nudScrollSpeed.Enabled = chkMsgPanelScroll.Checked And chkMsgPanelScroll.Enabled
        lblScrollSpeed.Enabled = nudScrollSpeed.Enabled
    End Sub

    ''' <summary>
    ''' Digits map 0 to Sunday through 6 to Saturday, e.g. "135" checks Monday, Wednesday and
    ''' Friday; other characters are ignored and an empty list clears every day.
    ''' </summary>
    Private Sub SetDays(ByVal sDayList As String)
        chkMsgMon.Checked = sDayList.Contains("1")
        chkMsgTue.Checked = sDayList.Contains("2")
        chkMsgWed.Checked = sDayList.Contains("3")
        chkMsgThu.Checked = sDayList.Contains("4")
        chkMsgFri.Checked = sDayList.Contains("5")
        chkMsgSat.Checked = sDayList.Contains("6")
        chkMsgSun.Checked = sDayList.Contains("0")
    End Sub

    ''' <summary>
    ''' Clears the default flag on every other row so that the given ID stays the only default; the
    ''' caller saves this row's own "Y" first, and CInt throws if the ID is not numeric.
    ''' </summary>
    Private Sub SetMsg2Default(ByVal sMsgID As String)
        ' Clear the default flag from any other messages.
        Dim sSql As String = "UPDATE Messages SET Messages.Deft = 'N' WHERE (((Messages.id)<>?) AND ((Messages.Deft)='Y'))"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = goDBConnection
        cmd.CommandText = sSql
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.Parameters.Append(cmd.CreateParameter("pID", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, , CInt(sMsgID)))
        cmd.Execute()
    End Sub

    Private Sub ShowPreview()
        Dim sFontNam As String = ""
        Dim fFontSiz As Single = 10
        Dim eFontStl As System.Drawing.FontStyle = FontStyle.Regular

        ' With Resume Next, a failing colour lookup or font creation skips just that statement, so
        ' the preview can end up only partly updated.
        On Error Resume Next
        lblPreview.Text = txtMsg.Text
        lblPreview.BackColor = GetColourValue(cboMsgPaper.Text)
        lblPreview.ForeColor = GetColourValue(cboMsgInk.Text)

        If (cboMSGFont.Text) <> "" Then
            sFontNam = cboMSGFont.Text
        Else
            sFontNam = "Times New Roman"
        End If

        ' A size below 1 keeps the 10-point fallback, and an empty font name uses Times New Roman.
        If (nudMsgSize.Value >= 1) Then fFontSiz = Convert.ToSingle(nudMsgSize.Value)

        If (cboMsgStyle.Text) <> "" Then
            eFontStl = GetFontStyle(cboMsgStyle.Text)
        End If

        lblPreview.Font = New Font(sFontNam, fFontSiz, eFontStl)
    End Sub

    Private Sub frmMessages_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The connection is shared through goDBConnection, so nothing may use it after the form
        ' closes until Load opens a new one.
        goDBConnection.Close()
        goDBConnection = Nothing
    End Sub

    Private Sub frmMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened before any list is loaded, and the combo boxes are filled
        ' before UpdateForm so the loaded text matches their entries.
        ttA.Active = gbShowToolTips
        goDBConnection = New Connection
        goDBConnection.ConnectionString = gsDBCString
        goDBConnection.Open()
        Call ColorsToComboBox(cboMsgPaper)
        Call ColorsToComboBox(cboMsgInk)
        Call FontsToComboBox(cboMSGFont)

        ' weak hard-coding of enums because of legacy string values from older SMS (now obsolete!!!)
        cboAlign.Items.Add("BottomLeft") ' equates to "AceItemAlign.aceAlignBottomLeft"
        cboAlign.Items.Add("BottomCenter") ' equates to "AceItemAlign.aceAlignBottomCenter"
        cboAlign.Items.Add("BottomRight") ' equates to "AceItemAlign.aceAlignBottomRight"
        cboAlign.Items.Add("MiddleLeft") ' equates to "AceItemAlign.aceAlignMiddleLeft"
        cboAlign.Items.Add("MiddleCenter") ' equates to "AceItemAlign.aceAlignMiddleCenter"
        cboAlign.Items.Add("MiddleRight") ' equates to "AceItemAlign.aceAlignMiddleRight"
        cboAlign.Items.Add("TopLeft") ' equates to "AceItemAlign.aceAlignTopLeft"
        cboAlign.Items.Add("TopCenter") ' equates to "AceItemAlign.aceAlignTopCenter"
        cboAlign.Items.Add("TopRight") ' equates to "AceItemAlign.aceAlignTopRight"

        LoadMessageList()
        If lvwMessages.Items.Count > 0 Then
            ' The first item is selected before UpdateForm is called because UpdateForm reads the
            ' selected item.
            lvwMessages.Items.Item(0).Selected = True
            UpdateForm()
        End If

        ' Makes the first four characters of the label a link to gsHelpLink.
        lblHelp.Links.Add(0, 4, gsHelpLink)
    End Sub

    Private Sub cboMSGFont_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMSGFont.TextChanged
        ' The preview is redrawn only for a non-empty font, but the value is saved whenever an ID
        ' is shown, even when empty.
        If Len(cboMSGFont.Text) > 0 Then ShowPreview()
        If txtMsgID.Text <> "" Then
            Call UpdateMessage("Font", cboMSGFont.Text, Val(txtMsgID.Text), "S")
        End If
    End Sub

    Private Sub cboMsgStyle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMsgStyle.TextChanged
        If Len(cboMsgStyle.Text) > 0 Then ShowPreview()
        If txtMsgID.Text <> "" Then
            Call UpdateMessage("Style", cboMsgStyle.Text, Val(txtMsgID.Text))
        End If
    End Sub

    Private Sub chkMSGActive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMSGActive.CheckedChanged
        Dim sYn As String = "N"
        If chkMSGActive.Checked Then
            sYn = "Y"
        End If
        If txtMsgID.Text <> "" Then
            Call UpdateMessage("Active", sYn, Val(txtMsgID.Text))
            ' List items are looked up by key, the message ID followed by "M", so the list must
            ' have been built with those keys.
            lvwMessages.Items(txtMsgID.Text & "M").Checked = chkMSGActive.Checked
        End If
    End Sub

    ''' <summary>
    ''' The title is saved when the box loses focus rather than on each keystroke, and the list text
    ''' is synced to match.
    ''' </summary>
    Private Sub txtMsgTitle_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMsgTitle.LostFocus
        If txtMsgID.Text <> "" Then
            Call UpdateMessage("Title", txtMsgTitle.Text, Val(txtMsgID.Text))
            lvwMessages.Items(txtMsgID.Text & "M").Text = txtMsgTitle.Text
        End If
    End Sub

    Private Sub chkDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDefault.CheckedChanged
        Dim sYn As String = "N"
        If chkDefault.Checked Then
            sYn = "Y"
        End If
        If txtMsgID.Text = "" Then
        Else
            Call UpdateMessage("Deft", sYn, Val(txtMsgID.Text))
            ' Only when this row newly becomes the default are the current settings copied into
            ' mDefault and the other rows cleared; unchecking saves "N" but leaves mDefault
            ' untouched.
            If txtMsgID.Text <> mDefault.ID And sYn = "Y" Then
                mDefault.ID = txtMsgID.Text
                mDefault.Font = cboMSGFont.Text
                mDefault.Style = cboMsgStyle.Text
                mDefault.Size = nudMsgSize.Value
                mDefault.Alignment = cboAlign.Text
                mDefault.Ink = cboMsgInk.Text
                mDefault.Paper = cboMsgPaper.Text
                mDefault.StartDate = dtpMsgStartDt.Value
                mDefault.StartTime = dtpMsgStartTm.Value
                mDefault.EndNever = chkMsgNever.Checked
                mDefault.EndDate = dtpMsgStopDt.Value
                mDefault.EndTime = dtpMsgStopTm.Value
                mDefault.Days = GetDayString()
                mDefault.DisplayType = IIf(optMsgPanel.Checked, "P", "F")
                mDefault.DisplayScroll = IIf(chkMsgPanelScroll.Checked, "Y", "N")
                mDefault.Speed = nudScrollSpeed.Value
                mDefault.DisplayFor = nudMsgDispFor.Value
                mDefault.Interval = nudMsgInterval.Value
                SetMsg2Default(txtMsgID.Text)
            End If
        End If
    End Sub

    Private Sub optMsgPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMsgPanel.Click
        If txtMsgID.Text <> "" Then Call UpdateMessage("DisplayType", "P", Val(txtMsgID.Text))
    End Sub

    Private Sub optMsgFullScr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMsgFullScr.Click
        If txtMsgID.Text <> "" Then Call UpdateMessage("DisplayType", "F", Val(txtMsgID.Text))
        ' Full screen always allows alignment, whether or not an ID is shown.
        cboAlign.Enabled = True
    End Sub

    Private Sub dtpMsgStartDt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStartDt.LostFocus
        If txtMsgID.Text <> "" Then Call UpdateMessage("StartDate", dtpMsgStartDt.Value, Val(txtMsgID.Text), "D")
    End Sub

    ''' <summary>
    ''' The picker saves on both ValueChanged and LostFocus, so one edit can write the same value
    ''' twice; the same holds for the three pickers below.
    ''' </summary>
    Private Sub dtpMsgStartDt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStartDt.ValueChanged
        If txtMsgID.Text <> "" Then Call UpdateMessage("StartDate", dtpMsgStartDt.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub dtpMsgStartTm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStartTm.LostFocus
        If txtMsgID.Text <> "" Then Call UpdateMessage("StartTime", dtpMsgStartTm.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub dtpMsgStartTm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStartTm.ValueChanged
        If txtMsgID.Text <> "" Then Call UpdateMessage("StartTime", dtpMsgStartTm.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub dtpMsgStopDt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStopDt.LostFocus
        If txtMsgID.Text <> "" Then Call UpdateMessage("EndDate", dtpMsgStopDt.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub dtpMsgStopDt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStopDt.ValueChanged
        If txtMsgID.Text <> "" Then Call UpdateMessage("EndDate", dtpMsgStopDt.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub dtpMsgStopTm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStopTm.LostFocus
        If txtMsgID.Text <> "" Then Call UpdateMessage("EndTime", dtpMsgStopTm.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub dtpMsgStopTm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMsgStopTm.ValueChanged
        If txtMsgID.Text <> "" Then Call UpdateMessage("EndTime", dtpMsgStopTm.Value, Val(txtMsgID.Text), "D")
    End Sub

    Private Sub chkMsgNever_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtMsgID.Text <> "" Then Call UpdateMessage("EndNever", IIf(chkMsgNever.Checked, "Y", "N"), Val(txtMsgID.Text))
    End Sub

    Private Sub cmdMsgAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMsgAdd.Click
        Dim sSql As String = ""
        ' Add the new tag to the Database and to the List.
        sSql = "INSERT INTO Messages ( Active, Title, Deft, EndNever, Days ) VALUES ( 'Y', 'New Message', 'N', 'N', '' )"
        goDBConnection.Execute(sSql)
        LoadMessageList()
    End Sub

    Private Sub cmdMsgSetToNow_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        dtpMsgStartDt.Value = Now() : dtpMsgStartTm.Value = Now()
    End Sub

    Private Sub cmdMsgSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgSelAll.Click
        Dim sDayString As String = ""

        ' Checking the boxes saves nothing by itself, so the rebuilt day string is written once
        ' afterwards.
        chkMsgSun.Checked = True : chkMsgMon.Checked = True : chkMsgTue.Checked = True
        chkMsgWed.Checked = True : chkMsgThu.Checked = True : chkMsgFri.Checked = True
        chkMsgSat.Checked = True
        sDayString = GetDayString()

        If txtMsgID.Text <> "" Then Call UpdateMessage("Days", sDayString, Val(txtMsgID.Text))
    End Sub

    Private Sub cmdMsgDaysSwap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgDaysSwap.Click
        Dim sDayString As String = ""

        ' Each day is inverted, e.g. Monday and Friday become the other five days.
        chkMsgSun.Checked = Not chkMsgSun.Checked : chkMsgMon.Checked = Not chkMsgMon.Checked
        chkMsgTue.Checked = Not chkMsgTue.Checked : chkMsgWed.Checked = Not chkMsgWed.Checked
        chkMsgThu.Checked = Not chkMsgThu.Checked : chkMsgFri.Checked = Not chkMsgFri.Checked
        chkMsgSat.Checked = Not chkMsgSat.Checked
        sDayString = GetDayString()

        If txtMsgID.Text <> "" Then Call UpdateMessage("Days", sDayString, Val(txtMsgID.Text))
    End Sub

    Private Function MsgSize()
        ' Returns the character count with thousands grouping, e.g. 1234 characters shows as
        ' "1,234".
        MsgSize = Format(txtMsg.Text.Length, "#,0")
    End Function

End Class
