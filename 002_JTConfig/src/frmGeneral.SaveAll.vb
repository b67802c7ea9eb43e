' Writes the settings shown on this form to the configuration file named by gsIniFile, and opens
' help on request. The save handler copies each control into a key under the sections
' Organisation, General, Clock, Date, Date2 and Digital Clock. Combo and text box text is saved as
' typed, numeric up-down values are saved as their numbers, and check boxes are saved as "Yes" or
' "No". Keys are written one call at a time, so a failure partway through leaves the earlier keys
' already changed. The help handler depends on gsHelpLink, which frmInterface reads when it loads.
Partial Public Class frmGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is checked here: whatever the controls hold, blank text included, is written, and
    ''' the form stays open after saving.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim sTmp As String = ""
        'general setting
        WrINI("Organisation", "Name", txtORGName.Text, gsIniFile)
        WrINI("Organisation", "Title", txtORGTitle.Text, gsIniFile)
        WrINI("General", "Font", cboGENFont.Text, gsIniFile)
        WrINI("General", "Ink", cboGENInk.Text, gsIniFile)
        WrINI("General", "Paper", cboGENPaper.Text, gsIniFile)
        ' Width and height are joined into one "width,height" value; for example, 1024 and 768
        ' give "1024,768".
        sTmp = nudGENWsWidth.Value & "," & nudGENWsHeight.Value
        WrINI("General", "Size", sTmp, gsIniFile)
        WrINI("General", "Days", txtGENDaysOfWeek.Text, gsIniFile)
        WrINI("General", "Am", txtGENAMIndicator.Text, gsIniFile)
        WrINI("General", "Pm", txtGENPMIndicator.Text, gsIniFile)
        WrINI("General", "Time-Format", cboGENTimeFormat.Text, gsIniFile)
        WrINI("General", "Time-Separator", txtGENTimeSeparater.Text, gsIniFile)
        WrINI("General", "Show-Next-Time", nudGENNextTimeDelay.Value, gsIniFile)
        ' The seconds replace the number before the comma of "seconds,speed"; the speed stays.
        sTmp = RdINI("General", "Flash", gsIniFile)
        ' Adding a comma before the InStr search makes the search succeed even when the stored
        ' value has no comma. With a stored "5,3" and 10 seconds, InStr finds 2, Mid gives ",3"
        ' and "10,3" is written. With "5" or an empty value, Mid returns "" and only "10" is
        ' written, so no speed part is added.
        WrINI("General", "Flash", nudGENFlashTime.Value & Mid(sTmp, InStr(sTmp & ",", ",")), gsIniFile)
        ' A checked box is saved as the word Yes and an unchecked one as No, not True or False;
        ' every Show and Trail key below follows the same rule.
        WrINI("General", "Show-Default-Message", IIf(chkShowDefMsg.Checked = True, "Yes", "No"), gsIniFile)
        WrINI("General", "Show-Window-Title", IIf(chkShowWdwTitle.Checked = True, "Yes", "No"), gsIniFile)

        'clock setting
        WrINI("Clock", "Paper", cboACPaper.Text, gsIniFile)
        WrINI("Clock", "Picture", cboACPicture.Text, gsIniFile)
        sTmp = nudACCsWidth.Value & "," & nudACCsHeight.Value
        WrINI("Clock", "Size", sTmp, gsIniFile)
        WrINI("Clock", "Symbols", txtACSymbols.Text, gsIniFile)
        WrINI("Clock", "Symbols-Font", cboACSymFont.Text, gsIniFile)
        WrINI("Clock", "Symbols-Ink", cboACSymInk.Text, gsIniFile)
        WrINI("Clock", "Symbols-Size", txtACSymSize.Text, gsIniFile)

        WrINI("Clock", "Hand-Hr-Ink", cboACHrHandInk.Text, gsIniFile)
        WrINI("Clock", "Hand-Hr-Style", cboACHrHandStyle.Text, gsIniFile)
        WrINI("Clock", "Hand-Hr-Width", nudACHrHandWidth.Value, gsIniFile)
        WrINI("Clock", "Hand-Hr-Show", IIf(chkACHrHandShow.Checked = True, "Yes", "No"), gsIniFile)

        WrINI("Clock", "Hand-Min-Ink", cboACMnHandInk.Text, gsIniFile)
        WrINI("Clock", "Hand-Min-Style", cboACMnHandStyle.Text, gsIniFile)
        WrINI("Clock", "Hand-Min-Width", nudACMnHandWidth.Value, gsIniFile)
        WrINI("Clock", "Hand-Min-Show", IIf(chkACMnHandShow.Checked = True, "Yes", "No"), gsIniFile)

        WrINI("Clock", "Hand-Sec-Ink", cboACScHandInk.Text, gsIniFile)
        WrINI("Clock", "Hand-Sec-Style", cboACScHandStyle.Text, gsIniFile)
        WrINI("Clock", "Hand-Sec-Width", nudACScHandWidth.Value, gsIniFile)
        WrINI("Clock", "Hand-Sec-Show", IIf(chkACScHandShow.Checked = True, "Yes", "No"), gsIniFile)

        WrINI("Clock", "Centre-Ink", cboACCpInk.Text, gsIniFile)
        WrINI("Clock", "Centre-Style", cboACCpStyle.Text, gsIniFile)
        WrINI("Clock", "Centre-Radius", nudACCpRadius.Value, gsIniFile)
        WrINI("Clock", "Centre-Show", IIf(chkACCpShow.Checked = True, "Yes", "No"), gsIniFile)

        WrINI("Clock", "SecAtEnd-Ink", cboACCirSInk.Text, gsIniFile)
        WrINI("Clock", "SecAtEnd-Width", nudACCirSWidth.Value, gsIniFile)
        WrINI("Clock", "SecAtEnd-Length", nudACCirSLength.Value, gsIniFile)
        WrINI("Clock", "SecAtEnd-Trail", IIf(chkACCirSTrail.Checked = True, "Yes", "No"), gsIniFile)
        WrINI("Clock", "SecAtEnd-Show", IIf(chkACCirSShow.Checked = True, "Yes", "No"), gsIniFile)

        'date section
        WrINI("Date", "Date", cboDTType.Text, gsIniFile)
        WrINI("Date", "Format", txtDTFormat.Text, gsIniFile)
        WrINI("Date", "Font", cboDTFont.Text, gsIniFile)
        WrINI("Date", "Size", nudDTSize.Value, gsIniFile)
        WrINI("Date", "Style", cboDTStyle.Text, gsIniFile)
        WrINI("Date", "Paper", cboDTPaper.Text, gsIniFile)
        WrINI("Date", "Ink", cboDTInk.Text, gsIniFile)

        'date2 section
        WrINI("Date2", "Date", cboDT2Type.Text, gsIniFile)
        WrINI("Date2", "Format", txtDT2Format.Text, gsIniFile)
        WrINI("Date2", "Font", cboDT2Font.Text, gsIniFile)
        WrINI("Date2", "Size", nudDT2Size.Value, gsIniFile)
        WrINI("Date2", "Style", cboDT2Style.Text, gsIniFile)
        WrINI("Date2", "Paper", cboDT2Paper.Text, gsIniFile)
        WrINI("Date2", "Ink", cboDT2Ink.Text, gsIniFile)

        'digital clock
        WrINI("Digital Clock", "Show", IIf(chkDCShow.Checked = True, "Yes", "No"), gsIniFile)
        WrINI("Digital Clock", "Location", txtDCLocation.Text, gsIniFile)
        WrINI("Digital Clock", "Paper", cboDCPaper.Text, gsIniFile)
        WrINI("Digital Clock", "Ink", cboDCInk.Text, gsIniFile)
        WrINI("Digital Clock", "Font", cboDCFont.Text, gsIniFile)
        WrINI("Digital Clock", "Style", cboDCStyle.Text, gsIniFile)
        WrINI("Digital Clock", "Size", nudDCSize.Value, gsIniFile)
    End Sub

    ''' <summary>
    ''' Online help is used when IsConnectionAvailable accepts gsHelpLink; otherwise the handler
    ''' falls back to help\index.html beside the program. If that file is missing too, the click
    ''' does nothing and shows no message.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Dim sLink As String = ""
        If IsConnectionAvailable(gsHelpLink) Then
            sLink = gsHelpLink
        Else
            sLink = My.Application.Info.DirectoryPath & "\help\index.html"
            If Not FileExists(sLink) Then
                sLink = ""
            End If
        End If
        If sLink <> "" Then
            ' Process.Start hands the URL or HTML file to the shell, which opens it in whatever
            ' program is registered for it.
            System.Diagnostics.Process.Start(sLink)
        End If

    End Sub

End Class
