Imports JT_Config
Imports JT_Config.mDALVAZAConfig

''' <summary>JTConfig's dialogs, each opened as the main window opens it, on the shipped config.ini.</summary>
Public Class JTConfigTests
    <Fact>
    Public Sub General_SaveAllWritesEachGroup_AndCloseWritesNothing()
        ' Blank date sizes are written first, so Refresh must show 0 for them rather than failing.
        NewJTConfigFiles()
        mLibrary.WrINI("Date", "Size", "", gsIniFile)
        mLibrary.WrINI("Date2", "Size", "", gsIniFile)
        Using frm As New frmGeneral
            frm.Show()
            frm.btnDTRefresh.PerformClick()
            Assert.Equal(0D, frm.nudDT2Size.Value)
            ' The file starts with Central Mosque as the name, 5 for show-next-time and 30 for the
            ' flash time.
            Assert.Equal("Central Mosque", frm.txtORGName.Text)
            frm.txtORGName.Text = "Masjid Al-Noor"
            frm.nudDCSize.Value = 30
            Assert.Equal(5D, frm.nudGENNextTimeDelay.Value)
            Assert.Equal(30D, frm.nudGENFlashTime.Value)
            frm.nudGENNextTimeDelay.Value = 7
            frm.nudGENFlashTime.Value = 45
            ' The main Save writes every group. Flash keeps its second field, so a flash time of
            ' 45 is stored as 45,500.
            frm.cmdSave.PerformClick()
            Assert.Equal("7", mLibrary.RdINI("General", "Show-Next-Time", gsIniFile))
            Assert.Equal("45,500", mLibrary.RdINI("General", "Flash", gsIniFile))
            ' The General group's own Refresh and Save.
            frm.nudGENFlashTime.Value = 10
            ' A group's Refresh reads its values back from the file, undoing the unsaved 10. Its
            ' Save then writes only that group.
            frm.btnGENRefresh.PerformClick()
            Assert.Equal(45D, frm.nudGENFlashTime.Value)
            frm.nudGENFlashTime.Value = 20
            frm.btnGENSave.PerformClick()
            Assert.Equal("20,500", mLibrary.RdINI("General", "Flash", gsIniFile))
            frm.txtORGTitle.Text = "Not saved"
            ' Close discards the unsaved title, so the file keeps Prayer Times, while the name and
            ' clock size saved earlier remain.
            frm.cmdClose.PerformClick()
        End Using
        Assert.Equal("Masjid Al-Noor", mLibrary.RdINI("Organisation", "Name", gsIniFile))
        Assert.Equal("30", mLibrary.RdINI("Digital Clock", "Size", gsIniFile))
        Assert.Equal("Prayer Times", mLibrary.RdINI("Organisation", "Title", gsIniFile))
    End Sub

    <Fact>
    Public Sub Sections_LoadEachSection_AndNextDaySwitchEnablesEveryDayLine()
        NewJTConfigFiles()
        Using frm As New frmSections
            frm.Show()
            ' Each section loads its own values from the file. Every list is filled, as checked
            ' here on section 6.
            Assert.Equal("Fajr", frm.txtS1Title.Text)
            Assert.Equal("Isha", frm.txtS6Title.Text)
            Assert.Equal(36D, frm.nudS3TmSize.Value)
            For Each sList As String In {"Paper", "Ink", "TmInk", "Font", "TmFont", "AmPmFont", "NdFont"}
                Assert.NotEmpty(CType(frm.Controls.Find("cboS6" & sList, True)(0), ComboBox).Items)
            Next
            ' Turning the next-day switch off and back on must enable the next-day size in all six
            ' sections.
            frm.chkEnableND.Checked = False
            frm.chkEnableND.Checked = True
            For i As Integer = 1 To 6
                Assert.True(frm.Controls.Find("nudS" & i & "NdSize", True)(0).Enabled, "section " & i)
            Next
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Messages_AddPutsTheNewRowInTheList_AndCopyAndClearWaitForOne()
        NewJTConfigFiles()
        Using frm As New frmMessages
            frm.Show()
            ' With no row yet, Copy and Clear have nothing to act on and must not add or change
            ' rows, so the list holds only the one row that Add makes.
            frm.cmdMsgCopy.PerformClick()
            frm.cmdMsgClear.PerformClick()
            frm.cmdMsgAdd.PerformClick()
            Assert.Equal(1, frm.lvwMessages.Items.Count)
            Assert.Equal("New Message", frm.lvwMessages.Items(0).Text)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Messages_TheTypeSwitchesBack()
        Dim conn As ADODB.Connection = NewJTConfigFiles()
        conn.Execute("INSERT INTO Messages ( Active, Title, Deft, EndNever, Days, MsgTy ) VALUES ( 'Y', 'First', 'N', 'N', '0', 'MESSAGE' )")
        Using frm As New frmMessages
            frm.Show()
            ' Choosing Image and then Message must bring the message panel back and hide the image
            ' panel, and the stored type ends as MESSAGE.
            For Each sType As String In {"Image", "Message"}
                frm.cboMsgType.SelectedIndex = frm.cboMsgType.FindStringExact(sType)
            Next
            Assert.True(frm.pnlMsgParams.Visible)
            Assert.False(frm.pnlImgParams.Visible)
            Assert.Equal("MESSAGE", conn.Execute("SELECT MsgTy FROM Messages").Fields("MsgTy").Value)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Messages_DaysDigits_PasteAndUndo()
        Dim conn As ADODB.Connection = NewJTConfigFiles()
        conn.Execute("INSERT INTO Messages ( Active, Title, Deft, EndNever, Days ) VALUES ( 'Y', 'First', 'N', 'N', '135' )")
        conn.Execute("INSERT INTO Messages ( Active, Title, Deft, EndNever, Days ) VALUES ( 'Y', 'Second', 'N', 'N', '0' )")
        Using frm As New frmMessages
            frm.Show()
            ' Days holds one digit per day: 135 checks Monday, Wednesday and Friday and leaves
            ' Sunday off. GetDayString rebuilds the same text from the boxes.
            Assert.True(frm.chkMsgMon.Checked And frm.chkMsgWed.Checked And frm.chkMsgFri.Checked And Not frm.chkMsgSun.Checked)
            Assert.Equal("135", frm.GetDayString())
            frm.cmdMsgCopy.PerformClick()
            ' Row 2 is selected and UpdateForm called, so the form shows row 2 before Paste writes
            ' the copied title and days over it. Undo then puts row 2's own values back in the
            ' table and on the form.
            frm.lvwMessages.Items(0).Selected = False
            frm.lvwMessages.Items(1).Selected = True
            CallPrivate(frm, "UpdateForm")
            frm.cmdMsgPaste.PerformClick()
            Dim rs As ADODB.Recordset = conn.Execute("SELECT Title, Days FROM Messages WHERE ID = 2")
            Assert.Equal("First", rs.Fields("Title").Value)
            Assert.Equal("135", rs.Fields("Days").Value)
            frm.cmdMSGUndo.PerformClick()
            rs = conn.Execute("SELECT Title, Days FROM Messages WHERE ID = 2")
            Assert.Equal("Second", rs.Fields("Title").Value)
            Assert.Equal("0", rs.Fields("Days").Value)
            Assert.Equal("Second", frm.txtMsgTitle.Text)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Times_SaveWritesAnEditedLine_AndReportsABadDate()
        Dim conn As ADODB.Connection = NewJTConfigFiles()
        Using frm As New frmTimes
            frm.Show()
            frm.dtStartDate.Value = New Date(2026, 12, 15)
            frm.btnLoad.PerformClick()
            Dim lines() As String = frm.rtTimes.Text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
            ' Rows are found by their leading day and date text, since the lines are laid out in
            ' fixed columns.
            Dim i As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("Tue 15/12/2026"))
            Dim j As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("Wed 16/12/2026"))
            Dim k As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("Thu 17/12/2026"))
            ' Columns: 15 characters of day and date, then each time under its title (Sunrise is 8 wide).
            lines(i) = lines(i).Substring(0, 15) & "05:30 07:45   " & lines(i).Substring(29)
            ' 32/12/2026 is not a date, so Save reports the line with zero times and Bad Date,
            ' counts one error and stores no row for 16/12/2026.
            lines(j) = "Wed 32/12/2026" & lines(j).Substring(14)
            ' 25:70 is accepted on Save but reads back as 00:00 on reload.
            lines(k) = lines(k).Substring(0, 15) & "25:70" & lines(k).Substring(20)
            frm.rtTimes.Text = String.Join(vbCrLf, lines)
            frm.btnSave.PerformClick()
            Assert.Contains("32/12/2026 00:00 00:00   00:00 00:00 00:00   00:00 Bad Date", frm.rtTimes.Text)
            Assert.Contains("WARNING: 1 Error encountered.", frm.rtTimes.Text)
            ' An hour above 23 or a minute above 59 is shown again as 0.
            frm.btnLoad.PerformClick()
            Assert.Contains("Thu 17/12/2026 00:00 00:00", frm.rtTimes.Text)
            frm.Close()
        End Using
        ' The query uses a month-first date literal, and the saved hours and minutes come back as
        ' two-digit text.
        Dim rs As ADODB.Recordset = conn.Execute("SELECT * FROM Times WHERE Date = #12/15/2026#")
        Assert.Equal("05", rs.Fields("S1h").Value)
        Assert.Equal("30", rs.Fields("S1m").Value)
        Assert.Equal("07", rs.Fields("S2h").Value)
        Assert.Equal("45", rs.Fields("S2m").Value)
        Assert.Equal(0, conn.Execute("SELECT * FROM Times WHERE Date = #12/16/2026#").RecordCount)
    End Sub

    <Fact>
    Public Sub Times_ImportsAnIslamicCalendarFile()
        Dim conn As ADODB.Connection = NewJTConfigFiles()
        Const sRadix As String = "SHKrtXbW0Rdz3Yw82f7vEQeIBpLNno1ZG5kO9lCgMaFigVuhxAy6DsmqUPT4Jc"
        ' No installation key; 31/12/2025 is 11/7/1447, then 12, a new month (1/8) and a new year (1/1/1448).
        Dim sData As String = sRadix(50) & sRadix(31) & sRadix(12) & sRadix(2) & sRadix(0) & sRadix(2) & sRadix(5) &
            sRadix(11) & sRadix(7) & sRadix(1) & sRadix(4) & sRadix(4) & sRadix(7) &
            sRadix(12) & sRadix(32) & sRadix(1) & sRadix(8) & sRadix(36) & sRadix(1) & sRadix(1) & sRadix(1) & sRadix(4) & sRadix(4) & sRadix(8)
        ' The file holds a comment header, a blank line and the encoded data. The label counts
        ' only the year's three days, although four rows are stored, the first for 31/12/2025.
        Dim sFile As String = IO.Path.Combine(NewFolder(), "IslamicCalendar_2026.icl")
        IO.File.WriteAllText(sFile, "; GarraLor.Com: 2026 Islamic Calendar File" & vbCrLf & vbCrLf & sData)
        Using frm As New frmTimes, answerer As New MessageBoxAnswerer
            frm.Show()
            frm.txtfilename.Text = sFile
            frm.cmdImport.PerformClick()
            Assert.Equal("Imported (01/01/2026 - 03/01/2026, 3 days)", frm.lblImported.Text)
            frm.Close()
        End Using
        ' Rows are read back in date order, from the previous year's last day through 3 January.
        Dim rs As ADODB.Recordset = conn.Execute("SELECT Date, Day, Mth, Yr FROM Times ORDER BY Date")
        Dim rows As New List(Of String)
        Do Until rs.EOF
            rows.Add(Format(rs.Fields("Date").Value, "dd/MM/yyyy") & " " & rs.Fields("Day").Value & "/" & rs.Fields("Mth").Value & "/" & rs.Fields("Yr").Value)
            rs.MoveNext()
        Loop
        Assert.Equal({"31/12/2025 11/7/1447", "01/01/2026 12/7/1447", "02/01/2026 1/8/1447", "03/01/2026 1/1/1448"}, rows)
    End Sub
End Class
