<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A fresh system.dat from the shipped schema, and a scratch config.ini, in a folder of their own.</summary>
Module TestData
    ''' <summary>
    ''' The GUID in "N" format has no hyphens, which gives each call a folder no other call uses.
    ''' </summary>
    Public Function NewFolder() As String
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "garralor-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sDir)
        Return sDir
    End Function

    Public Function NewDatabase() As ADODB.Connection
        Dim sFile As String = IO.Path.Combine(NewFolder(), "system.dat")
        Dim conn As New ADODB.Connection With {.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFile & ";Persist Security Info=False"}
        conn.Open()
        ' The whole system.sql from the output folder is run in one Execute to build the schema.
        conn.Execute(IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "system.sql")))
        Return conn
    End Function

    ''' <summary>JTConfig pointed at a copy of the shipped config.ini and a new system.dat.</summary>
    Public Function NewJTConfigFiles() As ADODB.Connection
        Dim conn As ADODB.Connection = NewDatabase()
        ' JTConfig's connection string and ini path are set globally, so they stay in place for
        ' later tests until they are set again.
        JT_Config.mDALVAZAConfig.gsDBCString = conn.ConnectionString
        JT_Config.mDALVAZAConfig.gsIniFile = IO.Path.Combine(NewFolder(), "config.ini")
        IO.File.Copy(IO.Path.Combine(AppContext.BaseDirectory, "config.ini"), JT_Config.mDALVAZAConfig.gsIniFile)
        Return conn
    End Function

    ''' <summary>Adds a Times row for dDate through the stand-in, as frmTimes' AddNewDate does.</summary>
    Public Sub AddTimes(ByVal conn As ADODB.Connection, ByVal dDate As Date, ByVal iDay As Integer, ByVal ParamArray sTimes() As String)
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * FROM Times WHERE ID = -1", conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("Date").Value = dDate
        ' Month 6 and year 1448 are fixed for every row; only Date and Day vary.
        rs.Fields("Day").Value = iDay : rs.Fields("Mth").Value = 6 : rs.Fields("Yr").Value = 1448
        ' Exactly six times must be passed, each as "HH:mm". Fewer raises
        ' IndexOutOfRangeException. For example, "14:05" sets S1h to "14" and S1m to "05".
        For i As Integer = 1 To 6
            Dim t() As String = sTimes(i - 1).Split(":"c)
            rs.Fields("S" & i & "h").Value = t(0) : rs.Fields("S" & i & "m").Value = t(1)
        Next
        rs.Update()
        rs.Close()
    End Sub

    ''' <summary>GarraLor's window and settings from a copy of the shipped config.ini, on a new system.dat.</summary>
    Public Function NewDisplay(ByVal ParamArray sIniLines() As String) As GarraLor.frmInterface
        GarraLor.mIslamicPrayerClockDisplay.gsINIFile = IO.Path.Combine(NewFolder(), "config.ini")
        IO.File.Copy(IO.Path.Combine(AppContext.BaseDirectory, "config.ini"), GarraLor.mIslamicPrayerClockDisplay.gsINIFile)
        For Each sLine As String In sIniLines
            ' Each line is "a|b|c", and its three parts are passed in that order to WrINI for the
            ' copied ini file.
            Dim s() As String = sLine.Split("|"c)
            GarraLor.mLibrary.WrINI(s(0), s(1), s(2), GarraLor.mIslamicPrayerClockDisplay.gsINIFile)
        Next
        ' Every display gets a fresh database, but the form returned below is My.Forms' default
        ' instance, so it keeps its state across calls.
        GarraLor.mIslamicPrayerClockDisplay.goDBConnection = NewDatabase()
        Return GarraLor.My.MyProject.Forms.frmInterface
    End Function

    Public Function GetPrivate(ByVal target As Object, ByVal name As String) As Object
        ' If no instance field has that name, GetField returns Nothing and the call throws
        ' NullReferenceException.
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub SetPrivate(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(target, value)
    End Sub

    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' Passing a Type reaches shared members, which are invoked with no instance.
        Dim t As Type = If(TypeOf target Is Type, target, target.GetType())
        Return t.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static).Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function
End Module

''' <summary>Answers OK to each message box the program shows while it lives, and keeps their captions.</summary>
Public Class MessageBoxAnswerer
    Implements IDisposable
    ''' <summary>
    ''' A Windows Forms timer ticks only while a message loop runs on this thread, such as the one a
    ''' modal message box starts.
    ''' </summary>
    Private WithEvents mTimer As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
    Public ReadOnly Captions As New List(Of String)

    ''' <summary>The message loop would also tick the timers that earlier tests left on in GarraLor's window: stop them.</summary>
    Public Sub New()
        With GarraLor.My.MyProject.Forms.frmInterface
            For Each oTimer As Windows.Forms.Timer In {.tmrFlash, .tmrMsg, .tmrShowMsg, .tmrSpecific, .tmrPryrNtice, .tmrCntDwn}
                oTimer.Enabled = False
            Next
        End With
    End Sub

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        ' The open forms are copied to a list first, because a box that closes would otherwise
        ' change OpenForms during the loop.
        For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then
                Captions.Add(f.Text)
                ' Setting DialogResult on a modal form closes it, and ShowDialog then returns OK.
                f.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer stops its ticks, so no later boxes are answered.
        mTimer.Dispose()
    End Sub
End Class
