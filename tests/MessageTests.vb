Imports GarraLor
Imports GarraLor.mIslamicPrayerClockDisplay

''' <summary>GarraLor's messages and prayer notice, on Messages rows of its own.</summary>
Public Class MessageTests
    ''' <summary>A Messages row as JTConfig saves it; the window of the day is given as start and end times.</summary>
    Private Shared Sub AddMessage(ByVal sTitle As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sNever As String, ByVal tFrom As Date, ByVal tTo As Date,
                                  ByVal sDays As String, Optional ByVal sDeft As String = "N", Optional ByVal sSpecific As String = "N")
        Dim rs As New ADODB.Recordset
        ' The WHERE ID = -1 filter opens an empty recordset that still carries the Messages
        ' columns, and the keyset cursor with optimistic locking lets AddNew and Update write the
        ' new row.
        rs.Open("SELECT * FROM Messages WHERE ID = -1", goDBConnection, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        Dim sNames() As String = {"Active", "Deft", "Title", "Message", "MsgTy", "EndNever", "Days", "DisplayType", "SpecificDtTm"}
        ' Title is written into both Title and Message, so each row can be recognised by its title
        ' alone; Active is always "Y".
        Dim sValues() As String = {"Y", sDeft, sTitle, sTitle, "Message", sNever, sDays, "P", sSpecific}
        For i As Integer = 0 To sNames.Length - 1
            rs.Fields(sNames(i)).Value = sValues(i)
        Next
        ' Only the date part of dStart and dEnd is stored, and the time of day goes in StartTime
        ' and EndTime instead.
        rs.Fields("StartDate").Value = dStart.Date : rs.Fields("EndDate").Value = dEnd.Date
        rs.Fields("StartTime").Value = tFrom : rs.Fields("EndTime").Value = tTo
        ' An Interval of 5 means the six-minute rewind of LastShown in the first test lands past
        ' it.
        rs.Fields("DisplayFor").Value = 10 : rs.Fields("Interval").Value = 5
        rs.Update()
        rs.Close()
    End Sub

    Private Shared Sub LoadOwnMessages()
        ' These shared globals may have been changed by earlier tests, so they are reset before
        ' LoadMessages reads the rows.
        gAppConfig.APP_Evaluation = False
        gAppConfig.APP_NewCalendar = False
        glLastMsgID = 0
        LoadMessages()
    End Sub

    <Fact>
    Public Sub GetMessage_TakesDueMessagesInTurn_EachOnceAnInterval()
        NewDisplay()
        Dim dToday As Date = Date.Today
        ' The window runs from 00:00 to 23:59 of today.
        Dim tDayStart As Date = dToday, tDayEnd As Date = dToday.AddHours(23).AddMinutes(59)
        ' The "Other hours" window is a single moment one hour from now, so it does not cover the
        ' current time.
        Dim tOther As Date = Now.AddHours(1)
        Dim sToday As String = CStr(CInt(dToday.DayOfWeek))
        ' For example, on a Wednesday DayOfWeek is 3, so sToday is "3" and sOtherDays is "012456".
        Dim sOtherDays As String = "0123456".Replace(sToday, "")
        ' Of the eight rows, the test expects GetMessage to return only "Due" and "Never ends".
        ' The others fall out by end date, start date, hours, weekday, the default flag or the
        ' specific flag.
        AddMessage("Due", dToday.AddDays(-1), dToday.AddDays(1), "N", tDayStart, tDayEnd, "0123456")
        AddMessage("Ended", dToday.AddDays(-3), dToday.AddDays(-1), "N", tDayStart, tDayEnd, "0123456")
        AddMessage("Never ends", dToday.AddDays(-3), dToday.AddDays(-1), "Y", tDayStart, tDayEnd, "0123456")
        AddMessage("Not yet", dToday.AddDays(1), dToday.AddDays(3), "N", tDayStart, tDayEnd, "0123456")
        AddMessage("Other hours", dToday, dToday, "N", tOther, tOther, "0123456")
        AddMessage("Other days", dToday, dToday, "N", tDayStart, tDayEnd, sOtherDays)
        AddMessage("Default", dToday, dToday, "N", tDayStart, tDayEnd, "0123456", sDeft:="Y")
        AddMessage("Specific", dToday, dToday, "N", tDayStart, tDayEnd, "0123456", sSpecific:="Y")
        ' A NULL Size is expected to come back as 12 after loading.
        goDBConnection.Execute("UPDATE Messages SET [Size] = NULL WHERE Title = 'Due'")
        LoadOwnMessages()

        Dim iFirst As Integer = GetMessage()
        Assert.Equal("Due", gMessageList(iFirst).Title)
        Assert.Equal(12, gMessageList(iFirst).Size)
        DisplayMessage(iFirst)
        ' After "Due" is displayed it is no longer offered, so the next call moves on to "Never
        ' ends".
        Dim iSecond As Integer = GetMessage()
        Assert.Equal("Never ends", gMessageList(iSecond).Title)
        DisplayMessage(iSecond)
        ' Once both due messages have been shown, -1 means nothing is due.
        Assert.Equal(-1, GetMessage())
        ' Moving LastShown six minutes back steps past the 5-minute Interval, so "Due" is offered
        ' again.
        gMessageList(iFirst).LastShown = Now.AddMinutes(-6)
        Assert.Equal(iFirst, GetMessage())
    End Sub

    <Fact>
    Public Sub GetSpecificMessage_ShowsOnceInItsMinute()
        NewDisplay()
        Dim tNow As Date = Now
        ' "Later" is set two minutes ahead, so only "Now" matches the current minute. The empty
        ' Days string is passed for both rows.
        AddMessage("Later", tNow, tNow, "N", tNow.AddMinutes(2), tNow.AddMinutes(2), "", sSpecific:="Y")
        AddMessage("Now", tNow, tNow, "N", tNow, tNow, "", sSpecific:="Y")
        LoadOwnMessages()
        Dim i As Integer = GetSpecificMessage()
        Assert.Equal("Now", gMessageList(i).Title)
        DisplayMessage(i)
        ' A specific message that has been displayed is not offered again within the same minute.
        Assert.Equal(-1, GetSpecificMessage())
    End Sub

    <Fact>
    Public Sub PrayerNotice_CountsDownOnThePanel_AndRestoresItAtTheTime()
        Dim frm As frmInterface = NewDisplay()
        Dim tPrayer As Date = Now.AddMinutes(2)
        ' The HH:mm format drops the seconds, so the real gap to the prayer is 60 to 120 s. For
        ' example, at 10:15:40 the prayer is "10:17", which is 80 s away.
        Dim sPrayer As String = Format(tPrayer, "HH:mm")
        ' Day 14 is stored with sPrayer as the first time and 23:59 for the other five.
        AddTimes(goDBConnection, Date.Today, 14, sPrayer, "23:59", "23:59", "23:59", "23:59", "23:59")
        LoadSettings()
        SetTime()
        ApplySettings()
        ' A 180-second notice window covers a prayer that is at most 120 s away.
        gAppConfig.GEN_Prayer_Notice_Secs = 180
        CallPrivate(frm, "CheckPrayerNotice")
        Assert.True(frm.tmrCntDwn.Enabled)
        Assert.Equal(Color.Red, frm.lblS1Time.ForeColor)
        Assert.InRange(CInt(frm.lblS1Time.Text), 60, 180)
        ' A minute's schedule rewrites the panel's time; the count-down keeps it.
        gAppConfig.APP_TestMode = True
        CallPrivate(frm, "clkTime_TimeChanged", Nothing, EventArgs.Empty)
        gAppConfig.APP_TestMode = False
        Assert.Equal(Color.Red, frm.lblS1Time.ForeColor)
        Assert.InRange(CInt(frm.lblS1Time.Text), 60, 180)

        ' At the prayer's time the last tick restores the panel, and no new count-down starts.
        frm.clkTime.UtcOffset = CDate(sPrayer).AddSeconds(1) - Now
        ' With one second left, this tick is the count-down's last.
        SetPrivate(frm, "pn_secs", 1)
        CallPrivate(frm, "tmrCntDwn_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(sPrayer, frm.lblS1Time.Text)
        Assert.Equal(Color.Yellow, frm.lblS1Time.ForeColor)
        Assert.False(frm.tmrCntDwn.Enabled)
        ' The form is shared by every test, so its clock offset is put back to zero.
        frm.clkTime.UtcOffset = TimeSpan.Zero
    End Sub
End Class
