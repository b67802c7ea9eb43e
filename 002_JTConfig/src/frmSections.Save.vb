' Saves this form's section settings to the INI file named by mDALVAZAConfig.gsIniFile, and
' handles the close and help actions. The Save button goes through six numbered sections in turn.
' For each one it sends every checkbox, text box, combo box and numeric box to mLibrary.WrINI
' under a fixed section and key pair, and it finishes with one general flag. Of the handlers here,
' only Save writes to the file; the Close button just closes the form. The help link tries an
' online address first and falls back to a help page installed beside the executable.
Partial Public Class frmSections
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes 109 keys in a fixed order: 18 for each of Section1 through Section6, then
    ''' Enable-Next-Day under General. Nothing is validated or confirmed, and the form stays open
    ''' afterwards. The calls run one after another with no error handling, so if one of them
    ''' throws, the handler stops. Keys written before that point are already in the file, and the
    ''' later ones are not updated.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        'Section 1
        mLibrary.WrINI("Section1", "Show", IIf(Me.chkS1Show.Checked = True, "Y", "N"), mDALVAZAConfig.gsIniFile)
        ' The Show flag just above is stored as Y or N, but the General flag at the end uses Yes
        ' and No, so code reading this file must expect both spellings. The title text is written
        ' unchanged, including when it is empty.
        mLibrary.WrINI("Section1", "Title", Me.txtS1Title.Text, mDALVAZAConfig.gsIniFile)
        ' Combo boxes are saved by their Text rather than their selected item, so if a combo
        ' allows typing, a value that is not in its list is still stored, and readers of Paper and
        ' Ink get exactly that string back.
        mLibrary.WrINI("Section1", "Paper", Me.cboS1Paper.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Ink", Me.cboS1Ink.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Font", Me.cboS1Font.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Style", Me.cboS1Style.Text, mDALVAZAConfig.gsIniFile)
        ' NumericUpDown.Value is a Decimal, and WrINI formats it with the current culture. A
        ' fractional size such as 10.5 may be written as "10,5" on some systems, so the code that
        ' reads the sizes back must parse them the same way. This holds for every Size key below.
        mLibrary.WrINI("Section1", "Size", Me.nudS1Size.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Image", Me.cboS1Image.Text, mDALVAZAConfig.gsIniFile)
        ' The keys above describe the section body. The next three groups style the time, AM/PM
        ' and Day parts, each with its own Font, Style and Size, and only the time part also gets
        ' its own Ink key.
        mLibrary.WrINI("Section1", "Time-Ink", Me.cboS1TmInk.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Time-Font", Me.cboS1TmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Time-Style", Me.cboS1TmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Time-Size", Me.nudS1TmSize.Value, mDALVAZAConfig.gsIniFile)
        ' The AmPm controls feed the AMPM-* keys, and this group writes no ink key of its own.
        mLibrary.WrINI("Section1", "AMPM-Font", Me.cboS1AmPmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "AMPM-Style", Me.cboS1AmPmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "AMPM-Size", Me.nudS1AmPmSize.Value, mDALVAZAConfig.gsIniFile)
        ' Controls with Nd in their names feed the Day-* keys, so renaming either the controls or
        ' the keys has to keep this pairing intact.
        mLibrary.WrINI("Section1", "Day-Font", Me.cboS1NdFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Day-Style", Me.cboS1NdStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section1", "Day-Size", Me.nudS1NdSize.Value, mDALVAZAConfig.gsIniFile)
        'Section 2
        mLibrary.WrINI("Section2", "Show", IIf(Me.chkS2Show.Checked = True, "Y", "N"), mDALVAZAConfig.gsIniFile)
        ' Section2 through Section6 repeat the Section1 keys in the same order, changing only the
        ' INI section name and the digit in each control name. For example, with chkS2Show
        ' unchecked and txtS2Title holding "Evening", [Section2] gets Show=N and Title=Evening. A
        ' new key has to be added to all six blocks to keep them consistent.
        mLibrary.WrINI("Section2", "Title", Me.txtS2Title.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Paper", Me.cboS2Paper.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Ink", Me.cboS2Ink.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Font", Me.cboS2Font.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Style", Me.cboS2Style.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Size", Me.nudS2Size.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Image", Me.cboS2Image.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Time-Ink", Me.cboS2TmInk.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Time-Font", Me.cboS2TmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Time-Style", Me.cboS2TmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Time-Size", Me.nudS2TmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "AMPM-Font", Me.cboS2AmPmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "AMPM-Style", Me.cboS2AmPmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "AMPM-Size", Me.nudS2AmPmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Day-Font", Me.cboS2NdFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Day-Style", Me.cboS2NdStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section2", "Day-Size", Me.nudS2NdSize.Value, mDALVAZAConfig.gsIniFile)
        'Section 3
        mLibrary.WrINI("Section3", "Show", IIf(Me.chkS3Show.Checked = True, "Y", "N"), mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Title", Me.txtS3Title.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Paper", Me.cboS3Paper.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Ink", Me.cboS3Ink.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Font", Me.cboS3Font.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Style", Me.cboS3Style.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Size", Me.nudS3Size.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Image", Me.cboS3Image.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Time-Ink", Me.cboS3TmInk.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Time-Font", Me.cboS3TmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Time-Style", Me.cboS3TmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Time-Size", Me.nudS3TmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "AMPM-Font", Me.cboS3AmPmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "AMPM-Style", Me.cboS3AmPmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "AMPM-Size", Me.nudS3AmPmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Day-Font", Me.cboS3NdFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Day-Style", Me.cboS3NdStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section3", "Day-Size", Me.nudS3NdSize.Value, mDALVAZAConfig.gsIniFile)
        'Section 4
        mLibrary.WrINI("Section4", "Show", IIf(Me.chkS4Show.Checked = True, "Y", "N"), mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Title", Me.txtS4Title.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Paper", Me.cboS4Paper.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Ink", Me.cboS4Ink.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Font", Me.cboS4Font.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Style", Me.cboS4Style.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Size", Me.nudS4Size.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Image", Me.cboS4Image.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Time-Ink", Me.cboS4TmInk.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Time-Font", Me.cboS4TmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Time-Style", Me.cboS4TmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Time-Size", Me.nudS4TmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "AMPM-Font", Me.cboS4AmPmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "AMPM-Style", Me.cboS4AmPmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "AMPM-Size", Me.nudS4AmPmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Day-Font", Me.cboS4NdFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Day-Style", Me.cboS4NdStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section4", "Day-Size", Me.nudS4NdSize.Value, mDALVAZAConfig.gsIniFile)
        'Section 5
        mLibrary.WrINI("Section5", "Show", IIf(Me.chkS5Show.Checked = True, "Y", "N"), mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Title", Me.txtS5Title.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Paper", Me.cboS5Paper.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Ink", Me.cboS5Ink.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Font", Me.cboS5Font.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Style", Me.cboS5Style.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Size", Me.nudS5Size.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Image", Me.cboS5Image.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Time-Ink", Me.cboS5TmInk.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Time-Font", Me.cboS5TmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Time-Style", Me.cboS5TmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Time-Size", Me.nudS5TmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "AMPM-Font", Me.cboS5AmPmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "AMPM-Style", Me.cboS5AmPmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "AMPM-Size", Me.nudS5AmPmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Day-Font", Me.cboS5NdFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Day-Style", Me.cboS5NdStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section5", "Day-Size", Me.nudS5NdSize.Value, mDALVAZAConfig.gsIniFile)
        'Section 6
        mLibrary.WrINI("Section6", "Show", IIf(Me.chkS6Show.Checked = True, "Y", "N"), mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Title", Me.txtS6Title.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Paper", Me.cboS6Paper.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Ink", Me.cboS6Ink.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Font", Me.cboS6Font.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Style", Me.cboS6Style.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Size", Me.nudS6Size.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Image", Me.cboS6Image.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Time-Ink", Me.cboS6TmInk.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Time-Font", Me.cboS6TmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Time-Style", Me.cboS6TmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Time-Size", Me.nudS6TmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "AMPM-Font", Me.cboS6AmPmFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "AMPM-Style", Me.cboS6AmPmStyle.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "AMPM-Size", Me.nudS6AmPmSize.Value, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Day-Font", Me.cboS6NdFont.Text, mDALVAZAConfig.gsIniFile)
        mLibrary.WrINI("Section6", "Day-Style", Me.cboS6NdStyle.Text, mDALVAZAConfig.gsIniFile)
        ' Section6 is the last numbered block. After it, a single General key, Enable-Next-Day, is
        ' written from chkEnableND as Yes or No and applies to the whole file rather than to one
        ' section.
        mLibrary.WrINI("Section6", "Day-Size", Me.nudS6NdSize.Value, mDALVAZAConfig.gsIniFile)
        'General
        mLibrary.WrINI("General", "Enable-Next-Day", IIf(chkEnableND.Checked = True, "Yes", "No"), mDALVAZAConfig.gsIniFile)
    End Sub

    ''' <summary>
    ''' Only closes the form and writes nothing, so changes on screen are lost unless cmdSave was
    ''' clicked first.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks a help target in this order: the online link, then the local page, then nothing.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Dim sHelpFile As String = ""
        ' gsHelpLink is used only when IsConnectionAvailable reports True for it; otherwise the
        ' handler looks for the bundled page.
        If IsConnectionAvailable(gsHelpLink) = True Then
            sHelpFile = gsHelpLink
        Else
            ' The local page is looked for in a help folder beside the executable, found through
            ' My.Application.Info.DirectoryPath, so the path does not depend on the current
            ' working directory.
            sHelpFile = My.Application.Info.DirectoryPath & "\help\index.html"
            ' If that page is also missing, the target is reset to empty so the start step below
            ' is skipped.
            If FileExists(sHelpFile) = False Then
                sHelpFile = ""
            End If
        End If
        ' With no target the click does nothing at all, and no message tells the user that help is
        ' unavailable.
        If Not sHelpFile = "" Then
            ' Process.Start receives either the URL or the file path and relies on the shell to
            ' open it with the default browser or the associated program.
            Call Process.Start(sHelpFile)
        End If
    End Sub
End Class
