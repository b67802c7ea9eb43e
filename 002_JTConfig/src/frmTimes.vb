' Maintains a database table of six daily times per date through the shared ADO connection, and
' imports an encoded calendar file into the same table. The form's Load event opens goDBConnection
' and builds the per-column widths, title row and time separator that every later step depends on.
' btnLoad turns the table into fixed-width text rows in rtTimes; the user edits the times in
' place; btnSave reads each row back by character position and writes it to the table. The Load
' and Save buttons enable each other in turn, so a load is followed by a save or a cancel. Bulk
' save and the import write straight to the table without going through the text.
Imports ADODB

Public Class frmTimes
    ''' <summary>
    ''' sDays is indexed by Date.DayOfWeek, so index 0 is Sunday; sSections holds the six section
    ''' names, used from index 1.
    ''' </summary>
    Dim sDays(6) As String, sSections() As String
    ''' <summary>
    ''' iLen(1) to iLen(6) are the character widths of the six time columns, each at least 6; sTitle
    ''' is the column header row that is repeated after every Sunday.
    ''' </summary>
    Dim iLen(7) As Integer, sTitle As String
    ''' <summary>
    ''' Single-character separator between hours and minutes; btnSave reads minutes from character
    ''' 4, so the separator must stay one character wide.
    ''' </summary>
    Dim sTmSep As String
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Renders times from the picked start date onward as one text row per day, inserting zero-time
    ''' rows for dates with no record, so that rows stay consecutive days from the start date.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim rs As New ADODB.Recordset
        Dim dDtStart As Date, dPresentDate As Date, dLoopDate As Date
        Dim sS1h As String, sS1m As String, sS2h As String, sS2m As String, sS3h As String, sS3m As String
        Dim sS4h As String, sS4m As String, sS5h As String, sS5m As String, sS6h As String, sS6m As String
        Dim sT1 As String, sT2 As String, sT3 As String, sT4 As String, sT5 As String, sT6 As String
        Dim sSql As String, sLine As String
        Dim iRecs As Integer, iID As Integer, iDoW As Integer, iLooper As Integer, iLooperEnd As Integer

        dDtStart = dtStartDate.Value
        ' iLooperEnd sets the output length: about 180 rows, with up to 30 more so that the list
        ' can run on to the start of a month.
        dPresentDate = dDtStart : dLoopDate = dPresentDate : iLooperEnd = 180 : iRecs = 0
        ' The query sends the date in month/day/year order between # signs, while the rows shown
        ' to the user use day/month/year.
        sSql = "SELECT * FROM Times WHERE [Date] >= #" & Format(dDtStart, "MM/dd/yyyy") & "# ORDER BY [Date]"
        rs.Open(sSql, goDBConnection, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
        ' The instruction header is written only when no edit is pending, i.e. when Save is
        ' disabled.
        If (Not btnSave.Enabled) Then
            rtTimes.Clear()
            rtTimes.Text = "Congregation Times" & vbCrLf
            rtTimes.Text += "Do NOT change the 1st two comumns (days and dates) and" & vbCrLf
            rtTimes.Text += "Do NOT Add or Delete Lines" & vbCrLf & "------------------------------------------------------" & vbCrLf & vbCrLf
        End If
        rtTimes.Text += sTitle
        If (rs.RecordCount > 0) Then
            rs.MoveFirst()
            While (Not rs.EOF())
                sLine = ""
                iID = rs.Fields("ID").Value
                dPresentDate = rs.Fields("Date").Value
                ' Fills gaps: for each day before this record's date that has no row, it writes a
                ' zero row and moves dLoopDate on, so a record dated three days after dLoopDate
                ' first produces three blank rows.
                While (dPresentDate > dLoopDate)
                    sLine = BlankEntry(dLoopDate)
                    iDoW = dLoopDate.DayOfWeek
                    ' After a Sunday row, a blank line and the title row are added, so each week
                    ' gets its own header.
                    If (iDoW = 0) Then
                        sLine += vbCrLf & sTitle
                    End If
                    rtTimes.Text += sLine
                    iRecs += 1
                    dLoopDate = DateAdd(DateInterval.Day, 1, dLoopDate)
                End While

                ' Concatenating with "" turns a null field into an empty string, which sTime then
                ' reads as 0.
                sS1h = "" & rs.Fields("S1h").Value : sS2h = "" & rs.Fields("S2h").Value : sS3h = "" & rs.Fields("S3h").Value
                sS4h = "" & rs.Fields("S4h").Value : sS5h = "" & rs.Fields("S5h").Value : sS6h = "" & rs.Fields("S6h").Value
                sS1m = "" & rs.Fields("S1m").Value : sS2m = "" & rs.Fields("S2m").Value : sS3m = "" & rs.Fields("S3m").Value
                sS4m = "" & rs.Fields("S4m").Value : sS5m = "" & rs.Fields("S5m").Value : sS6m = "" & rs.Fields("S6m").Value
                ' Each cell is the 5-character hh:mm text plus padding to the column width; with
                ' the joining space it takes exactly iLen(n) characters, which is the step btnSave
                ' uses.
                sT1 = sTime(sS1h, sS1m, sTmSep) & Space(iLen(1) - 6) : sT2 = sTime(sS2h, sS2m, sTmSep) & Space(iLen(2) - 6)
                sT3 = sTime(sS3h, sS3m, sTmSep) & Space(iLen(3) - 6) : sT4 = sTime(sS4h, sS4m, sTmSep) & Space(iLen(4) - 6)
                sT5 = sTime(sS5h, sS5m, sTmSep) & Space(iLen(5) - 6) : sT6 = sTime(sS6h, sS6m, sTmSep) & Space(iLen(6) - 6)

                iDoW = dPresentDate.DayOfWeek
                ' Once more than 180 rows have been written, output stops at the first record that
                ' falls on the 1st of a month, so the list ends at a month boundary.
                If (iRecs > iLooperEnd) Then
                    If (dPresentDate.Day = 1) Then
                        GoTo Looper
                    End If
                End If

                ' The row layout is a 3-letter day, a space, a 10-character date and a space, 15
                ' characters in all, matching the 15-character start of sTitle and the parse
                ' offsets in btnSave.
                sLine = sDays(iDoW) & " " & Format(dPresentDate, "dd/MM/yyyy") & " " _
                            & sT1 & " " & sT2 & " " & sT3 & " " & sT4 & " " & sT5 & " " & sT6 & vbCrLf
                If (iDoW = 0) Then
                    sLine += vbCrLf & sTitle
                End If
                rtTimes.Text += sLine
                iRecs += 1

                ' dLoopDate moves one day for each record written, which assumes the table holds
                ' one record per date.
                dLoopDate = DateAdd(DateInterval.Day, 1, dLoopDate)
                rs.MoveNext()
            End While
Looper:
        End If
        rs.Close() : rs = Nothing
        ' When fewer than 180 rows were written, blank rows continue from the day after the last
        ' one written up to index 210. Starting with no records, that adds 211 rows.
        If (iRecs < iLooperEnd) Then
            dLoopDate = dDtStart.AddDays(iRecs)
            For iLooper = iRecs To iLooperEnd + 30
                sLine = BlankEntry(dLoopDate)
                iDoW = dLoopDate.DayOfWeek
                If (iDoW = 0) Then
                    sLine += vbCrLf & sTitle
                End If
                rtTimes.Text += sLine
                dLoopDate = DateAdd(DateInterval.Day, 1, dLoopDate)
                iRecs += 1
            Next
        End If

        btnLoad.Enabled = False : btnSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Closes the connection that frmTimes_Load opened; every database method here uses
    ''' goDBConnection and needs it open.
    ''' </summary>
    Private Sub frmTimes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        goDBConnection.Close()
        goDBConnection = Nothing
    End Sub
    Private Sub frmTimes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub
    ''' <summary>
    ''' Opens the shared connection and prepares the layout state (separator, day names, column
    ''' widths, title) that loading, saving and blank rows all rely on; any exception is only shown
    ''' in a message box.
    ''' </summary>
    Private Sub frmTimes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            goDBConnection = New ADODB.Connection()
            goDBConnection.ConnectionString = gsDBCString
            goDBConnection.Open()
            PrayerNames2Combo(cboPrayer)

            dtpStartDate.Value = Date.Now
            dtpEndDate.Value = DateAdd(DateInterval.Day, 1, dtpStartDate.Value)
            Dim sTemp As String, iLooper As Integer
            sTemp = My.Application.Info.DirectoryPath & "\IslamicCalendar.icl"
            txtfilename.Text = sTemp
            dtStartDate.Value = Now

            ' An empty setting falls back to ":" and a longer one is cut to its first character,
            ' so that the hh:mm cell stays 5 characters long.
            sTmSep = RdINI("General", "Time-Separator", gsIniFile).Trim()
            If (sTmSep = "") Then sTmSep = ":"
            If (sTmSep.Length > 1) Then
                sTmSep = sTmSep.Substring(0, 1)
            End If
            ' Exactly 15 characters, the width of the day and date columns in each row.
            sTitle = "Day    Date    "
            sDays = Split("Sun,Mon,Tue,Wed,Thu,Fri,Sat", ",")
            PrayerNames2Array(sSections)
            ' Names shorter than 6 characters are padded to 6, so a 4-letter name gets two spaces
            ' and a width of 6, while a 7-letter name keeps width 7. The header then lines up with
            ' the time cells.
            For iLooper = 1 To 6
                iLen(iLooper) = sSections(iLooper).Length
                If (iLen(iLooper) < 6) Then
                    iLen(iLooper) = 6
                    sSections(iLooper) = sSections(iLooper) & Space(6 - sSections(iLooper).Length)
                End If
                sTitle += sSections(iLooper)
            Next
            sTitle += vbCrLf
            Header()
            ' Makes the first four characters of the help label a link to the help address.
            lblHelp.Links.Add(0, 4, gsHelpLink)
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the row for dDt or appends one, stores the three given numbers in Day, Mth and Yr, and
    ''' sets any empty time field to "0". Times already stored for that date are kept.
    ''' </summary>
    Private Sub AddNewDate(ByVal dDt As Date, ByVal iDay As Integer, ByVal iMth As Integer, ByVal iYr As Integer)
        Dim rsTimes As New ADODB.Recordset, sSql As String
        rsTimes.LockType = ADODB.LockTypeEnum.adLockOptimistic : rsTimes.CursorType = ADODB.CursorTypeEnum.adOpenKeyset
        sSql = "SELECT * FROM Times WHERE Date = #" & Format(dDt, "MM/dd/yyyy") & "#"
        rsTimes.Open(sSql, goDBConnection)
        ' On the single-line If, the colon chains the Date assignment to AddNew, so an existing
        ' row keeps its date.
        If (rsTimes.RecordCount = 0) Then rsTimes.AddNew() : rsTimes.Fields("Date").Value = dDt
        rsTimes.Fields("Day").Value = iDay : rsTimes.Fields("Mth").Value = iMth : rsTimes.Fields("Yr").Value = iYr

        ' Each empty hour or minute field becomes "0", which sTime later shows as 00.
        If ("" & rsTimes.Fields("S1h").Value) = "" Then rsTimes.Fields("S1h").Value = "0"
        If ("" & rsTimes.Fields("S1m").Value) = "" Then rsTimes.Fields("S1m").Value = "0"
        If ("" & rsTimes.Fields("S2h").Value) = "" Then rsTimes.Fields("S2h").Value = "0"
        If ("" & rsTimes.Fields("S2m").Value) = "" Then rsTimes.Fields("S2m").Value = "0"
        If ("" & rsTimes.Fields("S3h").Value) = "" Then rsTimes.Fields("S3h").Value = "0"
        If ("" & rsTimes.Fields("S3m").Value) = "" Then rsTimes.Fields("S3m").Value = "0"
        If ("" & rsTimes.Fields("S4h").Value) = "" Then rsTimes.Fields("S4h").Value = "0"
        If ("" & rsTimes.Fields("S4m").Value) = "" Then rsTimes.Fields("S4m").Value = "0"
        If ("" & rsTimes.Fields("S5h").Value) = "" Then rsTimes.Fields("S5h").Value = "0"
        If ("" & rsTimes.Fields("S5m").Value) = "" Then rsTimes.Fields("S5m").Value = "0"
        If ("" & rsTimes.Fields("S6h").Value) = "" Then rsTimes.Fields("S6h").Value = "0"
        If ("" & rsTimes.Fields("S6m").Value) = "" Then rsTimes.Fields("S6m").Value = "0"

        rsTimes.Update()
        rsTimes.Close()
    End Sub

    ''' <summary>
    ''' Returns the zero-based position of sChar in sCharList, or -1 when it is absent
    ''' (String.IndexOf).
    ''' </summary>
    Private Function Char2Num(ByVal sCharList As String, ByVal sChar As String) As Integer
        Return sCharList.IndexOf(sChar)
    End Function
    ''' <summary>
    ''' Replaces all of rtTimes with the three-line instruction header.
    ''' </summary>
    Private Sub Header()
        rtTimes.Text = "Congregation Times" & vbCrLf
        rtTimes.Text += "Do NOT change the 1st two comumns (days and dates) and" & vbCrLf
        rtTimes.Text += "Do NOT Add or Delete Lines" & vbCrLf & "------------------------------------------------------" & vbCrLf & vbCrLf
    End Sub
    ''' <summary>
    ''' Puts a result header in front of the saved rows. With nErrs = 2 it reads "WARNING: 2 Errors
    ''' encountered."; with 1 it uses the singular; with 0 no warning line is written.
    ''' </summary>
    Private Sub HeaderSave(ByVal nErrs As Integer)
        Dim sHead As String
        sHead = "Congregation Times Updated" & vbCrLf
        If (nErrs > 0) Then
            sHead += "WARNING: " & nErrs
            If (nErrs = 1) Then
                sHead += " Error encountered." & vbCrLf : sHead += "Please check each entry for error." & vbCrLf
            Else
                sHead += " Errors encountered." & vbCrLf : sHead += "Please check each entry for errors." & vbCrLf
            End If
        End If
        sHead += "------------------------------------------------------" & vbCrLf & vbCrLf
        rtTimes.Text = sHead & rtTimes.Text
    End Sub
    ''' <summary>
    ''' Builds a zero-padded time from hour and minute text. For example, "7" and "5" give "07:05",
    ''' and values out of range become 0, so "25" and "70" give "00:00". Val turns empty or
    ''' non-numeric text into 0.
    ''' </summary>
    Private Function sTime(ByVal sHr As String, ByVal sMn As String, Optional ByVal sSep As String = ":") As String
        Dim iHr As Integer, iMn As Integer

        iHr = Val(sHr) : iMn = Val(sMn)
        If (iHr < 0 Or iHr > 23) Then iHr = 0
        If (iMn < 0 Or iMn > 59) Then iMn = 0

        sHr = Format(iHr, "0#") : sMn = Format(iMn, "0#")
        sTime = sHr & sSep & sMn
    End Function
    ''' <summary>
    ''' Parses the edited text back into the table by fixed character positions, then replaces the
    ''' text with a result listing that marks each row "OK" or "Bad Date".
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim rs As New ADODB.Recordset, sDate As String, sS1h As String, sS2h As String, sS3h As String
        Dim sS4h As String, sS5h As String, sS6h As String
        Dim sSql As String = "", iDoW As Integer, iPos As Integer, iErrs As Integer, sDay As String, iWeekDay As Integer
        Dim sLine() As String
        rs.LockType = LockTypeEnum.adLockOptimistic : rs.CursorType = CursorTypeEnum.adOpenKeyset
        sDay = "" : iErrs = 0
        ' sDay becomes "Sun,Mon,Tue,Wed,Thu,Fri,Sat,", used to tell data rows from header rows.
        For iDoW = 0 To 6
            sDay += sDays(iDoW) & ","
        Next
        ' Splitting on both CR and LF as separate characters can leave empty elements, which the
        ' length test below skips. The text is replaced by the title at once, so the result
        ' listing is built up from scratch.
        sLine = rtTimes.Text.Split(vbCrLf.ToCharArray()) : rtTimes.Text = sTitle
        ' Starts past the first few header elements. A line counts as a data row only if its first
        ' three characters appear in sDay, so "Day" title rows and dashed lines are skipped.
        For iDoW = 4 To UBound(sLine)
            If sLine(iDoW).Length > 0 Then
                If (InStr(sDay, sLine(iDoW).Substring(0, 3)) > 0) Then
                    Dim dDate As Date, bIsDate As Integer, sLine2 As String
                    ' The date is characters 4 to 13; a row whose date does not parse is flagged,
                    ' counted as an error and not written.
                    bIsDate = 0 : sDate = sLine(iDoW).Substring(4, 10)
                    If IsDate(sDate) Then dDate = CDate(sDate)
                    If (IsDate(sDate) = False) Then bIsDate = 1
                    ' Time cells start at character 15 and each is read as 5 characters; the
                    ' offset then moves by that column's width, mirroring the layout written by
                    ' btnLoad.
                    iPos = 15
                    sS1h = sLine(iDoW).Substring(iPos, 5).Trim() : iPos += iLen(1)
                    sS2h = sLine(iDoW).Substring(iPos, 5).Trim() : iPos += iLen(2)
                    sS3h = sLine(iDoW).Substring(iPos, 5).Trim() : iPos += iLen(3)
                    sS4h = sLine(iDoW).Substring(iPos, 5).Trim() : iPos += iLen(4)
                    sS5h = sLine(iDoW).Substring(iPos, 5).Trim() : iPos += iLen(5)
                    sS6h = sLine(iDoW).Substring(iPos, 5).Trim()
                    If (bIsDate = 0) Then
                        sSql = "SELECT * FROM Times WHERE Date = #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                        rs.Open(sSql, goDBConnection)
                        ' Finds the row for the date or adds one, then splits each hh:mm cell into
                        ' hours (characters 1 to 2) and minutes (characters 4 to 5).
                        If (rs.RecordCount = 0) Then rs.AddNew() : rs.Fields("Date").Value = CDate(sDate)
                        rs.Fields("S1h").Value = Mid(sS1h, 1, 2) : rs.Fields("S1m").Value = Mid(sS1h, 4, 2)
                        rs.Fields("S2h").Value = Mid(sS2h, 1, 2) : rs.Fields("S2m").Value = Mid(sS2h, 4, 2)
                        rs.Fields("S3h").Value = Mid(sS3h, 1, 2) : rs.Fields("S3m").Value = Mid(sS3h, 4, 2)
                        rs.Fields("S4h").Value = Mid(sS4h, 1, 2) : rs.Fields("S4m").Value = Mid(sS4h, 4, 2)
                        rs.Fields("S5h").Value = Mid(sS5h, 1, 2) : rs.Fields("S5m").Value = Mid(sS5h, 4, 2)
                        rs.Fields("S6h").Value = Mid(sS6h, 1, 2) : rs.Fields("S6m").Value = Mid(sS6h, 4, 2)

                        rs.Update()
                        rs.Close()
                    End If

                    If (bIsDate = 0) Then
                        sLine2 = Format(dDate, "ddd") & " " & sDate & " " & SixTimes(sS1h, sS2h, sS3h, sS4h, sS5h, sS6h) & "OK" & vbCrLf
                        iWeekDay = dDate.DayOfWeek
                        If (iWeekDay = 0) Then sLine2 += vbCrLf & sTitle
                    Else
                        ' Bad rows are echoed without a day name so that the user can find and fix
                        ' them.
                        iErrs += 1
                        sLine2 = "    " & sDate & " " & SixTimes(sS1h, sS2h, sS3h, sS4h, sS5h, sS6h) & "Bad Date" & vbCrLf
                    End If
                    rtTimes.Text += sLine2
                End If
            End If
        Next
        ' The header goes in only after all rows are processed, because it needs the final error
        ' count. Save and Load then swap enabled states.
        HeaderSave(iErrs)
        btnSave.Enabled = False : btnLoad.Enabled = True
    End Sub
    ''' <summary>
    ''' Writes one time from txtTime into one chosen section for every date from the start picker to
    ''' the end picker inclusive, creating rows for dates that are missing.
    ''' </summary>
    Private Sub btnBulkSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBulkSave.Click
        Dim sDate As String = "", sEndDate As String = ""
        Dim rsTimes As New ADODB.Recordset, sColumn As String = "", sSql As String = ""
        Dim dDoW As Date
        rsTimes.LockType = ADODB.LockTypeEnum.adLockOptimistic : rsTimes.CursorType = ADODB.CursorTypeEnum.adOpenKeyset
        sDate = Format(dtpStartDate.Value, "dd/MM/yyyy")
        sEndDate = Format(dtpEndDate.Value, "dd/MM/yyyy")
        If cboPrayer.Text <> "" Then
            ' The list position picks the column pair: the third entry gives S3h and S3m.
            sColumn = "S" & cboPrayer.SelectedIndex + 1
            ' The loop date is kept as text and converted with CDate on each pass; the query again
            ' uses month/day/year order.
            While CDate(sDate) <= CDate(sEndDate)
                sSql = "SELECT * FROM Times WHERE Date = #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                rsTimes.Open(sSql, goDBConnection)
                If rsTimes.RecordCount = 0 Then rsTimes.AddNew() : rsTimes.Fields("Date").Value = CDate(sDate)
                ' txtTime is read as hh, a one-character separator and mm: characters 1 to 2 are
                ' the hour and 4 to 5 the minute.
                rsTimes.Fields(sColumn & "h").Value = Mid(txtTime.Text, 1, 2)
                rsTimes.Fields(sColumn & "m").Value = Mid(txtTime.Text, 4, 2)
                rsTimes.Update()
                rsTimes.Close()
                dDoW = CDate(sDate)
                sDate = dDoW.AddDays(1)
            End While
            ' When checked, moves the range to the two days after the old end date. A range ending
            ' on the 10th becomes the 11th to the 12th, ready for the next entry.
            If chkNextDate.Checked = True Then
                dtpStartDate.Value = DateAdd(DateInterval.Day, 1, dtpEndDate.Value)
                dtpEndDate.Value = DateAdd(DateInterval.Day, 2, dtpEndDate.Value)
                txtTime.Text = ""
                txtTime.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Throws away the loaded text, puts back the instruction header and returns to the state where
    ''' Load is allowed.
    ''' </summary>
    Private Sub btmCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmCancel.Click
        rtTimes.Clear()
        rtTimes.Text += "Congregation Times" & vbCrLf
        rtTimes.Text += "Do NOT change the 1st two comumns (days and dates) and" & vbCrLf
        rtTimes.Text += "Do NOT Add or Delete Lines" & vbCrLf & "------------------------------------------------------" & vbCrLf & vbCrLf
        btnLoad.Enabled = True : btnSave.Enabled = False
    End Sub
    ''' <summary>
    ''' Reads the calendar file, checks its embedded installation key, then walks a compact stream
    ''' of characters day by day, writing three numbers per date through AddNewDate. It reports the
    ''' date range and day count.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Dim iLooper As Integer = 0
        Dim bOk As Boolean = True, bBypass As Boolean, dStart As Date, dFirst As Date, dLast As Date, iCArr As Integer, iCGrp As Integer
        Dim iDoW As Integer, iDays As Integer
        Dim sNarray As String, sInst As String, iYr As Integer, sYr As String
        Dim sLn As String = "", objReader As System.IO.StreamReader
        ' The button is disabled while the import runs and enabled again at Exitter on every path.
        ' bBypass starts True so that a file without a key segment is accepted.
        bBypass = True : cmdImport.Enabled = False
        Dim sFName As String, sCharNames As String, sChar As String, sTmStr As String
        sFName = txtfilename.Text
        sCharNames = "SHKrtXbW0Rdz3Yw82f7vEQeIBpLNno1ZG5kO9lCgMaFigVuhxAy6DsmqUPT4Jc"
        If Not System.IO.File.Exists(sFName) Then
            MsgBox("Can not open file, '" & sFName & "'", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Import Islamic Calander")
            GoTo Exitter
        End If
        objReader = New System.IO.StreamReader(sFName)
        ' Leaves sLn at the first line that is neither empty nor starts with ";"; if there is no
        ' such line, sLn is the last line read.
        Do While bOk And objReader.EndOfStream() = False
            sLn = objReader.ReadLine() : If Not (sLn.StartsWith(";") Or sLn.Length = 0) Then bOk = False
        Loop : objReader.Close()

        iDays = sLn.Length
        If (iDays > 0) Then
            sLn = DeCodeText(sLn, 1, 0)
            sChar = sLn.Substring(0, 1)
            ' Each character stands for its position in sCharNames. The first one gives the length
            ' of the key segment that follows.
            iCArr = sCharNames.IndexOf(sChar) : sLn = sLn.Substring(1)
            ' A length below 50 means a key segment is present and must equal InstallationKey();
            ' otherwise no key check is made.
            If (iCArr < 50) Then
                sInst = sLn.Substring(0, iCArr)
                bBypass = (InstallationKey() = sInst)
                sLn = sLn.Substring(iCArr)
            End If

            ' The first two characters of the header give the first two parts of the start date.
            iCGrp = Char2Num(sCharNames, sLn.Substring(0, 1))
            iCArr = Char2Num(sCharNames, sLn.Substring(1, 1))
            ' Four characters form the year as text: each character's table position is appended
            ' in decimal, so positions 1, 0, 3 and 7 give "1037".
            sYr = Char2Num(sCharNames, sLn.Substring(2, 1))
            sYr &= Char2Num(sCharNames, sLn.Substring(3, 1))
            sYr &= Char2Num(sCharNames, sLn.Substring(4, 1))
            sYr &= Char2Num(sCharNames, sLn.Substring(5, 1))
            ' The year shown in the messages is one more than the year read from the header.
            sNarray = Val(sYr) + 1
            dStart = CDate("" & iCGrp & "/" & iCArr & "/" & sYr)

            ' A key mismatch stops the import before anything is written; the user then has to
            ' confirm before writing starts.
            If (bBypass = False) Then
                MsgBox("Invalid " & sNarray & " Islamic Calendar File for Installation Key, " & InstallationKey() & "!", _
                       MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Import Islamic Calendar")
                GoTo Exitter
            End If

            If (MsgBox("Import Islamic Calendar for " & sNarray & " ?", MsgBoxStyle.OkCancel, "Import Islamic Calendar") <> MsgBoxResult.Ok) Then
                GoTo Exitter
            End If
            ' dFirst starts late and dLast starts early, so the first imported day replaces both
            ' in the min/max tracking below.
            dFirst = CDate("31/12/" & (Val(sNarray) + 1))
            dLast = CDate("01/01/" & (Val(sNarray) - 1))
            ' Header characters 6 to 11 give the Day and Mth values for the start date and a
            ' four-character Yr value, built the same way as the year.
            iCGrp = Char2Num(sCharNames, sLn.Substring(6, 1))
            iCArr = Char2Num(sCharNames, sLn.Substring(7, 1))

            sTmStr = Char2Num(sCharNames, sLn.Substring(8, 1))
            sTmStr &= Char2Num(sCharNames, sLn.Substring(9, 1))
            sTmStr &= Char2Num(sCharNames, sLn.Substring(10, 1))
            sTmStr &= Char2Num(sCharNames, sLn.Substring(11, 1))

            ' After the 12 header characters, the rest of the line is the per-day stream; its
            ' remaining length drives the loop.
            iYr = Val(sTmStr) : sLn = sLn.Substring(12) : iDays = sLn.Length()
            AddNewDate(dStart, iCGrp, iCArr, iYr)
            ' Each pass moves on one date and reads one token. A position below 32 is itself the
            ' new Day value and takes one character. Position 32 uses the next two characters for
            ' Day and Mth (three in all). Position 36 does the same and then reads four more for a
            ' new Yr. Values not changed carry over to the next date.
            While iDays > 0
                dStart = dStart.AddDays(1)
                iDoW = Char2Num(sCharNames, (sLn.Substring(0, 1)))
                If (iDoW < 32) Then
                    iCGrp = iDoW : sLn = sLn.Substring(1)
                End If
                If iDoW = 32 Or iDoW = 36 Then
                    iCGrp = Char2Num(sCharNames, (sLn.Substring(1, 1))) : iCArr = Char2Num(sCharNames, (sLn.Substring(2, 1)))
                    sLn = sLn.Substring(3)
                End If
                If iDoW = 36 Then
                    sTmStr = Char2Num(sCharNames, (sLn.Substring(0, 1))) : sTmStr &= Char2Num(sCharNames, (sLn.Substring(1, 1)))
                    sTmStr &= Char2Num(sCharNames, (sLn.Substring(2, 1))) : sTmStr &= Char2Num(sCharNames, (sLn.Substring(3, 1)))
                    iYr = Val(sTmStr) : sLn = sLn.Substring(4)
                End If
                ' The date is written with the current three values, then the loop condition is
                ' recomputed from what is left of the stream.
                AddNewDate(dStart, iCGrp, iCArr, iYr) : iDays = sLn.Length
                iLooper += 1
                If (dStart < dFirst) Then dFirst = dStart
                If (dStart > dLast) Then dLast = dStart
            End While
            ' iLooper counts only the days written inside the loop, not the start date.
            lblImported.Text = "Imported (" & dFirst & " - " & dLast & ", " & iLooper & " days)"
            MsgBox(sNarray & " Islamic Calendar Imported (" & dFirst & " - " & dLast & ", " & iLooper & " days)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Import Islamic Calendar")
        End If
' Every early exit jumps here so that the import button is always enabled again.
Exitter:
        cmdImport.Enabled = True
    End Sub
    ''' <summary>
    ''' Reads the whole file as the payload and always takes the key segment from its first
    ''' character, without the length-below-50 test. It writes days with the same token rules as
    ''' cmdImport_Click.
    ''' </summary>
    Private Sub cmdImport_Click_Old(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cmdImport.Enabled = False
        Dim dStart As Date, iCArr As Integer, iCGrp As Integer, sEnc As String
        Dim iDoW As Integer, iDays As Integer, sInst As String, bOk As Boolean
        Dim sNarray As String, iYr As Integer, sYr As String
        Dim sFName As String, sCharNames As String, sChar As String, sTmStr As String
        sFName = txtfilename.Text
        sCharNames = "SHKrtXbW0Rdz3Yw82f7vEQeIBpLNno1ZG5kO9lCgMaFigVuhxAy6DsmqUPT4Jc"
        If Not System.IO.File.Exists(sFName) Then
            MsgBox("Can not open file, '" & sFName & "'", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Import Islamic Calander")
            GoTo Exitter
        End If
        ' The entire file text, including any ";" lines, is passed to the decoder as one string.
        sEnc = My.Computer.FileSystem.ReadAllText(sFName)
        iDays = sEnc.Length
        If (iDays > 0) Then
            sEnc = DeCodeText(sEnc, 1, 0)
            sChar = sEnc.Substring(0, 1)
            iCArr = sCharNames.IndexOf(sChar) : sEnc = sEnc.Substring(1)
            ' The key segment length comes from the first character's table position and the
            ' segment is compared with InstallationKey(); a mismatch ends the import after a
            ' message.
            sInst = sEnc.Substring(0, iCArr)
            bOk = (InstallationKey() = sInst)
            sEnc = sEnc.Substring(iCArr)
            iCGrp = Char2Num(sCharNames, sEnc.Substring(0, 1))
            iCArr = Char2Num(sCharNames, sEnc.Substring(1, 1))
            sYr = Char2Num(sCharNames, sEnc.Substring(2, 1))
            sYr += Char2Num(sCharNames, sEnc.Substring(3, 1))
            sYr += Char2Num(sCharNames, sEnc.Substring(4, 1))
            sYr += Char2Num(sCharNames, sEnc.Substring(5, 1))
            ' This import reports the year as read, without adding one.
            sNarray = sYr
            dStart = CDate("" & iCGrp & "/" & iCArr & "/" & sYr)
            If (bOk = False) Then
                MsgBox("Invalid " & sNarray & " Islamic Calendar File for Installation Key, " & InstallationKey() & "!", _
                       MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Import Islamic Calendar")
                GoTo Exitter
            Else
                If (MsgBox("Import Islamic Calendar for " & sNarray & " ?", MsgBoxStyle.OkCancel, "Import Islamic Calendar") <> MsgBoxResult.Ok) Then
                    GoTo Exitter
                End If
                iCGrp = Char2Num(sCharNames, sEnc.Substring(6, 1))
                iCArr = Char2Num(sCharNames, sEnc.Substring(7, 1))

                sTmStr = Char2Num(sCharNames, sEnc.Substring(8, 1))
                sTmStr += Char2Num(sCharNames, sEnc.Substring(9, 1))
                sTmStr += Char2Num(sCharNames, sEnc.Substring(10, 1))
                sTmStr += Char2Num(sCharNames, sEnc.Substring(11, 1))

                iYr = Val(sTmStr) : sEnc = sEnc.Substring(12) : iDays = sEnc.Length()
                AddNewDate(dStart, iCGrp, iCArr, iYr)
                While iDays > 0
                    dStart = dStart.AddDays(1)
                    iDoW = Char2Num(sCharNames, (sEnc.Substring(0, 1)))
                    If (iDoW < 32) Then
                        iCGrp = iDoW : sEnc = sEnc.Substring(1)
                    End If
                    If iDoW = 32 Or iDoW = 36 Then
                        iCGrp = Char2Num(sCharNames, (sEnc.Substring(1, 1))) : iCArr = Char2Num(sCharNames, (sEnc.Substring(2, 1)))
                        sEnc = sEnc.Substring(3)
                    End If
                    If iDoW = 36 Then
                        sTmStr = Char2Num(sCharNames, (sEnc.Substring(0, 1))) : sTmStr += Char2Num(sCharNames, (sEnc.Substring(1, 1)))
                        sTmStr += Char2Num(sCharNames, (sEnc.Substring(2, 1))) : sTmStr += Char2Num(sCharNames, (sEnc.Substring(3, 1)))
                        iYr = Val(sTmStr) : sEnc = sEnc.Substring(4)
                    End If
                    AddNewDate(dStart, iCGrp, iCArr, iYr) : iDays = sEnc.Length()
                End While
                MsgBox("Islamic Calendar for " & sNarray & " Imported Succesfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Import Islamic Calendar")
            End If ' bOK
        End If
Exitter:
        cmdImport.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies the chosen file path into the text box that the import reads.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If (ofdICFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            txtFileName.Text = ofdICFile.FileName
        End If
    End Sub
    
    ''' <summary>
    ''' Opens the online help when gsHelpLink can be reached, otherwise the local help\index.html if
    ''' it exists; if neither is available, nothing happens.
    ''' </summary>
    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Dim sFileName As String
        sFileName = ""
        If (IsConnectionAvailable(gsHelpLink)) Then
            sFileName = gsHelpLink
        Else
            sFileName = My.Application.Info.DirectoryPath & "\help\index.html"
            If (Not FileExists(sFileName)) Then sFileName = ""
        End If
        If sFileName <> "" Then
            Process.Start(sFileName)
        End If
    End Sub

    ''' <summary>
    ''' Produces a row for date dt with every time set to zero ("00:00" with the configured
    ''' separator), in exactly the layout btnLoad writes, so btnSave can parse it.
    ''' </summary>
    Private Function BlankEntry(ByVal dt As Date) As String
        Dim sB1 As String, sB2 As String, sB3 As String, sB4 As String, sB5 As String, sB6 As String, iDoW As Integer
        sB1 = sTime("0", "0", sTmSep) & Space(iLen(1) - 6) : sB2 = sTime("0", "0", sTmSep) & Space(iLen(2) - 6)
        sB3 = sTime("0", "0", sTmSep) & Space(iLen(3) - 6) : sB4 = sTime("0", "0", sTmSep) & Space(iLen(4) - 6)
        sB5 = sTime("0", "0", sTmSep) & Space(iLen(5) - 6) : sB6 = sTime("0", "0", sTmSep) & Space(iLen(6) - 6)

        iDoW = dt.DayOfWeek
        BlankEntry = sDays(iDoW) & " " & Format(dt, "dd/MM/yyyy") & " " _
                    & sB1 & " " & sB2 & " " & sB3 & " " & sB4 & " " & sB5 & " " & sB6 & vbCrLf
    End Function
    ''' <summary>
    ''' Joins six time strings, each followed by padding to its column width and a space, for the
    ''' result rows that btnSave writes.
    ''' </summary>
    Private Function SixTimes(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String) As String
        Dim sTmp As String
        sTmp = s1 & Space(iLen(1) - 6) & " " : SixTimes = sTmp
        sTmp = s2 & Space(iLen(2) - 6) & " " : SixTimes = SixTimes & sTmp
        sTmp = s3 & Space(iLen(3) - 6) & " " : SixTimes = SixTimes & sTmp
        sTmp = s4 & Space(iLen(4) - 6) & " " : SixTimes = SixTimes & sTmp
        sTmp = s5 & Space(iLen(5) - 6) & " " : SixTimes = SixTimes & sTmp
        sTmp = s6 & Space(iLen(6) - 6) & " " : SixTimes = SixTimes & sTmp
    End Function

End Class
