' Helpers that the WaitFor receive loops call while polling for a device reply. Timeout paces each
' loop and decides when it gives up. ERROR turns a received error telegram into a message and a
' result. unknownCmd reports a reply of an unexpected kind. Callers pass their poll counter ByRef
' to Timeout and use the value returned by ERROR as their own result.
Namespace Telegram

Module Receive
    ''' <summary>
    ''' Shows error E0024 only; the caller decides what result to return.
    ''' </summary>
    Public Sub unknownCmd()
        Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Receive_unknownCmd_ProgramMsgBox, "E0024")
    End Sub

    ''' <summary>
    ''' Überprüft, ob die maximale Zeit überschritten wurde
    ''' </summary>
    ''' <param name="Loops">max Loops</param>
    Public Function Timeout(ByRef Loops As Integer) As Boolean
        ' Only an exact hit of zero counts as a timeout; a start value of zero or below goes
        ' negative and is never caught by this test.
        Loops -= 1
        If Loops = 0 Then 'Abbruch
            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Receive_Timeout_ProgramMsgBox, "E0026")
            Return False
        ElseIf Device.device.Connected = Device.device.State.disconnected Then
            Dim error_msg = New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_catch_msg1, MessageBoxButtons.OK)
            error_msg.ShowDialog()
            ' Repaints the main form after the modal dialog closes.
            My.Forms.Form_Main.Refresh()
            Return False
        Else
            ' Sleeping and then running DoEvents lets pending window messages run between polls,
            ' so the interface stays responsive during the wait.
            Threading.Thread.Sleep(10)
            System.Windows.Forms.Application.DoEvents()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Wertet einen vom Coordinator empfangenen Error aus und zeigt die Meldung an
    ''' </summary>
    ''' <remarks>Gibt zurück, ob der Error als Cancel gilt</remarks>
    Public Function [ERROR](_p As Byte()) As Boolean
        Dim str2 = ""
        Dim str = ""
        Dim IsCancel = False
        Dim errLine As Integer = Nothing
        Dim w = 1
        ' w is passed by reference and may be moved by the read, which is why it is set back to 1
        ' before the code is read again below.
        Dim ecode As String = Bytes.Bytes.ToCharAE(w, _p, _p.Length - 1, "")
        If ecode = "E2100" Then
            str = My.Resources.Resource_Language.Receive_Error_wrong_checksum
            errLine = 27
        ElseIf ecode = "E2101" Then
            str = My.Resources.Resource_Language.Receive_Error_timeout_occured
            errLine = 28
        ElseIf ecode = "E2102" Then
            str = My.Resources.Resource_Language.Receive_Error_flash_error
            errLine = 29
        ElseIf ecode = "E2103" Then
            str = My.Resources.Resource_Language.Receive_Error_filelength_incompatible
            errLine = 30
        ElseIf ecode = "E2104" Then
            str = My.Resources.Resource_Language.Receive_Error_index_of_participant_or_switching_act_does_not_exist
            errLine = 31
        ElseIf ecode = "E2105" Then
            str = My.Resources.Resource_Language.Receive_Error_size_too_large
            errLine = 32
        ElseIf ecode = "E2106" Then
            str = My.Resources.Resource_Language.Receive_Error_command_unknown
            errLine = 33
        ElseIf ecode = "E2107" Then
            str = My.Resources.Resource_Language.Receive_Error_writing_still_in_progress
            errLine = 34
        ElseIf ecode = "E2108" Then
            str = My.Resources.Resource_Language.Receive_Error_general_error
            errLine = 35
        ElseIf ecode = "E2109" Then
            str = My.Resources.Resource_Language.Receive_Error_pin_invalid
            errLine = 36
        ElseIf ecode = "E2110" Then
            str = My.Resources.Resource_Language.Receive_Error_pin_needed
            errLine = 37
        ElseIf ecode = "E2111" Then
            str = My.Resources.Resource_Language.Receive_Error_invalid_pin_value
            errLine = 38
        ElseIf ecode = "E2112" Then
            str = My.Resources.Resource_Language.Receive_Error_setup_not_entered
            errLine = 39
        ElseIf ecode = "E2113" Then
            str = My.Resources.Resource_Language.Receive_Error_setup_could_not_be_left
            errLine = 40
        ElseIf ecode = "E2114" Then
            str = My.Resources.Resource_Language.Receive_Error_testing_switching_actor_failed
            errLine = 41
        ElseIf ecode = "E2115" Then
            str = My.Resources.Resource_Language.Receive_Error_twinbus_telegram_failed
            errLine = 42
        ElseIf ecode = "E2116" Then
            ' E2116, E2118 and E2124 fill str2 directly, so their text is shown as is, without the
            ' transfer-error wrapper used for the other codes.
            str2 = My.Resources.Resource_Language.Receive_Error_E2116
        ElseIf ecode = "E2117" Then
            str = My.Resources.Resource_Language.Receive_Error_phone_not_found
            errLine = 43
        ElseIf ecode = "E2118" Then
            str2 += My.Resources.Resource_Language.Receive_Error_adapter_not_in_setup_mode
            errLine = 44
        ElseIf ecode = "E2119" Then
            str = My.Resources.Resource_Language.Receive_Error_index_number_overflow
            errLine = 49
        ElseIf ecode = "E2120" Then
            str = My.Resources.Resource_Language.Receive_Error_unknown_structure
            errLine = 46
        ElseIf ecode = "E2121" Then
            str = My.Resources.Resource_Language.Receive_Error_pin_is_still_verified
            IsCancel = True
            errLine = 47
        ElseIf ecode = "E2122" Then
            str = My.Resources.Resource_Language.Receive_Error_not_allowed_in_this_state
            errLine = 48
        ElseIf ecode = "E2123" Then
            str = My.Resources.Resource_Language.Receive_Error_device_is_still_onhook
            errLine = 49
        ElseIf ecode = "E2124" Then
            str2 = My.Resources.Resource_Language.Receive_Error_device_is_still_offhook
            IsCancel = True
            errLine = 50
        ElseIf ecode = "E2125" Then
            str = My.Resources.Resource_Language.Receive_Error_parameter_has_wrong_value
            errLine = 51
        ElseIf ecode = "E2126" Then
            str = My.Resources.Resource_Language.Receive_Error_start_writing_without_initialiting
            errLine = 52
        Else
            w = 1
            str = Bytes.Bytes.ToCharAE(w, _p, _p.Length - 1, "")
        End If
        ' str stays empty only for the codes that filled str2, so those skip the wrapper.
        If str <> "" Then str2 = String.Format(My.Resources.Resource_Language.Receive_Error_Transfererror, str)
        ' The caption is the error code read again from index 1, so the box names the device's
        ' code, for example E2105.
        If Not IsCancel Then Program.Program.MsgBox(MessageBoxButtons.OK, str2, Bytes.Bytes.ToCharAE(1, _p, _p.Length - 1, ""))
        Return IsCancel
    End Function
End Module
End Namespace
