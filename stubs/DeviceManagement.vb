' Stand-in for the wrapper of the Windows SetupAPI and device notification calls (SetupDiGetClassDevs,
' RegisterDeviceNotification) that the USB module uses. It lists the devices the telephone adapter
' stand-in shows now, and when that changes it delivers WM_DEVICECHANGE to the registered window as
' Windows would.
Imports System.Runtime.InteropServices

Public NotInheritable Class DeviceManagement
    Private Const WM_DEVICECHANGE As Integer = &H219
    Private Const DBT_DEVICEARRIVAL As Integer = &H8000
    Private Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    Private Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5

    Private Shared notificationWindow As IntPtr = IntPtr.Zero

    ' Raised at every arrival and removal, before the window is told.
    Friend Shared Event DevicesChanged()

    ''' <summary>
    ''' The device paths that are attached now.
    ''' </summary>
    Friend Shared Function AttachedPaths() As List(Of String)
        Dim paths As New List(Of String)
        If TelephoneAdapter.Attached Then
            paths.Add(If(TelephoneAdapter.BootloaderMode, TelephoneAdapter.BootloaderPath, TelephoneAdapter.DevicePath))
        End If
        Return paths
    End Function

    ''' <summary>
    ''' Fills devicePathName with the paths of the attached devices of the class; False when there are
    ''' none.
    ''' </summary>
    Public Function FindDeviceFromGuid(ByVal myGuid As Guid, ByRef devicePathName() As String) As Boolean
        Dim paths As List(Of String) = AttachedPaths()
        devicePathName = paths.ToArray()
        Return paths.Count > 0
    End Function

    Public Function RegisterForDeviceNotifications(ByVal devicePathName As String, ByVal formHandle As IntPtr, ByVal classGuid As Guid, ByRef deviceNotificationHandle As IntPtr) As Boolean
        notificationWindow = formHandle
        deviceNotificationHandle = New IntPtr(1)
        Return True
    End Function

    ''' <summary>
    ''' Sends DBT_DEVICEARRIVAL or DBT_DEVICEREMOVECOMPLETE with a DEV_BROADCAST_DEVICEINTERFACE that names
    ''' the device path to the registered window, on that window's thread.
    ''' </summary>
    Friend Shared Sub Notify(ByVal arrival As Boolean, ByVal devicePath As String)
        RaiseEvent DevicesChanged()
        Dim window As Control = If(notificationWindow = IntPtr.Zero, Nothing, Control.FromHandle(notificationWindow))
        If window Is Nothing OrElse window.IsDisposed Then Return
        Dim name As Byte() = System.Text.Encoding.Unicode.GetBytes(devicePath & ChrW(0))
        Dim size As Integer = 28 + name.Length
        Dim lParam As IntPtr = Marshal.AllocHGlobal(size)
        Marshal.WriteInt32(lParam, 0, size)
        Marshal.WriteInt32(lParam, 4, DBT_DEVTYP_DEVICEINTERFACE)
        Marshal.WriteInt32(lParam, 8, 0)
        Dim hidGuid As Guid
        Hid.HidD_GetHidGuid(hidGuid)
        Marshal.Copy(hidGuid.ToByteArray(), 0, lParam + 12, 16)
        Marshal.Copy(name, 0, lParam + 28, name.Length)
        Dim m As Message = Message.Create(notificationWindow, WM_DEVICECHANGE, New IntPtr(If(arrival, DBT_DEVICEARRIVAL, DBT_DEVICEREMOVECOMPLETE)), lParam)
        Dim wndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        window.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     wndProc.Invoke(window, New Object() {m})
                                                 Finally
                                                     Marshal.FreeHGlobal(lParam)
                                                 End Try
                                             End Sub))
    End Sub
End Class
