' Stand-in for Microsoft ADO (ADODB) with the Jet 4.0 provider, which don't exist here: the
' members the two programs call, doing the work on an SQLite file through Mono.Data.Sqlite.
' The programs' SQL stays in Jet's dialect; Translate turns into SQLite only what SQLite reads
' differently (#MM/dd/yyyy# dates, Now(), SELECT TOP n, table-qualified names after SET).
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Enum CursorTypeEnum
    adOpenKeyset = 1
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockPessimistic = 2
    adLockOptimistic = 3
End Enum

Public Enum DataTypeEnum
    adInteger = 3
    adDouble = 5
    adDate = 7
    adVarWChar = 202
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

Public Enum CommandTypeEnum
    adCmdText = 1
End Enum

Public Class Connection
    Public Property ConnectionString As String
    Friend Db As SqliteConnection

    ''' <summary>
    ''' Only the Data Source part of ConnectionString is read. Provider and every other part are
    ''' ignored, unlike ADO, which opens the provider the string names.
    ''' </summary>
    Public Sub Open()
        Dim sFile As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
        Db = New SqliteConnection("Data Source=" & sFile.Replace("\", "/"))
        Db.Open()
    End Sub

    Public Sub Close()
        If Db IsNot Nothing Then Db.Close()
        Db = Nothing
    End Sub

    ''' <summary>
    ''' A statement that returns no rows gives Nothing here, unlike ADO, whose Execute hands back a
    ''' closed Recordset.
    ''' </summary>
    Public Function Execute(ByVal sql As String) As Recordset
        Return Run(sql, Nothing)
    End Function

    ''' <summary>A Recordset for a SELECT; anything else runs and gives Nothing. ? parameters bind in order to values.</summary>
    Friend Function Run(ByVal sql As String, ByVal values As IEnumerable(Of Object)) As Recordset
        If sql.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
            Dim rs As New Recordset
            rs.Query(sql, Me, values)
            Return rs
        End If
        NewCommand(sql, values).ExecuteNonQuery()
        Return Nothing
    End Function

    Friend Function NewCommand(ByVal sql As String, ByVal values As IEnumerable(Of Object)) As SqliteCommand
        Dim cmd As SqliteCommand = Db.CreateCommand()
        cmd.CommandText = Translate(sql)
        If values IsNot Nothing Then
            For Each v As Object In values
                ' A time of day alone (day 1 of year 1 here) goes in on Jet's day zero, 30/12/1899, as OLE dates do.
                If TypeOf v Is Date AndAlso v < New Date(1, 1, 2) Then v = Date.FromOADate(CDate(v).ToOADate())
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
        End If
        Return cmd
    End Function

    Friend Shared Function Translate(ByVal sql As String) As String
        sql = Regex.Replace(sql, "#(\d{1,2})/(\d{1,2})/(\d{4})#",
            Function(m) String.Format("'{0}-{1:00}-{2:00} 00:00:00'", m.Groups(3).Value, CInt(m.Groups(1).Value), CInt(m.Groups(2).Value)))
        sql = Regex.Replace(sql, "\bNow\(\)", "datetime('now','localtime')", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+(.*?);?\s*$", "SELECT $2 LIMIT $1", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Dim m2 As Match = Regex.Match(sql, "^(\s*UPDATE\s+\w+\s+SET\s)(.*?)(\sWHERE\s.*)?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m2.Success Then
            sql = m2.Groups(1).Value & Regex.Replace(m2.Groups(2).Value, "\b\w+\.(\[?\w+\]?\s*=)", "$1") & m2.Groups(3).Value
        End If
        Return sql
    End Function
End Class

Public Class Field
    Friend Row As Object()
    Friend Index As Integer
    Friend Owner As Recordset

    Public Property Value As Object
        Get
            Return Row(Index)
        End Get
        Set(ByVal v As Object)
            Row(Index) = If(v, DBNull.Value)
            Owner.Changed.Add(Index)
        End Set
    End Property
End Class

Public Class Fields
    Friend Owner As Recordset

    Default Public ReadOnly Property Item(ByVal name As String) As Field
        Get
            Dim i As Integer = Owner.Names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New ArgumentException("Item cannot be found in the collection: " & name)
            If Owner.EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return New Field With {.Row = Owner.Rows(Owner.Position), .Index = i, .Owner = Owner}
        End Get
    End Property
End Class

Public Class Recordset
    Public Property CursorType As CursorTypeEnum
    Public Property LockType As LockTypeEnum
    Friend Names As New List(Of String)
    Friend Rows As New List(Of Object())
    Friend Position As Integer
    Friend Changed As New HashSet(Of Integer)
    Private mConnection As Connection
    Private mTable As String
    Private mAdding As Boolean

    ''' <summary>
    ''' options is ignored, and CursorType and LockType are kept but change nothing, unlike ADO,
    ''' where they govern how the source is read and which moves and edits are allowed.
    ''' </summary>
    Public Sub Open(ByVal source As String, ByVal activeConnection As Connection, Optional ByVal cursor As CursorTypeEnum = 0, Optional ByVal lock As LockTypeEnum = 0, Optional ByVal options As Integer = -1)
        If cursor <> 0 Then CursorType = cursor
        If lock <> 0 Then LockType = lock
        Query(source, activeConnection, Nothing)
    End Sub

    Friend Sub Query(ByVal source As String, ByVal activeConnection As Connection, ByVal values As IEnumerable(Of Object))
        mConnection = activeConnection
        mTable = Regex.Match(source, "\sFROM\s+\[?(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        Names.Clear() : Rows.Clear() : Changed.Clear()
        Position = 0 : mAdding = False
        Using reader As SqliteDataReader = mConnection.NewCommand(source, values).ExecuteReader()
            For i As Integer = 0 To reader.FieldCount - 1
                Names.Add(reader.GetName(i))
            Next
            While reader.Read()
                Dim row(reader.FieldCount - 1) As Object
                reader.GetValues(row)
                Rows.Add(row)
            End While
        End Using
    End Sub

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields With {.Owner = Me}
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            Return Position >= Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' This is always the number of rows read, unlike ADO, which gives -1 when its cursor cannot
    ''' count them.
    ''' </summary>
    Public ReadOnly Property RecordCount As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    Public Sub MoveFirst()
        If Rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Position = 0
    End Sub

    Public Sub MoveLast()
        If Rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Position = Rows.Count - 1
    End Sub

    Public Sub MoveNext()
        If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Position += 1
    End Sub

    Public Sub AddNew()
        Dim row(Names.Count - 1) As Object
        For i As Integer = 0 To row.Length - 1
            row(i) = DBNull.Value
        Next
        Rows.Add(row)
        Position = Rows.Count - 1
        Changed.Clear()
        mAdding = True
    End Sub

    ''' <summary>Writes the current row back: an INSERT after AddNew, else an UPDATE by its ID.</summary>
    Public Sub Update()
        If Changed.Count = 0 Then mAdding = False : Return
        Dim cols As New List(Of String)
        Dim values As New List(Of Object)
        For Each i As Integer In Changed
            cols.Add("[" & Names(i) & "]")
            values.Add(Rows(Position)(i))
        Next
        Dim iId As Integer = Names.FindIndex(Function(n) String.Equals(n, "ID", StringComparison.OrdinalIgnoreCase))
        If mAdding Then
            mConnection.NewCommand("INSERT INTO " & mTable & " (" & String.Join(", ", cols) & ") VALUES (" &
                String.Join(", ", cols.ConvertAll(Function(c) "?")) & ")", values).ExecuteNonQuery()
            If iId >= 0 Then Rows(Position)(iId) = mConnection.NewCommand("SELECT last_insert_rowid()", Nothing).ExecuteScalar()
        Else
            values.Add(Rows(Position)(iId))
            ' The row is found only through a column named ID, unlike ADO, which needs no column
            ' of that name.
            mConnection.NewCommand("UPDATE " & mTable & " SET " & String.Join(", ", cols.ConvertAll(Function(c) c & " = ?")) &
                " WHERE ID = ?", values).ExecuteNonQuery()
        End If
        Changed.Clear()
        mAdding = False
    End Sub

    Public Sub Close()
        Names.Clear() : Rows.Clear()
    End Sub
End Class

Public Class Parameter
    Friend Value As Object
End Class

Public Class Parameters
    Friend Items As New List(Of Object)

    Public Sub Append(ByVal prm As Parameter)
        Items.Add(prm.Value)
    End Sub
End Class

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String
    Public Property CommandType As CommandTypeEnum
    Public ReadOnly Property Parameters As New Parameters

    ''' <summary>
    ''' name, type, direction and size are dropped and only value is kept, unlike ADO, whose
    ''' Parameter holds them all.
    ''' </summary>
    Public Function CreateParameter(ByVal name As String, ByVal type As DataTypeEnum, ByVal direction As ParameterDirectionEnum, Optional ByVal size As Integer = 0, Optional ByVal value As Object = Nothing) As Parameter
        Return New Parameter With {.Value = value}
    End Function

    Public Function Execute() As Recordset
        Return ActiveConnection.Run(CommandText, Parameters.Items)
    End Function
End Class
