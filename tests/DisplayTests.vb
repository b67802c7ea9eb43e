Imports GarraLor
Imports GarraLor.mIslamicPrayerClockDisplay

''' <summary>GarraLor's schedule on Times rows of its own, through the window's own code.</summary>
Public Class DisplayTests
    ''' <summary>
    ''' 15 December 2026 falls on a Tuesday, so the next day's labels read Wed.
    ''' </summary>
    Private Shared ReadOnly Tuesday As New Date(2026, 12, 15)

    ''' <summary>
    ''' Builds a window from the given INI lines and adds Tuesday's and Wednesday's times. The clock
    ''' is fixed between loading and applying the settings, so the schedule is worked out for that
    ''' hour and minute rather than the real time.
    ''' </summary>
    Private Shared Function Display(ByVal iHour As Integer, ByVal iMinute As Integer, ByVal ParamArray sIniLines() As String) As frmInterface
        Dim frm As frmInterface = NewDisplay(sIniLines)
        AddTimes(goDBConnection, Tuesday, 14, "05:30", "07:10", "12:15", "14:00", "16:20", "18:00")
        AddTimes(goDBConnection, Tuesday.AddDays(1), 15, "05:31", "07:11", "12:16", "14:01", "16:21", "18:01")
        LoadSettings()
        gAppConfig.CLK_Date = Tuesday : gAppConfig.CLK_Hour = iHour : gAppConfig.CLK_Minute = iMinute
        ApplySettings()
        Return frm
    End Function

    <Fact>
    Public Sub APassedPrayerFlipsToTheNextDaysTime_AndFlashes()
        ' At 05:34 Fajr's 05:30 still shows. One more minute, at 05:35, flips it to Wednesday's
        ' 05:31, marks section 1 in APP_TimeUpd and starts the flash timer, and Sunrise 07:10
        ' becomes the prayer time shown.
        Dim frm As frmInterface = Display(5, 34)
        Assert.Equal("05:30", frm.lblS1Time.Text)
        Assert.Equal("", frm.lblS1NextDay.Text)
        Assert.Equal("", gAppConfig.APP_TimeUpd)
        AdvanceClock(1)
        TimeChanged()
        Assert.Equal("05:31", frm.lblS1Time.Text)
        Assert.Equal("Wed", frm.lblS1NextDay.Text)
        Assert.Equal("1", gAppConfig.APP_TimeUpd)
        Assert.True(frm.tmrFlash.Enabled)
        Assert.Equal("07:10", frm.lblS2Time.Text)
        Assert.Equal("Sunrise 07:10", frm.lblPrayerTime.Text)
    End Sub

    <Fact>
    Public Sub ANewDayLoadsItsTimesAndDates_AfterTheClockCarriesOverMidnight()
        ' At 23:59 every Tuesday time has passed, so section 6 already shows Wednesday's 18:01.
        ' Adding a minute carries the clock to hour 0 on Wednesday.
        Dim frm As frmInterface = Display(23, 59)
        Assert.Equal("18:01", frm.lblS6Time.Text)
        AdvanceClock(1)
        Assert.Equal(Tuesday.AddDays(1), gAppConfig.CLK_Date)
        Assert.Equal(0, gAppConfig.CLK_Hour)
        TimeChanged()
        ' Once the new day loads, 18:01 is today's own time, so its next-day label is blank. Both
        ' dates follow the new day, the Islamic one taking the row's Day 15.
        Assert.Equal("18:01", frm.lblS6Time.Text)
        Assert.Equal("", frm.lblS6NextDay.Text)
        Assert.Equal("Wednesday 16 December 2026", frm.lblDate.Text)
        Assert.Equal("15 Jumaada Thani 1448", frm.lblDate2.Text)
    End Sub

    <Fact>
    Public Sub TwelveHourTimes_CarryAmAndPm()
        ' At 15:00 in 12-hour format, Isha's 18:00 shows as 06:00 pm. Fajr has already passed, so
        ' it shows Wednesday's 05:31 am.
        Dim frm As frmInterface = Display(15, 0, "General|Time-Format|12 Hour")
        Assert.Equal("06:00", frm.lblS6Time.Text)
        Assert.Equal("pm", frm.lblS6AmPm.Text)
        Assert.Equal("05:31", frm.lblS1Time.Text)
        Assert.Equal("am", frm.lblS1AmPm.Text)
    End Sub

    <Fact>
    Public Sub AdvanceClock_CarriesMinutesIntoTheHour()
        ' Ten minutes from 10:55 carry over the hour: 55 + 10 = 65, which is 11:05 on the same
        ' date.
        gAppConfig.CLK_Date = Tuesday : gAppConfig.CLK_Hour = 10 : gAppConfig.CLK_Minute = 55
        AdvanceClock(10)
        Assert.Equal(11, gAppConfig.CLK_Hour)
        Assert.Equal(5, gAppConfig.CLK_Minute)
        Assert.Equal(Tuesday, gAppConfig.CLK_Date)
    End Sub

    <Fact>
    Public Sub ASectionsSettingsReachItsPanel_AndBlankNumbersFallBack()
        ' Blank numbers fall back: a blank date size gives 10 points and a blank show-next-time
        ' gives 1. The Section3 lines set that panel's title, paper colour and time size.
        Dim frm As frmInterface = Display(12, 0, "Section3|Paper|Maroon", "Section3|Time-Size|40", "Section3|Title|Zuhr",
                                          "Date|Size|", "General|Show-Next-Time|", "Clock|Change-Face|")
        Assert.Equal(10, frm.lblDate.Font.SizeInPoints)
        Assert.Equal(1, gAppConfig.GEN_ShowNextTime)
        Assert.Equal("Zuhr", frm.lblS3Title.Text)
        Assert.Equal(Color.Maroon, frm.pnlSection3.BackColor)
        Assert.True(frm.lblS3Title.Font.Bold)
        Assert.Equal(40, frm.lblS3Time.Font.SizeInPoints)
        Assert.Equal(Color.Yellow, frm.lblS3Time.ForeColor)
        Assert.False(frm.lblS3AmPm.Visible)
    End Sub
    <Fact>
    Public Sub TheIslamicDateIsTheTimesRowOfTheOffsetDay_Else1400()
        ' With offset 1, the Islamic date comes from tomorrow's row, Day 15. With offset 6 no row
        ' exists, and the date falls back to 1 Muharram 1400.
        Dim frm As frmInterface = NewDisplay("General|Islamic-Date-Offset|1")
        AddTimes(goDBConnection, Date.Today, 14, "05:30", "07:10", "12:15", "14:00", "16:20", "18:00")
        AddTimes(goDBConnection, Date.Today.AddDays(1), 15, "05:31", "07:11", "12:16", "14:01", "16:21", "18:01")
        ' Reload reads the settings again, and the clock's date then carries the time of day.
        CallPrivate(frm, "mnuPopUpReload_Click", Nothing, EventArgs.Empty)
        Assert.Equal("15 Jumaada Thani 1448", frm.lblDate2.Text)
        mLibrary.WrINI("General", "Islamic-Date-Offset", 6, gsINIFile)
        CallPrivate(frm, "mnuPopUpReload_Click", Nothing, EventArgs.Empty)
        Assert.Equal("1 Muharram 1400", frm.lblDate2.Text)
    End Sub

    <Fact>
    Public Sub TheShownWindow_TimeBarWithFullScreenMessagesOnly_AndThePopUpMenu()
        ' Clearing the default form instance drops any window left over from an earlier test. The
        ' connection string is copied so that code opening its own connection reaches this test
        ' database.
        GarraLor.My.MyProject.Forms.frmInterface = Nothing
        Dim frm As frmInterface = NewDisplay("Prayer Time|AmPm|Yes", "Digital Clock|AmPm|Yes")
        gsDBCString = goDBConnection.ConnectionString
        frm.Show()
        Assert.False(frm.pnlTimeBar.Visible)
        gMessageList = {New tMessage With {.Active = True, .IsDefault = True, .Message = "Welcome"},
                        New tMessage With {.Active = True, .Message = "Notice", .Display = "F", .DisplayFor = 1}}
        ' The time bar shows only while a full-screen message (Display F) is up. It is hidden for
        ' the default message, shown for message 1 and hidden again when the show timer ticks.
        DefaultMessage()
        Assert.True(frm.pnlMessage.Visible)
        DisplayMessage(1)
        Assert.True(frm.pnlTimeBar.Visible)
        Assert.False(frm.pnlMessage.Visible)
        CallPrivate(frm, "clkTime_TimeChanged", Nothing, EventArgs.Empty)
        ' The clock's am/pm label sits at the clock label's top right corner and lies on top
        ' there, so the panel returns it as the child just inside that point.
        Assert.Equal(IIf(frm.clkTime.Value.Hour < 12, "am", "pm"), frm.lblDCAmPm.Text)
        Assert.Equal(New Point(frm.lblDigitalClock.Right, frm.lblDigitalClock.Top), frm.lblDCAmPm.Location)
        Assert.Same(frm.lblDCAmPm, frm.pnlTimeBar.GetChildAtPoint(frm.lblDCAmPm.Location + New Size(1, 1)))
        Assert.Equal(frm.lblPTAmPm.PreferredWidth, frm.lblPTAmPm.Width)
        CallPrivate(frm, "tmrShowMsg_Tick", Nothing, EventArgs.Empty)
        Assert.False(frm.pnlTimeBar.Visible)

        ' A right click at (20, 30) on the clock opens the pop-up menu at that point in screen
        ' coordinates.
        CallPrivate(frm, "clkTime_MouseUp", frm.clkTime, New MouseEventArgs(MouseButtons.Right, 1, 20, 30, 0))
        Assert.Equal(frm.clkTime.PointToScreen(New Point(20, 30)), frm.cmsPopUp.Bounds.Location)

        ' Edit INI hands the config.ini beside the program to the notepad.exe that PATH finds: here, one that notes its argument.
        Dim sIni As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmInterface).Assembly.Location), "config.ini")
        IO.File.Copy(gsINIFile, sIni, True)
        Dim sBin As String = NewFolder()
        ' The fake notepad.exe is a shell script that writes its first argument to a file named
        ' opened. Putting its folder first on PATH makes it the one found, and PATH is restored
        ' right after the click.
        IO.File.WriteAllText(IO.Path.Combine(sBin, "notepad.exe"), "#!/bin/sh" & vbLf & "printf %s ""$1"" > """ & sBin & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(sBin, "notepad.exe")).WaitForExit()
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", sBin & ":" & sPath)
        frm.mnuPopUpEditINI.PerformClick()
        frm.cmsPopUp.Close()
        Environment.SetEnvironmentVariable("PATH", sPath)
        Assert.True(GetPrivate(frm, "mbConfigRunning"))
        Dim sOpened As String = IO.Path.Combine(sBin, "opened")
        ' The editor runs as a separate process, so the test polls for up to 5 seconds, 50 times
        ' 100 ms. Backslashes become slashes before the paths are compared.
        For k As Integer = 1 To 50
            If IO.File.Exists(sOpened) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(sIni, IO.File.ReadAllText(sOpened).Replace("\", "/"))
        frm.Close()
    End Sub
End Class
