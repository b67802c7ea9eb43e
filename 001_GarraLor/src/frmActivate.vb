Public Class frmActivate
    Dim bDev As Boolean

    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sKey As String = ""
        bDev = mLibrary.IsABRT()
        ' The current year must stay within the 2010 to 2100 range set on nudYear, or setting
        ' Value throws.
        nudYear.Value = Format(DateTime.Today, "yyyy")

        lblYear.Visible = bDev
        nudYear.Visible = bDev
        cmdDateFile.Visible = bDev
        lblUserInfo.Visible = Not bDev

        lblCalRange.Text = mIslamicPrayerClockDisplay.CalendarRange()

        If bDev Then
            Me.Text = "Activation: Admin Panel"
            lblInfo.Text = "Quote the following Activation Key to End User"
        Else
            sKey = mLibrary.InstallationKey()
            lblKey.Text = mLibrary.Chunks(sKey, 4, "-")
            lblSpell.Text = mLibrary.SpellA2Z(lblKey.Text, "-", False)
            txtKey.Text = mLibrary.RdINI("General", "Activation-Key", mIslamicPrayerClockDisplay.gsINIFile)
            ' Only an evaluation copy can edit the key. ActCode below may change APP_Evaluation
            ' but does not re-set Enabled.
            txtKey.Enabled = mIslamicPrayerClockDisplay.gAppConfig.APP_Evaluation
            lblSpell2.Text = mLibrary.SpellA2Z(txtKey.Text, "-", False)
        End If
        ActCode()

        ' This runs after ActCode, so a stored key that already matches does not light Activate on
        ' load. Activate comes on only after a key is released in the box.
        btnActivate.Enabled = False
    End Sub

    Private Sub ActCode()
        Dim sDC As String
        Dim sEC As String
        If bDev Then
            ' The admin types the user's installation key here; decoding with scheme 1 and
            ' re-coding with scheme 2 gives the same CodeText(..., 2, 1) form that the user branch
            ' compares against, so the key shown is the one the user must enter.
            sEC = txtKey.Text.Replace("-", "").Replace(" ", "")
            sDC = mLibrary.DeCodeText(sEC, 1, 1)
            sEC = mLibrary.CodeText(sDC, 2, 1)
            lblKey.Text = mLibrary.Chunks(sEC, 4, "-")
            lblSpell.Text = mLibrary.SpellA2Z(lblKey.Text, "-", False)
            btnActivate.Enabled = False
        Else
            sEC = mLibrary.CodeText(mIslamicPrayerClockDisplay.gHardware.GetProcessorId(), 2, 1)
            ' Evaluation is switched on before the comparison, so any mismatch leaves it on. Only
            ' an exact, case-sensitive match with dashes and spaces removed clears it.
            mIslamicPrayerClockDisplay.gAppConfig.APP_Evaluation = True
            If sEC = txtKey.Text.Replace("-", "").Replace(" ", "") Then
                mIslamicPrayerClockDisplay.gAppConfig.APP_Evaluation = False
                btnActivate.Enabled = True
            Else
                btnActivate.Enabled = False
            End If
        End If
        lblSpell2.Text = mLibrary.SpellA2Z(txtKey.Text, "-", False)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtKey_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyUp
        ActCode()
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        ' The key is saved exactly as typed, dashes included. ActCode strips dashes and spaces
        ' before comparing, so both forms still match.
        mLibrary.WrINI("General", "Activation-Key", txtKey.Text, mIslamicPrayerClockDisplay.gsINIFile)
        btnActivate.Enabled = False
        txtKey.BackColor = Color.PaleGreen
        btnCancel.Text = "Exit"
    End Sub

    Private Sub cmdDateFile_Click(sender As Object, e As EventArgs) Handles cmdDateFile.Click
        Dim rsSource As New ADODB.Recordset  ' Source Data Recordset
        Dim bSequenced As Boolean            ' Start Of Year Sequence
        Dim sHeader As String                ' Output File Comments
        Dim sData As String = ""             ' Compressed Data
        Dim sRadix As String                 ' Data Encoding
        Dim sFile As String                  ' Output Filename
        Dim sINS As String                   ' Installation Identifier
        Dim sSeq As String                   ' Year Sequence Identifier
        Dim sSQL As String                   ' SQL Statement
        Dim nCnt As Integer                  ' Loop Counter
        Dim dYear As Date                    ' Export Max Date
        Dim dStart As Date                   ' Source Start Date
        Dim dStop As Date                    ' Source Stop Date
        Dim dDate As Date                    ' Export Min Date
        Dim dFirst As Date                   ' First Record Date
        Dim dHD As Date                      ' Data Header Day
        Dim nBD As Integer                   ' Data Business Day
        Dim nBM As Integer                   ' Data Business Moth
        Dim nBY As Integer                   ' Data Business Year
        Dim sPre As String                   ' Sequence Prepend
        Dim sMon As String                   ' Month Sequence Prepend
        Dim sNxt As String                   ' Next Token
        Dim sBY As String                    ' Business Year String Value
        Dim nY1 As Integer                   ' Year Chr 1
        Dim nY2 As Integer                   ' Year Chr 2
        Dim nY3 As Integer                   ' Year Chr 3
        Dim nY4 As Integer                   ' Year Chr 4
        Dim nHY As Integer                   ' Header Year Sequence
        Dim nHM As Integer                   ' Header Month Sequence
        ' ---------------------------------------------------------------------------------
        '         Alphabet: SHKrtXbW0Rdz3Yw82f7vEQeIBpLNno1ZG5kO9lCgMaFigVuhxAy6DsmqUPT4Jc 
        ' ---------------------------------------------------------------------------------
        sRadix = "SHKrtXbW0Rdz3Yw82f7vEQeIBpLNno1ZG5kO9lCgMaFigVuhxAy6DsmqUPT4Jc"
        sMon = sRadix.Substring(32, 1)  ' Key At Position(32) -> Month Sequence Prefix
        sPre = sRadix.Substring(36, 1)  ' Key At Position(36) -> Year Sequence Prefix
        sSeq = sRadix.Substring(50, 1)  ' Key at Position(50) -> Dataset  Prefix
        txtFileName.Text = ""           ' Clear File Name Object
        sHeader = ""                    ' Start With Empty File Header Information
        nCnt = 0                        ' Assume No Days Export
        cmdDateFile.Enabled = False     ' Disable Button
        ' The source window runs from the last day of the previous year to 15 January of the next
        ' year. For 2024 that is 31/12/2023 to 15/01/2025.
        dStart = DateSerial(nudYear.Value - 1, 12, 31)
        dStop = DateSerial(nudYear.Value + 1, 1, 15)
        dDate = dStop                   ' Export Min Starts At Source Stop Date
        dYear = dStart                  ' Export Max Starts At Source Start Date
        sFile = My.Application.Info.DirectoryPath & "\IslamicCalendar_" & nudYear.Value          ' Default Export File
        If txtKey.Text.Trim().Length > 0 Then
            lblSpell2.Text = mLibrary.SpellA2Z(txtKey.Text, "-", False)                          'If Entered Key, Spell It
        End If
        ' Date literals between # are read in month/day/year order, so they are formatted that way
        ' whatever the machine's date settings.
        sSQL = "SELECT * FROM Times WHERE Date BETWEEN #" & Format(dStart, "MM/dd/yyyy") & "# AND #" _
             & Format(dStop, "MM/dd/yyyy") & "# ORDER BY Date"                                    ' Page Development Needs Start Of Year And Start Of Next Year
        rsSource.Open(sSQL, mIslamicPrayerClockDisplay.goDBConnection, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If rsSource.RecordCount > 0 Then          ' Have Datset
            rsSource.MoveLast()                   ' Force To Last To Get Actual Count
            rsSource.MoveFirst()                  ' Reset To First Record
            dFirst = rsSource.Fields("Date").Value ' What Will Be The First Record
            sBY = dFirst.Year                     ' Get The Date Year
            ' Each decimal digit of the year becomes an index into sRadix. For example, 2024 gives
            ' positions 2, 0, 2 and 4. The year must have at least four digits, or Substring
            ' throws.
            nY1 = sBY.Substring(0, 1)             ' Get Year Characters Index
            nY2 = sBY.Substring(1, 1)
            nY3 = sBY.Substring(2, 1)
            nY4 = sBY.Substring(3, 1)
            sINS = txtKey.Text.Replace("-", "")   ' Start To Build The File Name
            sHeader = "; GarraLor.Com: " & CStr(nudYear.Value) & " Islamic Calendar File" ' the Top Header Block Begin
            If sINS.Length > 0 Then
                sHeader = sHeader & vbCrLf & "; For Installation Key: " & txtKey.Text         ' Append Key To Heeder
                ' The key length is written as one radix character in front of the key. A key of
                ' 62 or more characters would run past the end of sRadix.
                sData = sData & sRadix.Substring(sINS.Length, 1) & sINS
                sFile = My.Application.Info.DirectoryPath & "\" & sINS & "_" & nudYear.Value ' Create File Name
            Else
                sData = sData & sSeq
                sFile = My.Application.Info.DirectoryPath & "\IslamicCalendar_" & nudYear.Value
            End If
            ' Day 1 to 31 and month 1 to 12 index sRadix directly, so position 0 is never used for
            ' them.
            sData = sData & sRadix.Substring(dFirst.Day, 1) & sRadix.Substring(dFirst.Month, 1) ' Add Start Day And Month Of First Record 
            sData = sData & sRadix.Substring(nY1, 1) & sRadix.Substring(nY2, 1) & sRadix.Substring(nY3, 1) & sRadix.Substring(nY4, 1) ' Add Start Year
            nBD = rsSource.Fields("Day").Value                       ' Get Business Day
            nBM = rsSource.Fields("Mth").Value                       ' Get Business Month
            nBY = rsSource.Fields("Yr").Value                        ' Get Business Year
            nHY = nBY                                                ' All Aligned From Actual Start Date
            nHM = nBM
            sBY = nBY                                                ' Set Chr Index
            nY1 = sBY.Substring(0, 1)                                ' Get Year Characters Index
            nY2 = sBY.Substring(1, 1)
            nY3 = sBY.Substring(2, 1)
            nY4 = sBY.Substring(3, 1)
            sData = sData & sRadix.Substring(nBD, 1) & sRadix.Substring(nBM, 1) ' Add Start Day And Month Of First Record 
            sData = sData & sRadix.Substring(nY1, 1) & sRadix.Substring(nY2, 1) & sRadix.Substring(nY3, 1) & sRadix.Substring(nY4, 1)
            rsSource.MoveNext()                                      ' Move Past First Record
            '-------------------------------------------------------------------------------
            ' Record  Operational Day Changes. Loop Will Exit At End Of Recordset.
            '-------------------------------------------------------------------------------
            Do While Not rsSource.EOF
                bSequenced = True                                    ' Month / Day Sequence True
                sNxt = ""                                            ' Start With No Tokens
                dHD = rsSource.Fields("Date").Value                  ' Get System Day
                ' Min and max start crossed (dDate at dStop, dYear at dStart), so the first
                ' compared record replaces both. The first record is read before the loop, so it
                ' never takes part.
                If dHD < dDate Then                                  ' Track Export Min
                    dDate = dHD
                End If
                If dHD > dYear Then                                  ' Track Export Max
                    dYear = dHD
                End If
                nBD = rsSource.Fields("Day").Value                     ' Get Business Day
                nBM = rsSource.Fields("Mth").Value                     ' Get Business Month
                nBY = rsSource.Fields("Yr").Value                      ' Get Business Year
                sBY = nBY                                              ' Set Chr Index
                nY1 = sBY.Substring(0, 1)                              ' Get Year Characters Index
                nY2 = sBY.Substring(1, 1)
                nY3 = sBY.Substring(2, 1)
                nY4 = sBY.Substring(3, 1)
                '-------------------------------------------------------------------------------
                ' Business Year Update
                '-------------------------------------------------------------------------------
                If nBY <> nHY Then                                     ' Need Year Change
                    sNxt = sPre & sRadix.Substring(nBD, 1) & sRadix.Substring(nBM, 1)
                    sNxt = sNxt & sRadix.Substring(nY1, 1) & sRadix.Substring(nY2, 1) & sRadix.Substring(nY3, 1) & sRadix.Substring(nY4, 1)
                    nHY = nBY
                    bSequenced = False
                End If
                ' A month change within the same year emits a 3-character token: sMon, day and
                ' month.
                If bSequenced And nBM <> nHM Then                    ' Still Sequenced And Need New Month
                    sNxt = sMon & sRadix.Substring(nBD, 1) & sRadix.Substring(nBM, 1)
                    nHM = nBM
                    bSequenced = False
                End If
                ' An ordinary next day costs one character, the day index alone.
                If bSequenced Then
                    sNxt = sRadix.Substring(nBD, 1)
                End If
                sData = sData & sNxt
                rsSource.MoveNext()
                ' The count skips the first record, so the header shows one day fewer than the
                ' records read.
                nCnt += 1
            Loop
        End If
        rsSource.Close() : rsSource = Nothing
        ' With no records, the header shows the untouched dStop and dStart and 0 days, and both
        ' files are still written.
        sHeader = sHeader & vbCrLf & "; " & dDate & " - " & dYear & " (" & nCnt & " days)" & vbCrLf & vbCrLf ' Close File Header Block
        My.Computer.FileSystem.WriteAllText(sFile & ".txt", sHeader & sData, False)          ' Write Export TXT File
        ' The header stays readable in the .icl file; only the data after it is passed through
        ' CodeText.
        My.Computer.FileSystem.WriteAllText(sFile & ".icl", sHeader & mLibrary.CodeText(sData, 1, 0), False) ' Write  Encoded Export File
        txtFileName.Text = "File Created: " & sFile & ".icl & .txt"
        ' The clipboard gets the path without its extension, since two files share it.
        My.Computer.Clipboard.SetText(sFile)
        cmdDateFile.Enabled = True
    End Sub

    Private Sub txtKey_TextChanged(sender As Object, e As EventArgs) Handles txtKey.TextChanged
        If txtKey.Text.Trim().Length > 0 Then
            lblSpell2.Text = mLibrary.SpellA2Z(txtKey.Text, "-", False)
        End If
    End Sub

    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click
        My.Computer.Clipboard.SetText(lblKey.Text)
    End Sub
End Class
