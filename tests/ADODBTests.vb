Imports GarraLor.mIslamicPrayerClockDisplay

''' <summary>The stand-in's translation of Jet's SQL, through the programs' own SQL.</summary>
Public Class ADODBTests
    <Fact>
    Public Sub GetTimes_FindsTodayAndTomorrowBetweenDateLiterals()
        ' Three days of rows are added, so the lookup must use today for the current times and
        ' only tomorrow for the next ones; the third day's 05:32 and 18:02 must never appear.
        goDBConnection = NewDatabase()
        AddTimes(goDBConnection, Date.Today, 5, "05:30", "07:10", "12:15", "14:00", "16:20", "18:00")
        AddTimes(goDBConnection, Date.Today.AddDays(1), 6, "05:31", "07:11", "12:16", "14:01", "16:21", "18:01")
        AddTimes(goDBConnection, Date.Today.AddDays(2), 7, "05:32", "07:12", "12:17", "14:02", "16:22", "18:02")
        gAppConfig = New cAppConfig With {.GEN_Time_Separator = ":"}
        ' TmPanel is sized 0 to 6 because the panels are read by section number, 1 to 6.
        ReDim gAppConfig.TmPanel(6)
        ' The date is passed as day-first text. With today at day 5, panel 1 gets today's 05:30
        ' and panel 6's next time gets tomorrow's 18:01.
        GetTimes(Format(Date.Today, "dd/MM/yyyy"))
        Assert.Equal(5, gAppConfig.APP_IslamicDay)
        Assert.Equal("05:30", gAppConfig.TmPanel(1).Time)
        Assert.Equal("18:01", gAppConfig.TmPanel(6).NextTime)
    End Sub

    <Fact>
    Public Sub AddNewDate_FindsTheDayByDateLiteral_AndUpdatesItsRow()
        JT_Config.mDALVAZAConfig.goDBConnection = NewDatabase()
        Dim frm As New JT_Config.frmTimes
        ' Day 31 cannot be a month, so a day and month read the wrong way round cannot match this
        ' row.
        Dim dDay As New Date(2026, 12, 31)
        CallPrivate(frm, "AddNewDate", dDay, 1, 9, 1448)
        ' The second call for the same date must find the first row and update it. That leaves one
        ' row with Day 2, and a time field that was never set still reads as the string 0.
        CallPrivate(frm, "AddNewDate", dDay, 2, 10, 1448)
        Dim rs As ADODB.Recordset = JT_Config.mDALVAZAConfig.goDBConnection.Execute("SELECT * FROM Times")
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal(dDay, rs.Fields("Date").Value)
        Assert.Equal(2L, rs.Fields("Day").Value)
        Assert.Equal("0", rs.Fields("S6m").Value)
    End Sub

    <Fact>
    Public Sub ATimeOfDayParameter_IsStoredOnDayZero_AsJetStoresIt()
        JT_Config.mDALVAZAConfig.goDBConnection = NewDatabase()
        JT_Config.mDALVAZAConfig.goDBConnection.Execute("INSERT INTO Messages ( Title ) VALUES ( 'First' )")
        ' A bare time of day is stored on the OLE Automation day zero, 30 December 1899, so 23:59
        ' reads back as that date at 23:59.
        CallPrivate(New JT_Config.frmMessages, "UpdateMessage", "StartTime", "23:59", 1L, "D")
        Dim rs As ADODB.Recordset = JT_Config.mDALVAZAConfig.goDBConnection.Execute("SELECT StartTime FROM Messages")
        Assert.Equal(New Date(1899, 12, 30, 23, 59, 0), rs.Fields("StartTime").Value)
    End Sub

    <Fact>
    Public Sub NewCalendar_TakesTheLastDayThroughSelectTop()
        goDBConnection = NewDatabase()
        AddTimes(goDBConnection, New Date(2020, 3, 1), 5, "05:30", "07:10", "12:15", "14:00", "16:20", "18:00")
        AddTimes(goDBConnection, New Date(2020, 3, 2), 6, "05:30", "07:10", "12:15", "14:00", "16:20", "18:00")
        ' NewCalendar is private to the module, so it is called by reflection on the module's
        ' type. Taking the top date must give 2 March, the later of the two rows.
        CallPrivate(GetType(GarraLor.frmInterface).Assembly.GetType("GarraLor.mIslamicPrayerClockDisplay"), "NewCalendar")
        Assert.True(gAppConfig.APP_NewCalendar)
        Assert.Equal(New Date(2020, 3, 2), gAppConfig.APP_LastIslamicDate)
    End Sub

    <Fact>
    Public Sub MessageRow_NullsReadAsDBNull_AndQualifiedSetUpdates()
        JT_Config.mDALVAZAConfig.goDBConnection = NewDatabase()
        ' Only some columns are given, so StartDate stays null and Size reads 0. As the first row
        ' in a new table, it gets ID 1.
        JT_Config.mDALVAZAConfig.goDBConnection.Execute("INSERT INTO Messages ( Active, Title, Deft, EndNever, Days ) VALUES ( 'Y', 'New Message', 'N', 'N', '' )")
        CallPrivate(New JT_Config.frmMessages, "UpdateMessage", "Title", "Jumuah", 1L, "S")
        Dim rs As ADODB.Recordset = JT_Config.mDALVAZAConfig.goDBConnection.Execute("SELECT * FROM Messages WHERE ID = 1")
        Assert.Equal("Jumuah", rs.Fields("Title").Value)
        Assert.Same(DBNull.Value, rs.Fields("StartDate").Value)
        Assert.Equal(0L, rs.Fields("Size").Value)
    End Sub

    <Fact>
    Public Sub CalendarRange_OnAnEmptyTable_CountsNoDays()
        goDBConnection = NewDatabase()
        ' With no rows, the range text still ends in a day count, here zero, rather than failing.
        Assert.EndsWith("(0 days)", CalendarRange())
    End Sub
End Class
