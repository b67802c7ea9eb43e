Imports GarraLor
Imports GarraLor.mIslamicPrayerClockDisplay

''' <summary>GarraLor's schedule on Times rows of its own, through the window's own code.</summary>
Public Class DisplayTests
    Private Shared ReadOnly Tuesday As New Date(2026, 12, 15)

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
        Dim frm As frmInterface = Display(23, 59)
        Assert.Equal("18:01", frm.lblS6Time.Text)
        AdvanceClock(1)
        Assert.Equal(Tuesday.AddDays(1), gAppConfig.CLK_Date)
        Assert.Equal(0, gAppConfig.CLK_Hour)
        TimeChanged()
        Assert.Equal("18:01", frm.lblS6Time.Text)
        Assert.Equal("", frm.lblS6NextDay.Text)
        Assert.Equal("Wednesday 16 December 2026", frm.lblDate.Text)
        Assert.Equal("15 Jumaada Thani 1448", frm.lblDate2.Text)
    End Sub

    <Fact>
    Public Sub TwelveHourTimes_CarryAmAndPm()
        Dim frm As frmInterface = Display(15, 0, "General|Time-Format|12 Hour")
        Assert.Equal("06:00", frm.lblS6Time.Text)
        Assert.Equal("pm", frm.lblS6AmPm.Text)
        Assert.Equal("05:31", frm.lblS1Time.Text)
        Assert.Equal("am", frm.lblS1AmPm.Text)
    End Sub

    <Fact>
    Public Sub AdvanceClock_CarriesMinutesIntoTheHour()
        gAppConfig.CLK_Date = Tuesday : gAppConfig.CLK_Hour = 10 : gAppConfig.CLK_Minute = 55
        AdvanceClock(10)
        Assert.Equal(11, gAppConfig.CLK_Hour)
        Assert.Equal(5, gAppConfig.CLK_Minute)
        Assert.Equal(Tuesday, gAppConfig.CLK_Date)
    End Sub

    <Fact>
    Public Sub ASectionsSettingsReachItsPanel()
        Dim frm As frmInterface = Display(12, 0, "Section3|Paper|Maroon", "Section3|Time-Size|40", "Section3|Title|Zuhr")
        Assert.Equal("Zuhr", frm.lblS3Title.Text)
        Assert.Equal(Color.Maroon, frm.pnlSection3.BackColor)
        Assert.True(frm.lblS3Title.Font.Bold)
        Assert.Equal(40, frm.lblS3Time.Font.SizeInPoints)
        Assert.Equal(Color.Yellow, frm.lblS3Time.ForeColor)
        Assert.False(frm.lblS3AmPm.Visible)
    End Sub
End Class
