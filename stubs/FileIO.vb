' Stand-in for the wrapper of the Windows file API (kernel32 CreateFile, WriteFile, ReadFile) through
' which the USB module opens and uses a HID device path. There is no Windows here: a handle leads to
' the device that DeviceManagement lists under that path, which is the telephone adapter stand-in.
Imports Microsoft.Win32.SafeHandles

Public NotInheritable Class FileIO
    Public Const FILE_FLAG_OVERLAPPED As Integer = &H40000000
    Public Const FILE_SHARE_READ As Integer = &H1
    Public Const FILE_SHARE_WRITE As Integer = &H2
    Public Const GENERIC_READ As Integer = &H80000000
    Public Const GENERIC_WRITE As Integer = &H40000000
    Public Const OPEN_EXISTING As Integer = 3

    Private Shared ReadOnly openHandles As New Dictionary(Of IntPtr, String)
    Private Shared nextHandle As Integer = 100

    ''' <summary>
    ''' Opens a device path that is attached now; any other path gives an invalid handle.
    ''' </summary>
    Public Shared Function CreateFile(ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As SafeFileHandle
        SyncLock openHandles
            If lpFileName Is Nothing OrElse Not DeviceManagement.AttachedPaths().Contains(lpFileName) Then
                Return New SafeFileHandle(New IntPtr(-1), False)
            End If
            nextHandle += 1
            openHandles(New IntPtr(nextHandle)) = lpFileName
            Return New SafeFileHandle(New IntPtr(nextHandle), False)
        End SyncLock
    End Function

    ''' <summary>
    ''' The device path a handle was opened for, or Nothing once that device is gone.
    ''' </summary>
    Friend Shared Function PathOf(ByVal handle As SafeFileHandle) As String
        Dim path As String = Nothing
        SyncLock openHandles
            If handle Is Nothing OrElse handle.IsClosed OrElse Not openHandles.TryGetValue(handle.DangerousGetHandle, path) Then Return Nothing
        End SyncLock
        If Not DeviceManagement.AttachedPaths().Contains(path) Then Return Nothing
        Return path
    End Function

    ''' <summary>
    ''' Hands an output report (report ID first) to the device behind the handle.
    ''' </summary>
    Public Shared Function WriteFile(ByVal hFile As SafeFileHandle, ByVal lpBuffer() As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As IntPtr) As Boolean
        lpNumberOfBytesWritten = 0
        If PathOf(hFile) <> TelephoneAdapter.DevicePath Then Return False
        Dim report(nNumberOfBytesToWrite - 1) As Byte
        Array.Copy(lpBuffer, report, Math.Min(lpBuffer.Length, nNumberOfBytesToWrite))
        TelephoneAdapter.ReceiveOutputReport(report)
        lpNumberOfBytesWritten = nNumberOfBytesToWrite
        Return True
    End Function

    ''' <summary>
    ''' Waits for the next input report of the device. Fails when the device goes away first.
    ''' </summary>
    Public Shared Function ReadFile(ByVal hFile As SafeFileHandle, ByVal lpBuffer() As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As IntPtr) As Boolean
        lpNumberOfBytesRead = 0
        If PathOf(hFile) <> TelephoneAdapter.DevicePath Then Return False
        Dim report As Byte() = TelephoneAdapter.NextInputReport()
        If report Is Nothing Then Return False
        lpNumberOfBytesRead = Math.Min(report.Length, nNumberOfBytesToRead)
        Array.Copy(report, lpBuffer, lpNumberOfBytesRead)
        Return True
    End Function
End Class
