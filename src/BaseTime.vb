' Reads the operating system's install time or last boot time from WMI. It takes the MOF text of
' the Win32_OperatingSystem instance and cuts fixed-width digits out of it. An info of "1" selects
' install time and "2" selects boot time.
Imports System.Management

Public Class BaseTime
    Public Function getCurrOpenTime(ByVal info As String) As DateTime
        Dim strQuery As New ObjectQuery("SELECT * FROM Win32_OperatingSystem")
        Dim ObjScope As New ManagementScope
        Dim objSearcher As New ManagementObjectSearcher(ObjScope, strQuery)
        Dim collection As ManagementObjectCollection = objSearcher.Get
        Dim strName As String = ""

        ' If more than one instance is returned, only the last one's text is kept.
        For Each obj As ManagementObject In collection
            strName = obj.GetText(TextFormat.Mof)
        Next

        If info = "1" Then
            ' The 15 skips "InstallDate" (11 characters) plus the ' = "' after it (4). The next 14
            ' characters are yyyyMMddHHmmss: 20240301081530 becomes 2024-03-01 08:15:30, and any
            ' fraction or UTC offset is dropped.
            Dim InstallDate As String = strName.Substring(strName.LastIndexOf("InstallDate") + 15, 14)
            Dim year As Integer = CInt(InstallDate.Substring(0, 4))
            Dim month As Integer = CInt(InstallDate.Substring(4, 2))
            Dim day As Integer = CInt(InstallDate.Substring(6, 2))
            Dim hour As Integer = CInt(InstallDate.Substring(8, 2))
            Dim min As Integer = CInt(InstallDate.Substring(10, 2))
            Dim sec As Integer = CInt(InstallDate.Substring(12, 2))
            Dim d As New DateTime(year, month, day, hour, min, sec)
            Return d
        ElseIf info = "2" Then
            ' Same slicing: "LastBootUpTime" is 14 characters, plus 4 gives 18.
            Dim LastBootUpTime As String = strName.Substring(strName.LastIndexOf("LastBootUpTime") + 18, 14)
            Dim year1 As Integer = CInt(LastBootUpTime.Substring(0, 4))
            Dim month1 As Integer = CInt(LastBootUpTime.Substring(4, 2))
            Dim day1 As Integer = CInt(LastBootUpTime.Substring(6, 2))
            Dim hour1 As Integer = CInt(LastBootUpTime.Substring(8, 2))
            Dim min1 As Integer = CInt(LastBootUpTime.Substring(10, 2))
            Dim sec1 As Integer = CInt(LastBootUpTime.Substring(12, 2))
            Dim d2 As New DateTime(year1, month1, day1, hour1, min1, sec1)
            Return d2
        Else
            ' Any other info value reaches this line, where CDate of an empty string throws
            ' InvalidCastException.
            Return CDate("")
        End If

    End Function
End Class
