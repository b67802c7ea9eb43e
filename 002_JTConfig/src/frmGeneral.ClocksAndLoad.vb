' Loads and saves clock and date display settings for a configuration form, moving each value
' between a form control and a key in the INI file named by gsIniFile through RdINI and WrINI. The
' Load handler first fills the colour and font lists. It then reads the General, Organisation,
' Date, Date2, Clock and Digital Clock sections into their controls and lists the files found in
' the clock image folder. The two Refresh buttons reread the analogue or digital clock section
' from the file, and the Save buttons write the date, analogue or digital section back. Values
' round-trip in fixed text forms: check boxes as Yes or No, and sizes as a comma-joined
' width,height pair.
Imports System.IO


Partial Public Class frmGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the two date panels to sections Date and Date2 with identical key names, so only the
    ''' section tells the two apart; whatever text the combo boxes hold is stored as it stands.
    ''' </summary>
    Private Sub btnDTSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDTSave.Click
        ' Date
        WrINI("Date", "Date", cboDTType.Text, gsIniFile)
        WrINI("Date", "Format", txtDTFormat.Text, gsIniFile)
        WrINI("Date", "Font", cboDTFont.Text, gsIniFile)
        WrINI("Date", "Size", nudDTSize.Value, gsIniFile)
        WrINI("Date", "Style", cboDTStyle.Text, gsIniFile)
        WrINI("Date", "Paper", cboDTPaper.Text, gsIniFile)
        WrINI("Date", "Ink", cboDTInk.Text, gsIniFile)

        WrINI("Date2", "Date", cboDT2Type.Text, gsIniFile)
        WrINI("Date2", "Format", txtDT2Format.Text, gsIniFile)
        WrINI("Date2", "Font", cboDT2Font.Text, gsIniFile)
        WrINI("Date2", "Size", nudDT2Size.Value, gsIniFile)
        WrINI("Date2", "Style", cboDT2Style.Text, gsIniFile)
        WrINI("Date2", "Paper", cboDT2Paper.Text, gsIniFile)
        WrINI("Date2", "Ink", cboDT2Ink.Text, gsIniFile)
    End Sub

    ''' <summary>
    ''' Rereads the Clock section into the analogue clock controls, replacing any unsaved edits. The
    ''' steps match the Clock block in frmGeneral_Load, so a key renamed in one place must also
    ''' change there and in btnACSave_Click.
    ''' </summary>
    Private Sub btnACRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnACRefresh.Click
        ' Analogue Clock
        Dim Split As String()
        Dim sTmp As String = ""

        cboACPaper.Text = RdINI("Clock", "Paper", gsIniFile)
        cboACPicture.Text = RdINI("Clock", "Picture", gsIniFile)
        sTmp = RdINI("Clock", "Size", gsIniFile)
        ' Size is stored as width,height: for example "320, 240" splits into "320" and " 240", and
        ' Trim lets CInt read both. A blank entry leaves the current width and height as they are.
        If sTmp <> "" Then
            Split = Strings.Split(sTmp, ",")
            nudACCsWidth.Value = CInt(Trim(Split(0)))
            nudACCsHeight.Value = CInt(Trim(Split(1)))
        End If

        txtACSymbols.Text = RdINI("Clock", "Symbols", gsIniFile)
        cboACSymFont.Text = RdINI("Clock", "Symbols-Font", gsIniFile)
        cboACSymInk.Text = RdINI("Clock", "Symbols-Ink", gsIniFile)
        txtACSymSize.Text = RdINI("Clock", "Symbols-Size", gsIniFile)

        ' Hour-Hand
        cboACHrHandInk.Text = RdINI("Clock", "Hand-Hr-Ink", gsIniFile)
        cboACHrHandStyle.Text = RdINI("Clock", "Hand-Hr-Style", gsIniFile)
        ' Each NumericUpDown accepts only a value between its Minimum and Maximum; a stored number
        ' outside that range makes the assignment raise ArgumentOutOfRangeException.
        nudACHrHandWidth.Value = CInt(RdINI("Clock", "Hand-Hr-Width", gsIniFile))
        ' ToUpper makes the test case-insensitive, so Yes, YES or yes tick the box, and any other
        ' text, No or blank included, clears it.
        chkACHrHandShow.Checked = (RdINI("Clock", "Hand-Hr-Show", gsIniFile).ToUpper = "YES")

        ' Minute-Hand
        cboACMnHandInk.Text = RdINI("Clock", "Hand-Min-Ink", gsIniFile)
        cboACMnHandStyle.Text = RdINI("Clock", "Hand-Min-Style", gsIniFile)
        nudACMnHandWidth.Value = CInt(RdINI("Clock", "Hand-Min-Width", gsIniFile))
        chkACMnHandShow.Checked = (RdINI("Clock", "Hand-Min-Show", gsIniFile).ToUpper = "YES")

        ' Second-Hand
        cboACScHandInk.Text = RdINI("Clock", "Hand-Sec-Ink", gsIniFile)
        cboACScHandStyle.Text = RdINI("Clock", "Hand-Sec-Style", gsIniFile)
        nudACScHandWidth.Value = CInt(RdINI("Clock", "Hand-Sec-Width", gsIniFile))
        chkACScHandShow.Checked = (RdINI("Clock", "Hand-Sec-Show", gsIniFile).ToUpper = "YES")

        ' Centre-Point
        cboACCpInk.Text = RdINI("Clock", "Centre-Ink", gsIniFile)
        cboACCpStyle.Text = RdINI("Clock", "Centre-Style", gsIniFile)
        nudACCpRadius.Value = CInt(RdINI("Clock", "Centre-Radius", gsIniFile))
        chkACCpShow.Checked = (RdINI("Clock", "Centre-Show", gsIniFile).ToUpper = "YES")

        ' Circling Second
        cboACCirSInk.Text = RdINI("Clock", "SecAtEnd-Ink", gsIniFile)
        nudACCirSWidth.Value = CInt(RdINI("Clock", "SecAtEnd-Width", gsIniFile))
        nudACCirSLength.Value = CInt(RdINI("Clock", "SecAtEnd-Length", gsIniFile))
        chkACCirSTrail.Checked = (RdINI("Clock", "SecAtEnd-Trail", gsIniFile).ToUpper = "YES")
        chkACCirSShow.Checked = (RdINI("Clock", "SecAtEnd-Show", gsIniFile).ToUpper = "YES")
    End Sub

    ''' <summary>
    ''' Writes every analogue clock control to the Clock section under the keys that
    ''' btnACRefresh_Click and frmGeneral_Load read back, so all three lists of keys must stay in
    ''' step.
    ''' </summary>
    Private Sub btnACSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnACSave.Click
        ' Analogue Clock
        Dim sTmp As String = ""

        WrINI("Clock", "Paper", cboACPaper.Text, gsIniFile)
        WrINI("Clock", "Picture", cboACPicture.Text, gsIniFile)
        ' Joins width and height with a comma: 320 and 240 give "320,240", the form that the
        ' readers split apart again.
        sTmp = nudACCsWidth.Value & "," & nudACCsHeight.Value
        WrINI("Clock", "Size", sTmp, gsIniFile)
        WrINI("Clock", "Symbols", txtACSymbols.Text, gsIniFile)
        WrINI("Clock", "Symbols-Font", cboACSymFont.Text, gsIniFile)
        WrINI("Clock", "Symbols-Ink", cboACSymInk.Text, gsIniFile)
        WrINI("Clock", "Symbols-Size", txtACSymSize.Text, gsIniFile)

        ' Hour-Hand
        WrINI("Clock", "Hand-Hr-Ink", cboACHrHandInk.Text, gsIniFile)
        WrINI("Clock", "Hand-Hr-Style", cboACHrHandStyle.Text, gsIniFile)
        WrINI("Clock", "Hand-Hr-Width", nudACHrHandWidth.Value, gsIniFile)
        ' IIf turns each check box into the literal Yes or No, which the readers upper-case and
        ' compare with YES.
        WrINI("Clock", "Hand-Hr-Show", IIf(chkACHrHandShow.Checked, "Yes", "No"), gsIniFile)

        ' Minute-Hand
        WrINI("Clock", "Hand-Min-Ink", cboACMnHandInk.Text, gsIniFile)
        WrINI("Clock", "Hand-Min-Style", cboACMnHandStyle.Text, gsIniFile)
        WrINI("Clock", "Hand-Min-Width", nudACMnHandWidth.Value, gsIniFile)
        WrINI("Clock", "Hand-Min-Show", IIf(chkACMnHandShow.Checked, "Yes", "No"), gsIniFile)

        ' Second-Hand
        WrINI("Clock", "Hand-Sec-Ink", cboACScHandInk.Text, gsIniFile)
        WrINI("Clock", "Hand-Sec-Style", cboACScHandStyle.Text, gsIniFile)
        WrINI("Clock", "Hand-Sec-Width", nudACScHandWidth.Value, gsIniFile)
        WrINI("Clock", "Hand-Sec-Show", IIf(chkACScHandShow.Checked, "Yes", "No"), gsIniFile)

        ' Centre-Point
        WrINI("Clock", "Centre-Ink", cboACCpInk.Text, gsIniFile)
        WrINI("Clock", "Centre-Style", cboACCpStyle.Text, gsIniFile)
        WrINI("Clock", "Centre-Radius", nudACCpRadius.Value, gsIniFile)
        WrINI("Clock", "Centre-Show", IIf(chkACCpShow.Checked, "Yes", "No"), gsIniFile)

        ' Circling Second
        WrINI("Clock", "SecAtEnd-Ink", cboACCirSInk.Text, gsIniFile)
        WrINI("Clock", "SecAtEnd-Width", nudACCirSWidth.Value, gsIniFile)
        WrINI("Clock", "SecAtEnd-Length", nudACCirSLength.Value, gsIniFile)
        WrINI("Clock", "SecAtEnd-Trail", IIf(chkACCirSTrail.Checked, "Yes", "No"), gsIniFile)
        WrINI("Clock", "SecAtEnd-Show", IIf(chkACCirSShow.Checked, "Yes", "No"), gsIniFile)

    End Sub

    ''' <summary>
    ''' Rereads the Digital Clock section with the same steps as frmGeneral_Load, dropping any
    ''' unsaved edits on this panel.
    ''' </summary>
    Private Sub btnDCRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDCRefresh.Click
        ' Digital Clock
        chkDCShow.Checked = (RdINI("Digital Clock", "Show", gsIniFile).ToUpper = "YES")
        txtDCLocation.Text = RdINI("Digital Clock", "Location", gsIniFile)
        cboDCPaper.Text = RdINI("Digital Clock", "Paper", gsIniFile)
        cboDCInk.Text = RdINI("Digital Clock", "Ink", gsIniFile)
        cboDCFont.Text = RdINI("Digital Clock", "Font", gsIniFile)
        cboDCStyle.Text = RdINI("Digital Clock", "Style", gsIniFile)
        nudDCSize.Value = CInt(RdINI("Digital Clock", "Size", gsIniFile))
    End Sub

    ''' <summary>
    ''' Writes the digital clock panel back under the keys the Refresh and Load code read; Show uses
    ''' the same Yes/No form as the analogue clock flags.
    ''' </summary>
    Private Sub btnDCSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDCSave.Click
        ' Digital Clock
        WrINI("Digital Clock", "Show", IIf(chkDCShow.Checked, "Yes", "No"), gsIniFile)
        WrINI("Digital Clock", "Location", txtDCLocation.Text, gsIniFile)
        WrINI("Digital Clock", "Paper", cboDCPaper.Text, gsIniFile)
        WrINI("Digital Clock", "Ink", cboDCInk.Text, gsIniFile)
        WrINI("Digital Clock", "Font", cboDCFont.Text, gsIniFile)
        WrINI("Digital Clock", "Style", cboDCStyle.Text, gsIniFile)
        WrINI("Digital Clock", "Size", nudDCSize.Value, gsIniFile)
    End Sub

    ''' <summary>
    ''' Fills the choice lists, then copies each section of the INI file into the controls and
    ''' finally lists the clock images. Date and Date2 are read only here, since no refresh handler
    ''' exists for them in this code.
    ''' </summary>
    Private Sub frmGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Split As String()
        Dim sTmp As String

        ' Colours
        ColorsToComboBox(cboGENPaper)
        ColorsToComboBox(cboGENInk)
        ColorsToComboBox(cboDTPaper)
        ColorsToComboBox(cboDTInk)
        ColorsToComboBox(cboDT2Paper)
        ColorsToComboBox(cboDT2Ink)
        ColorsToComboBox(cboDCPaper)
        ColorsToComboBox(cboDCInk)
        ColorsToComboBox(cboACPaper)
        ColorsToComboBox(cboACSymInk)
        ColorsToComboBox(cboACHrHandInk)
        ColorsToComboBox(cboACMnHandInk)
        ColorsToComboBox(cboACScHandInk)
        ColorsToComboBox(cboACCpInk)
        ColorsToComboBox(cboACCirSInk)
        ' Fonts
        FontsToComboBox(cboGENFont)
        FontsToComboBox(cboDTFont)
        FontsToComboBox(cboDT2Font)
        FontsToComboBox(cboDCFont)
        FontsToComboBox(cboACSymFont)

        sTmp = ""

        ' Set up appearance for the tooltips
        ttA.Active = gbShowToolTips

        ' for general config file
        ' General

        cboGENFont.Text = RdINI("General", "Font", gsIniFile)
        cboGENInk.Text = RdINI("General", "Ink", gsIniFile)
        cboGENPaper.Text = RdINI("General", "Paper", gsIniFile)
        sTmp = RdINI("General", "Size", gsIniFile)
        ' Uses the same width,height parsing as the clock Size, e.g. "640,480" gives width 640 and
        ' height 480.
        If sTmp <> "" Then
            Split = Strings.Split(sTmp, ",")
            nudGENWsWidth.Value = CInt(Trim(Split(0)))
            nudGENWsHeight.Value = CInt(Trim(Split(1)))
        End If
        txtGENDaysOfWeek.Text = RdINI("General", "Days", gsIniFile)
        txtGENAMIndicator.Text = RdINI("General", "Am", gsIniFile)
        txtGENPMIndicator.Text = RdINI("General", "Pm", gsIniFile)
        cboGENTimeFormat.Text = RdINI("General", "Time-Format", gsIniFile)
        txtGENTimeSeparater.Text = RdINI("General", "Time-Separator", gsIniFile)
        ' Val reads the leading number and stops at the first character it cannot parse, so "5
        ' sec" gives 5 and a blank entry gives 0.
        nudGENNextTimeDelay.Value = Val(RdINI("General", "Show-Next-Time", gsIniFile))
        ' Flash is "seconds,speed": Val reads the seconds before the comma.
        nudGENFlashTime.Value = Val(RdINI("General", "Flash", gsIniFile))
        ' These two flags go through INI_Yes rather than the inline ToUpper = "YES" test used for
        ' the clock sections.
        chkShowDefMsg.Checked = INI_Yes("General", "Show-Default-Message", gsIniFile)
        chkShowWdwTitle.Checked = INI_Yes("General", "Show-Window-Title", gsIniFile)

        ' Organisation
        txtORGName.Text = RdINI("Organisation", "Name", gsIniFile)
        txtORGTitle.Text = RdINI("Organisation", "Title", gsIniFile)

        ' for general config file
        ' Date
        cboDTType.Items.Add("Islamic")
        cboDTType.Items.Add("Julian")
        cboDTType.Text = RdINI("Date", "Date", gsIniFile)
        txtDTFormat.Text = RdINI("Date", "Format", gsIniFile)
        cboDTFont.Text = RdINI("Date", "Font", gsIniFile)
        ' The Date Size entry is taken as a whole number that nudDTSize allows; blank reads as 0.
        nudDTSize.Value = CInt(Val(RdINI("Date", "Size", gsIniFile)))
        cboDTStyle.Text = RdINI("Date", "Style", gsIniFile)
        cboDTPaper.Text = RdINI("Date", "Paper", gsIniFile)
        cboDTInk.Text = RdINI("Date", "Ink", gsIniFile)
        ' Date2
        cboDT2Type.Items.Add("Islamic")
        cboDT2Type.Items.Add("Julian")
        cboDT2Type.Text = RdINI("Date2", "Date", gsIniFile)
        txtDT2Format.Text = RdINI("Date2", "Format", gsIniFile)
        cboDT2Font.Text = RdINI("Date2", "Font", gsIniFile)
        ' Same rule as the Date size: Val then CInt, which rounds halves to even, so "10.5" gives
        ' 10, "11.5" gives 12 and "14pt" gives 14.
        nudDT2Size.Value = CInt(Val(RdINI("Date2", "Size", gsIniFile)))
        cboDT2Style.Text = RdINI("Date2", "Style", gsIniFile)
        cboDT2Paper.Text = RdINI("Date2", "Paper", gsIniFile)
        cboDT2Ink.Text = RdINI("Date2", "Ink", gsIniFile)

        ' Analogue Clock
        cboACPaper.Text = RdINI("Clock", "Paper", gsIniFile)
        cboACPicture.Text = RdINI("Clock", "Picture", gsIniFile)
        sTmp = RdINI("Clock", "Size", gsIniFile)
        If sTmp <> "" Then
            Split = Strings.Split(sTmp, ",")
            nudACCsWidth.Value = CInt(Trim(Split(0)))
            nudACCsHeight.Value = CInt(Trim(Split(1)))
        End If

        txtACSymbols.Text = RdINI("Clock", "Symbols", gsIniFile)
        cboACSymFont.Text = RdINI("Clock", "Symbols-Font", gsIniFile)
        cboACSymInk.Text = RdINI("Clock", "Symbols-Ink", gsIniFile)
        txtACSymSize.Text = RdINI("Clock", "Symbols-Size", gsIniFile)

        ' Hour-Hand
        cboACHrHandInk.Text = RdINI("Clock", "Hand-Hr-Ink", gsIniFile)
        cboACHrHandStyle.Text = RdINI("Clock", "Hand-Hr-Style", gsIniFile)
        nudACHrHandWidth.Value = CInt(RdINI("Clock", "Hand-Hr-Width", gsIniFile))
        chkACHrHandShow.Checked = (RdINI("Clock", "Hand-Hr-Show", gsIniFile).ToUpper = "YES")

        ' Minute-Hand
        cboACMnHandInk.Text = RdINI("Clock", "Hand-Min-Ink", gsIniFile)
        cboACMnHandStyle.Text = RdINI("Clock", "Hand-Min-Style", gsIniFile)
        nudACMnHandWidth.Value = CInt(RdINI("Clock", "Hand-Min-Width", gsIniFile))
        chkACMnHandShow.Checked = (RdINI("Clock", "Hand-Min-Show", gsIniFile).ToUpper = "YES")

        ' Second-Hand
        cboACScHandInk.Text = RdINI("Clock", "Hand-Sec-Ink", gsIniFile)
        cboACScHandStyle.Text = RdINI("Clock", "Hand-Sec-Style", gsIniFile)
        nudACScHandWidth.Value = CInt(RdINI("Clock", "Hand-Sec-Width", gsIniFile))
        chkACScHandShow.Checked = (RdINI("Clock", "Hand-Sec-Show", gsIniFile).ToUpper = "YES")

        ' Centre-Point
        cboACCpInk.Text = RdINI("Clock", "Centre-Ink", gsIniFile)
        cboACCpStyle.Text = RdINI("Clock", "Centre-Style", gsIniFile)
        nudACCpRadius.Value = CInt(RdINI("Clock", "Centre-Radius", gsIniFile))
        chkACCpShow.Checked = (RdINI("Clock", "Centre-Show", gsIniFile).ToUpper = "YES")

        ' Circling Second
        cboACCirSInk.Text = RdINI("Clock", "SecAtEnd-Ink", gsIniFile)
        nudACCirSWidth.Value = CInt(RdINI("Clock", "SecAtEnd-Width", gsIniFile))
        nudACCirSLength.Value = CInt(RdINI("Clock", "SecAtEnd-Length", gsIniFile))
        chkACCirSTrail.Checked = (RdINI("Clock", "SecAtEnd-Trail", gsIniFile).ToUpper = "YES")
        chkACCirSShow.Checked = (RdINI("Clock", "SecAtEnd-Show", gsIniFile).ToUpper = "YES")

        ' Digital Clock
        chkDCShow.Checked = (RdINI("Digital Clock", "Show", gsIniFile).ToUpper = "YES")
        txtDCLocation.Text = RdINI("Digital Clock", "Location", gsIniFile)
        cboDCPaper.Text = RdINI("Digital Clock", "Paper", gsIniFile)
        cboDCInk.Text = RdINI("Digital Clock", "Ink", gsIniFile)
        cboDCFont.Text = RdINI("Digital Clock", "Font", gsIniFile)
        cboDCStyle.Text = RdINI("Digital Clock", "Style", gsIniFile)
        nudDCSize.Value = CInt(RdINI("Digital Clock", "Size", gsIniFile))

        ' set the help link
        lblHelp.Links.Add(0, 4, gsHelpLink)

        ' list the clock images
        msClockImageLocation = RdINI("General", "Clock-Images", gsIniFile)
        If msClockImageLocation <> "" Then
            ' InStr returns a 1-based position or 0, and any nonzero position counts as True.
            ' InStr and Replace both match the placeholder case-sensitively, so {App.Path} is left
            ' as written.
            If InStr(msClockImageLocation, "{app.path}") Then
                msClockImageLocation = msClockImageLocation.Replace("{app.path}", My.Application.Info.DirectoryPath)
            End If
        Else
            msClockImageLocation = My.Application.Info.DirectoryPath
        End If
        ' When the folder does not exist, the picture list simply stays empty and no error is
        ' raised.
        If Directory.Exists(msClockImageLocation) Then
            Dim Folder As New DirectoryInfo(msClockImageLocation)
            ' The pattern *.* matches every file in the folder but not its subfolders, so each
            ' file name is listed regardless of type. Only the name is added, not the full path.
            Dim AllPics As FileInfo() = Folder.GetFiles("*.*")
            Dim PicItem As FileInfo
            For Each PicItem In AllPics
                cboACPicture.Items.Add(PicItem.Name)
            Next
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closes the form; this handler itself writes nothing to the INI file.
        Me.Close()
    End Sub


End Class
