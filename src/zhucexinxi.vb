' Builds a machine identifier from a disk serial number, a processor ID and a fixed tag, then
' derives a registration code by hashing that identifier with a fixed suffix through md5base.MD5.
' jiqima tries AtapiDevice first and falls back to a WMI query of Win32_PhysicalMedia when that
' throws or yields an empty serial. Each WMI helper returns a fixed placeholder string if its
' query fails. No other method here calls GetDiskModel.
Imports System
Imports System.Management
Public Class zhucexinxi
    Function jiqima() As String
        Dim retStr As String
        Try
            retStr = AtapiDevice.GetHddInfo(0).SerialNumber
            If retStr = "" Then retStr = GetDiskID()
        Catch ex As Exception
            retStr = GetDiskID()
        End Try

        ' The parts are joined as disk, then CPU, then tag, so changing this order or the tag
        ' changes every code zhucema derives.
        retStr = retStr & GetCpuID()
        retStr = retStr & "ShutDown1.0"
        Return retStr
    End Function
    Function zhucema() As String
        Dim jiqimahdd As String = jiqima()
        ' Any change to jiqima's output changes this hash, so codes issued earlier would no longer
        ' match on the same machine.
        Dim ramdon As String = md5base.MD5(jiqimahdd & "registration@mail.example")
        Return (ramdon)
    End Function
    Public Function GetDiskModel() As String
        Try
            Dim model As String = ""
            Dim mc As New ManagementClass("Win32_DiskDrive")
            Dim moc As ManagementObjectCollection = mc.GetInstances()

            For Each mo As ManagementObject In moc
                ' Only the first instance is read, and spaces are removed. A null Model makes
                ' ToString throw, which returns the placeholder.
                model = mo.Properties("Model").Value.ToString() 'Win32_DiskDrive
                model = model.Replace(" ", "")
                Exit For
            Next


            moc = Nothing
            mc = Nothing
            Return model
        Catch
            Return "DISKCODE531"
        End Try
    End Function
    Function GetDiskID() As String '获取硬盘序列号方法
        Try
            Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
            Dim drivers As String = ""
            For Each share As ManagementObject In searcher.Get()
                ' A null SerialNumber makes ToString throw, which ends in the placeholder.
                drivers = share.Properties("SerialNumber").Value.ToString() 'win32_PhysicalMedia
                drivers = drivers.Replace(" ", "")
                Exit For
            Next
            Return drivers
        Catch
            Return "DESKCODE531"
        End Try
    End Function
    Function GetCpuID() As String '获取CPU序列号
        Try
            Dim cpuID As String = ""
            Dim mc As ManagementClass
            mc = New ManagementClass("Win32_Processor")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' Unlike the disk values, spaces are not stripped from the processor ID.
                cpuID = mo.Properties("ProcessorId").Value.ToString() 'win32_Processor
                Exit For
            Next
            moc = Nothing
            mc = Nothing
            Return cpuID
        Catch
            Return "CPUCODE531"
        End Try
    End Function
End Class
