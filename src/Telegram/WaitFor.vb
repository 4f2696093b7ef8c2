' Receive side of the telegram exchange with the coordinator. Each function polls USB.InputBuffer,
' reads the command byte with Bytes.ToCmd and handles either the expected reply or an ERROR
' telegram. Otherwise Receive.Timeout paces the loop in steps of about 10 ms until its counter
' runs out or the device disconnects. The offset v is passed ByRef to each Bytes read, so the
' fields of a telegram must be read in their order on the wire. A file read runs ACK_RD, then
' RAWDATA, then ENDOFTRANSM, passing the success flag hr along so that a failed step skips the
' checksum wait.
Imports Telephone_System_Manager.Program
Namespace Telegram

Module WaitFor

    Private _CancelCall As Boolean
    ''' <summary>
    ''' Abbrechen des Einlesens der Twinbus-ids (durch User)
    ''' </summary>
    Public Property CancelCall() As Boolean
        Get
            Return _CancelCall
        End Get
        Set(value As Boolean)
            _CancelCall = value
        End Set
    End Property

    ''' <summary>
    ''' Wartet auf ACK-Antwort des Coordinators
    ''' </summary>
    ''' <param name="timeout">Gibt die maximale Wartezeit an</param>
    Public Function ACK(timeout As Integer) As Boolean
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("waitfor_ACK:")
        Dim i = False
        Dim v = 0
        Do
            If USB.InputBuffer.Length > 0 Then
                ' v starts at 0 so ToCmd reads the first byte; every branch exits, so the command
                ' is read only once.
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK
                        i = True
                        Exit Do
                    Case Cmd.ERROR
                        i = Receive.ERROR(USB.InputBuffer)
                        Exit Do
                    Case Else
                        Receive.unknownCmd()
                        i = False
                        Exit Do
                End Select
            End If
        Loop While Receive.Timeout(timeout)

        Return i
    End Function

    ''' <summary>
    ''' Wartet auf ACK_GFVERS-Antwort des Coordinators
    ''' </summary>
    ''' <param name="ftype">Type der Datei (Konfiguration, Participants, Umschaltakt)</param>
    ''' <remarks>Wenn die Version nicht übereinstimmt, wird ein Hinweis auf ein Firmware-Update angezeigt</remarks>
    Public Function ACK_GFVERS(ftype As String) As Boolean
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("waitfor_ACK_GFVERS:")
        Dim ok = False
        Dim v = 0
        ' 400 polls, about 4 s.
        Dim x = 400
        Do
            If USB.InputBuffer.Length > 0 Then
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK_GFVERS
                        ' version and subversion follow the command byte in this order and are
                        ' read through the shared offset v.
                        Dim ver As Byte = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "version")
                        Dim sver As Byte = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "subversion")
                        Select Case ftype
                            Case FN.PARTICIPANTS
                                If Participant.Participant.Version = ver And Participant.Participant.SubVersion = sver Then
                                    ok = True
                                Else
                                    Program.Program.MsgBox(MessageBoxButtons.OK, ftype.ToUpper & vbNewLine & "PC-Software - Version: " & Participant.Participant.Version & " Subversion: " & Participant.Participant.SubVersion & vbNewLine & "telephone adapter - Version: " & ver & " Subversion: " & sver & vbNewLine & My.Resources.Resource_Language.waitfor_ACK_GFVERS_firmware_update_needed, "E0021")
                                    ok = False
                                End If
                            Case FN.CONFIGURATION
                                If SettingNamespace.SettingModule.Version = ver And SettingNamespace.SettingModule.SubVersion = sver Then
                                    ok = True
                                Else
                                    Program.Program.MsgBox(MessageBoxButtons.OK, ftype.ToUpper & vbNewLine & "PC-Software - Version: " & SettingNamespace.SettingModule.Version & " Subversion: " & SettingNamespace.SettingModule.SubVersion & vbNewLine & "telephone adapter - Version: " & ver & " Subversion: " & sver & vbNewLine & My.Resources.Resource_Language.waitfor_ACK_GFVERS_firmware_update_needed, "E0022")
                                    ok = False
                                End If
                            Case FN.SWITCHING_ACT
                                If SwitchingCommand.SwitchingCommand.Version = ver And SwitchingCommand.SwitchingCommand.SubVersion = sver Then
                                    ok = True
                                Else
                                    Program.Program.MsgBox(MessageBoxButtons.OK, ftype.ToUpper & vbNewLine & "PC-Software - Version: " & SwitchingCommand.SwitchingCommand.Version & " Subversion: " & SwitchingCommand.SwitchingCommand.SubVersion & _
                                        vbNewLine & "telephone adapter - Version: " & ver & " Subversion: " & sver & vbNewLine & _
                                         My.Resources.Resource_Language.waitfor_ACK_GFVERS_firmware_update_needed, "E0023")
                                    ok = False
                                End If
                        End Select
                        ' Any ACK_GFVERS reply ends the wait, whether the versions match or not.
                        Exit Do
                    Case Cmd.ERROR
                        ok = Receive.ERROR(USB.InputBuffer)
                        Exit Do
                    Case Else
                        Receive.unknownCmd()
                        ok = False
                        Exit Do
                End Select
            End If
        Loop While Receive.Timeout(x)
        Return ok
    End Function

    ''' <summary>
    ''' Wartet auf ACK_GREL-Antwort des Coordinators
    ''' </summary>
    ''' <remarks>Kann Timeout auslösen</remarks>
    Public Function ACK_GREL() As Boolean
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("WaitFor.ACK_GREL:")
        Dim ok = False
        Dim v = 0
        Dim x = 400
        Do
            If USB.InputBuffer.Length > 0 Then
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK_GREL
                        Program.Program.DeviceVersion.sw_version = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "sw_version")
                        Program.Program.DeviceVersion.sw_subversion = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "sw_subversion")
                        Program.Program.DeviceVersion.hw_version = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "hw_version")
                        Program.Program.DeviceVersion.hw_subversion = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "hw_subversion")
                        Program.Program.DeviceVersion.bootloader_version = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "bootloader_version")
                        Program.Program.DeviceVersion.bootloader_subversion = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "bootloader_subversion")
                        ok = True
                        Exit Do
                    Case Cmd.ERROR
                        ok = False
                        Exit Do
                End Select
            End If
        Loop While Receive.Timeout(x)

        ' A run-out counter always reports failure, whatever ok held.
        If x = 0 Then ok = False

        Return ok
    End Function

    ''' <summary>
    ''' Waits up to 9000 polls, about 90 s, for the twinbus id of the participant at index idx, and
    ''' only looks at a buffer holding exactly 64 bytes. On ACK_TWINBUS the four id bytes are stored
    ''' in that participant's EE_TN_TB and the project is marked as changed. The user cancel flag is
    ''' checked on every poll.
    ''' </summary>
    Public Function ACKTWINBUS(ByVal idx As Byte) As Boolean
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("WaitFor.ACKTWINBUS:")
        Dim ok = False
        Dim v = 0
        Dim x = 9000
        Do
            If USB.InputBuffer.Length = 64 Then
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK_TWINBUS
                        Dim t_msg As Byte() = Bytes.Bytes.ToBytes(v, USB.InputBuffer, 4, "twinbus")
                        Program.Program.Participants(idx).EE_TN_TB = t_msg
                        Participant.Participant.ProjectChanged = True
                        ok = True
                        Exit Do
                    Case Cmd.ERROR
                        ok = Receive.ERROR(USB.InputBuffer)
                        Exit Do
                End Select
            End If
            ' The device is told of the cancel, with UserCancelled as the reason, before the loop
            ' ends. This path leaves x above zero, so the timeout notice below is not sent as
            ' well.
            If Cancel.GETTWINBUS = True Then
                Send.GETTWINBUSCANCEL(True, GETTWINBUSCANCEL_Info.UserCancelled)
                ok = False
                Exit Do
            End If

        Loop While Receive.Timeout(x)
        ' Only a run-out counter sends the timeout cancel; a lost connection also ends the loop
        ' with x above zero and sends nothing.
        If x = 0 Then Send.GETTWINBUSCANCEL(True, GETTWINBUSCANCEL_Info.timeout)
        Return ok
    End Function

    ''' <summary>
    ''' Wartet auf ACK_RD-Antwort von Coordinator, Lesefunktion was angestossen
    ''' </summary>
    ''' <param name="hr">Gibt die Information zurück, ob alle Daten fehlerfrei empfangen wurden</param>
    ''' <param name="file">Die ausgelesenen Daten</param>
    ''' <param name="_ftype">Der Typ des Files, der hochgeladen wird</param>
    Public Sub ACK_RD(ByRef hr As Boolean, ByRef file As Byte(), _ftype As String, ByRef numbers As Byte)
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("waitfor_ACK_RD:")
        Dim xx = 5000
        ' Every answer below sets hr; no answer in time, or a lost device, leaves the read failed.
        hr = False
        Do
            If USB.InputBuffer.Length = 64 Then
                Dim v = 0
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK_RD
                        Dim length = Bytes.Bytes.ToUShort(v, USB.InputBuffer, "length")
                        numbers = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "numbers")
                        Dim idx = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "idx")
                        Dim f As String = Bytes.Bytes.ToCharAE(v, USB.InputBuffer, 20, "ftype")
                        Send.ACK(True, False)
                        If f = _ftype Then
                            ' RAWDATA sets hr from the received length. ENDOFTRANSM then waits
                            ' only if that succeeded, using the checksum computed over the whole
                            ' file.
                            WaitFor.RAWDATA(hr, length, file)
                            WaitFor.ENDOFTRANSM(hr, Packets.calc_chksum(file))
                        Else
                            hr = False
                        End If
                        Exit Do
                    Case Cmd.ERROR
                        hr = Receive.ERROR(USB.InputBuffer)
                        Exit Do
                End Select
            End If
        Loop While Receive.Timeout(xx)
    End Sub

    ''' <summary>
    ''' Wartet auf ACK_VERIFY-Antwort des Coordinators
    ''' </summary>
    ''' <remarks>Kann Timeout auslösen</remarks>
    Public Function ACK_VERIFY(ByRef ManModified As Byte) As Boolean
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("waitfor_ACK_VERIFY:")
        Dim ok = False
        Dim file(-1) As Byte
        Dim x = 400
        Do
            If USB.InputBuffer.Length = 64 Then
                Dim v = 0
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK_VERIFY
                        Dim filetype As String = Bytes.Bytes.ToCharAE(v, USB.InputBuffer, 20, "ftype")
                        ManModified = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "ManModified")
                        ok = True
                        Exit Do
                    Case Cmd.ERROR
                        ok = Receive.ERROR(USB.InputBuffer)
                        Exit Do
                End Select
            End If
        Loop While Receive.Timeout(x)
        Return ok
    End Function

    ''' <summary>
    ''' Wartet auf ACK_PHONE-Antwort des Coordinators
    ''' </summary>
    ''' <remarks>Kann Timeout auslösen</remarks>
    Public Function ACK_PHONE(ByRef hook_state As Byte) As Boolean
        Program.Program.Debug("-----------------------------------------")
        Program.Program.Debug("waitfor_ACK_PHONE:")
        Dim ok = False
        Dim file(-1) As Byte
        Dim x = 9000
        Do
            If USB.InputBuffer.Length = 64 Then
                Dim v = 0
                Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                    Case Cmd.ACK_PHONE
                        hook_state = Bytes.Bytes.ToUChar(v, USB.InputBuffer, "hook_state")
                        ok = True
                        Exit Do
                    Case Cmd.ACK
                        ok = True
                        Exit Do
                    Case Cmd.ERROR
                        ok = Receive.ERROR(USB.InputBuffer)
                        Exit Do
                End Select
            End If
        Loop While Receive.Timeout(x)
        Return ok
    End Function

    ''' <summary>
    ''' Wasrtet auf Rawdata-Antworten von Coordinator. Diese werden dann in ein Array reingeschrieben
    ''' </summary>
    ''' <param name="hr">Gibt die Information zurück, ob alle Daten fehlerfrei empfangen wurden</param>
    ''' <param name="_length">Gibt die Länge des ganzen Outputs</param>
    ''' <param name="_file">Das Output</param>
    ''' <remarks>Kann Timeout oder ERROR auslösen</remarks>
    Public Sub RAWDATA(ByRef hr As Boolean, _length As UInt32, ByRef _file As Byte())
        ' The length test counts bytes already in _file, so any existing content counts toward
        ' _length.
        While _file.Length < _length And Device.device.Connected = Device.device.State.connected
            Program.Program.Debug("-----------------------------------------")
            Program.Program.Debug("waitfor_RAWDATA:")
            Dim v As Integer
            ' The 2000-poll limit (about 20 s) restarts for every telegram, not for the whole
            ' file, and ends the read when it runs out.
            Dim x = 2000
            ' v is reset for each telegram so that ToCmd reads from the start of the new buffer.
            v = 0
            Do
                If USB.InputBuffer.Length > 0 Then
                    Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                        Case Cmd.RAWDATA
                            Dim l As Byte() = Bytes.Bytes.ToBytes(v, USB.InputBuffer, 63, "data")
                            ' Grows the array by the chunk size, then copies the chunk into the
                            ' new tail.
                            Array.Resize(_file, _file.Length + l.Length)
                            Array.ConstrainedCopy(l, 0, _file, _file.Length - l.Length, l.Length)
                            ' Each chunk is acknowledged before the next one is awaited.
                            Send.ACK(True, False)
                            Exit Do
                        Case Cmd.ENDOFTRANSM
                            ' Exit While leaves both loops, so the length check below decides hr
                            ' even when the device ends early.
                            Exit While
                        Case Cmd.ERROR
                            Exit While
                    End Select
                End If
            Loop While Receive.Timeout(x)
            ' A device that stays connected but sends nothing more ends the read once the wait ran out.
            If x = 0 Then Exit While
        End While


        ' Exact match only: a file longer than _length fails just as a short one does.
        If _file.Length = _length Then
            hr = True
        Else
            hr = False
        End If
    End Sub

    ''' <summary>
    ''' Wartet auf ENDOFTRANSM-Antwort von Coordinator
    ''' </summary>
    ''' <param name="hr">Gibt die Information zurück, ob die Checksumme übereinstimmt</param>
    ''' <param name="_chksum">Gibt die berechnete Checksumme an</param>
    ''' <remarks>Kann Timeout oder ERROR auslösen</remarks>
    Public Sub ENDOFTRANSM(ByRef hr As Boolean, _chksum As UInt32)
        If hr Then
            Program.Program.Debug("-----------------------------------------")
            Program.Program.Debug("waitfor_ENDOFTRANSM:")
            Dim v As Integer = 0
            Dim x = 400
            ' Only a device checksum equal to the one computed over the received file sets hr True
            ' again; a differing one, a timeout or a lost device leave it False.
            hr = False
            Do
                If USB.InputBuffer.Length > 0 Then
                    Select Case Bytes.Bytes.ToCmd(v, USB.InputBuffer, "cmd")
                        Case Cmd.ENDOFTRANSM
                            Program.Program.Debug("Calculated Checksum: " & _chksum)
                            ' The device's value is read with ToUDouble and compared with the
                            ' UInt32 passed in by the caller.
                            If _chksum = Bytes.Bytes.ToUDouble(v, USB.InputBuffer, "chksum") Then
                                hr = True
                                Send.ACK(True, True)
                            End If
                            Exit Do
                        Case Cmd.ERROR
                            ' An ERROR reply sets hr to the result of Receive.ERROR, so E2121 or
                            ' E2124 here report success.
                            hr = Receive.ERROR(USB.InputBuffer)
                            Exit Do
                    End Select
                End If
            Loop While Receive.Timeout(x)
        End If
    End Sub
End Module
End Namespace
