''' <summary>
''' Shared settings and helpers used across the configuration program. The INI path and the Jet
''' connection string are both built once, when the module initialises, from the application's own
''' folder. The message structure holds one message and its display settings. The helper routines
''' fill arrays or combo boxes from the INI section titles, the installed font families and the
''' named colours.
''' </summary>
Module mDALVAZAConfig
    ''' <summary>
    ''' The prayer-name helpers below read their titles from this path through RdINI.
    ''' </summary>
    Public gsIniFile As String = My.Application.Info.DirectoryPath & "\config.ini"
    Public gbABRT As Boolean
    Public goDBConnection As ADODB.Connection
    ''' <summary>
    ''' Uses the Jet 4.0 OLE DB provider on system.dat beside the executable; this module only
    ''' builds the string and never opens goDBConnection.
    ''' </summary>
    Public gsDBCString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Application.Info.DirectoryPath & "\system.dat;Persist Security Info=False"
    Public gsHelpLink As String = ""
    Public gbShowToolTips As Boolean

    Public Structure tMessageFontSizes
        Dim Banner As Long
        Dim Fullscreen As Long
    End Structure

    Public Structure tMessageTimes
        Dim Start As Long
        Dim Finish As Long
    End Structure

    Public Structure tMessageDates
        Dim Start As Date
        Dim Finish As Date
    End Structure

    Public Structure tMessage
        Dim Active As Boolean
        Dim Dates As tMessageDates
        Dim Days As String
        Dim Display As String
        Dim Font As String
        Dim ID As Long
        Dim Ink As Color
        Dim Message As String
        Dim Paper As Color
        Dim Speed As Long
        Dim Size As tMessageFontSizes
        Dim Style As String
        Dim Times As tMessageTimes
        Dim Title As String
    End Structure

    Public Structure tClipboard
        Dim DataPresent As Boolean
        Dim ID As Long
        Dim Active As Boolean
        Dim Title As String
        Dim IsDefault As Boolean
        Dim Message As String
        Dim Paper As String
        Dim Ink As String
        Dim Font As String
        Dim Style As String
        Dim Size As Long
        Dim Alignment As String
        Dim DisplayType As String
        Dim DisplayScroll As String
        Dim Speed As Long
        Dim StartDate As Date
        Dim StartTime As Date
        Dim EndDate As Date
        Dim EndTime As Date
        Dim EndNever As Boolean
        Dim Days As String
        Dim DisplayFor As Long
        Dim Interval As Long
    End Structure

    Public goMessage As tMessage

#Region " Functions "

    ''' <summary>
    ''' ReDim discards any earlier contents and makes seven slots (0 to 6). Only slots 1 to 6 get
    ''' filled, from the Title of Section1 to Section6, each with a trailing space, so slot 0 stays
    ''' Nothing.
    ''' </summary>
    Public Sub PrayerNames2Array(ByRef sArray() As String)
        Dim iLoop As Integer = 0
        ReDim sArray(6)
        For iLoop = 1 To 6
            sArray(iLoop) = RdINI("Section" & iLoop, "Title", gsIniFile) & " "
        Next iLoop
    End Sub

    ''' <summary>
    ''' Appends without clearing the list, so calling it twice on the same combo lists all six
    ''' titles twice.
    ''' </summary>
    Public Sub PrayerNames2Combo(ByRef cbo As ComboBox)
        Dim iLoop As Integer = 0
        For iLoop = 1 To 6
            cbo.Items.Add(RdINI("Section" & iLoop, "Title", gsIniFile))
        Next iLoop
    End Sub

    Public Sub FontsToComboBox(ByRef cbo As ComboBox)
        Dim iFonts As Drawing.Text.InstalledFontCollection = New Drawing.Text.InstalledFontCollection
        Dim afmArr As Drawing.FontFamily() = iFonts.Families
        Dim afm As Drawing.FontFamily
        For Each afm In afmArr
            cbo.Items.Add(afm.Name)
        Next
        ' The font names were already copied into the combo as strings, so releasing the
        ' collection here does not affect them.
        iFonts.Dispose()
    End Sub

    Public Sub ColorsToComboBox(ByRef cbo As ComboBox)
        Dim kcColour As KnownColor
        Dim names() As String = System.Enum.GetNames(GetType(KnownColor))
        For Each name As String In names
            kcColour = [Enum].Parse(GetType(KnownColor), name)
            ' KnownColor values up to Transparent are the system interface colours plus
            ' Transparent itself, so this drops them. The system colours placed after the named
            ' colours (ButtonFace onward) still pass the test.
            If kcColour > KnownColor.Transparent Then
                cbo.Items.Add(name)
            End If
        Next name
    End Sub

#End Region

End Module
