' Loads a prayer-clock display's settings from an INI file and its prayer times and messages from
' a database through ADO, and drives a form from them. LoadSettings fills the shared gAppConfig
' structure and ends by calling LoadMessages, which builds gMessageList. ApplySettings then pushes
' gAppConfig onto frmInterface's controls and runs TimeChanged once. After that, SetTime or
' AdvanceClock move the CLK_ fields, and TimeChanged reloads the times on a new day, switches each
' panel between today's and the next day's time, and starts the flash timer. GetMessage,
' GetSpecificMessage and DisplayMessage pick messages from gMessageList and show them, and
' DefaultMessage fills the panel otherwise; goDBConnection must be open before any database reader
' runs.
Imports ADODB

Module mIslamicPrayerClockDisplay

    ''' <summary>
    ''' Settings and running state shared through gAppConfig. GEN_, DT_, DT2_, CLK_, TB_, PT_, DCL_
    ''' and ORG_ fields come from INI sections in LoadSettings. APP_ fields are state the code sets
    ''' while it runs. CLK_Date, CLK_Hour and CLK_Minute are the time TimeChanged works from.
    ''' </summary>
    Public Structure cAppConfig
        Dim APP_TestMode As Boolean
        Dim APP_Today As Integer
        Dim APP_TestSpeed As Integer
        ''' <summary>
        ''' Digits of the panels whose shown time has switched since the flash last started, e.g.
        ''' "25" for panels 2 and 5. TimeChanged appends to it, and a non-empty value starts
        ''' tmrFlash.
        ''' </summary>
        Dim APP_TimeUpd As String
        Dim APP_FlashTimeLeft As Single
        Dim APP_CLC_SmallTikColour As System.Drawing.Color
        Dim APP_CLC_SmallTikLength As Single
        Dim APP_CLC_SmallTikWidth As Single
        Dim APP_IslamicDay As Integer
        Dim APP_IslamicMth As Integer
        ''' <summary>
        ''' Holds the Yr field value as read from the database, or 1400 when the day has no row.
        ''' </summary>
        Dim APP_IslamicYr As Object
        Dim APP_Evaluation As Boolean
        Dim APP_FirstMsgIndex As Integer
        Dim APP_NewCalendar As Boolean
        ''' <summary>
        ''' The last Times date that carries an Islamic year, set by NewCalendar and shown in the
        ''' calendar notice.
        ''' </summary>
        Dim APP_LastIslamicDate As Date
        Dim APP_DefaultMsg As Boolean
        Dim APP_ShowMsgCountDown As Boolean

        Dim GEN_Title As String
        Dim GEN_TopLeft As String
        Dim GEN_Size As String
        Dim GEN_Ink As System.Drawing.Color
        Dim GEN_Paper As System.Drawing.Color
        Dim GEN_Font As String
        Dim GEN_HelpLink As String
        Dim GEN_Time24Hr As Boolean
        Dim GEN_Time_Separator As String
        Dim GEN_Am As String
        Dim GEN_Pm As String
        ''' <summary>
        ''' Minutes after a panel's time before that panel switches to its next time; LoadSettings
        ''' keeps it at 1 or more.
        ''' </summary>
        Dim GEN_ShowNextTime As Integer
        Dim GEN_Days As String
        Dim GEN_Clock_Images As String
        Dim GEN_FlashTime As Integer
        Dim GEN_FlashSpeed As Integer
        Dim GEN_DateFormat As String
        ''' <summary>
        ''' Index 0 is a placeholder, so a month number from 1 to 12 indexes its name directly.
        ''' </summary>
        Dim GEN_IslamicMonths() As String
        Dim GEN_Images_Location As String
        Dim GEN_Islam_Dt_OffSet As Integer
        Dim GEN_Enable_Next_Day As Boolean
        Dim GEN_Show_Def_Message As Boolean
        Dim GEN_Show_Wdw_Title As Boolean
        Dim GEN_Prayer_Notice_Secs As Integer
        Dim GEN_Prayer_Notice_color As System.Drawing.Color

        Dim ORG_Name As String
        Dim ORG_Title As String

        Dim DT_TopLeft As String
        Dim DT_Date As String
        Dim DT_Font As String
        Dim DT_Ink As System.Drawing.Color
        Dim DT_Paper As System.Drawing.Color
        Dim DT_Size As String
        Dim DT_Style As String

        Dim DT2_Show As Boolean
        Dim DT2_Date As String
        Dim DT2_Font As String
        Dim DT2_Ink As System.Drawing.Color
        Dim DT2_Paper As System.Drawing.Color
        Dim DT2_Size As String
        Dim DT2_Style As String
        Dim DT2_Format As String

        Dim CLK_Face As String
        Dim CLK_Picture As String
        Dim CLK_Change_Face As Integer
        Dim CLK_Face_List As String
        Dim CLK_Paper As System.Drawing.Color
        Dim CLK_Size As String
        Dim CLK_Symbols As String
        Dim CLK_Symbols_Font As String
        Dim CLK_Symbols_Ink As System.Drawing.Color
        Dim CLK_Symbols_Size As String
        Dim CLK_Symbols_Style As String

        Dim CLK_Hand_Hr_Show As Boolean
        Dim CLK_Hand_Hr_Ink As System.Drawing.Color
        Dim CLK_Hand_Hr_Style As String
        Dim CLK_Hand_Hr_Size As String
        Dim CLK_Hand_Hr_Width As String

        Dim CLK_Hand_Mn_Show As Boolean
        Dim CLK_Hand_Mn_Ink As System.Drawing.Color
        Dim CLK_Hand_Mn_Style As String
        Dim CLK_Hand_Mn_Size As String
        Dim CLK_Hand_Mn_Width As String

        Dim CLK_Hand_Sc_Show As Boolean
        Dim CLK_Hand_Sc_Ink As System.Drawing.Color
        Dim CLK_Hand_Sc_Style As String
        Dim CLK_Hand_Sc_Size As String
        Dim CLK_Hand_Sc_Width As String

        Dim CLK_SecAtEnd_Show As Boolean
        Dim CLK_SecAtEnd_Ink As System.Drawing.Color
        Dim CLK_SecAtEnd_Width As Single
        Dim CLK_SecAtEnd_Length As Single
        Dim CLK_SecAtEnd_Trail As Boolean

        Dim CLK_Centre_Ink As System.Drawing.Color
        Dim CLK_Centre_Radius As String
        Dim CLK_Centre_Style As String
        Dim CLK_Centre_Show As Boolean

        Dim CLK_Date As Date
        Dim CLK_Hour As Integer
        Dim CLK_Minute As Integer

        Dim TB_Paper As System.Drawing.Color
        Dim TB_Show As Boolean

        Dim PT_Show As Boolean
        Dim PT_Format As String
        Dim PT_AmPm As Boolean
        Dim PT_Font As String
        Dim PT_Style As String
        Dim PT_Ink As System.Drawing.Color
        Dim PT_Paper As System.Drawing.Color
        Dim PT_Size As String

        Dim DCL_Show As Boolean
        Dim DCL_Format As String
        Dim DCL_AmPm As Boolean
        Dim DCL_Font As String
        Dim DCL_Bold As String
        Dim DCL_Ink As System.Drawing.Color
        Dim DCL_Paper As System.Drawing.Color
        Dim DCL_Size As String
        Dim DCL_Seconds As Boolean
        Dim DCL_Style As String
        Dim DCL_Location As String

        ''' <summary>
        ''' Sized 0 to 6 by LoadSettings; only indexes 1 to 6 are used, one for each of the INI
        ''' sections Section1 to Section6.
        ''' </summary>
        Dim TmPanel() As cTmPanel
    End Structure
    ''' <summary>
    ''' One prayer section. Time and NextTime hold "hh" &amp; separator &amp; "mm" text for today
    ''' and for the next day, and ShowingToday records which of the two TimeChanged last put on
    ''' screen.
    ''' </summary>
    Public Structure cTmPanel
        Dim Show As Boolean
        Dim Time As String
        Dim NextTime As String
        Dim ShowingToday As Boolean
        Dim Title As String
        Dim Font As String
        Dim Style As String
        Dim Ink As System.Drawing.Color
        Dim Paper As System.Drawing.Color
        Dim Size As String
        Dim Image As tImage
        Dim Time_Ink As System.Drawing.Color
        Dim Time_Font As String
        Dim Time_Style As String
        Dim Time_Size As String
        Dim AmPm_Font As String
        Dim AmPm_Style As String
        Dim AmPm_Size As String
        Dim Day_Show As Boolean
        Dim Day_Font As String
        Dim Day_Style As String
        Dim Day_Size As String
        Dim Today As Boolean
        Dim NextTime_Ink As Color
    End Structure
    ''' <summary>
    ''' The background image of a section, read from its comma-separated Image entry. The sizes and
    ''' positions are pixels handed to a PictureBox.
    ''' </summary>
    Public Structure tImage
        Dim FileName As String
        Dim Height As Single
        Dim Width As Single
        Dim PossitionHorizontal As Single 'From Left
        Dim PossitionVertical As Single 'From Top
    End Structure

    Public bTimeFlashOn As Boolean
    Public gAppConfig As cAppConfig
    ''' <summary>
    ''' Connection string for the database file system.dat in the application's folder; the Times
    ''' and Messages tables are read from it.
    ''' </summary>
    Public gsDBCString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
    "Data Source=" & My.Application.Info.DirectoryPath & _
    "\system.dat;Persist Security Info=False"

    ''' <summary>
    ''' The config.ini file beside the executable; every RdINI and INI_Yes call in this module reads
    ''' from it.
    ''' </summary>
    Public gsINIFile As String = My.Application.Info.DirectoryPath & _
    "\config.ini"


    Public Structure MsgList
        Dim ID As Integer
        Dim Def As Boolean
        Dim Msg As String
        Dim Message As String
        Dim Type As String
        Dim Font As String
        Dim Style As String
        Dim Size As Single
        Dim Alignment As String 'Left,Centre,Right
        Dim Ink As System.Drawing.Color
        Dim Paper As System.Drawing.Color
        Dim StartDate As Date
        Dim StartTime As Single
        Dim EndNever As Boolean
        Dim EndDate As Date
        Dim EndTime As Single
        Dim Days As String
        Dim DisplayFor As Integer
        Dim Filename As String
    End Structure
    Public MessageList() As MsgList
    Public MessageClipBoard As MsgList
    Public MessageNo As Integer
    Public MessageDefault As MsgList

    ''' <summary>
    ''' Its processor ID feeds the activation-key comparison in LoadSettings.
    ''' </summary>
    Public gHardware As New mHardware.clsComputerInfo
    Public gCurrentMessage As tMessage
    ''' <summary>
    ''' glLastMsgID holds an index into gMessageList, not a database ID; GetMessage starts its round
    ''' after it. glCurrentSpMsgID holds the index GetSpecificMessage last returned.
    ''' </summary>
    Public glCurrentMsgID As Long
    Public glCurrentSpMsgID As Long
    Public glLastMsgID As Long
    Public gbMessageOnShow As Boolean
    ''' <summary>
    ''' Seconds on show for the current message, set from DisplayFor by DisplayMessage.
    ''' </summary>
    Public glDisplayPeriod As Long
    Public goDBConnection As Connection
    ''' <summary>
    ''' Starts with one element, and Messages2Array rebuilds it. An element left at its default has
    ''' Active False, so GetMessage, GetSpecificMessage and DefaultMessage all skip it.
    ''' </summary>
    Public gMessageList(0) As tMessage
    Public gEvalMessages(0) As tMessage


    ''' <summary>
    ''' Copies the clock control's date, hour and minute into the CLK_ fields that TimeChanged
    ''' reads. Seconds are dropped, so two calls within the same minute give the same schedule.
    ''' </summary>
    Public Sub SetTime()
        gAppConfig.CLK_Date = frmInterface.clkTime.Value.Date
        gAppConfig.CLK_Hour = frmInterface.clkTime.Value.Hour
        gAppConfig.CLK_Minute = frmInterface.clkTime.Value.Minute
    End Sub
    ''' <summary>
    ''' Appending "" makes Nothing count as blank, so a missing INI entry falls back to Times New
    ''' Roman. Any other text is returned unchanged, whether or not such a font exists.
    ''' </summary>
    Public Function V_Font(ByVal sFontName As String) As String
        If sFontName & "" = "" Then
            V_Font = "Times New Roman"
            Exit Function
        End If
        V_Font = sFontName
    End Function
    Public Function V_FontSize(ByVal sFontSize As String) As String
        ' A size that reads as 0, blank included, falls back to "10".
        If Val(sFontSize) = 0 Then
            V_FontSize = "10"
            Exit Function
        End If
        V_FontSize = sFontSize
    End Function
    ''' <summary>
    ''' Summarises the Times table as two lines. The first gives its first and last dates and the
    ''' row count. The second gives the first and last Islamic dates as dd/mm/yy, with the count of
    ''' rows whose Day, Mth and Yr are all above 0. An empty table gives today to today, 0 days, and
    ''' a blank Islamic range.
    ''' </summary>
    Public Function CalendarRange() As String
        Dim datFrom, datTo As Date
        Dim rs As Recordset = New Recordset
        Dim sSQL, sIslFrom, sIslTo, sIsl As String
        Dim lTotDt, lIslTotDt As Integer
        sIslFrom = ""
        sIslTo = ""
        sIsl = ""
        lTotDt = 0
        lIslTotDt = 0
        datFrom = Date.Today
        datTo = datFrom

        sSQL = "SELECT Date, Day, Mth, Yr FROM Times Order By Date"
        rs.Open(sSQL, goDBConnection, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
        ' Moving to the last row before the first makes ADO fetch the whole set, so RecordCount is
        ' filled in. An empty set has no last row to move to.
        If Not rs.EOF Then
            rs.MoveLast()
            rs.MoveFirst()
        End If

        ' datFrom is taken from the first row; datTo is overwritten on every row, so after the
        ' loop it holds the last one.
        If rs.RecordCount > 0 Then
            datFrom = rs.Fields("Date").Value
            Do Until rs.EOF
                datTo = rs.Fields("Date").Value
                ' A row with any of Day, Mth or Yr at 0 counts only as a plain date. For example,
                ' 400 rows of which 355 carry Islamic dates report 400 days and 355 days.
                If rs.Fields("Day").Value > 0 And rs.Fields("Mth").Value > 0 And rs.Fields("Yr").Value > 0 Then
                    lIslTotDt += 1
                    sIsl = Format(rs.Fields("Day").Value, "00") & "/" & _
                    Format(rs.Fields("Mth").Value, "00") & "/" & _
                    Format(rs.Fields("Yr").Value, "00")
                    ' sIslFrom keeps the first Islamic date found. sIsl keeps being overwritten,
                    ' so after the loop it holds the last one.
                    If sIslFrom = "" Then sIslFrom = sIsl
                End If
                rs.MoveNext()
                lTotDt += 1
            Loop
            sIslTo = sIsl
        End If
        rs.Close()
        rs = Nothing
        Return " Julian Calendar: " & _
        datFrom & " - " & _
        datTo & " (" & _
        lTotDt & " days)" & vbNewLine & _
        "Islamic Calendar: " & _
            sIslFrom & " - " & sIslTo & _
            " (" & lIslTotDt & " days)"
    End Function
    ''' <summary>
    ''' Reads the Times rows for a date and the day after, in date order. The first row gives the
    ''' Islamic day, month and year and each panel's Time; the second gives each panel's NextTime. A
    ''' non-blank sDate must be text CDate accepts; a blank one uses CLK_Date.
    ''' </summary>
    Public Sub GetTimes(Optional ByVal sDate As String = "")
        'Fill Array with Times for this day
        Dim rs As Recordset = New Recordset
        Dim datDate As Date
        Dim i As Integer
        Dim sSQL, sSep As String

        If sDate = "" Then
            datDate = gAppConfig.CLK_Date
        Else
            datDate = CDate(sDate)
        End If
        sSep = gAppConfig.GEN_Time_Separator
        ' The # date literals are written month first, which is how the database's SQL reads them,
        ' so the query doesn't depend on the machine's date format.
        sSQL = "SELECT * FROM Times WHERE Date BETWEEN #" & Format(datDate, "MM/dd/yyyy") & _
                "# AND #" & Format(DateAdd(DateInterval.Day, 1, datDate), "MM/dd/yyyy") & "# ORDER BY Date"
        rs.Open(sSQL, goDBConnection, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
        If rs.RecordCount > 0 Then

            rs.MoveFirst()
            gAppConfig.APP_IslamicDay = rs.Fields("Day").Value
            gAppConfig.APP_IslamicMth = rs.Fields("Mth").Value
            gAppConfig.APP_IslamicYr = rs.Fields("Yr").Value

            'Work them into the array
            For i = 1 To 6
                ' Fields S1h/S1m to S6h/S6m hold each section's hour and minute. TimeMinutes reads
                ' the hour from characters 0-1 and the minute from characters 3-4, so this text
                ' needs two-digit parts. The Replace turns any space padding into zeros, e.g. " 5"
                ' and "30" give "05:30".
                gAppConfig.TmPanel(i).Time = rs.Fields("S" & i & "h").Value & sSep & rs.Fields("S" & i & "m").Value
                gAppConfig.TmPanel(i).Time = gAppConfig.TmPanel(i).Time.Replace(" ", "0")
            Next
            'Get next Time too
            rs.MoveNext()
            ' On the last day in the table there is no second row, and NextTime then holds 0
            ' instead of a time.
            If rs.EOF Then
                For i = 1 To 6
                    gAppConfig.TmPanel(i).NextTime = 0
                Next
            Else
                For i = 1 To 6
                    gAppConfig.TmPanel(i).NextTime = rs.Fields("S" & i & "h").Value & sSep & rs.Fields("S" & i & "m").Value
                    gAppConfig.TmPanel(i).NextTime = gAppConfig.TmPanel(i).NextTime.Replace(" ", "0")
                Next
            End If
        Else
            ' With no row for the day, the Islamic date falls back to 1/1/1400 and every time to
            ' "00:00".
            gAppConfig.APP_IslamicDay = 1
            gAppConfig.APP_IslamicMth = 1
            gAppConfig.APP_IslamicYr = 1400
            For i = 1 To 6
                gAppConfig.TmPanel(i).Time = "00:00"
                gAppConfig.TmPanel(i).NextTime = "00:00"
            Next
        End If
        rs.Close()
        rs = Nothing
        Dim bToday As Boolean
        ' After LoadSettings, GEN_ShowNextTime is at least 1, so every panel is marked Today here.
        bToday = gAppConfig.GEN_ShowNextTime > 0
        For i = 1 To 6
            gAppConfig.TmPanel(i).Today = bToday
        Next 'i
        ' TimeChanged compares this day of the month with CLK_Date.Day to decide when to call
        ' GetTimes again.
        gAppConfig.APP_Today = gAppConfig.CLK_Date.Day
    End Sub
    ''' <summary>
    ''' Rebuilds gMessageList from the active Messages rows and starts the message timers.
    ''' NewCalendar runs first because Messages2Array reads APP_NewCalendar to decide whether to add
    ''' the calendar notice.
    ''' </summary>
    Public Sub LoadMessages()
        'Load all Activatted messages into the list.
        Dim rs As New Recordset

        If gAppConfig.APP_NewCalendar Then NewCalendar()

        rs.LockType = LockTypeEnum.adLockPessimistic
        rs.CursorType = CursorTypeEnum.adOpenStatic
        rs = goDBConnection.Execute("SELECT * FROM Messages WHERE Active = 'Y' ORDER BY id")
        ' With no active rows, Messages2Array isn't called, so gMessageList keeps what it held
        ' before.
        If Not rs.EOF Then
            Messages2Array(rs)
        End If
        ' Both timers are enabled whether or not any message was loaded; GetMessage and
        ' GetSpecificMessage return -1 when nothing is due.
        frmInterface.tmrMsg.Enabled = True
        frmInterface.tmrSpecific.Enabled = True
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Reads every INI section into gAppConfig, sets the clock control's UTC offset, sets CLK_Date
    ''' to now and ends by loading the messages, so the database connection must already be open.
    ''' Missing entries mostly fall back through V_Font, V_FontSize, GetColourValue or padding added
    ''' before each Split. Nothing is applied to the form's look here; ApplySettings does that.
    ''' </summary>
    Public Sub LoadSettings()
        'Fills gAppConfig with information from the INI file
        Dim sData As String
        Dim sTemp As String
        Dim sTemp2() As String

        Dim sDaysDef() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun", Nothing}
        Dim i As Integer
        ' Index 0 of TmPanel is never used; sections are 1 to 6.
        ReDim gAppConfig.TmPanel(6)

        gAppConfig.APP_DefaultMsg = False
        MessageClipBoard.ID = -1
        ' -1 matches no day of the month, so the next TimeChanged reloads the day's times.
        gAppConfig.APP_Today = -1

        '************************************************
        'APP_Today() - Has the program changed days ???
        '************************************************
        'Items under Preferences in the INI File
        sTemp2 = Split(RdINI("General", "Flash", gsINIFile) & ",,", ",")
        gAppConfig.GEN_FlashTime = Val(sTemp2(0)) 'Time Flash
        gAppConfig.GEN_FlashSpeed = Val(sTemp2(1)) 'Speed Flash
        gAppConfig.GEN_Ink = GetColourValue(RdINI("General", "Ink", gsINIFile))     'Ink
        gAppConfig.GEN_Paper = GetColourValue(RdINI("General", "Paper", gsINIFile))    'Paper
        gAppConfig.GEN_Font = V_Font(RdINI("General", "Font", gsINIFile))      'Font Name
        gAppConfig.GEN_HelpLink = RdINI("General", "HelpLink", gsINIFile)
        gAppConfig.GEN_TopLeft = RdINI("General", "TopLeft", gsINIFile)
        gAppConfig.GEN_Title = "GarraLor: " & RdINI("General", "Title", gsINIFile)
        gAppConfig.GEN_Size = RdINI("General", "Size", gsINIFile)   'Font Size Used
        ' Only a Time-Format of 24 gives 24-hour times; any other value, blank included, means
        ' 12-hour.
        gAppConfig.GEN_Time24Hr = Val(RdINI("General", "Time-Format", gsINIFile)) = 24
        gAppConfig.GEN_Time_Separator = RdINI("General", "Time-Separator", gsINIFile).Trim()
        If gAppConfig.GEN_Time_Separator = "" Then gAppConfig.GEN_Time_Separator = ":"
        ' TimeMinutes expects the separator at position 2, so only its first character is kept;
        ' e.g. " - " trims to "-", and ".:" becomes ".".
        If gAppConfig.GEN_Time_Separator.Length > 1 Then gAppConfig.GEN_Time_Separator = gAppConfig.GEN_Time_Separator.Substring(0, 1)
        gAppConfig.GEN_Am = RdINI("General", "Am", gsINIFile)
        gAppConfig.GEN_Pm = RdINI("General", "Pm", gsINIFile)
        gAppConfig.GEN_ShowNextTime = Val(RdINI("General", "Show-Next-Time", gsINIFile) & "")
        ' A blank, zero or negative value becomes 1 minute.
        If gAppConfig.GEN_ShowNextTime < 1 Then gAppConfig.GEN_ShowNextTime = 1
        gAppConfig.GEN_DateFormat = RdINI("Date", "Format", gsINIFile).Trim()
        gAppConfig.GEN_Clock_Images = RdINI("General", "Clock-Images", gsINIFile)
        gAppConfig.GEN_Images_Location = RdINI("General", "Images", gsINIFile)
        gAppConfig.GEN_Enable_Next_Day = INI_Yes("General", "Enable-Next-Day", gsINIFile)
        ' "{app.path}" in either folder setting is replaced by the application's folder, e.g.
        ' "{app.path}\Faces" becomes that folder followed by "\Faces".
        If InStr(gAppConfig.GEN_Clock_Images, "{app.path}") Then _
        gAppConfig.GEN_Clock_Images = gAppConfig.GEN_Clock_Images.Replace("{app.path}", My.Application.Info.DirectoryPath)
        If InStr(gAppConfig.GEN_Images_Location, "{app.path}") Then _
        gAppConfig.GEN_Images_Location = gAppConfig.GEN_Images_Location.Replace("{app.path}", My.Application.Info.DirectoryPath)

        gAppConfig.GEN_Islam_Dt_OffSet = Val(RdINI("General", "Islamic-Date-Offset", gsINIFile))
        'Decode Activation Key
        sTemp2(0) = RdINI("General", "Activation-Key", gsINIFile).Replace("-", "")
        sTemp2(1) = CodeText(gHardware.GetProcessorId(), 2, 1)
        gAppConfig.APP_Evaluation = True
        If sTemp2(0) = sTemp2(1) Then gAppConfig.APP_Evaluation = False
        gAppConfig.APP_ShowMsgCountDown = INI_Yes("General", "Show-Message-Count-Down", gsINIFile)

        'Islamic Months
        gAppConfig.GEN_IslamicMonths = Split("Blank, Muharram, Safar, Rabia Awal, Rabia Thani, Jumaada Awal, Jumaada Thani, Rajab, Sha'ban, Ramadan, Shawwal, Dhul-Qi'dah, Dhul-Hijjah", ",")
        sTemp2(0) = "" & RdINI("General", "Islamic-Months", gsINIFile).Trim
        ' A custom list replaces the built-in names. The ten commas pad short lists, e.g. three
        ' names give entries 0 to 13, with months 4 to 12 blank.
        If sTemp2(0).Length > 0 Then
            gAppConfig.GEN_IslamicMonths = Split("Blank," & sTemp2(0) & ",,,,,,,,,,", ",")
        End If
        ' Trims the spaces that follow the commas, e.g. " Safar" becomes "Safar".
        For i = 0 To UBound(gAppConfig.GEN_IslamicMonths)
            gAppConfig.GEN_IslamicMonths(i) = gAppConfig.GEN_IslamicMonths(i).Trim()
        Next

        'Returns ie: "Sun,Mon,Tue,Wed,Thu,Fri,Sat,Sun"
        sData = RdINI("General", "Days", gsINIFile) & ",,,,,,,,,,,"
        sTemp2 = Split(sData, ",")
        gAppConfig.GEN_Days = ""
        For i = 0 To 7
            sTemp2(i) = Trim(sTemp2(i))
            If Len(sTemp2(i)) > 0 Then gAppConfig.GEN_Days = gAppConfig.GEN_Days & sTemp2(i) & ","
            If Len(sTemp2(i)) = 0 Then gAppConfig.GEN_Days = gAppConfig.GEN_Days & sDaysDef(i) & ","
        Next
        gAppConfig.GEN_Show_Def_Message = INI_Yes("General", "Show-Default-Message", gsINIFile)
        gAppConfig.GEN_Show_Wdw_Title = INI_Yes("General", "Show-Window-Title", gsINIFile)
        sTemp = RdINI("General", "Prayer-Notice", gsINIFile)
        sTemp2 = Split(sTemp & ",", ",")
        ' The entry is "seconds,colour". A blank entry leaves both fields at their previous
        ' values, and a blank colour becomes Red. A non-numeric count makes Convert.ToInt32 throw
        ' a FormatException.
        If sTemp2(0) <> "" Then
            gAppConfig.GEN_Prayer_Notice_Secs = Convert.ToInt32(sTemp2(0))
            If sTemp2(1) = "" Then sTemp2(1) = "Red"
            gAppConfig.GEN_Prayer_Notice_color = GetColourValue(sTemp2(1))
        End If
        '************************************************
        'Load Organisation Details
        '************************************************
        gAppConfig.ORG_Name = RdINI("Organisation", "Name", gsINIFile)
        gAppConfig.ORG_Title = RdINI("Organisation", "Title", gsINIFile)

        gAppConfig.DT_TopLeft = RdINI("Date", "TopLeft", gsINIFile)
        gAppConfig.DT_Date = (RdINI("Date", "Date", gsINIFile) & "#").Trim.Substring(0, 1).ToUpper()
        gAppConfig.DT_Font = V_Font(RdINI("Date", "Font", gsINIFile))      'FontName
        gAppConfig.DT_Size = V_FontSize("" & RdINI("Date", "Size", gsINIFile))       'Font Size Used
        gAppConfig.DT_Style = RdINI("Date", "Style", gsINIFile)
        gAppConfig.DT_Ink = GetColourValue(RdINI("Date", "Ink", gsINIFile))     'Ink
        gAppConfig.DT_Paper = GetColourValue(RdINI("Date", "Paper", gsINIFile))    'Paper

        ' Appending "Y" makes a blank entry mean show; an entry starting with any other letter,
        ' e.g. "No", hides the second date line.
        gAppConfig.DT2_Show = ((RdINI("Date2", "Show", gsINIFile) & "Y").Substring(0, 1).ToUpper() = "Y")
        gAppConfig.DT2_Date = (RdINI("Date2", "Date", gsINIFile) & "#").Trim().Substring(0, 1).ToUpper()
        gAppConfig.DT2_Font = V_Font(RdINI("Date2", "Font", gsINIFile))      'FontName
        gAppConfig.DT2_Size = V_FontSize("" & RdINI("Date2", "Size", gsINIFile))       'Font Size Used
        gAppConfig.DT2_Style = RdINI("Date2", "Style", gsINIFile)
        gAppConfig.DT2_Format = RdINI("Date2", "Format", gsINIFile).Trim()
        gAppConfig.DT2_Ink = GetColourValue(RdINI("Date2", "Ink", gsINIFile))     'Ink
        gAppConfig.DT2_Paper = GetColourValue(RdINI("Date2", "Paper", gsINIFile))    'Paper

        ' Set when either date line is Islamic; LoadMessages then lets NewCalendar decide whether
        ' the table is running out of Islamic dates.
        gAppConfig.APP_NewCalendar = (gAppConfig.DT_Date = "I" Or gAppConfig.DT2_Date = "I")

        '************************************************
        'Load Clock Details
        '************************************************
        sTemp2 = Split("" & RdINI("Clock", "OffSet", gsINIFile) & ":::", ":")
        If Val(sTemp2(0)) < -23 Or Val(sTemp2(0)) > 23 Then sTemp2(0) = "0" 'Invalid number
        If Val(sTemp2(1)) < -59 Or Val(sTemp2(1)) > 59 Then sTemp2(1) = "0" 'Invalid number
        If sTemp2(0) = "" Then sTemp2(0) = "0"
        If sTemp2(1) = "" Then sTemp2(1) = "0"
        Dim sp As TimeSpan = TimeSpan.Parse(sTemp2(0) & ":" & sTemp2(1) & ":0")
        frmInterface.clkTime.UtcOffset = sp

        gAppConfig.CLK_Paper = GetColourValue(RdINI("Clock", "Paper", gsINIFile))     'Paper
        gAppConfig.CLK_Size = RdINI("Clock", "Size", gsINIFile) 'Clock Size

        gAppConfig.CLK_Face = RdINI("Clock", "Face", gsINIFile)
        gAppConfig.CLK_Picture = RdINI("Clock", "Picture", gsINIFile)
        gAppConfig.CLK_Change_Face = Val(RdINI("Clock", "Change-Face", gsINIFile))
        gAppConfig.CLK_Face_List = RdINI("Clock", "Face-List", gsINIFile)

        'Clock Symbol
        gAppConfig.CLK_Symbols = RdINI("Clock", "Symbols", gsINIFile)
        gAppConfig.CLK_Symbols_Size = RdINI("Clock", "Symbols-Size", gsINIFile)
        gAppConfig.CLK_Symbols_Ink = GetColourValue(RdINI("Clock", "Symbols-Ink", gsINIFile))
        gAppConfig.CLK_Symbols_Font = V_Font(RdINI("Clock", "Symbols-Font", gsINIFile))
        gAppConfig.CLK_Symbols_Style = RdINI("Clock", "Symbols-Style", gsINIFile).Trim.ToUpper()

        'Hour
        gAppConfig.CLK_Hand_Hr_Show = INI_Yes("Clock", "Hand-Hr-Show", gsINIFile)
        gAppConfig.CLK_Hand_Hr_Ink = GetColourValue(RdINI("Clock", "Hand-Hr-Ink", gsINIFile))
        gAppConfig.CLK_Hand_Hr_Style = RdINI("Clock", "Hand-Hr-Style", gsINIFile)
        gAppConfig.CLK_Hand_Hr_Size = RdINI("Clock", "Hand-Hr-Size", gsINIFile)
        gAppConfig.CLK_Hand_Hr_Width = RdINI("Clock", "Hand-Hr-Width", gsINIFile)

        'Minutes
        gAppConfig.CLK_Hand_Mn_Show = INI_Yes("Clock", "Hand-Min-Show", gsINIFile)
        gAppConfig.CLK_Hand_Mn_Ink = GetColourValue(RdINI("Clock", "Hand-Min-Ink", gsINIFile))
        gAppConfig.CLK_Hand_Mn_Style = RdINI("Clock", "Hand-Min-Style", gsINIFile)
        gAppConfig.CLK_Hand_Mn_Size = RdINI("Clock", "Hand-Min-Size", gsINIFile)
        gAppConfig.CLK_Hand_Mn_Width = RdINI("Clock", "Hand-Min-Width", gsINIFile)

        'Seconds
        gAppConfig.CLK_Hand_Sc_Show = INI_Yes("Clock", "Hand-Sec-Show", gsINIFile)
        gAppConfig.CLK_Hand_Sc_Ink = GetColourValue(RdINI("Clock", "Hand-Sec-Ink", gsINIFile))
        gAppConfig.CLK_Hand_Sc_Style = RdINI("Clock", "Hand-Sec-Style", gsINIFile)
        gAppConfig.CLK_Hand_Sc_Size = RdINI("Clock", "Hand-Sec-Size", gsINIFile)
        gAppConfig.CLK_Hand_Sc_Width = RdINI("Clock", "Hand-Sec-Width", gsINIFile)

        'Seconds at end
        gAppConfig.CLK_SecAtEnd_Show = INI_Yes("Clock", "SecAtEnd-Show", gsINIFile)
        gAppConfig.CLK_SecAtEnd_Ink = GetColourValue(RdINI("Clock", "SecAtEnd-Ink", gsINIFile))
        ' A width under 1 becomes 2. The length is a percentage, e.g. "5" gives 0.05, and anything
        ' outside 1 to 100 percent becomes 0.06.
        gAppConfig.CLK_SecAtEnd_Width = Val(RdINI("Clock", "SecAtEnd-Width", gsINIFile)) : If gAppConfig.CLK_SecAtEnd_Width < 1 Then gAppConfig.CLK_SecAtEnd_Width = 2
        gAppConfig.CLK_SecAtEnd_Length = Val(RdINI("Clock", "SecAtEnd-Length", gsINIFile)) / 100 : If gAppConfig.CLK_SecAtEnd_Length < 0.01 Or gAppConfig.CLK_SecAtEnd_Length > 1 Then gAppConfig.CLK_SecAtEnd_Length = 0.06
        ' A blank entry means Y, as for DT2_Show.
        gAppConfig.CLK_SecAtEnd_Trail = ((RdINI("Clock", "SecAtEnd-Trail", gsINIFile) & "Y").Substring(0, 1).ToUpper = "Y")

        'Centre Dot
        gAppConfig.CLK_Centre_Ink = GetColourValue(RdINI("Clock", "Centre-Ink", gsINIFile))
        gAppConfig.CLK_Centre_Radius = RdINI("Clock", "Centre-Radius", gsINIFile)
        gAppConfig.CLK_Centre_Style = RdINI("Clock", "Centre-Style", gsINIFile)
        gAppConfig.CLK_Centre_Show = INI_Yes("Clock", "Centre-Show", gsINIFile)

        '************************************************
        'Load Time-Bar Data
        '************************************************
        gAppConfig.TB_Paper = GetColourValue(RdINI("Time Bar", "Paper", gsINIFile))     'Paper
        gAppConfig.TB_Show = INI_Yes("Time Bar", "Show", gsINIFile)

        '************************************************
        'Load Prayer Time Details
        '************************************************
        gAppConfig.PT_Show = INI_Yes("Prayer Time", "Show", gsINIFile)
        gAppConfig.PT_Format = RdINI("Prayer Time", "Format", gsINIFile)
        gAppConfig.PT_AmPm = INI_Yes("Prayer Time", "AmPm", gsINIFile)
        gAppConfig.PT_Font = V_Font(RdINI("Prayer Time", "Font", gsINIFile))      'FontName
        gAppConfig.PT_Ink = GetColourValue(RdINI("Prayer Time", "Ink", gsINIFile))      'Ink
        gAppConfig.PT_Paper = GetColourValue(RdINI("Prayer Time", "Paper", gsINIFile))     'Paper
        gAppConfig.PT_Size = RdINI("Prayer Time", "Size", gsINIFile)
        gAppConfig.PT_Style = RdINI("Prayer Time", "Style", gsINIFile)

        '************************************************
        'Load Digital Clock Data
        '************************************************
        gAppConfig.DCL_Show = INI_Yes("Digital Clock", "Show", gsINIFile)
        gAppConfig.DCL_Format = RdINI("Digital Clock", "Format", gsINIFile)
        gAppConfig.DCL_AmPm = INI_Yes("Digital Clock", "AmPm", gsINIFile)
        gAppConfig.DCL_Font = V_Font(RdINI("Digital Clock", "Font", gsINIFile))      'FontName
        gAppConfig.DCL_Ink = GetColourValue(RdINI("Digital Clock", "Ink", gsINIFile))      'Ink
        gAppConfig.DCL_Paper = GetColourValue(RdINI("Digital Clock", "Paper", gsINIFile))     'Paper
        gAppConfig.DCL_Size = RdINI("Digital Clock", "Size", gsINIFile)      'Font Size Used
        gAppConfig.DCL_Style = RdINI("Digital Clock", "Style", gsINIFile)      'Font Style Used
        gAppConfig.DCL_Location = RdINI("Digital Clock", "Location", gsINIFile)
        sTemp = RdINI("Digital Clock", "Seconds", gsINIFile)
        ' Only the word Yes, in any case, turns seconds on; this entry doesn't go through INI_Yes.
        gAppConfig.DCL_Seconds = (sTemp.ToUpper() = "YES")

        For i = 1 To 6
            '************************************************
            'Load Section Details into the TmPanel array
            '************************************************
            gAppConfig.TmPanel(i).ShowingToday = True
            gAppConfig.TmPanel(i).Show = INI_Yes("Section" & i, "Show", gsINIFile)
            gAppConfig.TmPanel(i).Title = RdINI("Section" & i, "Title", gsINIFile)
            gAppConfig.TmPanel(i).Font = V_Font(RdINI("Section" & i, "Font", gsINIFile))       'Font Name Used
            gAppConfig.TmPanel(i).Style = RdINI("Section" & i, "Style", gsINIFile)       'Font Style Used
            gAppConfig.TmPanel(i).Ink = GetColourValue(RdINI("Section" & i, "Ink", gsINIFile))      'Ink
            gAppConfig.TmPanel(i).Paper = GetColourValue(RdINI("Section" & i, "Paper", gsINIFile))     'Paper
            gAppConfig.TmPanel(i).Size = V_FontSize("" & RdINI("Section" & i, "Size", gsINIFile))      'Font Size Used

            'Go and look at the background Image
            sTemp2 = Split(RdINI("Section" & i, "Image", gsINIFile) & ",,,,,", ",")
            gAppConfig.TmPanel(i).Image.FileName = sTemp2(0)
            gAppConfig.TmPanel(i).Image.Width = Val(sTemp2(1))
            gAppConfig.TmPanel(i).Image.Height = Val(sTemp2(2))
            gAppConfig.TmPanel(i).Image.PossitionHorizontal = Val(sTemp2(3))
            gAppConfig.TmPanel(i).Image.PossitionVertical = Val(sTemp2(4))

            'Go and look at the time
            gAppConfig.TmPanel(i).Time_Font = V_Font(RdINI("Section" & i, "Time-Font", gsINIFile))
            gAppConfig.TmPanel(i).Time_Style = RdINI("Section" & i, "Time-Style", gsINIFile)
            gAppConfig.TmPanel(i).Time_Ink = GetColourValue(RdINI("Section" & i, "Time-Ink", gsINIFile))
            gAppConfig.TmPanel(i).Time_Size = V_FontSize("" & RdINI("Section" & i, "Time-Size", gsINIFile))

            'Go and look at the AM PM
            gAppConfig.TmPanel(i).AmPm_Font = V_Font(RdINI("Section" & i, "AMPM-Font", gsINIFile))
            gAppConfig.TmPanel(i).AmPm_Style = RdINI("Section" & i, "AMPM-Style", gsINIFile)
            gAppConfig.TmPanel(i).AmPm_Size = V_FontSize("" & RdINI("Section" & i, "AMPM-Size", gsINIFile))

            'Go and look at the Day
            gAppConfig.TmPanel(i).Day_Show = INI_Yes("Section" & i, "Day-Show", gsINIFile)
            gAppConfig.TmPanel(i).Day_Font = V_Font(RdINI("Section" & i, "Day-Font", gsINIFile))
            gAppConfig.TmPanel(i).Day_Style = RdINI("Section" & i, "Day-Style", gsINIFile)
            gAppConfig.TmPanel(i).Day_Size = V_FontSize("" & RdINI("Section" & i, "Day-Size", gsINIFile))

            'Get Next Time
            gAppConfig.TmPanel(i).NextTime_Ink = GetColourValue(RdINI("Section" & i, "Next-Time-Ink", gsINIFile))


        Next 'i
        ' CLK_Hour and CLK_Minute keep their previous values here; SetTime or AdvanceClock fill
        ' them.
        gAppConfig.CLK_Date = Now()

        'Load messages
        LoadMessages()

    End Sub
    ''' <summary>
    ''' Rebuilds gMessageList in three parts. Four built-in messages go at 0 to 3 when
    ''' APP_Evaluation is set. The calendar notice follows when APP_NewCalendar is set. Then one
    ''' entry per row of rs is appended after the last used index. Indexes stay stable until the
    ''' next rebuild, which matters because glLastMsgID and glCurrentSpMsgID hold indexes.
    ''' </summary>
    Public Sub Messages2Array(ByVal rs As Recordset)
        Dim lDisplayFor As Integer
        Dim lInterval As Integer
        Dim i, iRecords As Integer
        Dim sIsl As String = ""
        iRecords = 0
        ReDim gMessageList(iRecords)
        gAppConfig.APP_FirstMsgIndex = 0

        'Load Evaluation messages if old timer
        If gAppConfig.APP_Evaluation Then
            iRecords += 3
            ReDim gMessageList(iRecords)
            For i = 0 To iRecords
                gMessageList(i).Active = True
                gMessageList(i).IsDefault = False
                gMessageList(i).Title = "GarraLor " & i
                gMessageList(i).Ink = "White"
                gMessageList(i).Paper = "Black"
                gMessageList(i).Font = "Arial"
                gMessageList(i).Style = "Bold"
                gMessageList(i).Size = 40
                gMessageList(i).Alignment = "Centre"
                With gMessageList(i).Dates
                    .StartDate = Format(CDate("01/" & Date.Today.Month & "/" & Date.Today.Year), "Short Date")
                End With
                gMessageList(i).Dates.StartTime = Format(Now(), "Short Time")
                With gMessageList(i).Dates
                    .FinishDate = Format(CDate("31/12/" & Date.Today.Year), "Short Date")
                End With
                gMessageList(i).Dates.FinishTime = Format(CDate("23:59:59"), "Short Time")
                gMessageList(i).Days = "0,1,2,3,4,5,6"
                gMessageList(i).NeverEnd = True
                gMessageList(i).DisplayFor = 20
                gMessageList(i).Interval = 5
                gMessageList(i).Filename = ""
                gMessageList(i).Type = "Message"
                gMessageList(i).Specific = False
                ' Each case takes its text from DeCodeText with the same arguments and sets its
                ' own display mode, size, start delay and interval; e.g. case 0 shows full screen
                ' (F) from 15 minutes after now, every 25 minutes.
                Select Case i
                    Case 0
                        gMessageList(i).Message = DeCodeText(
                        "3lm.aAzpA-OOsEM.yjm" & vbNewLine & vbNewLine & _
                        "7:PP0zR4jtq5c9Yq8NiI70qWUJz,ioEat9dkhKzE75nZdrwdlD" & vbNewLine & vbNewLine & _
                        ".zR4ftGJrWWnn7oW7ekEORzf5dM", 2, 0)
                        gMessageList(i).Display = "F"
                        gMessageList(i).Scroll = "N"
                        gMessageList(i).Size = 45
                        gMessageList(i).DisplayFor = 20
                        gMessageList(i).Dates.StartTime =
                        Format(gMessageList(i).Dates.StartTime.AddMinutes(15), "Short Time")
                        gMessageList(i).Interval = 25
                    Case 1
                        gMessageList(i).Message = DeCodeText(
                        ". T90P9PkDpls7XTq0WV7aIKktwVrwdlE7fTs.qD35E-kkzWd.RIB7kr7pK", 2, 0)
                        gMessageList(i).Display = "P"
                        gMessageList(i).Scroll = "N"
                        gMessageList(i).Dates.StartTime =
                        Format(gMessageList(i).Dates.StartTime.AddMinutes(10), "Short Time")
                        gMessageList(i).Interval = 10
                    Case 2
                        gMessageList(i).Message = DeCodeText(
                        "fJAEkAk0rw4CtBJOEP8tdR80arnUjz4qthJC.OrSKq-00 Pz.pRIt0Utw8", 2, 0)
                        gMessageList(i).Display = "P"
                        gMessageList(i).Scroll = "N"
                        gMessageList(i).Size = 30
                        gMessageList(i).Dates.StartTime =
                        Format(gMessageList(i).Dates.StartTime.AddMinutes(6), "Short Time")
                        gMessageList(i).Interval = 5
                    Case 3
                        gMessageList(i).Message = DeCodeText(
                        "3lm.aAzpA-OOsEM.yjmzOOtC2Ts0WDpiEdUl9yktdq81O,9VYhfis7arOYkDxlsKXqZ5k.mBnzODZp6tgJq46qMWkhKaz9t8", 2, 0)
                        gMessageList(i).Display = "P"
                        gMessageList(i).Scroll = "N"
                        gMessageList(i).Size = 30
                        gMessageList(i).Dates.StartTime =
                        Format(gMessageList(i).Dates.StartTime.AddMinutes(7), "Short Time")
                        gMessageList(i).Interval = 7
                End Select
            Next 'i
        End If

        'Load Ramadhan calendar
        If gAppConfig.APP_NewCalendar Then
            ' The Then part takes both statements. With no built-in messages, the notice goes in
            ' the existing slot 0; otherwise it goes after index 3, at 4.
            If iRecords > 0 Then iRecords += 1 : ReDim Preserve gMessageList(iRecords)
            gMessageList(iRecords).Active = True
            gMessageList(iRecords).IsDefault = False
            gMessageList(iRecords).Title = "GarraLor " & i
            gMessageList(iRecords).Ink = "Grey"
            gMessageList(iRecords).Paper = "Black"
            gMessageList(iRecords).Font = "Arial"
            gMessageList(iRecords).Style = "Bold"
            gMessageList(iRecords).Size = 20
            gMessageList(iRecords).Alignment = "Centre"
            With gMessageList(iRecords).Dates
                .StartDate = Format(CDate("01/" & Date.Today.Month & "/" & Date.Today.Year), "Short Date")
            End With
            gMessageList(iRecords).Dates.StartTime = Format(Now(), "Short Time")
            With gMessageList(iRecords).Dates
                .FinishDate = Format(CDate("31/12/" & Date.Today.Year), "Short Date")
            End With
            gMessageList(iRecords).Dates.FinishTime = Format(CDate("23:59:59"), "Short Time")
            gMessageList(iRecords).Days = "0,1,2,3,4,5,6"
            gMessageList(iRecords).NeverEnd = True
            gMessageList(iRecords).Interval = 50
            gMessageList(iRecords).DisplayFor = 20
            gMessageList(iRecords).Display = "P"
            gMessageList(iRecords).Scroll = "N"
            ' The notice text is DeCodeText output placed around APP_LastIslamicDate, which
            ' NewCalendar set.
            gMessageList(iRecords).Message = DeCodeText("dTn7aA2pSoMaIEED9MYsdjAh0e73", 2, 0) & _
                            Format(gAppConfig.APP_LastIslamicDate, "Short Date")
            gMessageList(iRecords).Message &= DeCodeText( _
                                "3lm.aAzpA-OOsEM.yjmz3lItOcPP8DVO 7cAM06DDa.", 2, 0)
            gMessageList(iRecords).Filename = ""
            gMessageList(iRecords).Type = "Message"
            gMessageList(iRecords).Specific = False
        End If

        'Load all the messages
        Do Until rs.EOF
            lDisplayFor = rs.Fields("DisplayFor").Value
            lInterval = rs.Fields("Interval").Value

            iRecords = UBound(gMessageList) + 1
            ReDim Preserve gMessageList(iRecords)

            gMessageList(iRecords).ID = rs.Fields("ID").Value
            ' IIf compares with "Y" exactly, so any other value, lower-case "y" included, counts
            ' as no; only SpecificDtTm below is upper-cased first.
            gMessageList(iRecords).Active = IIf(rs.Fields("Active").Value = "Y", True, False)
            gMessageList(iRecords).IsDefault = IIf(rs.Fields("Deft").Value = "Y", True, False)
            gMessageList(iRecords).Title = rs.Fields("Title").Value
            gMessageList(iRecords).Ink = "" & rs.Fields("Ink").Value
            gMessageList(iRecords).Paper = "" & rs.Fields("Paper").Value

            ' StartTime and FinishTime are stored as Date values parsed back from Short Time text;
            ' GetMessage compares only their TimeOfDay.
            gMessageList(iRecords).Dates.StartDate = Format(rs.Fields("StartDate").Value, "Short Date")
            gMessageList(iRecords).Dates.StartTime = Format(rs.Fields("StartTime").Value, "Short Time")
            gMessageList(iRecords).Dates.FinishDate = Format(rs.Fields("EndDate").Value, "Short Date")
            gMessageList(iRecords).Dates.FinishTime = Format(rs.Fields("EndTime").Value, "Short Time")

            gMessageList(iRecords).NeverEnd = IIf("" & rs.Fields("EndNever").Value = "Y", True, False)
            gMessageList(iRecords).Days = "" & rs.Fields("Days").Value
            gMessageList(iRecords).Display = "" & rs.Fields("DisplayType").Value
            gMessageList(iRecords).Scroll = "" & rs.Fields("DisplayScroll").Value
            gMessageList(iRecords).Speed = Val("" & rs.Fields("ScrollSpeed").Value)
            gMessageList(iRecords).DisplayFor = lDisplayFor
            gMessageList(iRecords).Interval = lInterval
            gMessageList(iRecords).Message = "" & rs.Fields("Message").Value
            gMessageList(iRecords).Alignment = "" & rs.Fields("Align").Value
            gMessageList(iRecords).Filename = "" & rs.Fields("Filename").Value
            gMessageList(iRecords).Type = "" & rs.Fields("MsgTy").Value

            gMessageList(iRecords).Specific =
                 IIf(("" & rs.Fields("SpecificDtTm").Value).ToUpper() = "Y", True, False)

            gMessageList(iRecords).Size = Val("" & rs.Fields("Size").Value)
            gMessageList(iRecords).Style = "" & rs.Fields("Style").Value
            gMessageList(iRecords).Font = "" & rs.Fields("Font").Value
            ' Defaults are filled only for active rows; LoadMessages passes only Active = 'Y'
            ' rows, so each of those gets them.
            If gMessageList(iRecords).Active Then
                If gMessageList(iRecords).Size = 0 Then gMessageList(iRecords).Size = 12
                If gMessageList(iRecords).Style = "" Then gMessageList(iRecords).Style = "Regular"
                If gMessageList(iRecords).Font = "" Then gMessageList(iRecords).Font = "Arial"
                If gMessageList(iRecords).Paper = "" Then gMessageList(iRecords).Paper = "White"
                If gMessageList(iRecords).Ink = "" Then gMessageList(iRecords).Ink = "Black"
            End If
            rs.MoveNext()
        Loop
    End Sub
    ''' <summary>
    ''' Builds a Font in points from a name, one style word and a size. The style match ignores
    ''' case, and any other word, blank included, gives Regular. Only one style applies, so "Bold
    ''' Italic" gives Regular.
    ''' </summary>
    Private Function FontType(ByVal sName As String, ByVal sStyle As String, ByVal sngSize As Single) As Font
        Dim i As System.Drawing.FontStyle = FontStyle.Regular 'Normal
        Select Case UCase(sStyle)
            Case "BOLD" : i = FontStyle.Bold
            Case "ITALIC" : i = FontStyle.Italic
            Case "STRIKEOUT" : i = FontStyle.Strikeout
            Case "UNDERLINE" : i = FontStyle.Underline
        End Select
        ' Callers pass V_FontSize strings, which VB converts to Single, e.g. "10" becomes 10.
        FontType = New System.Drawing.Font(sName, sngSize, i, GraphicsUnit.Point)
    End Function
    ''' <summary>
    ''' Decides whether the Times table is running out of Islamic dates and records the last one. If
    ''' no Islamic rows come after today, it sets the flag and takes the latest Islamic row's date,
    ''' or today when there is none. If 1 to 31 such rows remain, it sets the flag and takes the
    ''' last row's date. With 32 or more it clears the flag; e.g. 20 rows left gives True.
    ''' </summary>
    Private Sub NewCalendar()
        Dim rs As New Recordset
        Dim strSql As String
        Dim datDate As Date
        datDate = Now()
        strSql = "SELECT ID, Date FROM Times WHERE Date > #" & _
         Format(datDate, "MM/dd/yyyy") & "# AND Yr > 0 ORDER BY Date"
        rs.Open(strSql, goDBConnection, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
        If rs.RecordCount < 1 Then
            gAppConfig.APP_NewCalendar = True
            strSql = "SELECT TOP 1 ID, Date FROM Times WHERE Yr > 0 ORDER BY Date DESC"
            rs.Close()
            rs.Open(strSql, goDBConnection, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
            If rs.RecordCount > 0 Then
                gAppConfig.APP_LastIslamicDate = Format(rs.Fields("Date").Value, "Short Date")
            Else
                gAppConfig.APP_LastIslamicDate = Format(Date.Today, "Short Date")
            End If
        Else
            gAppConfig.APP_NewCalendar = (rs.RecordCount < 32)
            If gAppConfig.APP_NewCalendar Then
                rs.MoveLast()
                gAppConfig.APP_LastIslamicDate = Format(rs.Fields("Date").Value, "Short Date")
            End If
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Applies each setting that LoadSettings put into gAppConfig to the control it names, then
    ''' loads today's times and runs the schedule once.
    ''' </summary>
    Public Sub ApplySettings()
        Dim sTemp() As String
        Dim i As Integer
        With frmInterface
            .Text = gAppConfig.GEN_Title
            .ForeColor = gAppConfig.GEN_Ink
            .BackColor = gAppConfig.GEN_Paper
            ' Keeps the form's current font size and changes only the font name.
            .Font = New Font(gAppConfig.GEN_Font, .Font.Size)
            .FormBorderStyle = IIf(gAppConfig.GEN_Show_Wdw_Title, FormBorderStyle.Sizable, FormBorderStyle.None)
            ' The entry is "x,y" in pixels; a blank entry places the form at 0,0.
            sTemp = Split(gAppConfig.GEN_TopLeft & ",,", ",")
            .Location = New Point(Val(sTemp(0)), Val(sTemp(1)))
            sTemp = Split(gAppConfig.GEN_Size & ",,", ",")
            ' The form is resized only when both width and height are positive; otherwise it keeps
            ' its current size.
            If Val(sTemp(0)) > 0 And Val(sTemp(1)) > 0 Then .Size = New Size(Val(sTemp(0)), Val(sTemp(1)))

            'Date lines
            Dress(.lblDate, FontType(gAppConfig.DT_Font, gAppConfig.DT_Style, gAppConfig.DT_Size), gAppConfig.DT_Ink, gAppConfig.DT_Paper)
            .lblDate2.Visible = gAppConfig.DT2_Show
            Dress(.lblDate2, FontType(gAppConfig.DT2_Font, gAppConfig.DT2_Style, gAppConfig.DT2_Size), gAppConfig.DT2_Ink, gAppConfig.DT2_Paper)

            'Clock
            .clkTime.BackColor = gAppConfig.CLK_Paper
            sTemp = Split(gAppConfig.CLK_Size & ",,", ",")
            ' Only the width is taken from "width,height"; a non-positive value keeps the
            ' control's width.
            If Val(sTemp(0)) > 0 Then .clkTime.Width = Val(sTemp(0))
            Dim sFace As String = gAppConfig.GEN_Clock_Images & "\" & gAppConfig.CLK_Picture
            ' The face image is loaded only when a picture is named and the file exists; otherwise
            ' FaceImage is cleared.
            .clkTime.FaceImage = If(gAppConfig.CLK_Picture <> "" And System.IO.File.Exists(sFace), Image.FromFile(sFace.Replace("\", "/")), Nothing)
            .clkTime.SymbolText = gAppConfig.CLK_Symbols
            .clkTime.SymbolColor = gAppConfig.CLK_Symbols_Ink
            ' Prefixing "0" makes a blank size read as 0, which V_FontSize turns into 10; "12"
            ' becomes "012", which is still 12.
            .clkTime.Font = FontType(gAppConfig.CLK_Symbols_Font, gAppConfig.CLK_Symbols_Style, V_FontSize("0" & gAppConfig.CLK_Symbols_Size))
            ApplyHand(.clkTime.HourHand, gAppConfig.CLK_Hand_Hr_Show, gAppConfig.CLK_Hand_Hr_Ink, gAppConfig.CLK_Hand_Hr_Style, gAppConfig.CLK_Hand_Hr_Size, gAppConfig.CLK_Hand_Hr_Width)
            ApplyHand(.clkTime.MinuteHand, gAppConfig.CLK_Hand_Mn_Show, gAppConfig.CLK_Hand_Mn_Ink, gAppConfig.CLK_Hand_Mn_Style, gAppConfig.CLK_Hand_Mn_Size, gAppConfig.CLK_Hand_Mn_Width)
            ApplyHand(.clkTime.SecondHand, gAppConfig.CLK_Hand_Sc_Show, gAppConfig.CLK_Hand_Sc_Ink, gAppConfig.CLK_Hand_Sc_Style, gAppConfig.CLK_Hand_Sc_Size, gAppConfig.CLK_Hand_Sc_Width)
            .clkTime.CentreColor = gAppConfig.CLK_Centre_Ink
            ' A hidden centre dot gets radius 0; otherwise the radius entry's number is used,
            ' which is 0 when the entry is blank.
            .clkTime.CentreRadius = IIf(gAppConfig.CLK_Centre_Show, Val(gAppConfig.CLK_Centre_Radius), 0)
            ' The style text must match an AnalogClock.CentreStyle name exactly, case included;
            ' otherwise Regular is used.
            .clkTime.CentreStyle = If([Enum].IsDefined(GetType(AnalogClock.CentreStyle), "" & gAppConfig.CLK_Centre_Style), [Enum].Parse(GetType(AnalogClock.CentreStyle), "" & gAppConfig.CLK_Centre_Style), AnalogClock.CentreStyle.Regular)
            ' The small markers' normal look, which SmallMarkers restores after each highlight.
            gAppConfig.APP_CLC_SmallTikWidth = 1
            gAppConfig.APP_CLC_SmallTikLength = 0.03
            gAppConfig.APP_CLC_SmallTikColour = gAppConfig.CLK_Symbols_Ink
            ' All 60 small markers get the same width, length and colour.
            For i = 0 To 59
                .clkTime.SmallMarkers(i).Width = gAppConfig.APP_CLC_SmallTikWidth
                .clkTime.SmallMarkers(i).RelativeLength = gAppConfig.APP_CLC_SmallTikLength
                .clkTime.SmallMarkers(i).Color = gAppConfig.APP_CLC_SmallTikColour
            Next

            'Time bar, prayer time and digital clock
            .pnlTimeBar.BackColor = gAppConfig.TB_Paper
            .lblPrayerTime.Visible = gAppConfig.PT_Show
            ' The AM/PM label shows only when both the prayer-time label and its AmPm option are
            ' on.
            .lblPTAmPm.Visible = gAppConfig.PT_Show And gAppConfig.PT_AmPm
            Dress(.lblPrayerTime, FontType(gAppConfig.PT_Font, gAppConfig.PT_Style, V_FontSize("0" & gAppConfig.PT_Size)), gAppConfig.PT_Ink, gAppConfig.PT_Paper)
            ' Each AM/PM label shares the font object of the time label beside it.
            Dress(.lblPTAmPm, .lblPrayerTime.Font, gAppConfig.PT_Ink, gAppConfig.PT_Paper)
            .lblDigitalClock.Visible = gAppConfig.DCL_Show
            .lblDCAmPm.Visible = gAppConfig.DCL_Show And gAppConfig.DCL_AmPm
            Dress(.lblDigitalClock, FontType(gAppConfig.DCL_Font, gAppConfig.DCL_Style, V_FontSize("0" & gAppConfig.DCL_Size)), gAppConfig.DCL_Ink, gAppConfig.DCL_Paper)
            Dress(.lblDCAmPm, .lblDigitalClock.Font, gAppConfig.DCL_Ink, gAppConfig.DCL_Paper)
            sTemp = Split(gAppConfig.DCL_Location & ",,", ",")
            ' The entry is "x,y", as for TopLeft.
            .lblDigitalClock.Location = New Point(Val(sTemp(0)), Val(sTemp(1)))

            'Sections
            For i = 1 To 6
                ' Controls are found by name, so tblInterface must hold pnlSection1 to
                ' pnlSection6, each containing lblS<n>Title, lblS<n>Time, lblS<n>AmPm,
                ' lblS<n>NextDay and picS<n>Image; a name that isn't found gives Nothing, and
                ' setting its properties throws.
                With .tblInterface.Controls("pnlSection" & i)
                    Dim p As cTmPanel = gAppConfig.TmPanel(i)
                    .Visible = p.Show
                    .BackColor = p.Paper
                    .Controls("lblS" & i & "Title").Text = p.Title
                    .Controls("lblS" & i & "Title").Font = FontType(p.Font, p.Style, p.Size)
                    .Controls("lblS" & i & "Title").ForeColor = p.Ink
                    .Controls("lblS" & i & "Time").Visible = p.Show
                    .Controls("lblS" & i & "Time").Font = FontType(p.Time_Font, p.Time_Style, p.Time_Size)
                    .Controls("lblS" & i & "Time").ForeColor = p.Time_Ink
                    .Controls("lblS" & i & "AmPm").Font = FontType(p.AmPm_Font, p.AmPm_Style, p.AmPm_Size)
                    .Controls("lblS" & i & "AmPm").ForeColor = p.Time_Ink
                    ' A section's AM/PM label follows the general Time-Format setting, not
                    ' PT_AmPm.
                    .Controls("lblS" & i & "AmPm").Visible = Not gAppConfig.GEN_Time24Hr
                    .Controls("lblS" & i & "NextDay").Font = FontType(p.Day_Font, p.Day_Style, p.Day_Size)
                    .Controls("lblS" & i & "NextDay").ForeColor = p.NextTime_Ink
                    .Controls("lblS" & i & "NextDay").Visible = gAppConfig.GEN_Enable_Next_Day
                    Dim pic As PictureBox = .Controls("picS" & i & "Image")
                    Dim sImage As String = gAppConfig.GEN_Images_Location & "\" & p.Image.FileName
                    pic.Image = If(p.Image.FileName <> "" And System.IO.File.Exists(sImage), Image.FromFile(sImage.Replace("\", "/")), Nothing)
                    pic.Size = New Size(p.Image.Width, p.Image.Height)
                    pic.Location = New Point(p.Image.PossitionHorizontal, p.Image.PossitionVertical)
                End With
            Next
        End With

        ' -1 forces TimeChanged to call GetTimes and rewrite both date lines.
        gAppConfig.APP_Today = -1
        TimeChanged()
        ' Applying the settings changes no time: nothing flashes.
        gAppConfig.APP_TimeUpd = ""
        frmInterface.tmrFlash.Enabled = False
    End Sub

    Private Sub Dress(ByVal oLabel As Control, ByVal oFont As Font, ByVal clrInk As Color, ByVal clrPaper As Color)
        oLabel.Font = oFont
        oLabel.ForeColor = clrInk
        oLabel.BackColor = clrPaper
    End Sub

    ''' <summary>
    ''' Style is Pointed when the text is "pointed" in any case, ignoring surrounding spaces, and
    ''' Regular otherwise. Size is a percentage, e.g. "70" gives RelativeLength 0.7. A non-positive
    ''' size or width leaves the hand's current value.
    ''' </summary>
    Private Sub ApplyHand(ByVal oHand As AnalogClock.Hand, ByVal bShow As Boolean, ByVal clrInk As Color, ByVal sStyle As String, ByVal sSize As String, ByVal sWidth As String)
        oHand.Visible = bShow
        oHand.Color = clrInk
        oHand.Style = IIf(UCase(Trim("" & sStyle)) = "POINTED", AnalogClock.HandStyle.Pointed, AnalogClock.HandStyle.Regular)
        If Val(sSize) > 0 Then oHand.RelativeLength = Val(sSize) / 100
        If Val(sWidth) > 0 Then oHand.Width = Val(sWidth)
    End Sub

    ''' <summary>Moves CLK_Date, CLK_Hour and CLK_Minute on by iMinutes, as test mode's clock does.</summary>
    Public Sub AdvanceClock(ByVal iMinutes As Integer)
        ' For example, 23:58 plus 5 gives minute 63, which becomes 3; hour 24 becomes 0, and the
        ' date moves on one day. The carry adds at most one hour.
        gAppConfig.CLK_Minute += iMinutes
        If gAppConfig.CLK_Minute > 59 Then
            gAppConfig.CLK_Minute = gAppConfig.CLK_Minute Mod 60
            gAppConfig.CLK_Hour += 1
            If gAppConfig.CLK_Hour > 23 Then
                gAppConfig.CLK_Hour = 0
                gAppConfig.CLK_Date = DateAdd(DateInterval.Day, 1, gAppConfig.CLK_Date)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The schedule at CLK_Date, CLK_Hour and CLK_Minute: a new day loads its times and dates; a
    ''' panel whose time is GEN_ShowNextTime minutes past shows its next time and flashes; the
    ''' prayer-time label shows the next prayer.
    ''' </summary>
    Public Sub TimeChanged()
        Dim i As Integer
        ' Minutes since midnight, e.g. 13:05 is 785; panel times are compared on the same scale.
        Dim iNow As Integer = gAppConfig.CLK_Hour * 60 + gAppConfig.CLK_Minute
        Dim iNext As Integer = 0
        Dim iNextMins As Integer = Integer.MaxValue
        With frmInterface
            ' A new day of the month reloads the times and rewrites both date lines. GetTimes then
            ' sets APP_Today, so this runs once per day.
            If gAppConfig.APP_Today <> gAppConfig.CLK_Date.Day Then
                GetTimes()
                .lblDate.Text = DateLine(gAppConfig.DT_Date, gAppConfig.GEN_DateFormat)
                .lblDate2.Text = DateLine(gAppConfig.DT2_Date, gAppConfig.DT2_Format)
            End If

            For i = 1 To 6
                If gAppConfig.TmPanel(i).Show Then
                    Dim iTime As Integer = TimeMinutes(gAppConfig.TmPanel(i).Time)
                    ' For example, a 05:30 panel (330) with GEN_ShowNextTime 1 shows today's time
                    ' up to 05:30 and switches at 05:31, when iNow 331 is no longer below 331.
                    Dim bToday As Boolean = iNow < iTime + gAppConfig.GEN_ShowNextTime
                    ' Only a change of state queues a flash, and each panel's digit appears in
                    ' APP_TimeUpd at most once.
                    If bToday <> gAppConfig.TmPanel(i).ShowingToday Then
                        gAppConfig.TmPanel(i).ShowingToday = bToday
                        If InStr(gAppConfig.APP_TimeUpd, CStr(i)) = 0 Then gAppConfig.APP_TimeUpd &= i
                    End If
                    Dim sTime As String = IIf(bToday, gAppConfig.TmPanel(i).Time, gAppConfig.TmPanel(i).NextTime)
                    With .tblInterface.Controls("pnlSection" & i)
                        .Controls("lblS" & i & "Time").Text = ShowTime(sTime, gAppConfig.GEN_Time24Hr)
                        ' Times under 720 minutes (before noon) take GEN_Am and the rest GEN_Pm;
                        ' e.g. 12:15 is PM.
                        .Controls("lblS" & i & "AmPm").Text = IIf(TimeMinutes(sTime) < 720, gAppConfig.GEN_Am, gAppConfig.GEN_Pm)
                        .Controls("lblS" & i & "Time").ForeColor = IIf(bToday, gAppConfig.TmPanel(i).Time_Ink, gAppConfig.TmPanel(i).NextTime_Ink)
                        ' The next-day label names tomorrow from GEN_Days while the panel shows
                        ' its next time and next-day display is enabled; otherwise it is blank.
                        .Controls("lblS" & i & "NextDay").Text = IIf(bToday Or Not gAppConfig.GEN_Enable_Next_Day, "", _
                            Split(gAppConfig.GEN_Days, ",")(gAppConfig.CLK_Date.AddDays(1).DayOfWeek))
                    End With
                    ' The next prayer is the first still to come today, else the first of tomorrow.
                    Dim iMins As Integer = IIf(iTime > iNow, iTime - iNow, TimeMinutes(gAppConfig.TmPanel(i).NextTime) + 1440 - iNow)
                    ' For example, at 21:40 (1300) a panel at 21:30 whose NextTime is 05:30 is 330
                    ' + 1440 - 1300 = 470 minutes away. The strict < keeps the lower-numbered
                    ' panel on a tie.
                    If iMins < iNextMins Then iNextMins = iMins : iNext = i
                End If
            Next

            ' With no panel shown, iNext stays 0 and the prayer-time labels keep their old text.
            If iNext > 0 Then
                Dim sTime As String = IIf(TimeMinutes(gAppConfig.TmPanel(iNext).Time) > iNow, gAppConfig.TmPanel(iNext).Time, gAppConfig.TmPanel(iNext).NextTime)
                ' The prayer label is 24-hour unless PT_Format is exactly "12".
                .lblPrayerTime.Text = gAppConfig.TmPanel(iNext).Title & " " & ShowTime(sTime, gAppConfig.PT_Format <> "12")
                .lblPTAmPm.Text = IIf(TimeMinutes(sTime) < 720, gAppConfig.GEN_Am, gAppConfig.GEN_Pm)
            End If

            If gAppConfig.APP_TimeUpd <> "" Then
                ' The flash countdown restarts from GEN_FlashTime whenever a panel switches; a
                ' speed of 0 keeps the timer's existing interval.
                gAppConfig.APP_FlashTimeLeft = gAppConfig.GEN_FlashTime
                If gAppConfig.GEN_FlashSpeed > 0 Then .tmrFlash.Interval = gAppConfig.GEN_FlashSpeed
                .tmrFlash.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>"hh:mm" with any one-character separator as minutes of the day.</summary>
    Public Function TimeMinutes(ByVal sTime As String) As Integer
        ' Padding keeps both Substring calls in range for short input, so "" gives 0. The hour
        ' must be characters 0-1 and the minutes characters 3-4; e.g. "05:30" gives 330.
        sTime = sTime & "     "
        Return Val(sTime.Substring(0, 2)) * 60 + Val(sTime.Substring(3, 2))
    End Function

    ''' <summary>A time in 24-hour form or in 12-hour form, joined with GEN_Time_Separator.</summary>
    Private Function ShowTime(ByVal sTime As String, ByVal b24Hr As Boolean) As String
        Dim iMins As Integer = TimeMinutes(sTime)
        Dim iHour As Integer = iMins \ 60
        ' In 12-hour form, hour 0 becomes 12 and hour 13 becomes 1; e.g. 785 minutes gives
        ' "01:05".
        If Not b24Hr Then iHour = IIf(iHour Mod 12 = 0, 12, iHour Mod 12)
        Return Format(iHour, "00") & gAppConfig.GEN_Time_Separator & Format(iMins Mod 60, "00")
    End Function

    ''' <summary>
    ''' The date line of type J (Gregorian, in sFormat) or I (Islamic); blank for any other. The
    ''' Islamic date is the Times row's of the day GEN_Islam_Dt_OffSet days on, else 1/1/1400.
    ''' </summary>
    Private Function DateLine(ByVal sType As String, ByVal sFormat As String) As String
        Select Case sType
            Case "J"
                ' A blank format uses Long Date.
                Return Format(gAppConfig.CLK_Date, IIf(sFormat = "", "Long Date", sFormat))
            Case "I"
                Dim iDay As Integer = gAppConfig.APP_IslamicDay, iMth As Integer = gAppConfig.APP_IslamicMth
                Dim oYr As Object = gAppConfig.APP_IslamicYr
                ' With an offset, the Islamic date is looked up with a parameterised query for the
                ' shifted day instead of coming from GetTimes' row; e.g. an offset of -1 shows
                ' yesterday's Islamic date.
                If gAppConfig.GEN_Islam_Dt_OffSet <> 0 Then
                    Dim cmd As New Command
                    cmd.ActiveConnection = goDBConnection
                    cmd.CommandText = "SELECT Day, Mth, Yr FROM Times WHERE Date = ?"
                    cmd.Parameters.Append(cmd.CreateParameter("pDate", DataTypeEnum.adDate, ParameterDirectionEnum.adParamInput, , _
                        gAppConfig.CLK_Date.Date.AddDays(gAppConfig.GEN_Islam_Dt_OffSet)))
                    Dim rs As Recordset = cmd.Execute()
                    ' These defaults apply when the shifted day has no row.
                    iDay = 1 : iMth = 1 : oYr = 1400
                    If Not rs.EOF Then iDay = rs.Fields("Day").Value : iMth = rs.Fields("Mth").Value : oYr = rs.Fields("Yr").Value
                    rs.Close()
                End If
                ' iMth indexes GEN_IslamicMonths directly, so 0 gives the placeholder entry.
                Return iDay & " " & gAppConfig.GEN_IslamicMonths(iMth) & " " & oYr
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' The index in gMessageList of the next message due now, else -1. Due messages take turns,
    ''' starting after the one last shown (glLastMsgID).
    ''' </summary>
    Public Function GetMessage() As Integer
        ' For example, n = 3 and glLastMsgID = 1 check indexes 2, 0 and 1 in that order, so the
        ' message shown last is tried last.
        Dim n As Integer = UBound(gMessageList) + 1
        Dim dNow As Date = Now()
        For k As Integer = 1 To n
            Dim i As Integer = (glLastMsgID + k) Mod n
            With gMessageList(i)
                ' Default messages go through DefaultMessage and specific ones through
                ' GetSpecificMessage, so neither kind enters the rotation.
                If Not .Active Or .IsDefault Or .Specific Then Continue For
                If dNow.Date < .Dates.StartDate.Date Then Continue For
                If Not .NeverEnd And dNow.Date > .Dates.FinishDate.Date Then Continue For
                ' The daily window compares times of day only, so a FinishTime earlier than
                ' StartTime matches no time.
                If dNow.TimeOfDay < .Dates.StartTime.TimeOfDay Or dNow.TimeOfDay > .Dates.FinishTime.TimeOfDay Then Continue For
                ' Days is a list of weekday digits with Sunday as 0, e.g. "0,6" for weekends; the
                ' check is a substring search.
                If InStr("" & .Days, CStr(CInt(dNow.DayOfWeek))) = 0 Then Continue For
                ' A message waits Interval minutes after LastShown. One that has never been shown
                ' has LastShown at Date.MinValue and passes.
                If .LastShown > dNow.AddMinutes(-.Interval) Then Continue For
            End With
            ' Recording the index here makes the next call start after this message.
            glLastMsgID = i
            Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The index of a specific message whose StartDate and StartTime fall in the current minute and
    ''' that hasn't shown in that minute yet, else -1.
    ''' </summary>
    Public Function GetSpecificMessage() As Integer
        Dim dMinute As Date = Now()
        ' Seconds are dropped, so a start time matches for the whole minute.
        dMinute = New Date(dMinute.Year, dMinute.Month, dMinute.Day, dMinute.Hour, dMinute.Minute, 0)
        For i As Integer = 0 To UBound(gMessageList)
            With gMessageList(i)
                ' DisplayMessage sets LastShown to a time within this minute, so the LastShown <
                ' dMinute test lets each message through once per minute. When several are due in
                ' the same minute, the lowest index is returned first and the rest come on later
                ' calls in that minute.
                If .Active And .Specific And .Dates.StartDate.Date = dMinute.Date And _
                   .Dates.StartTime.Hour = dMinute.Hour And .Dates.StartTime.Minute = dMinute.Minute And .LastShown < dMinute Then
                    glCurrentSpMsgID = i
                    Return i
                End If
            End With
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Shows message iIndex for its DisplayFor seconds: text in the message panel or full screen,
    ''' an image or a PDF full screen. tmrShowMsg counts the seconds down and hides it.
    ''' </summary>
    Public Sub DisplayMessage(ByVal iIndex As Integer)
        ' LastShown is written to the array element before the copy below: tMessage is a
        ' structure, so changes made to m wouldn't reach gMessageList.
        gMessageList(iIndex).LastShown = Now()
        Dim m As tMessage = gMessageList(iIndex)
        glDisplayPeriod = m.DisplayFor
        gbMessageOnShow = True
        gAppConfig.APP_DefaultMsg = False
        With frmInterface
            ' All three full-screen views are hidden first, so only the one for this message's
            ' type shows.
            .lblFSMsg.Visible = False
            .picImgMsg.Visible = False
            .wbPDFMsg.Visible = False
            Select Case UCase(m.Type)
                Case "IMAGE"
                    ' A missing image file leaves the picture box empty for the display period.
                    .picImgMsg.Image = If(System.IO.File.Exists(m.Filename), Image.FromFile(m.Filename.Replace("\", "/")), Nothing)
                    .picImgMsg.Visible = True
                    FullScreen()
                Case "PDF"
                    .wbPDFMsg.Navigate(m.Filename)
                    .wbPDFMsg.Visible = True
                    FullScreen()
                Case Else
                    If UCase(m.Display) = "F" Then
                        ' A backtick in the stored text shows as a double quote.
                        .lblFSMsg.Text = m.Message.Replace("`", Chr(34))
                        .lblFSMsg.Font = FontType(V_Font(m.Font), m.Style, IIf(m.Size > 0, m.Size, 12))
                        .lblFSMsg.ForeColor = GetColourValue(m.Ink)
                        .lblFSMsg.BackColor = GetColourValue(m.Paper)
                        ' Alignment must be a ContentAlignment name such as MiddleLeft, case
                        ' included; any other value, e.g. Centre, gives MiddleCenter.
                        .lblFSMsg.TextAlign = If([Enum].IsDefined(GetType(ContentAlignment), "" & m.Alignment), [Enum].Parse(GetType(ContentAlignment), "" & m.Alignment), ContentAlignment.MiddleCenter)
                        .lblFSMsg.Visible = True
                        FullScreen()
                    Else
                        PanelMessage(m)
                    End If
            End Select
            ' tmrShowMsg starts for every type, panel messages included.
            .tmrShowMsg.Enabled = True
        End With
    End Sub

    ''' <summary>Shows the default message in the message panel until another message shows.</summary>
    Public Sub DefaultMessage()
        ' The first active default message wins; with none, the panel and APP_DefaultMsg are left
        ' as they were.
        For i As Integer = 0 To UBound(gMessageList)
            If gMessageList(i).Active And gMessageList(i).IsDefault Then
                PanelMessage(gMessageList(i))
                gAppConfig.APP_DefaultMsg = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Swaps the main table for the full-screen panel, keeps the time bar only when TB_Show is set,
    ''' and hides the message panel.
    ''' </summary>
    Private Sub FullScreen()
        frmInterface.tblInterface.Visible = False
        frmInterface.pnlFullScreen.Visible = True
        frmInterface.pnlFullScreen.BringToFront()
        frmInterface.pnlTimeBar.Visible = gAppConfig.TB_Show
        frmInterface.pnlMessage.Visible = False
    End Sub

    ''' <summary>A text message in the message panel, scrolling at its Speed when Scroll is Y.</summary>
    Private Sub PanelMessage(ByVal m As tMessage)
        ' The text is HTML-encoded before the <br> and marquee tags are added, so message text
        ' isn't read as markup. Only CR LF pairs become line breaks.
        Dim sText As String = System.Net.WebUtility.HtmlEncode(m.Message.Replace("`", Chr(34))).Replace(vbCrLf, "<br>")
        ' A Speed below 1 is raised to 1, so the text still moves.
        If UCase(m.Scroll) = "Y" Then sText = "<marquee scrollamount=""" & Math.Max(m.Speed, 1) & """>" & sText & "</marquee>"
        ' Ink and Paper go into the CSS as they are, so they must be colour names or values CSS
        ' accepts. Only Bold or Italic is rendered, one at a time.
        Dim sStyle As String = "font-family:'" & V_Font(m.Font) & "';font-size:" & IIf(m.Size > 0, m.Size, 12) & "pt;color:" & m.Ink & ";background:" & m.Paper & _
            IIf(UCase(m.Style) = "BOLD", ";font-weight:bold", "") & IIf(UCase(m.Style) = "ITALIC", ";font-style:italic", "")
        frmInterface.wbMessage.DocumentText = "<html><body style=""margin:0;" & sStyle & """>" & sText & "</body></html>"
        frmInterface.pnlMessage.Visible = True
    End Sub

    ''' <summary>
    ''' Adds the six section titles from the INI file in order, blanks included, so item n - 1 is
    ''' section n whether or not that section is shown.
    ''' </summary>
    Public Sub PrayerNames2Combo(ByRef cbo As ComboBox)
        Dim i As Integer = 0
        For i = 1 To 6
            Dim sTitle As String = RdINI("Section" & i, "Title", gsINIFile)
            cbo.Items.Add(sTitle)
        Next
    End Sub


    ''' <summary>
    ''' One schedulable message as this module uses it. Dates gives the date range and daily window,
    ''' Days the weekday digits, Interval the minutes between showings and DisplayFor the seconds on
    ''' screen. Display "F" means full screen, Type IMAGE or PDF shows Filename, and DisplayMessage
    ''' sets LastShown.
    ''' </summary>
    Public Structure tMessage
        Dim Active As Boolean
        Dim Dates As tMessageDates
        Dim Days As String
        Dim Display As String
        Dim DisplayFor As Long
        Dim Filename As String
        Dim Font As String
        Dim ID As Long
        Dim Ink As String
        Dim Interval As Integer
        Dim IsDefault As Boolean
        Dim Message As String
        Dim Alignment As String
        Dim NeverEnd As Boolean
        Dim Paper As String
        Dim Scroll As String
        Dim Size As Long
        Dim Specific As Boolean
        Dim Speed As Long
        Dim StartNow As Boolean
        Dim Style As String
        Dim Title As String
        Dim Type As String
        Dim LastShown As Date
    End Structure
    ''' <summary>
    ''' StartDate and FinishDate are compared by date, and StartTime and FinishTime by time of day;
    ''' each comparison ignores the other part.
    ''' </summary>
    Public Structure tMessageDates
        Dim StartDate As Date
        Dim StartTime As Date
        Dim FinishDate As Date
        Dim FinishTime As Date
    End Structure
End Module
