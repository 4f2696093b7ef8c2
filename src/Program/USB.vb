Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles


Namespace Program
''' <summary>
''' Locates the display module among attached HIDs and opens the handles used for its reports;
''' handles and the device path are kept in module fields shared by every routine here.
''' </summary>
Module USB
    ''' <summary>
    ''' Used through BeginInvoke, so the ByRef arguments only come back through EndInvoke in
    ''' GetInputReportData.
    ''' </summary>
    Public Delegate Sub ReadInputReportDelegate(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)


    Dim MyDebugging As New Debugging
    Dim MyDeviceManagement As New DeviceManagement
    Dim MyHid As New Hid

    Dim deviceNotificationHandle As IntPtr

    Dim hidHandle As SafeFileHandle
    Dim myDevicePathName As String
    Dim hidUsage As String
    Dim exclusiveAccess As Boolean
    ''' <summary>
    ''' Starts empty; GetInputReportData grows it to 64 bytes on the first successful read.
    ''' </summary>
    Public Property InputBuffer() As Byte() = {}
    ''' <summary>
    ''' Module-level flag, written only by EndInvoke in GetInputReportData; FindTheHid keeps its own
    ''' local flag of the same name.
    ''' </summary>
    Dim myDeviceDetected As Boolean

    Dim readHandle As SafeFileHandle
    Dim writeHandle As SafeFileHandle


    ''' <summary>
    ''' Returns True only when an attached HID matches the vendor and display module product IDs; on
    ''' a match hidHandle stays open and the path is kept for UseTheHid-style calls and
    ''' Registration.
    ''' </summary>
    Public Function FindTheHid() As Boolean
        Dim DeviceFound As Boolean
        ' 128 path slots; the loop below stops at the array length, so it never reads past it.
        Dim devicePathName(127) As String
        ' Shadows the module field, so this function's result never changes what UseTheHid or
        ' UnUseTheHid return.
        Dim myDeviceDetected As Boolean
        Dim success As Boolean

        myDeviceDetected = False
        Try
            'Get GUID for HID
            Dim hidGuid As Guid
            Hid.HidD_GetHidGuid(hidGuid)
            Program.Debug(MyDebugging.ResultOfAPICall("GetHidGuid"))
            Program.Debug("  GUID for system HIDs: " & hidGuid.ToString)

            'Fill an array with the device path names of all attached HIDs
            DeviceFound = MyDeviceManagement.FindDeviceFromGuid(hidGuid, devicePathName)


            'If there is at least one HID, attempt to read the Vendor ID and Product ID
            'of each device until there is a match or all devices have been examined.
            If DeviceFound = True Then
                Dim memberIndex As Integer = 0

                Do

                    'Open a handle to the device.
                    'To enable retrieving information about a system mouse or keyboard,
                    'don't request Read or Write access for this handle.

                    'To write to a HID, open handles to its device path name using CreateFile.
                    'Specify either Read and Write access (combine using Or) for a device that
                    'supports both ouput (host to device) and input (device to host) reports.
                    'Open a handle with Read access to receive Input reports from a device.
                    'Open a handle with Write access to send Output and Feature reports to a HID.

                    'It is recommended for the Windows 2000 OS to open handles to a HID using
                    'CreateFile if any of the following conditions are true:
                    '- The caller intends to send Output reports to exclusively open the device
                    '  and block other caller access to the device.
                    '- The caller needs to send Feature reports.

                    'Don't specify the FILE_FLAG_OVERLAPPED flag in dwFlagsAndAttributes for
                    'this handle.  Specifying this flag will cause ReadFile and WriteFile
                    'operations to return immediately, whether or not the operations succeeded,
                    'and prior to the completion of the operation. Therefore any subsequent
                    'actions that depend on completion of the operation (such as reading the
                    'bytes returned) will fail.
                    'It seems there is a cache for devices that are opened using FILE_FLAG_OVERLAPPED
                    '(without CancelIo being called to flush the cache). Modules must call CancelIo
                    'to flush the cache before it is unloaded. The reason this is not documented is
                    'that, while Win32 applications and Win64 applications on AMD64 do call CancelIo
                    'when they exit, WOW64 processes do not.
                    hidHandle = FileIO.CreateFile(devicePathName(memberIndex), 0, _
                        FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                        IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

                    Program.Debug(MyDebugging.ResultOfAPICall("CreateFile"))
                    Program.Debug("  Returned handle: " + hidHandle.ToString)

                    ' Opened with access 0, so this handle serves only for querying attributes and
                    ' capabilities, not for reading or writing reports.
                    If Not hidHandle.IsInvalid Then
                        'The returned handle is valid,
                        'so find out if this is the device we're looking for.

                        'Set the Size property of DeviceAttributes to the number of bytes in the structure.
                        MyHid.DeviceAttributes.Size = Marshal.SizeOf(MyHid.DeviceAttributes)
                        ' The API needs Size set before the call, which the line above does.
                        success = Hid.HidD_GetAttributes(hidHandle, MyHid.DeviceAttributes)


                        If success Then
                            'The HIDD_ATTRIBUTES structure was filled without error.
                            'Find out if the device matches the one we're looking for.

                            Program.Debug("  HIDD_ATTRIBUTES structure filled without error.")


                            Program.Debug("  Structure size: " & MyHid.DeviceAttributes.Size)
                            Program.Debug("  Vendor ID: " & Hex(MyHid.DeviceAttributes.VendorID))
                            Program.Debug("  Product ID: " & Hex(MyHid.DeviceAttributes.ProductID))
                            Program.Debug("  Version Number: " & Hex(MyHid.DeviceAttributes.VersionNumber))


                            'Find out if the device matches the one we're looking for.
                            If ((MyHid.DeviceAttributes.VendorID = Device.device.myVendorID) _
                                And (MyHid.DeviceAttributes.ProductID = Device.device.myProductDisplayModulID)) Then

                                Program.Debug("  My device detected")

                                'Store the device's path name for use by the form's other routines.
                                myDeviceDetected = True
                                ' Other parts of the program read this to know which device type
                                ' is connected.
                                Program.ConnectedDevice = Program.DeviceTyp.Displaymodule
                                ' Later CreateFile calls and Registration open the device by this
                                ' path.
                                myDevicePathName = devicePathName(memberIndex)

                            Else
                                ' The handle is closed so the next iteration can reuse hidHandle
                                ' without leaving the old one open.
                                myDeviceDetected = False

                                'It's not a match, so close the handle.
                                hidHandle.Close()
                            End If
                        Else
                            'There was a problem in retrieving the information.
                            Program.Debug("  Error in filling HIDD_ATTRIBUTES structure.")
                            myDeviceDetected = False
                            hidHandle.Close()
                        End If
                    End If

                    'Keep looking until we find the device or there are no devices left to examine.
                    memberIndex = memberIndex + 1


                Loop Until ((myDeviceDetected = True) Or (memberIndex = devicePathName.Length))

            End If

            ' Form_Main.Handle is passed so device change messages arrive at the main form's
            ' window procedure.
            If myDeviceDetected Then

                'Register to receive device notifications.
                success = _
                    MyDeviceManagement.RegisterForDeviceNotifications(myDevicePathName, _
                    Form_Main.Handle, hidGuid, deviceNotificationHandle)

                Program.Debug("RegisterForDeviceNotifications = " & success)


                'Get the device's capabilities.
                MyHid.Capabilities = MyHid.GetDeviceCapabilities(hidHandle)

                ' Capabilities are read in every case, but read and write handles are opened only
                ' when notification registration succeeded.
                If success Then

                    'Find out if the device is a system mouse or keyboard.
                    hidUsage = MyHid.GetHidUsage(MyHid.Capabilities)

                    'Get the Input report buffer size.
                    GetInputReportBufferSize()


                    'Get handles to use in requesting Input and Output reports.
                    readHandle = _
                        FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_READ, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                        IntPtr.Zero, FileIO.OPEN_EXISTING, FileIO.FILE_FLAG_OVERLAPPED, 0)

                    Program.Debug(MyDebugging.ResultOfAPICall("CreateFile, ReadHandle"))
                    Program.Debug("  Returned handle: " + readHandle.ToString)


                    ' An invalid overlapped read handle is taken to mean the system holds the
                    ' device exclusively; writeHandle is then not opened and the queue is not
                    ' flushed.
                    If readHandle.IsInvalid Then
                        exclusiveAccess = True
                        Program.Debug("The device is a system " & hidUsage & ".")
                        Program.Debug("Windows 2000 and Windows XP obtain exclusive access to Input and Output reports for this devices.")
                        Program.Debug("Applications can access Feature reports only.")


                    Else

                        ' The write handle is opened without FILE_FLAG_OVERLAPPED, unlike the read
                        ' handle, so writes through it complete before returning.
                        writeHandle = _
                            FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_WRITE, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                            IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

                        Program.Debug(MyDebugging.ResultOfAPICall("CreateFile, WriteHandle"))
                        Program.Debug("  Returned handle: " + writeHandle.ToString)

                        'Flush any waiting reports in the input buffer. (optional)
                        MyHid.FlushQueue(readHandle)

                    End If
                End If
            Else
                Program.Debug("Device not found.")
            End If

            Return myDeviceDetected

        Catch ex As Exception
            ' Shows the error and rethrows, so callers still see the exception.
            Hid.DisplayException(Form_Main.Name, ex)
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Opens the given path without checking vendor or product IDs. The result is the module flag
    ''' set by the last completed read, False before any read.
    ''' </summary>
    Function UseTheHid(ByVal PathName As String) As Boolean
        myDevicePathName = PathName
        Try
            'Get GUID for HID
            Dim hidGuid As Guid
            Hid.HidD_GetHidGuid(hidGuid)

            CloseHandles()
            hidHandle = FileIO.CreateFile(myDevicePathName, 0, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

            'Get the device's capabilities.
            MyHid.Capabilities = MyHid.GetDeviceCapabilities(hidHandle)


            'Find out if the device is a system mouse or keyboard.
            hidUsage = MyHid.GetHidUsage(MyHid.Capabilities)

            'Get the Input report buffer size.
            GetInputReportBufferSize()


            'Get handles to use in requesting Input and Output reports.
            readHandle = _
                FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_READ, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                IntPtr.Zero, FileIO.OPEN_EXISTING, FileIO.FILE_FLAG_OVERLAPPED, 0)

            Program.Debug(MyDebugging.ResultOfAPICall("CreateFile, ReadHandle"))
            Program.Debug("  Returned handle: " + readHandle.ToString)


            If readHandle.IsInvalid Then
                exclusiveAccess = True
                Program.Debug("The device is a system " & hidUsage & ".")
                Program.Debug("Windows 2000 and Windows XP obtain exclusive access to Input and Output reports for this devices.")
                Program.Debug("Applications can access Feature reports only.")

            Else

                writeHandle = _
                    FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_WRITE, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                    IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

                Program.Debug(MyDebugging.ResultOfAPICall("CreateFile, WriteHandle"))
                Program.Debug("  Returned handle: " + writeHandle.ToString)

                'Flush any waiting reports in the input buffer. (optional)
                MyHid.FlushQueue(readHandle)

            End If

            Return myDeviceDetected

        Catch ex As Exception
            Hid.DisplayException(Form_Main.Name, ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs the same opening sequence as UseTheHid for the given path and returns the same module
    ''' flag.
    ''' </summary>
    Function UnUseTheHid(ByVal PathName As String) As Boolean
        myDevicePathName = PathName
        Try
            'Get GUID for HID
            Dim hidGuid As Guid
            Hid.HidD_GetHidGuid(hidGuid)

            CloseHandles()
            hidHandle = FileIO.CreateFile(myDevicePathName, 0, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

            'Get the device's capabilities.
            MyHid.Capabilities = MyHid.GetDeviceCapabilities(hidHandle)


            'Find out if the device is a system mouse or keyboard.
            hidUsage = MyHid.GetHidUsage(MyHid.Capabilities)

            'Get the Input report buffer size.
            GetInputReportBufferSize()


            'Get handles to use in requesting Input and Output reports.
            readHandle = _
                FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_READ, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                IntPtr.Zero, FileIO.OPEN_EXISTING, FileIO.FILE_FLAG_OVERLAPPED, 0)

            Program.Debug(MyDebugging.ResultOfAPICall("CreateFile, ReadHandle"))
            Program.Debug("  Returned handle: " + readHandle.ToString)


            If readHandle.IsInvalid Then
                exclusiveAccess = True
                Program.Debug("The device is a system " & hidUsage & ".")
                Program.Debug("Windows 2000 and Windows XP obtain exclusive access to Input and Output reports for this devices.")
                Program.Debug("Applications can access Feature reports only.")

            Else

                writeHandle = _
                    FileIO.CreateFile(myDevicePathName, FileIO.GENERIC_WRITE, FileIO.FILE_SHARE_READ Or FileIO.FILE_SHARE_WRITE, _
                    IntPtr.Zero, FileIO.OPEN_EXISTING, 0, 0)

                Program.Debug(MyDebugging.ResultOfAPICall("CreateFile, WriteHandle"))
                Program.Debug("  Returned handle: " + writeHandle.ToString)

                'Flush any waiting reports in the input buffer. (optional)
                MyHid.FlushQueue(readHandle)

            End If

            Return myDeviceDetected

        Catch ex As Exception
            Hid.DisplayException(Form_Main.Name, ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Closes the handles that an earlier find or use opened, before UseTheHid or UnUseTheHid opens
    ''' them again.
    ''' </summary>
    Sub CloseHandles()
        For Each handle As SafeFileHandle In {hidHandle, readHandle, writeHandle}
            If handle IsNot Nothing Then handle.Close()
        Next
    End Sub

    ''' <summary>
    ''' Depends on myDevicePathName having been set by FindTheHid, UseTheHid or UnUseTheHid
    ''' beforehand.
    ''' </summary>
    Function Registration() As Boolean
        'Register to receive device notifications.
        Dim hidGuid As Guid
        Dim success As Boolean
        Dim myRegistrationDetected As Boolean = False

        Hid.HidD_GetHidGuid(hidGuid)
        myRegistrationDetected = MyDeviceManagement.RegisterForDeviceNotifications(myDevicePathName, _
            Form_Main.Handle, hidGuid, deviceNotificationHandle)
        Return myRegistrationDetected
    End Function

    ''' <summary>
    ''' Must run after hidHandle has been opened; the buffer count is only logged here.
    ''' </summary>
    Sub GetInputReportBufferSize()
        'Get the Input buffer size in order to create the inputBuffer array.
        Dim numberOfInputBuffers As Integer

        Try


            MyHid.GetNumberOfInputBuffers(hidHandle, numberOfInputBuffers)
            Program.Debug("numberOfInputBuffers: " & numberOfInputBuffers)

        Catch ex As Exception
            Hid.DisplayException(Form_Main.Name, ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Writes one 64-byte telegram as an output report (report ID 0 first) through the write handle
    ''' and, unless write_only, starts the read of the answer; GetInputReportData then fills
    ''' InputBuffer, which the WaitFor routines poll. Returns the output report that was written.
    ''' </summary>
    Function ExchangeInputAndOutputReports(ByVal packet As Byte(), ByVal write_only As Boolean) As Byte()
        Dim outputReport(packet.Length) As Byte
        Dim bytesWritten As Integer
        Array.Copy(packet, 0, outputReport, 1, packet.Length)
        If Not FileIO.WriteFile(writeHandle, outputReport, outputReport.Length, bytesWritten, IntPtr.Zero) Then
            Program.Debug(MyDebugging.ResultOfAPICall("WriteFile"))
            Return outputReport
        End If
        If Not write_only Then
            Dim readBuffer(outputReport.Length - 1) As Byte
            Dim success As Boolean
            Dim d As New ReadInputReportDelegate(AddressOf ReadInputReport)
            d.BeginInvoke(hidHandle, readHandle, writeHandle, myDeviceDetected, readBuffer, success, AddressOf GetInputReportData, d)
        End If
        Return outputReport
    End Function

    ''' <summary>
    ''' Runs through ReadInputReportDelegate: waits for one input report on the read handle.
    ''' </summary>
    Sub ReadInputReport(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)
        Dim bytesRead As Integer
        success = FileIO.ReadFile(readHandle, readBuffer, readBuffer.Length, bytesRead, IntPtr.Zero)
        myDeviceDetected = success
        If success Then ReDim Preserve readBuffer(bytesRead - 1)
    End Sub

    ''' <summary>
    ''' Completion callback for a BeginInvoke of ReadInputReportDelegate; AsyncState must be that
    ''' same delegate instance or the cast throws.
    ''' </summary>
    Sub GetInputReportData(ByVal ar As IAsyncResult)
        '************************************************************************
        '* PURPOSE: Request an Input or Feature report from the device		*
        '* Get the information stored in readBuffer.                            *
        '************************************************************************

        Dim success As Boolean
        Dim readBuffer() As Byte = Nothing
        Dim d As USB.ReadInputReportDelegate
        Try

            d = DirectCast(ar.AsyncState, ReadInputReportDelegate)
            ' EndInvoke writes the read result into the module flag, readBuffer and success.
            d.EndInvoke(myDeviceDetected, readBuffer, success, ar)
            If (ar.IsCompleted And success) Then
                Program.Debug("InputFile success = " & success)
                'A Read fails
                '((ar.IsCompeted=False)), if the device is disconnected during the read operation.
                'success=True and ar.IsCompleted=True, if the device is unplugged during the read
                'operation and the return data is all 0.
                ReDim Preserve InputBuffer(63)
                ' The first byte of a HID input report is the report ID and is skipped. A 65-byte
                ' report fills all 64 bytes; a report longer than 65 bytes makes ConstrainedCopy
                ' throw.
                Array.ConstrainedCopy(readBuffer, 1, InputBuffer, 0, readBuffer.Length - 1)
            Else
                'If the device is unplugged before the call to EndInvoke(),
                'the function receives ar->AsyncState = NULL and p_asynch->hEvent = NULL.
                'EndInvoke throws an exception when the device is unplugged before
                'the call to EndInvoke().
            End If

        Catch ex As Exception
            ' This runs on a thread-pool thread, where a rethrown exception would end the program;
            ' the read is over and the waiting telegram routine times out or sees the removal.
            Hid.DisplayException(Form_Main.Name, ex)
        End Try
    End Sub
End Module


End Namespace
