' Stand-in for the telephone adapter, a USB HID device that is not to be had here. It receives the
' program's 64-byte telegrams as output reports and queues its answers as 65-byte input reports (report
' ID first), built as src/Telegram reads them. It keeps the files, the PIN and the file versions as the
' device would, plays the phones for teach-in and test calls, and has a bootloader mode with its own
' program memory for the HIDBootLoader stand-in. It is attached when the program starts; tests attach,
' detach and set it, a noisy line or a stalled read among it, through its Shared members.
Imports System.Threading
Imports Telephone_System_Manager.Telegram

Public NotInheritable Class TelephoneAdapter
    Public Const DevicePath As String = "\\?\hid#vid_19ad&pid_7585#7&1a2b3c4d&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}"
    Public Const BootloaderProductID As Integer = &H1
    Public Const BootloaderPath As String = "\\?\hid#vid_19ad&pid_0001#7&1a2b3c4d&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}"
    Public Const FactoryPin As UShort = 1234
    Friend Const InputBufferCount As Integer = 32

    ''' <summary>Software, hardware and bootloader version, each version then subversion.</summary>
    Public Shared ReadOnly Versions As Byte() = {1, 5, 2, 1, 1, 0}

    Public Shared Property Attached As Boolean = True
    Public Shared Property BootloaderMode As Boolean
    Public Shared Property InSetup As Boolean
    Public Shared Property Pin As UShort = FactoryPin
    ''' <summary>A noisy line: every data telegram, either way, arrives with its first data byte changed.</summary>
    Public Shared Property Garbles As Boolean
    ''' <summary>A read stops after its first data telegram; the adapter stays attached.</summary>
    Public Shared Property Stalls As Boolean

    ''' <summary>The files the adapter holds, by file type.</summary>
    Public Shared ReadOnly Files As New Dictionary(Of String, Byte())
    ''' <summary>The files changed on the adapter itself since the PC last wrote them.</summary>
    Public Shared ReadOnly ChangedOnAdapter As New HashSet(Of String)
    ''' <summary>Version and subversion of each file format in the adapter's firmware.</summary>
    Public Shared ReadOnly FileVersions As New Dictionary(Of String, Byte())
    ''' <summary>The firmware image, written and read by the bootloader.</summary>
    Public Shared ReadOnly ProgramMemory As New Dictionary(Of UInteger, Byte)

    Private Shared ReadOnly inputReports As New Queue(Of Byte())
    Private Shared ReadOnly gate As New Object
    Private Shared receiving As Byte()
    Private Shared receivingLength As Integer
    Private Shared receivingType As String
    Private Shared sending As Byte()
    Private Shared sendingOffset As Integer
    Private Shared teachIn As Timer
    Private Shared nextTwinbusId As Integer

    Shared Sub New()
        SetFileVersionsToProgram()
    End Sub

    Public Shared Sub SetFileVersionsToProgram()
        FileVersions(FN.PARTICIPANTS) = New Byte() {Participant.Participant.Version, Participant.Participant.SubVersion}
        FileVersions(FN.SWITCHING_ACT) = New Byte() {SwitchingCommand.SwitchingCommand.Version, SwitchingCommand.SwitchingCommand.SubVersion}
        FileVersions(FN.CONFIGURATION) = New Byte() {SettingNamespace.SettingModule.Version, SettingNamespace.SettingModule.SubVersion}
    End Sub

    ''' <summary>Plugs the adapter in; the host is told of the arrival.</summary>
    Public Shared Sub Attach()
        Attached = True
        DeviceManagement.Notify(True, If(BootloaderMode, BootloaderPath, DevicePath))
    End Sub

    ''' <summary>Pulls the adapter out; waiting reads fail and the host is told of the removal.</summary>
    Public Shared Sub Detach()
        Dim path As String = If(BootloaderMode, BootloaderPath, DevicePath)
        SyncLock gate
            Attached = False
            InSetup = False
            inputReports.Clear()
            receiving = Nothing
            sending = Nothing
            Monitor.PulseAll(gate)
        End SyncLock
        DeviceManagement.Notify(False, path)
    End Sub

    ''' <summary>Leaves bootloader mode and attaches again as the telephone adapter.</summary>
    Public Shared Sub ResetFromBootloader()
        Detach()
        BootloaderMode = False
        Attach()
    End Sub

    Friend Shared Sub FlushInputReports()
        SyncLock gate
            inputReports.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' The next input report, waiting for one as long as the adapter stays attached; Nothing once it
    ''' is gone.
    ''' </summary>
    Friend Shared Function NextInputReport() As Byte()
        SyncLock gate
            While inputReports.Count = 0
                If Not Attached OrElse BootloaderMode Then Return Nothing
                Monitor.Wait(gate, 1000)
            End While
            Return inputReports.Dequeue()
        End SyncLock
    End Function

    Private Shared Sub Answer(ByVal cmd As Cmd, ParamArray data As Byte())
        Dim report(64) As Byte
        report(1) = cmd
        Array.Copy(data, 0, report, 2, Math.Min(data.Length, 63))
        SyncLock gate
            inputReports.Enqueue(report)
            Monitor.PulseAll(gate)
        End SyncLock
    End Sub

    Private Shared Sub AnswerError(ByVal code As String)
        Answer(Cmd.ERROR, Text.Encoding.ASCII.GetBytes(code))
    End Sub

    Private Shared Function RecordSize(ByVal ftype As String) As Integer
        Return If(ftype = FN.PARTICIPANTS, 126, 63)
    End Function

    ''' <summary>
    ''' The number of records up to the last one that is not blank. A blank record is zero but for the
    ''' index byte at the start of each 63-byte half.
    ''' </summary>
    Private Shared Function RecordsInUse(ByVal ftype As String, ByVal file As Byte()) As Integer
        Dim size As Integer = RecordSize(ftype)
        Dim used As Integer = 0
        For r As Integer = 0 To file.Length \ size - 1
            For i As Integer = 0 To size - 1
                If i Mod 63 <> 0 AndAlso file(r * size + i) <> 0 Then
                    used = r + 1
                    Exit For
                End If
            Next
        Next
        Return used
    End Function

    ''' <summary>
    ''' Takes one output report (report ID, then the 64-byte telegram) and queues the adapter's answer.
    ''' </summary>
    Friend Shared Sub ReceiveOutputReport(ByVal report As Byte())
        If Not Attached OrElse BootloaderMode Then Return
        Dim t(63) As Byte
        Array.Copy(report, 1, t, 0, Math.Min(64, report.Length - 1))
        Select Case CType(t(0), Cmd)
            Case Cmd.GETRELEASE
                Answer(Cmd.ACK_GREL, Versions)
            Case Cmd.ENTER_SETUP
                InSetup = True
                Answer(Cmd.ACK)
            Case Cmd.LEAVE_SETUP
                InSetup = False
                Answer(Cmd.ACK)
            Case Cmd.CHKPIN
                If BitConverter.ToUInt32(t, 1) = Pin Then Answer(Cmd.ACK) Else AnswerError("E2109")
            Case Cmd.SETNEWPIN
                Pin = BitConverter.ToUInt16(t, 1)
                Answer(Cmd.ACK)
            Case Cmd.SET_FACTSETTINGS
                Files.Clear()
                ChangedOnAdapter.Clear()
                Pin = BitConverter.ToUInt16(t, 1)
                Answer(Cmd.ACK)
            Case Cmd.GET_FILEVERSION
                Dim ftype As String = Bytes.Bytes.ToCharAE(1, t, 20)
                If FileVersions.ContainsKey(ftype) Then Answer(Cmd.ACK_GFVERS, FileVersions(ftype)) Else AnswerError("E2120")
            Case Cmd.VERIFY_LIST
                Dim ftype As String = Bytes.Bytes.ToCharAE(1, t, 20)
                Dim answerData As Byte() = Bytes.Bytes.FromCharAE(ftype, 20)
                Array.Resize(answerData, 21)
                answerData(20) = If(ChangedOnAdapter.Contains(ftype), CByte(1), CByte(0))
                Answer(Cmd.ACK_VERIFY, answerData)
            Case Cmd.INIWRITE
                Dim ftype As String = Bytes.Bytes.ToCharAE(5, t, 20)
                If Not FileVersions.ContainsKey(ftype) Then
                    AnswerError("E2120")
                Else
                    receivingType = ftype
                    receivingLength = BitConverter.ToUInt16(t, 1)
                    receiving = New Byte() {}
                    Answer(Cmd.ACK)
                End If
            Case Cmd.RAWDATA
                If receiving Is Nothing Then
                    AnswerError("E2126")
                Else
                    Dim count As Integer = Math.Min(63, receivingLength - receiving.Length)
                    Dim start As Integer = receiving.Length
                    Array.Resize(receiving, start + count)
                    Array.Copy(t, 1, receiving, start, count)
                    If Garbles AndAlso count > 0 Then receiving(start) = CByte((receiving(start) + 1) Mod 256)
                    Answer(Cmd.ACK)
                End If
            Case Cmd.ENDOFTRANSM
                If receiving IsNot Nothing AndAlso BitConverter.ToUInt32(t, 1) = Packets.calc_chksum(receiving) Then
                    Files(receivingType) = receiving
                    ChangedOnAdapter.Remove(receivingType)
                    Answer(Cmd.ACK)
                Else
                    AnswerError("E2100")
                End If
                receiving = Nothing
            Case Cmd.INIREAD
                Dim ftype As String = Bytes.Bytes.ToCharAE(3, t, 20)
                If Not FileVersions.ContainsKey(ftype) Then
                    AnswerError("E2120")
                Else
                    sending = If(Files.ContainsKey(ftype), Files(ftype), New Byte() {})
                    sendingOffset = 0
                    Dim header As New List(Of Byte)(BitConverter.GetBytes(CUShort(sending.Length)))
                    header.Add(CByte(RecordsInUse(ftype, sending)))
                    header.Add(t(2))
                    header.AddRange(Bytes.Bytes.FromCharAE(ftype, 20))
                    Answer(Cmd.ACK_RD, header.ToArray())
                End If
            Case Cmd.ACK
                ' The host confirms the last telegram of a read: the next data telegram follows, after
                ' the last one the end of transmission. An ACK outside a read is not answered.
                If sending IsNot Nothing Then
                    If sendingOffset < sending.Length Then
                        If Stalls AndAlso sendingOffset > 0 Then Return
                        Dim chunk(62) As Byte
                        Array.Copy(sending, sendingOffset, chunk, 0, Math.Min(63, sending.Length - sendingOffset))
                        If Garbles Then chunk(0) = CByte((chunk(0) + 1) Mod 256)
                        sendingOffset += 63
                        Answer(Cmd.RAWDATA, chunk)
                    Else
                        Answer(Cmd.ENDOFTRANSM, BitConverter.GetBytes(Packets.calc_chksum(sending)))
                        sending = Nothing
                    End If
                End If
            Case Cmd.GETTWINBUS
                Dim index As Byte = t(1)
                SyncLock gate
                    nextTwinbusId += 1
                    Dim id As Byte() = {&H10, &H20, CByte(nextTwinbusId \ 256), CByte(nextTwinbusId Mod 256)}
                    teachIn = New Timer(Sub(state)
                                            SyncLock gate
                                                If teachIn Is Nothing OrElse Not Attached Then Return
                                                teachIn = Nothing
                                            End SyncLock
                                            Answer(Cmd.ACK_TWINBUS, id)
                                        End Sub, Nothing, 1000, Timeout.Infinite)
                End SyncLock
            Case Cmd.GETTWINBUSCANCEL
                SyncLock gate
                    If teachIn IsNot Nothing Then teachIn.Dispose()
                    teachIn = Nothing
                End SyncLock
                Answer(Cmd.ACK)
            Case Cmd.TEST_SWACT
                Dim index As Integer = t(1)
                Dim file As Byte() = Nothing
                If index >= 1 AndAlso Files.TryGetValue(FN.SWITCHING_ACT, file) AndAlso file.Length >= index * 63 AndAlso (file((index - 1) * 63 + 1) <> 0 OrElse file((index - 1) * 63 + 2) <> 0) Then
                    Answer(Cmd.ACK)
                Else
                    AnswerError("E2104")
                End If
            Case Cmd.TEST_PHONE
                ' The phone of the dialled number rings; its hook state follows the call state sent.
                Dim dialled(19) As Byte
                Array.Copy(t, 1, dialled, 0, 20)
                If PhoneExists(dialled) Then Answer(Cmd.ACK_PHONE, t(22)) Else AnswerError("E2117")
            Case Cmd.ENTER_BOOTLOADER
                Detach()
                BootloaderMode = True
                Attach()
            Case Else
                AnswerError("E2106")
        End Select
    End Sub

    Private Shared Function PhoneExists(ByVal dialled As Byte()) As Boolean
        Dim file As Byte() = Nothing
        If Not Files.TryGetValue(FN.PARTICIPANTS, file) Then Return False
        For r As Integer = 0 To file.Length \ 126 - 1
            Dim number(19) As Byte
            Array.Copy(file, r * 126 + 1, number, 0, 20)
            If number(0) <> 0 AndAlso BitConverter.ToString(number) = BitConverter.ToString(dialled) Then Return True
        Next
        Return False
    End Function
End Class
