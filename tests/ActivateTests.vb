Imports GarraLor
Imports GarraLor.mIslamicPrayerClockDisplay

''' <summary>GarraLor's Activate dialog and the Islamic calendar file it writes for JTConfig.</summary>
Public Class ActivateTests
    <Fact>
    Public Sub AWrongKeyKeepsTheEvaluation_AndActivateOff()
        ' An arbitrary key is typed, so after the key-up check the evaluation flag stays on and
        ' the Activate button stays off. No activation key reaches the INI file.
        NewDisplay()
        AddTimes(goDBConnection, Date.Today, 14, "05:30", "07:10", "12:15", "14:00", "16:20", "18:00")
        gAppConfig.APP_Evaluation = True
        Using frm As New frmActivate
            frm.Show()
            ' The installation key is shown in groups of four joined by dashes.
            Assert.Equal(mLibrary.Chunks(mLibrary.InstallationKey(), 4, "-"), frm.lblKey.Text)
            frm.txtKey.Text = "ABCD-EFGH-1234-5678"
            CallPrivate(frm, "txtKey_KeyUp", frm.txtKey, New KeyEventArgs(Keys.D8))
            Assert.True(gAppConfig.APP_Evaluation)
            Assert.False(frm.btnActivate.Enabled)
            frm.Close()
        End Using
        Assert.Equal("", mLibrary.RdINI("General", "Activation-Key", gsINIFile))
    End Sub

    <Fact>
    Public Sub TheCalendarFileWrittenFromTimes_ImportsIntoJTConfigAsTheSameDays()
        NewDisplay()
        Dim source As New List(Of String)
        Dim dDay As New Date(2025, 12, 28)
        Dim iDay As Integer = 27, iMth As Integer = 6, iYr As Integer = 1447
        ' Ten rows run from 28/12/2025, and the Islamic day wraps after 29. At k = 6 the month is
        ' forced to 12 and the day to 30. So 31/12/2025 is 1/7/1447, 3/1/2026 is 4/7/1447,
        ' 4/1/2026 is 30/12/1447 and 5/1/2026 is 1/1/1448.
        For k As Integer = 0 To 9
            Dim rs As New ADODB.Recordset
            rs.Open("SELECT * FROM Times WHERE ID = -1", goDBConnection, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            rs.AddNew()
            rs.Fields("Date").Value = dDay : rs.Fields("Day").Value = iDay : rs.Fields("Mth").Value = iMth : rs.Fields("Yr").Value = iYr
            rs.Update()
            ' The expected list holds every 2026 row plus 31/12/2025, the day before the year,
            ' which the 2026 file also carries.
            If dDay.Year = 2026 Or dDay = New Date(2025, 12, 31) Then source.Add(Format(dDay, "dd/MM/yyyy") & " " & iDay & "/" & iMth & "/" & iYr)
            dDay = dDay.AddDays(1) : iDay += 1
            If iDay > 29 Then iDay = 1 : iMth += 1
            If iMth > 12 Then iMth = 1 : iYr += 1
            If k = 6 Then iMth = 12 : iDay = 30
        Next
        Dim sFile As String
        ' The admin's machine may put the month before the day.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The file is written under a month-first culture, so its dates must not follow the
        ' machine's culture. Finally puts the old culture back even if the dialog throws.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Using frm As New frmActivate
                frm.Show()
                frm.nudYear.Value = 2026
                CallPrivate(frm, "cmdDateFile_Click", Nothing, EventArgs.Empty)
                ' The label's text after File Created: becomes the file's path once the trailing
                ' text is removed.
                sFile = Split(frm.txtFileName.Text, "File Created: ")(1).Replace(" & .txt", "")
                frm.Close()
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Dim conn As ADODB.Connection = NewJTConfigFiles()
        Using frm As New JT_Config.frmTimes, answerer As New MessageBoxAnswerer
            frm.Show()
            frm.txtfilename.Text = sFile
            frm.cmdImport.PerformClick()
            frm.Close()
        End Using
        Dim imported As New List(Of String)
        ' Read back in date order, the rows must give the same seven lines, so every day, month
        ' and year survives the round trip.
        Dim rsImported As ADODB.Recordset = conn.Execute("SELECT Date, Day, Mth, Yr FROM Times ORDER BY Date")
        Do Until rsImported.EOF
            imported.Add(Format(rsImported.Fields("Date").Value, "dd/MM/yyyy") & " " & rsImported.Fields("Day").Value & "/" & rsImported.Fields("Mth").Value & "/" & rsImported.Fields("Yr").Value)
            rsImported.MoveNext()
        Loop
        Assert.Equal(source, imported)
    End Sub
End Class
