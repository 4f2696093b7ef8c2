' Stand-in for the HID bootloader component (HIDBootLoader.Form1) that Form_FirmwareUpdate drives; the
' component itself is outside code that is not to be had here. It watches for the telephone adapter
' stand-in in bootloader mode, reads an Intel HEX file, writes it into the adapter's program memory and
' reads it back, and resets the adapter. Only the members Form_FirmwareUpdate calls are here.
Namespace HIDBootLoader
    Public Class Form1
        Inherits Form

        Public Const OPENHEXFILE_CANCEL As Byte = &H0
        Public Const OPENHEXFILE_SUCCESS As Byte = &H1
        Public Const OPENHEXFILE_READ_FILE_FAILED As Byte = &H2
        Public Const PROGRAM_IDLE As Byte = &HFF
        Public Const PROGRAM_RUNNING As Byte = &H0
        Public Const PROGRAM_SUCCESS As Byte = &H1
        Public Const PROGRAM_WRITE_FILE_FAILED As Byte = &H2
        Public Const PROGRAM_READ_FILE_FAILED As Byte = &H3

        Public btn_OpenHexFile As New Button With {.Enabled = False}
        Public btn_ProgramVerify As New Button With {.Enabled = False}
        Public btn_ResetDevice As New Button With {.Enabled = False}
        Public progressBar_Status As New ProgressBar
        Public OpenHexFileResults As Byte = &HFF
        Public ProgramThreadResults As Byte = PROGRAM_IDLE

        Private ReadOnly productID As Integer
        Private ReadOnly image As New SortedDictionary(Of UInteger, Byte)
        ''' <summary>
        ''' productID is the product ID under which the device shows up in bootloader mode.
        ''' </summary>
        Public Sub New(ByVal productID As Integer)
            Me.productID = productID
            Controls.AddRange(New Control() {btn_OpenHexFile, btn_ProgramVerify, btn_ResetDevice, progressBar_Status})
            AddHandler DeviceManagement.DevicesChanged, AddressOf LookForBootloader
            LookForBootloader()
        End Sub

        ''' <summary>Runs at every device arrival and removal, as the component's device notification does.</summary>
        Private Sub LookForBootloader()
            Dim paths() As String = Nothing
            Dim found As Boolean = False
            If New DeviceManagement().FindDeviceFromGuid(Guid.Empty, paths) Then
                For Each p As String In paths
                    If p.ToUpper.Contains("VID_" & Hex(Device.device.myVendorID) & "&PID_" & productID.ToString("X4")) Then found = True
                Next
            End If
            btn_OpenHexFile.Enabled = found
            btn_ResetDevice.Enabled = found
            If Not found Then btn_ProgramVerify.Enabled = False
        End Sub

        Public Sub btn_OpenHexFile_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using dialog As New OpenFileDialog With {.Filter = "Intel HEX (*.hex)|*.hex|*.*|*.*"}
                If dialog.ShowDialog() <> DialogResult.OK Then
                    OpenHexFileResults = OPENHEXFILE_CANCEL
                    Return
                End If
                OpenHexFileResults = If(ReadHexFile(dialog.FileName), OPENHEXFILE_SUCCESS, OPENHEXFILE_READ_FILE_FAILED)
                btn_ProgramVerify.Enabled = OpenHexFileResults = OPENHEXFILE_SUCCESS
            End Using
        End Sub

        ''' <summary>
        ''' Reads data (00), end of file (01) and extended address (02, 04) records; every record's
        ''' checksum must make its byte sum zero.
        ''' </summary>
        Private Function ReadHexFile(ByVal fileName As String) As Boolean
            image.Clear()
            Dim upper As UInteger = 0
            Try
                For Each line As String In IO.File.ReadAllLines(fileName)
                    line = line.Trim()
                    If line = "" Then Continue For
                    If Not line.StartsWith(":") OrElse line.Length < 11 OrElse line.Length Mod 2 = 0 Then Return False
                    Dim record(line.Length \ 2 - 1) As Byte
                    For i As Integer = 0 To record.Length - 1
                        record(i) = Convert.ToByte(line.Substring(1 + 2 * i, 2), 16)
                    Next
                    Dim total As Integer = 0
                    For Each b As Byte In record
                        total += b
                    Next
                    If record(0) + 5 <> record.Length OrElse total Mod 256 <> 0 Then Return False
                    Dim address As UInteger = CUInt(record(1)) * 256UI + record(2)
                    Select Case record(3)
                        Case 0
                            For i As Integer = 0 To record(0) - 1
                                image(upper + address + CUInt(i)) = record(4 + i)
                            Next
                        Case 1
                            Return image.Count > 0
                        Case 2
                            upper = (CUInt(record(4)) * 256UI + record(5)) * 16UI
                        Case 4
                            upper = (CUInt(record(4)) * 256UI + record(5)) << 16
                    End Select
                Next
            Catch ex As Exception
                Return False
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Writes the image into the adapter's program memory on a thread of its own, one row of 64 bytes
        ''' at a time, then reads it back.
        ''' </summary>
        Public Sub btn_ProgramVerify_Click(ByVal sender As Object, ByVal e As EventArgs)
            progressBar_Status.Value = 0
            ProgramThreadResults = PROGRAM_RUNNING
            Dim programThread As New Threading.Thread(AddressOf ProgramVerify) With {.IsBackground = True}
            programThread.Start()
        End Sub

        Private Sub ProgramVerify()
            Dim addresses As New List(Of UInteger)(image.Keys)
            For written As Integer = 0 To addresses.Count - 1 Step 64
                If Not (TelephoneAdapter.Attached AndAlso TelephoneAdapter.BootloaderMode) Then
                    ProgramThreadResults = PROGRAM_WRITE_FILE_FAILED
                    Return
                End If
                For i As Integer = written To Math.Min(written + 64, addresses.Count) - 1
                    TelephoneAdapter.ProgramMemory(addresses(i)) = image(addresses(i))
                Next
                progressBar_Status.Value = Math.Min(written + 64, addresses.Count) * 100 \ addresses.Count
                Threading.Thread.Sleep(20)
            Next
            For Each address As UInteger In addresses
                Dim b As Byte
                If Not TelephoneAdapter.ProgramMemory.TryGetValue(address, b) OrElse b <> image(address) Then
                    ProgramThreadResults = PROGRAM_READ_FILE_FAILED
                    Return
                End If
            Next
            ProgramThreadResults = PROGRAM_SUCCESS
        End Sub

        ''' <summary>Stops following the device notifications, as the component does when disposed.</summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            RemoveHandler DeviceManagement.DevicesChanged, AddressOf LookForBootloader
            MyBase.Dispose(disposing)
        End Sub

        Public Sub btn_ResetDevice_Click(ByVal sender As Object, ByVal e As EventArgs)
            If TelephoneAdapter.Attached AndAlso TelephoneAdapter.BootloaderMode Then TelephoneAdapter.ResetFromBootloader()
        End Sub
    End Class
End Namespace
