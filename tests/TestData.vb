<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A fresh system.dat from the shipped schema, and a scratch config.ini, in a folder of their own.</summary>
Module TestData
    Public Function NewFolder() As String
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "garralor-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sDir)
        Return sDir
    End Function

    Public Function NewDatabase() As ADODB.Connection
        Dim sFile As String = IO.Path.Combine(NewFolder(), "system.dat")
        Dim conn As New ADODB.Connection With {.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFile & ";Persist Security Info=False"}
        conn.Open()
        conn.Execute(IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "system.sql")))
        Return conn
    End Function

    ''' <summary>Adds a Times row for dDate through the stand-in, as frmTimes' AddNewDate does.</summary>
    Public Sub AddTimes(ByVal conn As ADODB.Connection, ByVal dDate As Date, ByVal iDay As Integer, ByVal ParamArray sTimes() As String)
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * FROM Times WHERE ID = -1", conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("Date").Value = dDate
        rs.Fields("Day").Value = iDay : rs.Fields("Mth").Value = 9 : rs.Fields("Yr").Value = 1448
        For i As Integer = 1 To 6
            Dim t() As String = sTimes(i - 1).Split(":"c)
            rs.Fields("S" & i & "h").Value = t(0) : rs.Fields("S" & i & "m").Value = t(1)
        Next
        rs.Update()
        rs.Close()
    End Sub
End Module
