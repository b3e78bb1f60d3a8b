' Stand-in for WMI (System.Management) on a machine that isn't Windows: only the members that
' BaseTime and zhucexinxi call. It answers the few WMI classes they ask for from this machine's
' own files (/proc and /sys); a fact the machine doesn't have is Nothing.
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Enum TextFormat
    Mof
End Enum

Public Class ObjectQuery
    Public ReadOnly QueryString As String
    Public Sub New(ByVal query As String)
        QueryString = query
    End Sub
End Class

Public Class ManagementScope
End Class

Public Class PropertyData
    Public Property Name As String
    Public Property Value As Object
End Class

Public Class ManagementObject
    Private ReadOnly className As String
    Private ReadOnly values As New List(Of PropertyData)

    Friend Sub New(ByVal className As String, ByVal ParamArray pairs() As Object)
        Me.className = className
        For i As Integer = 0 To pairs.Length - 1 Step 2
            values.Add(New PropertyData With {.Name = CStr(pairs(i)), .Value = pairs(i + 1)})
        Next
    End Sub

    Public ReadOnly Property Properties(ByVal name As String) As PropertyData
        Get
            Return values.Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
        End Get
    End Property

    Public Function GetText(ByVal format As TextFormat) As String
        Dim text As String = vbLf & "instance of " & className & vbLf & "{" & vbLf
        For Each p As PropertyData In values
            If p.Value IsNot Nothing Then text &= vbTab & p.Name & " = """ & p.Value.ToString() & """;" & vbLf
        Next
        Return text & "};" & vbLf
    End Function
End Class

Public Class ManagementObjectCollection
    Inherits List(Of ManagementObject)
End Class

Public Class ManagementClass
    Private ReadOnly className As String
    Public Sub New(ByVal name As String)
        className = name
    End Sub

    Public Function GetInstances() As ManagementObjectCollection
        Return Machine.Instances(className)
    End Function
End Class

Public Class ManagementObjectSearcher
    Private ReadOnly query As String

    Public Sub New(ByVal query As String)
        Me.query = query
    End Sub

    Public Sub New(ByVal scope As ManagementScope, ByVal query As ObjectQuery)
        Me.New(query.QueryString)
    End Sub

    ''' <summary>Only the form "SELECT * FROM class" is understood.</summary>
    Public Function [Get]() As ManagementObjectCollection
        Return Machine.Instances(Regex.Match(query, "\bFROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value)
    End Function
End Class

Friend Module Machine
    Function Instances(ByVal className As String) As ManagementObjectCollection
        Dim found As New ManagementObjectCollection
        Select Case className.ToLowerInvariant()
            Case "win32_operatingsystem"
                found.Add(New ManagementObject("Win32_OperatingSystem", "InstallDate", InstallDate(), "LastBootUpTime", BootTime()))
            Case "win32_diskdrive"
                For Each disk As String In Disks()
                    found.Add(New ManagementObject("Win32_DiskDrive", "Model", ReadFirst(disk & "/device/model")))
                Next
            Case "win32_physicalmedia"
                For Each disk As String In Disks()
                    found.Add(New ManagementObject("Win32_PhysicalMedia", "SerialNumber", ReadFirst(disk & "/device/serial", disk & "/serial")))
                Next
            Case "win32_processor"
                found.Add(New ManagementObject("Win32_Processor", "ProcessorId", ProcessorId()))
        End Select
        Return found
    End Function

    ''' <summary>WMI's date text: yyyyMMddHHmmss.ffffff and the offset from UTC in minutes.</summary>
    Function WmiDate(ByVal time As DateTime) As String
        Dim offset As Integer = CInt(TimeZoneInfo.Local.GetUtcOffset(time).TotalMinutes)
        Return time.ToString("yyyyMMddHHmmss.ffffff", CultureInfo.InvariantCulture) & If(offset < 0, "-", "+") & Math.Abs(offset).ToString("000")
    End Function

    ''' <summary>The kernel's btime in /proc/stat: the boot time in seconds since 1970 (UTC).</summary>
    Function BootTime() As String
        If Not File.Exists("/proc/stat") Then Return Nothing
        For Each line As String In File.ReadAllLines("/proc/stat")
            If line.StartsWith("btime ") Then
                Return WmiDate(New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(CLng(line.Substring(6))).ToLocalTime())
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The installer's log folder where it was kept, else the time dpkg wrote the list of
    ''' the system's base files.</summary>
    Function InstallDate() As String
        For Each path As String In {"/var/log/installer", "/var/lib/dpkg/info/base-files.list"}
            If Directory.Exists(path) OrElse File.Exists(path) Then Return WmiDate(File.GetLastWriteTime(path))
        Next
        Return Nothing
    End Function

    ''' <summary>The block devices that stand on a device (not loop, zram or ram), by name.</summary>
    Function Disks() As List(Of String)
        Dim found As New List(Of String)
        If Directory.Exists("/sys/block") Then
            For Each disk As String In Directory.GetFileSystemEntries("/sys/block")
                If Directory.Exists(disk & "/device") Then found.Add(disk)
            Next
        End If
        found.Sort()
        Return found
    End Function

    Function ReadFirst(ByVal ParamArray paths() As String) As String
        For Each path As String In paths
            If File.Exists(path) Then
                Dim text As String = File.ReadAllText(path).Trim()
                If text <> "" Then Return text
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The CPUID signature (family, model, stepping) of the first processor, as the eight
    ''' hex digits that WMI gives after the feature bits.</summary>
    Function ProcessorId() As String
        If Not File.Exists("/proc/cpuinfo") Then Return Nothing
        Dim fields As New Dictionary(Of String, Integer)
        For Each line As String In File.ReadAllLines("/proc/cpuinfo")
            Dim parts() As String = line.Split(":"c)
            Dim value As Integer
            If parts.Length = 2 AndAlso Integer.TryParse(parts(1).Trim(), value) AndAlso Not fields.ContainsKey(parts(0).Trim()) Then fields(parts(0).Trim()) = value
        Next
        If Not (fields.ContainsKey("cpu family") AndAlso fields.ContainsKey("model") AndAlso fields.ContainsKey("stepping")) Then Return Nothing
        Dim family As Integer = fields("cpu family"), model As Integer = fields("model")
        Dim signature As Integer = fields("stepping") Or ((model And 15) << 4) Or (Math.Min(family, 15) << 8) Or ((model >> 4) << 16) Or (Math.Max(family - 15, 0) << 20)
        Return signature.ToString("X8")
    End Function
End Module
