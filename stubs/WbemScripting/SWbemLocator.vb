' Stand-in for WMI's scripting locator (WbemScripting.SWbemLocator), which doesn't exist here: it
' answers the one query the programs ask, Win32_Processor's ProcessorId, from this machine's
' /proc/cpuinfo, as the processor's feature flags (CPUID 1, EDX) and signature (EAX) in hex.
Imports System.Runtime.InteropServices

<ComVisible(True), ProgId("WbemScripting.SWbemLocator")>
Public Class SWbemLocator
    Public Function ConnectServer(ByVal server As String, ByVal path As String) As SWbemServices
        Return New SWbemServices
    End Function
End Class

Public Class SWbemServices
    Public Function ExecQuery(ByVal query As String) As Win32_Processor()
        If query.IndexOf("Win32_Processor", StringComparison.OrdinalIgnoreCase) < 0 Then Return New Win32_Processor() {}
        Return New Win32_Processor() {New Win32_Processor}
    End Function
End Class

Public Class Win32_Processor
    Public ReadOnly Property ProcessorId As String
        Get
            ' EDX bits 0 to 31 of CPUID leaf 1, by their names in /proc/cpuinfo (blank: reserved).
            Dim sBits() As String = Split("fpu vme de pse tsc msr pae mce cx8 apic  sep mtrr pge mca cmov pat pse36 pn clflush  dts acpi mmx fxsr sse sse2 ss ht tm ia64 pbe", " ")
            Dim info As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each sLine As String In System.IO.File.ReadAllLines("/proc/cpuinfo")
                Dim i As Integer = sLine.IndexOf(":")
                If i < 0 Then Exit For
                info(sLine.Substring(0, i).Trim()) = sLine.Substring(i + 1).Trim()
            Next
            Dim flags As New HashSet(Of String)(Split(Get1(info, "flags"), " "))
            Dim edx As UInteger = 0
            For b As Integer = 0 To 31
                If sBits(b) <> "" AndAlso flags.Contains(sBits(b)) Then edx = edx Or (1UI << b)
            Next
            Dim family As Integer = Val(Get1(info, "cpu family")), model As Integer = Val(Get1(info, "model"))
            Dim eax As UInteger = CUInt(Val(Get1(info, "stepping"))) Or CUInt(model And 15) << 4 Or CUInt(Math.Min(family, 15)) << 8 Or
                CUInt(model >> 4) << 16 Or CUInt(Math.Max(family - 15, 0)) << 20
            Return edx.ToString("X8") & eax.ToString("X8")
        End Get
    End Property

    Private Shared Function Get1(ByVal info As Dictionary(Of String, String), ByVal key As String) As String
        Return If(info.ContainsKey(key), info(key), "")
    End Function
End Class
