' Builds and sends command telegrams to the device, one Sub per command. Each Sub starts from an
' empty byte array, appends a command code and its fields, hands the buffer to Packets.Send, and
' then waits in a Waitfor routine whose result is stored in the ByRef hr flag. Each Sub that takes
' hr does nothing when hr arrives False, so a caller can chain several commands and test hr once
' at the end. File uploads run INIWRITE, then RAWDATA in 63-byte chunks, then ENDOFTRANS with the
' byte-sum checksum.
Option Infer Off
Namespace Telegram
Module Send
#Region "BIOS COMMANDS"
    ''' <summary>
    ''' Sends index and task; the reply is awaited by Waitfor.ACKTWINBUS, which is given the same
    ''' index, instead of by the generic ACK wait.
    ''' </summary>
    Sub GETTWINBUS(ByRef hr As Boolean, ByVal index As Byte, ByVal task As Byte)
        Program.Debug("-----------------------------------------")
        Program.Debug("GETTWINBUS: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.GETTWINBUS, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromUChar(index, "index"))
            Bytes.Add(tx_buff, Bytes.FromUChar(task, "task"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACKTWINBUS(index)
        End If
    End Sub
    Sub GETTWINBUSCANCEL(ByRef hr As Boolean, ByVal info As GETTWINBUSCANCEL_Info)
        Program.Debug("-----------------------------------------")
        Program.Debug("GETTWINBUSCANCEL: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.GETTWINBUSCANCEL, "cmd"))
            ' The GETTWINBUSCANCEL_Info value is encoded with FromUChar.
            Bytes.Add(tx_buff, Bytes.FromUChar(info, "info"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
        End If
    End Sub
    Sub ENTER_SETUP(ByRef hr As Boolean)
        Program.Debug("-----------------------------------------")
        Program.Debug("ENTER_SETUP: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.ENTER_SETUP, "cmd"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
        End If
    End Sub
    Sub LEAVE_SETUP(ByRef hr As Boolean)
        Program.Debug("-----------------------------------------")
        Program.Debug("LEAVE_SETUP: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.LEAVE_SETUP, "cmd"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
        End If
    End Sub

    ''' <summary>
    ''' Sends only the command code; the reply goes to Waitfor.ACK_GREL.
    ''' </summary>
    Sub GETRELEASE(ByRef hr As Boolean)
        Program.Debug("-----------------------------------------")
        Program.Debug("GETRELEASE: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.GETRELEASE, "cmd"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK_GREL()
        End If
    End Sub
#End Region
#Region "PROJECT COMMANDS"
    Sub CHKPIN(ByRef hr As Boolean, ByVal Pin As UInt32)
        Program.Debug("-----------------------------------------")
        Program.Debug("Send.CHKPIN: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.CHKPIN, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromULong(Pin, "Pin"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
            ' Only an acknowledged PIN is stored in Program.PIN; without an ACK, the previous
            ' value stays.
            If hr Then Program.PIN = Pin
        End If
    End Sub
    ''' <summary>
    ''' Unlike CHKPIN, the PIN here is a UInt16 and is encoded with FromUShort rather than
    ''' FromULong.
    ''' </summary>
    Sub SETNEWPIN(ByRef hr As Boolean, ByVal Pin As UInt16)
        Program.Debug("-----------------------------------------")
        Program.Debug("Send.SETNEWPIN: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.SETNEWPIN, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromUShort(Pin, "Pin"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
            If hr Then Program.PIN = Pin
        End If
    End Sub
#End Region
#Region "FILE COMMANDS"
    ''' <summary>
    ''' Announces an upload: the header carries the file length, two index fields and the file type
    ''' with a field width of 20, and the data follows in RAWDATA.
    ''' </summary>
    Sub INIWRITE(ByRef hr As Boolean, ByVal File As Byte(), ByVal idx As UShort, ByVal idx2 As UShort, ByVal ftype As String)
        Program.Debug("-----------------------------------------")
        Program.Debug("Send.INIWRITE: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.INIWRITE, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromUShort(File.Length, "length"))
            Bytes.Add(tx_buff, Bytes.FromUChar(idx, "idx"))
            Bytes.Add(tx_buff, Bytes.FromUChar(idx2, "idx2"))
            Bytes.Add(tx_buff, Bytes.FromCharAE(ftype, 20, "ftype"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
            ' RAWDATA is called even after a failed header ACK, but it then does nothing because
            ' it checks hr first.
            RAWDATA(hr, File)
        End If
    End Sub
    ''' <summary>
    ''' numbers is sent as the idx field and is passed on by reference to Waitfor.ACK_RD, together
    ''' with file and hr.
    ''' </summary>
    Sub INIREAD(ByRef hr As Boolean, ByRef file As Byte(), ByRef numbers As Byte, ByVal idx2 As Byte, ByVal _ftype As String)
        Program.Debug("-----------------------------------------")
        Program.Debug("INIREAD: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.INIREAD, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromUChar(numbers, "idx"))
            Bytes.Add(tx_buff, Bytes.FromUChar(idx2, "idx2"))
            Bytes.Add(tx_buff, Bytes.FromCharAE(_ftype, 20, "ftype"))
            Packets.Send(tx_buff)
            ' hr is not assigned here; it is handed to Waitfor.ACK_RD along with the buffers.
            Waitfor.ACK_RD(hr, file, _ftype, numbers)
        End If
    End Sub
    Sub RAWDATA(ByRef hr As Boolean, ByVal File As Byte())
        If hr Then
            ' Each RAWDATA telegram carries up to 63 bytes of file data after the command code.
            Dim trans_len As Integer = 63
            ' The chunk count is the length divided by 63, rounded up. For example, 130 bytes
            ' gives Ceiling(2.06) = 3 passes at offsets 0, 63 and 126. An empty file gives an
            ' upper bound of -1, so no chunk is sent.
            For i As Integer = 0 To CInt(Math.Ceiling(File.Length / trans_len) - 1)
                Dim tx_buff(-1) As Byte
                Program.Debug("-----------------------------------------")
                Program.Debug("Send.RAWDATA:" & hr.ToString)
                Bytes.Add(tx_buff, Bytes.FromCmd(CMD.RAWDATA, "cmd"))
                Bytes.Add(tx_buff, Bytes.FromBytes(File, i * trans_len, trans_len, "Data"))
                Packets.Send(tx_buff)
                ' The first chunk without an ACK clears hr and stops the loop, so ENDOFTRANS is
                ' skipped for a non-empty file.
                If Not Waitfor.ACK(5000) Then
                    hr = False
                    Exit For
                End If
                hr = True
            Next
            ' For an empty file the loop never runs and hr is still True, so ENDOFTRANS is sent
            ' with checksum 0.
            If hr Or File.Length = 0 Then
                ENDOFTRANS(hr, Packets.calc_chksum(File))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closes a transfer by sending the byte sum of the whole file, as computed by
    ''' Packets.calc_chksum.
    ''' </summary>
    Sub ENDOFTRANS(ByRef hr As Boolean, ByVal chksum As UInt32)
        Program.Debug("-----------------------------------------")
        Program.Debug("Send.ENDOFTRANS: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.ENDOFTRANSM, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromULong(chksum, "chksum"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
        End If
    End Sub
    ''' <summary>
    ''' Sends TEST_SWACT for one index and waits for a plain ACK.
    ''' </summary>
    Sub TEST_SWACT(ByRef hr As Boolean, ByVal index As Byte)
        Program.Debug("-----------------------------------------")
        Program.Debug("Send.TEST_SWACT: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.TEST_SWACT, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromUChar(index, "index"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
        End If
    End Sub
#End Region
#Region "BOOTLOADER & VERSIONING COMMANDS"
    Sub ENTER_BOOTLOADER(ByRef hr As Boolean)
        Program.Debug("-----------------------------------------")
        Program.Debug("ENTER_BOOTLOADER: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.ENTER_BOOTLOADER, "cmd"))
            Packets.Send(tx_buff)
            ' No reply is awaited: hr becomes True as soon as Packets.Send returns without
            ' throwing.
            hr = True
        End If
    End Sub
    ''' <summary>
    ''' Requests the version for the given file type; the reply is handled by Waitfor.ACK_GFVERS,
    ''' which receives the same ftype.
    ''' </summary>
    Sub GET_FILEVERSION(ByRef hr As Boolean, ByVal ftype As String)
        Program.Debug("-----------------------------------------")
        Program.Debug("GET_FILEVERSION: " & hr.ToString & " ftype: " & ftype)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.GET_FILEVERSION, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromCharAE(ftype, 20, "ftype"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK_GFVERS(ftype)
        End If
    End Sub
#End Region
#Region "OTHER"
    ''' <summary>
    ''' Queries three lists in a fixed order (participants, switching act, configuration) and opens
    ''' the sync dialog only when the weighted replies sum above zero and the last wait succeeded.
    ''' </summary>
    Function VERIFY_LIST() As DialogResult
        Program.Debug("-----------------------------------------")
        Program.Debug("VERIFY_LIST: ")
        Dim btndia As DialogResult = DialogResult.Cancel
        Dim ret As Boolean

        Dim tx_buff2(-1) As Byte
        Dim numbers2 As Byte
        Dim ftype2 As String = FN.PARTICIPANTS
        numbers2 = 0
        Bytes.Add(tx_buff2, Bytes.FromCmd(CMD.VERIFY_LIST, "cmd"))
        ' Unlike the file commands, ftype is sent with its own length as the field width, not 20.
        Bytes.Add(tx_buff2, Bytes.FromCharAE(ftype2, ftype2.Length, "ftype"))
        Packets.Send(tx_buff2)
        ' ret is overwritten by each ACK_VERIFY call, so only the configuration query's result
        ' reaches the check below.
        ret = Waitfor.ACK_VERIFY(numbers2)

        Dim tx_buff1(-1) As Byte
        Dim numbers1 As Byte
        Dim ftype1 As String = FN.SWITCHING_ACT
        numbers1 = 0
        Bytes.Add(tx_buff1, Bytes.FromCmd(CMD.VERIFY_LIST, "cmd"))
        Bytes.Add(tx_buff1, Bytes.FromCharAE(ftype1, ftype1.Length, "ftype"))
        Packets.Send(tx_buff1)
        ret = Waitfor.ACK_VERIFY(numbers1)

        'ConfigFile --------------------------------
        Dim tx_buff(-1) As Byte
        Dim numbers As Byte
        Dim ftype As String = FN.CONFIGURATION
        numbers = 0
        Bytes.Add(tx_buff, Bytes.FromCmd(CMD.VERIFY_LIST, "cmd"))
        Bytes.Add(tx_buff, Bytes.FromCharAE(ftype, ftype.Length, "ftype"))
        Packets.Send(tx_buff)
        ret = Waitfor.ACK_VERIFY(numbers)
        ' A reply of 1 becomes a weight per list: configuration 4, switching act 2, participants
        ' 1. For example, participants 1, switching act 0 and configuration 1 give summ 5, which
        ' is passed to the dialog as ManModified. Other reply values are added as returned.
        If numbers = 1 Then numbers = 4
        If numbers1 = 1 Then numbers1 = 2
        If numbers2 = 1 Then numbers2 = 1
        Dim summ As Integer = numbers2 + numbers1 + numbers

        If ret And summ > 0 Then
            ' ProjectSynching is raised before the dialog opens and stays True only when the user
            ' confirms with OK; any other result clears it.
            Program.ProjectSynching = True
            Dim form_tranfer As New Form_TransferData(Form_TransferData.process_enum.sync)
            form_tranfer.ManModified = summ
            btndia = form_tranfer.ShowDialog
            form_tranfer.Dispose()
            Form_Main.Refresh()
            If btndia = DialogResult.OK Then
                Program.ProjectSynching = True
            Else
                Program.ProjectSynching = False
            End If
        End If
        ' Returns Cancel when no dialog was shown.
        Return btndia
    End Function
    ''' <summary>
    ''' Sends SET_FACTSETTINGS with a UInt16 pin encoded through FromUShort, as SETNEWPIN does.
    ''' </summary>
    Sub SET_FACTSETTINGS(ByRef hr As Boolean, ByVal pin As UInt16)
        Program.Debug("-----------------------------------------")
        Program.Debug("SET_FACTSETTINGS: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.SET_FACTSETTINGS, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromUShort(pin, "pin"))
            Packets.Send(tx_buff)
            hr = Waitfor.ACK(5000)
        End If
    End Sub
#End Region
    Sub TESTPHONE(ByRef hr As Boolean, ByRef hook_state As Byte, ByVal dtmf As Byte(), ByVal length_dtmf As Byte, ByVal call_state As Byte)
        Program.Debug("-----------------------------------------")
        Program.Debug("TESTPHONE: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            ' Resizing the ByVal array pads a short DTMF list with zeros or cuts a longer one to
            ' 20 without touching the caller's array; length_dtmf is sent as a separate field.
            Array.Resize(dtmf, 20)
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.TEST_PHONE, "cmd"))
            Bytes.Add(tx_buff, Bytes.FromBytes(dtmf, 0, 20, "dtmf"))
            Bytes.Add(tx_buff, Bytes.FromUChar(length_dtmf, "length"))
            Bytes.Add(tx_buff, Bytes.FromUChar(call_state, "call_state"))
            Packets.Send(tx_buff)
            ' hook_state is handed by reference to Waitfor.ACK_PHONE, whose result becomes hr.
            hr = Waitfor.ACK_PHONE(hook_state)
        End If
    End Sub
    ''' <summary>
    ''' Sends an acknowledgement to the device without waiting for a reply. hr is only read, never
    ''' changed, and write_only goes straight to Packets.Send.
    ''' </summary>
    Sub ACK(ByRef hr As Boolean, Optional ByVal write_only As Boolean = False)
        Program.Debug("-----------------------------------------")
        Program.Debug("ACK: " & hr.ToString)
        If hr Then
            Dim tx_buff(-1) As Byte
            Bytes.Add(tx_buff, Bytes.FromCmd(CMD.ACK, "cmd"))
            Packets.Send(tx_buff, write_only)
        End If
    End Sub
End Module
End Namespace
