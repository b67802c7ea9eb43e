' Loads and saves the program's display settings through the INI file named by gsIniFile. Each
' Refresh button reads one group of keys with RdINI into the form's controls, and each Save button
' writes the same keys back with WrINI, so a saved value comes back on the next refresh. The
' General, Organisation, Date and Date2 sections are loaded; only General and Organisation have a
' save here. The General Flash key holds two comma-separated numbers, and only the first one is
' edited on this form.
Partial Public Class frmGeneral
    Inherits System.Windows.Forms.Form

    Private Sub ShowToolTip(ByRef oControl As Control)
    End Sub
    Private Sub btnGENRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGENRefresh.Click
        Dim sTemp As String = ""

        ' Get the Setting(s)
        Me.cboGENFont.Text = RdINI("General", "Font", gsIniFile)
        Me.cboGENInk.Text = RdINI("General", "Ink", gsIniFile)
        Me.cboGENPaper.Text = RdINI("General", "Paper", gsIniFile)
        sTemp = RdINI("General", "Size", gsIniFile)

        ' A blank Size leaves both size spinners at their current values.
        If sTemp <> "" Then
            Dim vTemp() As String = Split(sTemp, ",")
            ' Trim lets a space follow the comma, so "800, 600" gives width 800 and height 600.
            Me.nudGENWsWidth.Value = CInt(Trim(vTemp(0)))
            Me.nudGENWsHeight.Value = CInt(Trim(vTemp(1)))
        End If
        Me.txtGENDaysOfWeek.Text = RdINI("General", "Days", gsIniFile)
        Me.txtGENAMIndicator.Text = RdINI("General", "Am", gsIniFile)
        Me.txtGENPMIndicator.Text = RdINI("General", "Pm", gsIniFile)
        Me.cboGENTimeFormat.Text = RdINI("General", "Time-Format", gsIniFile)
        Me.txtGENTimeSeparater.Text = RdINI("General", "Time-Separator", gsIniFile)
        ' Val reads only the leading number, and a blank value gives 0.
        Me.nudGENNextTimeDelay.Value = Val(RdINI("General", "Show-Next-Time", gsIniFile))
        ' Val stops at the comma of Flash, so "5,3" shows 5, the seconds part.
        Me.nudGENFlashTime.Value = Val(RdINI("General", "Flash", gsIniFile))
        Me.chkShowDefMsg.Checked = INI_Yes("General", "Show-Default-Message", gsIniFile)

    End Sub
    Private Sub btnORGRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnORGRefresh.Click

        Me.txtORGName.Text = RdINI("Organisation", "Name", gsIniFile)
        Me.txtORGTitle.Text = RdINI("Organisation", "Title", gsIniFile)

    End Sub
    Private Sub btnDTRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDTRefresh.Click

        Me.cboDTType.Text = RdINI("Date", "Date", gsIniFile)
        Me.txtDTFormat.Text = RdINI("Date", "Format", gsIniFile)
        Me.cboDTFont.Text = RdINI("Date", "Font", gsIniFile)
        ' The stored size is shown as a whole number within the control's range; a blank one reads
        ' as 0.
        Me.nudDTSize.Value = CInt(Val(RdINI("Date", "Size", gsIniFile)))
        Me.cboDTStyle.Text = RdINI("Date", "Style", gsIniFile)
        Me.cboDTPaper.Text = RdINI("Date", "Paper", gsIniFile)
        Me.cboDTInk.Text = RdINI("Date", "Ink", gsIniFile)
        '------------------------------
        Me.cboDT2Type.Text = RdINI("Date2", "Date", gsIniFile)
        ' Date2 uses the same seven keys as Date and fills a parallel set of controls.
        Me.txtDT2Format.Text = RdINI("Date2", "Format", gsIniFile)
        Me.cboDT2Font.Text = RdINI("Date2", "Font", gsIniFile)
        Me.nudDT2Size.Value = CInt(Val(RdINI("Date2", "Size", gsIniFile)))
        Me.cboDT2Style.Text = RdINI("Date2", "Style", gsIniFile)
        Me.cboDT2Paper.Text = RdINI("Date2", "Paper", gsIniFile)
        Me.cboDT2Ink.Text = RdINI("Date2", "Ink", gsIniFile)

    End Sub
    Private Sub btnORGSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnORGSave.Click

        WrINI("Organisation", "Name", Me.txtORGName.Text, gsIniFile)
        WrINI("Organisation", "Title", Me.txtORGTitle.Text, gsIniFile)

    End Sub
    Private Sub btnGENSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGENSave.Click

        Dim sTemp As String = ""

        WrINI("General", "Font", Me.cboGENFont.Text, gsIniFile)
        WrINI("General", "Ink", Me.cboGENInk.Text, gsIniFile)
        WrINI("General", "Paper", Me.cboGENPaper.Text, gsIniFile)
        ' Size is written as "width,height", for example "800,600", which is the form the refresh
        ' handler splits.
        sTemp = Me.nudGENWsWidth.Value & "," & Me.nudGENWsHeight.Value
        WrINI("General", "Size", sTemp, gsIniFile)
        WrINI("General", "Days", Me.txtGENDaysOfWeek.Text, gsIniFile)
        WrINI("General", "Am", Me.txtGENAMIndicator.Text, gsIniFile)
        WrINI("General", "Pm", Me.txtGENPMIndicator.Text, gsIniFile)
        WrINI("General", "Time-Format", Me.cboGENTimeFormat.Text, gsIniFile)
        WrINI("General", "Time-Separator", Me.txtGENTimeSeparater.Text, gsIniFile)
        WrINI("General", "Show-Next-Time", Me.nudGENNextTimeDelay.Value, gsIniFile)
        ' The seconds replace the number before the comma of "seconds,speed"; the speed stays.
        sTemp = RdINI("General", "Flash", gsIniFile)
        ' With a stored "5,3" and 7 seconds, InStr finds the comma at 2 and Mid gives ",3", so
        ' "7,3" is written. A value with no comma or a blank value gives an empty Mid, so just "7"
        ' is written.
        WrINI("General", "Flash", Me.nudGENFlashTime.Value & Mid(sTemp, InStr(sTemp & ",", ",")), gsIniFile)
        ' The checkbox is stored as the text Yes or No.
        WrINI("General", "Show-Default-Message", IIf(Me.chkShowDefMsg.Checked, "Yes", "No"), gsIniFile)

    End Sub

End Class
