''' <summary>
''' Reads the identity of a physical disk through the Windows API: the IDENTIFY DEVICE data that
''' the disk driver returns for \\.\PhysicalDrive(n). Where the API is missing it throws.
''' </summary>
Public Class AtapiDevice

    Public Structure HardDiskInfo
        Public SerialNumber As String
    End Structure

    Private Const GENERIC_READ As Integer = &H80000000
    Private Const GENERIC_WRITE As Integer = &H40000000
    Private Const FILE_SHARE_READ_WRITE As Integer = 3
    Private Const OPEN_EXISTING As Integer = 3
    Private Const DFP_RECEIVE_DRIVE_DATA As Integer = &H7C088

    Private Declare Auto Function CreateFile Lib "kernel32" (ByVal fileName As String, ByVal access As Integer, ByVal share As Integer,
        ByVal security As IntPtr, ByVal creation As Integer, ByVal flags As Integer, ByVal template As IntPtr) As IntPtr
    Private Declare Function DeviceIoControl Lib "kernel32" (ByVal device As IntPtr, ByVal code As Integer, ByVal inBuffer() As Byte, ByVal inSize As Integer,
        ByVal outBuffer() As Byte, ByVal outSize As Integer, ByRef returned As Integer, ByVal overlapped As IntPtr) As Boolean
    Private Declare Function CloseHandle Lib "kernel32" (ByVal handle As IntPtr) As Boolean

    Public Shared Function GetHddInfo(ByVal driveIndex As Byte) As HardDiskInfo
        Dim handle As IntPtr = CreateFile("\\.\PhysicalDrive" & driveIndex, GENERIC_READ Or GENERIC_WRITE, FILE_SHARE_READ_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, IntPtr.Zero)
        If handle = New IntPtr(-1) Then Throw New System.ComponentModel.Win32Exception()
        Try
            ' SENDCMDINPARAMS: buffer size, the eight IDE registers, the drive number, reserved.
            Dim inBuffer(32) As Byte
            BitConverter.GetBytes(512).CopyTo(inBuffer, 0)
            inBuffer(5) = 1                                   ' sector count
            inBuffer(6) = 1                                   ' sector number
            inBuffer(9) = CByte(&HA0 Or ((driveIndex And 1) << 4)) ' drive/head
            inBuffer(10) = &HEC                               ' IDENTIFY DEVICE
            inBuffer(12) = driveIndex
            ' SENDCMDOUTPARAMS: buffer size, 12 bytes of driver status, then the 512-byte sector.
            Dim outBuffer(16 + 512 - 1) As Byte
            Dim returned As Integer
            If Not DeviceIoControl(handle, DFP_RECEIVE_DRIVE_DATA, inBuffer, 32, outBuffer, outBuffer.Length, returned, IntPtr.Zero) Then
                Throw New System.ComponentModel.Win32Exception()
            End If
            ' Words 10 to 19 hold the serial number, 20 characters with the bytes of each word swapped.
            Dim serial(19) As Byte
            For i As Integer = 0 To 19
                serial(i) = outBuffer(16 + 20 + (i Xor 1))
            Next
            Return New HardDiskInfo With {.SerialNumber = System.Text.Encoding.ASCII.GetString(serial).Trim()}
        Finally
            CloseHandle(handle)
        End Try
    End Function
End Class
