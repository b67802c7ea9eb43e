' Reloads the on-screen settings of six sections from the INI file named by gsIniFile when the
' refresh button is clicked, replacing whatever the user had typed or picked. Every section is
' read from an INI section named Section1 through Section6 and written to the controls whose names
' carry the matching S1 through S6 prefix. The same seventeen keys are read for every section: a
' Show flag, a title, paper, ink, image and three font groups (main, Time, AMPM and Day). Text
' values go straight into text and combo boxes, yes/no values into check boxes, and sizes into
' numeric up-down controls after integer conversion.
Partial Public Class frmSections
    Inherits System.Windows.Forms.Form

#Region "Button and Object Methods"

    ''' <summary>
    ''' Reads one key at a time, top to bottom, so the controls fill in a fixed order. If any
    ''' conversion or assignment throws, the sections already filled keep their new values and
    ''' everything after stays as it was.
    ''' </summary>
    Private Sub btnSectRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSectRefresh.Click
        ' The flag is upper-cased before the compare, so "y" and "Y" both check the box. Any other
        ' value, such as "N" or "Yes", leaves it unchecked.
        chkS1Show.Checked = (RdINI("Section1", "Show", gsIniFile).ToUpper() = "Y")
        txtS1Title.Text = RdINI("Section1", "Title", gsIniFile)
        cboS1Paper.Text = RdINI("Section1", "Paper", gsIniFile)
        cboS1Ink.Text = RdINI("Section1", "Ink", gsIniFile)
        cboS1Font.Text = RdINI("Section1", "Font", gsIniFile)
        cboS1Style.Text = RdINI("Section1", "Style", gsIniFile)
        ' CInt rounds a fractional string to the nearest even integer, so "12.5" gives 12 and
        ' "13.5" gives 14. A non-numeric or empty value makes CInt throw. A number outside the
        ' control's Minimum to Maximum range makes the Value setter throw.
        nudS1Size.Value = CInt(RdINI("Section1", "Size", gsIniFile))
        cboS1Image.Text = RdINI("Section1", "Image", gsIniFile)
        ' The Time group has its own ink and font keys. The AMPM and Day groups below read only
        ' font, style and size, with no ink.
        cboS1TmInk.Text = RdINI("Section1", "Time-Ink", gsIniFile)
        cboS1TmFont.Text = RdINI("Section1", "Time-Font", gsIniFile)
        cboS1TmStyle.Text = RdINI("Section1", "Time-Style", gsIniFile)
        nudS1TmSize.Value = CInt(RdINI("Section1", "Time-Size", gsIniFile))
        ' Keys use the exact spelling "AMPM-", while the controls use "AmPm". Any rename has to
        ' keep both sides matched to what the INI file holds.
        cboS1AmPmFont.Text = RdINI("Section1", "AMPM-Font", gsIniFile)
        cboS1AmPmStyle.Text = RdINI("Section1", "AMPM-Style", gsIniFile)
        nudS1AmPmSize.Value = CInt(RdINI("Section1", "AMPM-Size", gsIniFile))
        ' The Day keys feed the controls whose names carry "Nd". The key prefix and the control
        ' prefix differ here too.
        cboS1NdFont.Text = RdINI("Section1", "Day-Font", gsIniFile)
        cboS1NdStyle.Text = RdINI("Section1", "Day-Style", gsIniFile)
        nudS1NdSize.Value = CInt(RdINI("Section1", "Day-Size", gsIniFile))

        ' Section 2 repeats the Section 1 block key for key. Only the INI section name and the
        ' S-number in the control names change, and both must be edited together when a key is
        ' added or renamed.
        chkS2Show.Checked = (RdINI("Section2", "Show", gsIniFile).ToUpper() = "Y")
        txtS2Title.Text = RdINI("Section2", "Title", gsIniFile)
        cboS2Paper.Text = RdINI("Section2", "Paper", gsIniFile)
        cboS2Ink.Text = RdINI("Section2", "Ink", gsIniFile)
        cboS2Font.Text = RdINI("Section2", "Font", gsIniFile)
        cboS2Style.Text = RdINI("Section2", "Style", gsIniFile)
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

        ' Section 3 follows the same seventeen-key pattern, reading the INI section Section3 into
        ' the S3 controls.
        chkS3Show.Checked = (RdINI("Section3", "Show", gsIniFile).ToUpper() = "Y")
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

        ' Section 4 follows the same pattern, reading Section4 into the S4 controls.
        chkS4Show.Checked = (RdINI("Section4", "Show", gsIniFile).ToUpper() = "Y")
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


        ' Section 5 follows the same pattern, reading Section5 into the S5 controls.
        chkS5Show.Checked = (RdINI("Section5", "Show", gsIniFile).ToUpper() = "Y")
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

        ' Section 6 is the last one read, so a failure anywhere above means none of these controls
        ' are refreshed.
        chkS6Show.Checked = (RdINI("Section6", "Show", gsIniFile).ToUpper() = "Y")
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
        ' This last Day size ends the load. No validation or redraw runs afterwards beyond what
        ' the controls do when their values change.
        nudS6NdSize.Value = CInt(RdINI("Section6", "Day-Size", gsIniFile))

    End Sub

#End Region

End Class
