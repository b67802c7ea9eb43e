' Fills the six sections' colour, font and image drop-downs, then copies each section's saved
' settings from the INI file named by gsIniFile, read through RdINI, into that section's controls.
' The lists are filled before any saved values are applied, so a stored name that matches a list
' entry selects that entry. After the per-section blocks, a General flag turns the next-day font,
' style and size controls on or off for all six sections at once. The GotFocus handlers each pass
' their own control to ShowToolTip; in this part of the class only the title boxes of sections 1
' to 5 and the combo boxes of sections 1 and 2 have one.
Imports System.IO

Partial Public Class frmSections
    Inherits System.Windows.Forms.Form

#Region "Form Load"
    ''' <summary>
    ''' Runs once per form instance before it is first shown. Any exception raised here, such as
    ''' from the numeric conversions below, stops the remaining lines, leaving later sections at
    ''' their designer defaults.
    ''' </summary>
    Private Sub frmSections_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each section gets three colour lists, for paper, ink and time ink, all filled from the
        ' same source by ColorsToComboBox.
        ColorsToComboBox(cboS1Paper)
        ColorsToComboBox(cboS1Ink)
        ColorsToComboBox(cboS1TmInk)

        ColorsToComboBox(cboS2Paper)
        ColorsToComboBox(cboS2Ink)
        ColorsToComboBox(cboS2TmInk)

        ColorsToComboBox(cboS3Paper)
        ColorsToComboBox(cboS3Ink)
        ColorsToComboBox(cboS3TmInk)

        ColorsToComboBox(cboS4Paper)
        ColorsToComboBox(cboS4Ink)
        ColorsToComboBox(cboS4TmInk)

        ColorsToComboBox(cboS5Paper)
        ColorsToComboBox(cboS5Ink)
        ColorsToComboBox(cboS5TmInk)

        ColorsToComboBox(cboS6Paper)
        ColorsToComboBox(cboS6Ink)
        ColorsToComboBox(cboS6TmInk)

        ' Each section gets four font lists, for the main text, the time, AM/PM and the next day;
        ' the style combos are not filled here.
        FontsToComboBox(cboS1Font)
        FontsToComboBox(cboS1TmFont)
        FontsToComboBox(cboS1AmPmFont)
        FontsToComboBox(cboS1NdFont)

        FontsToComboBox(cboS2Font)
        FontsToComboBox(cboS2TmFont)
        FontsToComboBox(cboS2AmPmFont)
        FontsToComboBox(cboS2NdFont)

        FontsToComboBox(cboS3Font)
        FontsToComboBox(cboS3TmFont)
        FontsToComboBox(cboS3AmPmFont)
        FontsToComboBox(cboS3NdFont)

        FontsToComboBox(cboS4Font)
        FontsToComboBox(cboS4TmFont)
        FontsToComboBox(cboS4AmPmFont)
        FontsToComboBox(cboS4NdFont)

        FontsToComboBox(cboS5Font)
        FontsToComboBox(cboS5TmFont)
        FontsToComboBox(cboS5AmPmFont)
        FontsToComboBox(cboS5NdFont)

        FontsToComboBox(cboS6Font)
        FontsToComboBox(cboS6TmFont)
        FontsToComboBox(cboS6AmPmFont)
        FontsToComboBox(cboS6NdFont)

        ' The General/Images value may hold the literal token {app.path}, standing for the folder
        ' the program runs from.
        msImageLocation = RdINI("General", "Images", gsIniFile)
        ' InStr returns 0 when the token is absent, so only a value containing it is rewritten.
        ' For example "{app.path}\pics" becomes the application directory followed by "\pics".
        If InStr(msImageLocation, "{app.path}") <> 0 Then msImageLocation = msImageLocation.Replace("{app.path}", My.Application.Info.DirectoryPath)
        ' If the folder does not exist, the six image lists stay empty, yet the saved Image values
        ' below are still put into the combo text.
        If Directory.Exists(msImageLocation) = True Then
            'load it
            Dim di As New DirectoryInfo(msImageLocation)
            ' The "*.*" pattern matches every file whatever its extension, so non-image files are
            ' listed too.
            Dim files() As FileInfo = di.GetFiles("*.*")
            ' Only the bare file name is added, never the full path, so a saved Image value is a
            ' name relative to the image folder; every name goes into all six lists in the same
            ' order.
            For Each fi As FileInfo In files
                cboS1Image.Items.Add(fi.Name)
                cboS2Image.Items.Add(fi.Name)
                cboS3Image.Items.Add(fi.Name)
                cboS4Image.Items.Add(fi.Name)
                cboS5Image.Items.Add(fi.Name)
                cboS6Image.Items.Add(fi.Name)
            Next
        End If

        ' Show counts as on only when the stored value, uppercased, is exactly "Y". So "y" is
        ' accepted but "Yes" is not, unlike the "YES" test used for Enable-Next-Day further down.
        chkS1Show.Checked = RdINI("Section1", "Show", gsIniFile).ToUpper = "Y"
        ' The title goes straight into the text box; text, style and colour values are not checked
        ' against their lists.
        txtS1Title.Text = RdINI("Section1", "Title", gsIniFile)
        cboS1Paper.Text = RdINI("Section1", "Paper", gsIniFile)
        cboS1Ink.Text = RdINI("Section1", "Ink", gsIniFile)
        cboS1Font.Text = RdINI("Section1", "Font", gsIniFile)
        cboS1Style.Text = RdINI("Section1", "Style", gsIniFile)
        ' CInt raises InvalidCastException for an empty or non-numeric string, and rounds a
        ' decimal such as "12.5" to 12 by banker's rounding. NumericUpDown.Value then raises
        ' ArgumentOutOfRangeException if the number is outside the control's Minimum to Maximum.
        nudS1Size.Value = CInt(RdINI("Section1", "Size", gsIniFile))
        ' Setting Text to a name that is among the files loaded above selects that entry.
        cboS1Image.Text = RdINI("Section1", "Image", gsIniFile)
        ' Time settings use the "Time-" key prefix, AM/PM settings "AMPM-" and next-day settings
        ' "Day-"; the same key set is read for every section.
        cboS1TmInk.Text = RdINI("Section1", "Time-Ink", gsIniFile)
        cboS1TmFont.Text = RdINI("Section1", "Time-Font", gsIniFile)
        cboS1TmStyle.Text = RdINI("Section1", "Time-Style", gsIniFile)
        nudS1TmSize.Value = CInt(RdINI("Section1", "Time-Size", gsIniFile))
        cboS1AmPmFont.Text = RdINI("Section1", "AMPM-Font", gsIniFile)
        cboS1AmPmStyle.Text = RdINI("Section1", "AMPM-Style", gsIniFile)
        nudS1AmPmSize.Value = CInt(RdINI("Section1", "AMPM-Size", gsIniFile))
        cboS1NdFont.Text = RdINI("Section1", "Day-Font", gsIniFile)
        cboS1NdStyle.Text = RdINI("Section1", "Day-Style", gsIniFile)
        nudS1NdSize.Value = CInt(RdINI("Section1", "Day-Size", gsIniFile))

        ' Sections 2 to 6 repeat the Section1 block exactly, with only the INI section name and
        ' the control digit changed, so a new key has to be added to all six blocks.
        chkS2Show.Checked = RdINI("Section2", "Show", gsIniFile).ToUpper = "Y"
        txtS2Title.Text = RdINI("Section2", "Title", gsIniFile)
        cboS2Paper.Text = RdINI("Section2", "Paper", gsIniFile)
        cboS2Ink.Text = RdINI("Section2", "Ink", gsIniFile)
        cboS2Font.Text = RdINI("Section2", "Font", gsIniFile)
        cboS2Style.Text = RdINI("Section2", "Style", gsIniFile)
        ' Same conversion rules as for Section1's Size: an empty, non-numeric or out-of-range
        ' value raises an exception here.
        nudS2Size.Value = CInt(RdINI("Section2", "Size", gsIniFile))
        cboS2Image.Text = RdINI("Section2", "Image", gsIniFile)
        cboS2TmInk.Text = RdINI("Section2", "Time-Ink", gsIniFile)
        cboS2TmFont.Text = RdINI("Section2", "Time-Font", gsIniFile)
        cboS2TmStyle.Text = RdINI("Section2", "Time-Style", gsIniFile)
        nudS2TmSize.Value = CInt(RdINI("Section2", "Time-Size", gsIniFile))
        cboS2AmPmFont.Text = RdINI("Section2", "AMPM-Font", gsIniFile)
        cboS2AmPmStyle.Text = RdINI("Section2", "AMPM-Style", gsIniFile)
        nudS2AmPmSize.Value = CInt(RdINI("Section2", "AMPM-Size", gsIniFile))
        cboS2NdFont.Text = RdINI("Section2", "Day-Font", gsIniFile)
        cboS2NdStyle.Text = RdINI("Section2", "Day-Style", gsIniFile)
        nudS2NdSize.Value = CInt(RdINI("Section2", "Day-Size", gsIniFile))

        ' Section3 block, identical in shape to Section1.
        chkS3Show.Checked = RdINI("Section3", "Show", gsIniFile).ToUpper = "Y"
        txtS3Title.Text = RdINI("Section3", "Title", gsIniFile)
        cboS3Paper.Text = RdINI("Section3", "Paper", gsIniFile)
        cboS3Ink.Text = RdINI("Section3", "Ink", gsIniFile)
        cboS3Font.Text = RdINI("Section3", "Font", gsIniFile)
        cboS3Style.Text = RdINI("Section3", "Style", gsIniFile)
        nudS3Size.Value = CInt(RdINI("Section3", "Size", gsIniFile))
        cboS3Image.Text = RdINI("Section3", "Image", gsIniFile)
        cboS3TmInk.Text = RdINI("Section3", "Time-Ink", gsIniFile)
        cboS3TmFont.Text = RdINI("Section3", "Time-Font", gsIniFile)
        cboS3TmStyle.Text = RdINI("Section3", "Time-Style", gsIniFile)
        nudS3TmSize.Value = CInt(RdINI("Section3", "Time-Size", gsIniFile))
        cboS3AmPmFont.Text = RdINI("Section3", "AMPM-Font", gsIniFile)
        cboS3AmPmStyle.Text = RdINI("Section3", "AMPM-Style", gsIniFile)
        nudS3AmPmSize.Value = CInt(RdINI("Section3", "AMPM-Size", gsIniFile))
        cboS3NdFont.Text = RdINI("Section3", "Day-Font", gsIniFile)
        cboS3NdStyle.Text = RdINI("Section3", "Day-Style", gsIniFile)
        nudS3NdSize.Value = CInt(RdINI("Section3", "Day-Size", gsIniFile))

        ' Section4 block, identical in shape to Section1.
        chkS4Show.Checked = RdINI("Section4", "Show", gsIniFile).ToUpper = "Y"
        txtS4Title.Text = RdINI("Section4", "Title", gsIniFile)
        cboS4Paper.Text = RdINI("Section4", "Paper", gsIniFile)
        cboS4Ink.Text = RdINI("Section4", "Ink", gsIniFile)
        cboS4Font.Text = RdINI("Section4", "Font", gsIniFile)
        cboS4Style.Text = RdINI("Section4", "Style", gsIniFile)
        nudS4Size.Value = CInt(RdINI("Section4", "Size", gsIniFile))
        cboS4Image.Text = RdINI("Section4", "Image", gsIniFile)
        cboS4TmInk.Text = RdINI("Section4", "Time-Ink", gsIniFile)
        cboS4TmFont.Text = RdINI("Section4", "Time-Font", gsIniFile)
        cboS4TmStyle.Text = RdINI("Section4", "Time-Style", gsIniFile)
        nudS4TmSize.Value = CInt(RdINI("Section4", "Time-Size", gsIniFile))
        cboS4AmPmFont.Text = RdINI("Section4", "AMPM-Font", gsIniFile)
        cboS4AmPmStyle.Text = RdINI("Section4", "AMPM-Style", gsIniFile)
        nudS4AmPmSize.Value = CInt(RdINI("Section4", "AMPM-Size", gsIniFile))
        cboS4NdFont.Text = RdINI("Section4", "Day-Font", gsIniFile)
        cboS4NdStyle.Text = RdINI("Section4", "Day-Style", gsIniFile)
        nudS4NdSize.Value = CInt(RdINI("Section4", "Day-Size", gsIniFile))

        ' Section5 block, identical in shape to Section1.
        chkS5Show.Checked = RdINI("Section5", "Show", gsIniFile).ToUpper = "Y"
        txtS5Title.Text = RdINI("Section5", "Title", gsIniFile)
        cboS5Paper.Text = RdINI("Section5", "Paper", gsIniFile)
        cboS5Ink.Text = RdINI("Section5", "Ink", gsIniFile)
        cboS5Font.Text = RdINI("Section5", "Font", gsIniFile)
        cboS5Style.Text = RdINI("Section5", "Style", gsIniFile)
        nudS5Size.Value = CInt(RdINI("Section5", "Size", gsIniFile))
        cboS5Image.Text = RdINI("Section5", "Image", gsIniFile)
        cboS5TmInk.Text = RdINI("Section5", "Time-Ink", gsIniFile)
        cboS5TmFont.Text = RdINI("Section5", "Time-Font", gsIniFile)
        cboS5TmStyle.Text = RdINI("Section5", "Time-Style", gsIniFile)
        nudS5TmSize.Value = CInt(RdINI("Section5", "Time-Size", gsIniFile))
        cboS5AmPmFont.Text = RdINI("Section5", "AMPM-Font", gsIniFile)
        cboS5AmPmStyle.Text = RdINI("Section5", "AMPM-Style", gsIniFile)
        nudS5AmPmSize.Value = CInt(RdINI("Section5", "AMPM-Size", gsIniFile))
        cboS5NdFont.Text = RdINI("Section5", "Day-Font", gsIniFile)
        cboS5NdStyle.Text = RdINI("Section5", "Day-Style", gsIniFile)
        nudS5NdSize.Value = CInt(RdINI("Section5", "Day-Size", gsIniFile))

        ' Section6 block, identical in shape to Section1.
        chkS6Show.Checked = RdINI("Section6", "Show", gsIniFile).ToUpper = "Y"
        txtS6Title.Text = RdINI("Section6", "Title", gsIniFile)
        cboS6Paper.Text = RdINI("Section6", "Paper", gsIniFile)
        cboS6Ink.Text = RdINI("Section6", "Ink", gsIniFile)
        cboS6Font.Text = RdINI("Section6", "Font", gsIniFile)
        cboS6Style.Text = RdINI("Section6", "Style", gsIniFile)
        nudS6Size.Value = CInt(RdINI("Section6", "Size", gsIniFile))
        cboS6Image.Text = RdINI("Section6", "Image", gsIniFile)
        cboS6TmInk.Text = RdINI("Section6", "Time-Ink", gsIniFile)
        cboS6TmFont.Text = RdINI("Section6", "Time-Font", gsIniFile)
        cboS6TmStyle.Text = RdINI("Section6", "Time-Style", gsIniFile)
        nudS6TmSize.Value = CInt(RdINI("Section6", "Time-Size", gsIniFile))
        cboS6AmPmFont.Text = RdINI("Section6", "AMPM-Font", gsIniFile)
        cboS6AmPmStyle.Text = RdINI("Section6", "AMPM-Style", gsIniFile)
        nudS6AmPmSize.Value = CInt(RdINI("Section6", "AMPM-Size", gsIniFile))
        cboS6NdFont.Text = RdINI("Section6", "Day-Font", gsIniFile)
        cboS6NdStyle.Text = RdINI("Section6", "Day-Style", gsIniFile)
        nudS6NdSize.Value = CInt(RdINI("Section6", "Day-Size", gsIniFile))

        ' The brackets are required because Visual Basic ignores case in names, so eNd would
        ' otherwise be read as the End keyword.
        Dim [eNd] As String
        [eNd] = RdINI("General", "Enable-Next-Day", gsIniFile)
        ' IIf returns an Object that is converted to Boolean on assignment. Only a value equal to
        ' "YES" after uppercasing, such as "yes" or "Yes", ticks the box; "Y" leaves it clear.
        chkEnableND.Checked = IIf([eNd].ToUpper = "YES", True, False)
        ' All eighteen next-day controls, font, style and size for each of the six sections, take
        ' the checkbox state as read at load time.
        cboS1NdFont.Enabled = chkEnableND.Checked
        cboS1NdStyle.Enabled = chkEnableND.Checked
        nudS1NdSize.Enabled = chkEnableND.Checked
        cboS2NdFont.Enabled = chkEnableND.Checked
        cboS2NdStyle.Enabled = chkEnableND.Checked
        nudS2NdSize.Enabled = chkEnableND.Checked
        cboS3NdFont.Enabled = chkEnableND.Checked
        cboS3NdStyle.Enabled = chkEnableND.Checked
        nudS3NdSize.Enabled = chkEnableND.Checked
        cboS4NdFont.Enabled = chkEnableND.Checked
        cboS4NdStyle.Enabled = chkEnableND.Checked
        nudS4NdSize.Enabled = chkEnableND.Checked
        cboS5NdFont.Enabled = chkEnableND.Checked
        cboS5NdStyle.Enabled = chkEnableND.Checked
        nudS5NdSize.Enabled = chkEnableND.Checked

        ' Section 6 follows the same rule as sections 1 to 5.
        cboS6NdFont.Enabled = chkEnableND.Checked
        cboS6NdStyle.Enabled = chkEnableND.Checked
        nudS6NdSize.Enabled = chkEnableND.Checked

        ' Turns the first four characters of the label's text into a link whose LinkData is
        ' gsHelpLink. This assumes the label text is at least four characters long.
        lblHelp.Links.Add(0, 4, gsHelpLink)
    End Sub
#End Region
    ''' <summary>
    ''' Each GotFocus handler passes only its own control to ShowToolTip.
    ''' </summary>
    Private Sub txtS1Title_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtS1Title.GotFocus
        ShowToolTip(txtS1Title)
    End Sub
    Private Sub txtS2Title_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtS2Title.GotFocus
        ShowToolTip(txtS2Title)
    End Sub
    Private Sub txtS3Title_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtS3Title.GotFocus
        ShowToolTip(txtS3Title)
    End Sub
    Private Sub txtS4Title_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtS4Title.GotFocus
        ShowToolTip(txtS4Title)
    End Sub
    Private Sub txtS5Title_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtS5Title.GotFocus
        ShowToolTip(txtS5Title)
    End Sub
    ''' <summary>
    ''' Section 1 combo boxes follow the same one-line pattern as the title boxes, listed here in
    ''' alphabetical order of control name.
    ''' </summary>
    Private Sub cboS1AmPmFont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1AmPmFont.GotFocus
        ShowToolTip(cboS1AmPmFont)
    End Sub
    Private Sub cboS1AmPmStyle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1AmPmStyle.GotFocus
        ShowToolTip(cboS1AmPmStyle)
    End Sub
    Private Sub cboS1Font_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1Font.GotFocus
        ShowToolTip(cboS1Font)
    End Sub
    Private Sub cboS1Image_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1Image.GotFocus
        ShowToolTip(cboS1Image)
    End Sub
    Private Sub cboS1Ink_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1Ink.GotFocus
        ShowToolTip(cboS1Ink)
    End Sub
    Private Sub cboS1NdFont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1NdFont.GotFocus
        ShowToolTip(cboS1NdFont)
    End Sub
    Private Sub cboS1NdStyle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1NdStyle.GotFocus
        ShowToolTip(cboS1NdStyle)
    End Sub
    Private Sub cboS1Paper_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1Paper.GotFocus
        ShowToolTip(cboS1Paper)
    End Sub
    Private Sub cboS1Style_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1Style.GotFocus
        ShowToolTip(cboS1Style)
    End Sub
    Private Sub cboS1TmFont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1TmFont.GotFocus
        ShowToolTip(cboS1TmFont)
    End Sub
    Private Sub cboS1TmInk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1TmInk.GotFocus
        ShowToolTip(cboS1TmInk)
    End Sub
    Private Sub cboS1TmStyle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS1TmStyle.GotFocus
        ShowToolTip(cboS1TmStyle)
    End Sub
    ''' <summary>
    ''' Section 2 combo boxes repeat the Section 1 set in the same order.
    ''' </summary>
    Private Sub cboS2AmPmFont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2AmPmFont.GotFocus
        ShowToolTip(cboS2AmPmFont)
    End Sub
    Private Sub cboS2AmPmStyle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2AmPmStyle.GotFocus
        ShowToolTip(cboS2AmPmStyle)
    End Sub
    Private Sub cboS2Font_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2Font.GotFocus
        ShowToolTip(cboS2Font)
    End Sub
    Private Sub cboS2Image_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2Image.GotFocus
        ShowToolTip(cboS2Image)
    End Sub
    Private Sub cboS2Ink_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2Ink.GotFocus
        ShowToolTip(cboS2Ink)
    End Sub
    Private Sub cboS2NdFont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2NdFont.GotFocus
        ShowToolTip(cboS2NdFont)
    End Sub
    Private Sub cboS2NdStyle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2NdStyle.GotFocus
        ShowToolTip(cboS2NdStyle)
    End Sub
    Private Sub cboS2Paper_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2Paper.GotFocus
        ShowToolTip(cboS2Paper)
    End Sub
    Private Sub cboS2Style_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2Style.GotFocus
        ShowToolTip(cboS2Style)
    End Sub
    Private Sub cboS2TmFont_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2TmFont.GotFocus
        ShowToolTip(cboS2TmFont)
    End Sub
    Private Sub cboS2TmInk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2TmInk.GotFocus
        ShowToolTip(cboS2TmInk)
    End Sub
    Private Sub cboS2TmStyle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboS2TmStyle.GotFocus
        ShowToolTip(cboS2TmStyle)
    End Sub
End Class
