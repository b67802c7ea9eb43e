''' <summary>
''' The library both programs call: INI files, colours and font styles, help links, keys and the
''' maker's-machine check. The same file is compiled into GarraLor and JTConfig.
''' </summary>
Module mLibrary

    ''' <summary>The value of sKey in [sSection] of sFile; "" when the file, section or key is missing.</summary>
    Public Function RdINI(ByVal sSection As String, ByVal sKey As String, ByVal sFile As String) As String
        If Not System.IO.File.Exists(sFile) Then Return ""
        Dim bInSection As Boolean = False
        For Each sLine As String In System.IO.File.ReadAllLines(sFile)
            Dim sTrim As String = sLine.Trim()
            If sTrim.StartsWith("[") Then
                bInSection = String.Equals(sTrim.Trim("["c, "]"c).Trim(), sSection, StringComparison.OrdinalIgnoreCase)
            ElseIf bInSection AndAlso sTrim.Contains("=") Then
                If String.Equals(sTrim.Substring(0, sTrim.IndexOf("=")).Trim(), sKey, StringComparison.OrdinalIgnoreCase) Then
                    Return sTrim.Substring(sTrim.IndexOf("=") + 1).Trim()
                End If
            End If
        Next
        Return ""
    End Function

    ''' <summary>Writes sKey=vValue into [sSection] of sFile, adding the file, section or key when missing.</summary>
    Public Sub WrINI(ByVal sSection As String, ByVal sKey As String, ByVal vValue As Object, ByVal sFile As String)
        Dim lines As New List(Of String)
        If System.IO.File.Exists(sFile) Then lines.AddRange(System.IO.File.ReadAllLines(sFile))
        Dim sNew As String = sKey & "=" & CStr(vValue)
        Dim iSection As Integer = -1
        Dim iEnd As Integer = lines.Count
        For i As Integer = 0 To lines.Count - 1
            Dim sTrim As String = lines(i).Trim()
            If sTrim.StartsWith("[") Then
                If iSection >= 0 Then iEnd = i : Exit For
                If String.Equals(sTrim.Trim("["c, "]"c).Trim(), sSection, StringComparison.OrdinalIgnoreCase) Then iSection = i
            ElseIf iSection >= 0 AndAlso sTrim.Contains("=") Then
                If String.Equals(sTrim.Substring(0, sTrim.IndexOf("=")).Trim(), sKey, StringComparison.OrdinalIgnoreCase) Then
                    lines(i) = sNew
                    System.IO.File.WriteAllLines(sFile, lines)
                    Exit Sub
                End If
            End If
        Next
        If iSection < 0 Then
            lines.Add("[" & sSection & "]")
            lines.Add(sNew)
        Else
            ' The key goes after the section's last non-blank line.
            While iEnd > iSection + 1 AndAlso lines(iEnd - 1).Trim() = ""
                iEnd -= 1
            End While
            lines.Insert(iEnd, sNew)
        End If
        System.IO.File.WriteAllLines(sFile, lines)
    End Sub

    ''' <summary>True when the value starts with Y or y ("Y", "Yes").</summary>
    Public Function INI_Yes(ByVal sSection As String, ByVal sKey As String, ByVal sFile As String) As Boolean
        Return RdINI(sSection, sKey, sFile).ToUpper().StartsWith("Y")
    End Function

    ''' <summary>The colour a name from the colour lists stands for; Color.Empty for any other name.</summary>
    Public Function GetColourValue(ByVal sName As String) As Color
        Dim c As Color = Color.FromName(("" & sName).Trim())
        If c.IsKnownColor Then Return c
        Return Color.Empty
    End Function

    ''' <summary>The single style named in the style lists; Regular for any other name.</summary>
    Public Function GetFontStyle(ByVal sName As String) As FontStyle
        Select Case UCase(Trim("" & sName))
            Case "BOLD" : Return FontStyle.Bold
            Case "ITALIC" : Return FontStyle.Italic
            Case "STRIKEOUT" : Return FontStyle.Strikeout
            Case "UNDERLINE" : Return FontStyle.Underline
        End Select
        Return FontStyle.Regular
    End Function

    Public Function FileExists(ByVal sPath As String) As Boolean
        Return System.IO.File.Exists(sPath)
    End Function

    ''' <summary>Whether sUrl answers over HTTP within a short time-out; an empty link is False.</summary>
    Public Function IsConnectionAvailable(ByVal sUrl As String) As Boolean
        If ("" & sUrl).Trim() = "" Then Return False
        Try
            Dim req As System.Net.WebRequest = System.Net.WebRequest.Create(sUrl)
            req.Timeout = 3000
            req.GetResponse().Close()
            Return True
        Catch ex As System.Net.WebException
            Return ex.Response IsNot Nothing
        Catch
            Return False
        End Try
    End Function

    ''' <summary>sText in groups of iSize joined by sSeparator: "ABCDEFGH", 4, "-" gives "ABCD-EFGH".</summary>
    Public Function Chunks(ByVal sText As String, ByVal iSize As Integer, ByVal sSeparator As String) As String
        Dim groups As New List(Of String)
        For i As Integer = 0 To sText.Length - 1 Step iSize
            groups.Add(sText.Substring(i, Math.Min(iSize, sText.Length - i)))
        Next
        Return String.Join(sSeparator, groups)
    End Function

    ''' <summary>
    ''' sText spelled for reading aloud: a letter as its phonetic word, in capitals for a capital
    ''' letter and in small letters for a small one, a digit as its name, and each sSeparator a break
    ''' between groups, spelled too when bSpellSeparator.
    ''' </summary>
    Public Function SpellA2Z(ByVal sText As String, ByVal sSeparator As String, ByVal bSpellSeparator As Boolean) As String
        Dim sLetters() As String = Split("Alfa,Bravo,Charlie,Delta,Echo,Foxtrot,Golf,Hotel,India,Juliett,Kilo,Lima,Mike,November,Oscar,Papa,Quebec,Romeo,Sierra,Tango,Uniform,Victor,Whiskey,Xray,Yankee,Zulu", ",")
        Dim sDigits() As String = Split("Zero,One,Two,Three,Four,Five,Six,Seven,Eight,Nine", ",")
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In "" & sText
            If ch = sSeparator Then
                If bSpellSeparator Then sb.Append(IIf(ch = "-", "Dash", ch))
                sb.Append(vbNewLine)
            ElseIf Char.IsDigit(ch) Then
                sb.Append(sDigits(AscW(ch) - AscW("0"c)) & " ")
            ElseIf ch >= "A"c And ch <= "Z"c Then
                sb.Append(sLetters(AscW(ch) - AscW("A"c)).ToUpper() & " ")
            ElseIf ch >= "a"c And ch <= "z"c Then
                sb.Append(sLetters(AscW(ch) - AscW("a"c)).ToLower() & " ")
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>True only on the maker's own machine, the computer named ABRT.</summary>
    Public Function IsABRT() As Boolean
        Return String.Equals(Environment.MachineName, "ABRT", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function InstallationKey() As String
        Return CodeText(New mHardware.clsComputerInfo().GetProcessorId(), 1, 1)
    End Function

    ''' <summary>
    ''' The product's own text coding is not reproduced here: its hidden strings are not to be
    ''' decoded. Mode 0 returns the text as given. Mode 1 makes a key: a one-way digest of the
    ''' scheme and the text, 16 capital letters and digits, so keys of different schemes differ and
    ''' neither can be had from the other.
    ''' </summary>
    Public Function CodeText(ByVal sText As String, ByVal iScheme As Integer, ByVal iMode As Integer) As String
        If iMode <> 1 Then Return sText
        Const sAlphabet As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        Dim bHash() As Byte
        Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
            bHash = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(iScheme & ":" & sText))
        End Using
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To 15
            sb.Append(sAlphabet(bHash(i) Mod sAlphabet.Length))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' The product's own text coding is not reproduced here: its hidden strings are not to be
    ''' decoded, so this returns the text as given.
    ''' </summary>
    Public Function DeCodeText(ByVal sText As String, ByVal iScheme As Integer, ByVal iMode As Integer) As String
        Return sText
    End Function

End Module

Namespace mHardware
    Public Class clsComputerInfo
        ''' <summary>Win32_Processor's ProcessorId, asked of WMI.</summary>
        Public Function GetProcessorId() As String
            Dim sId As String = ""
            Dim oService As Object = CreateObject("WbemScripting.SWbemLocator").ConnectServer(".", "root\cimv2")
            For Each oItem As Object In oService.ExecQuery("SELECT ProcessorId FROM Win32_Processor")
                sId = oItem.ProcessorId
            Next
            Return sId
        End Function
    End Class
End Namespace
