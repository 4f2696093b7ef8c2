''' <summary>
''' Runs a firmware update as a step-by-step dialog: each Ok click runs the step stored in process
''' and stores the step it returns, then translate redraws the texts for that step. The steps are
''' entering the bootloader, opening a hex file, programming and verifying, and resetting. Each step
''' drives a hidden HIDBootLoader.Form1 instance by calling its click handlers directly, then polls
''' its controls and result fields. Polling uses loop_timeout, which sleeps in 10 ms slices and
''' pumps messages, so the UI stays responsive. Between steps the DialogResult is set to Retry, and
''' FormClosing cancels that close, so the dialog stays open.
''' </summary>
Public Class Form_FirmwareUpdate

    ''' <summary>
    ''' This form owns the bootloader form and disposes it in FormClosed.
    ''' </summary>
    Dim hid_bootloader As New HIDBootLoader.Form1(&H1)

    Sub New()
        InitializeComponent()
        Call translate()
        ' This assignment goes through the AcceptButton property below, so Button_Ok must be a
        ' MyButton.
        AcceptButton = Button_Ok
    End Sub

    Public Property AcceptButton() As System.Windows.Forms.IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal NewButton As System.Windows.Forms.IButtonControl)

            MyBase.AcceptButton = NewButton

            ' Any button assigned here must be a MyButton; the CType cast fails on any other
            ' control type.
            Dim _button As MyButton = CType(NewButton, MyButton)
            _button.BackgroundImage = My.Resources.Images.button_ok
            _button.BackgroundImageMouseDown = My.Resources.Images.button_ok_down
            _button.BackgroundImageMouseHover = My.Resources.Images.button_ok
            _button.BackgroundImageMouseUp = My.Resources.Images.button_ok

        End Set
    End Property

    ''' <summary>
    ''' Starts at bootloader; only Button_Ok_Click and Button_Cancel_Click change it.
    ''' </summary>
    Private process As process_enum = process_enum.bootloader
    Public Enum process_enum
        bootloader = 0
        openhexfile = 1
        program_verify = 2
        reset = 3
        quit = 4
    End Enum

    ''' <summary>
    ''' Resets the panel visibility, then sets the texts for the current step. The quit step has no
    ''' case, so its texts are left as they were.
    ''' </summary>
    Public Sub translate()

        ProgressBar1.Visible = False
        Panel_Buttons.Visible = True
        Warning_Panel.Visible = False

        Warning_Label.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_Warning_Label_Text

        Select Case process
            Case process_enum.bootloader
                Button_Ok.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_translate_process_enum_bootloader_Button_Ok_Text
                Button_Cancel.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_translate_process_enum_bootloader_Button_Cancel_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_translate_process_enum_bootloader_Label_Message_Text
            Case process_enum.openhexfile
                Button_Ok.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_openhexfile_Button_Ok_Text
                Button_Cancel.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_openhexfile_Button_Cancel_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_openhexfile_Label_Message_Text

                ' Places the attention window 10 pixels below this form; the Move handler keeps it
                ' there.
                Form_Attention.Left = Me.Left
                Form_Attention.Top = Me.Top + Me.Height + 10
                Form_Attention.TopLevel = True

                ' Only an exact "de-DE" culture gets German; every other culture gets the English
                ' text.
                If Program.Program.culture = "de-DE" Then
                    Form_Attention.TextBox1.Text = "Falls während des Firmwareupdate des TK-Adapters eine Aufforderung von Windows zum Neustart des PCs erscheint, bitte mit 'Nein' fortfahren."

                Else
                    Form_Attention.TextBox1.Text = "If during the firmware update of the telecommunication adaptor, a request from Windows appears to restart the PC, please continue with 'No'."

                End If

                Form_Attention.Refresh()
                Form_Attention.Activate()
                Form_Attention.Show()


            Case process_enum.program_verify
                Button_Ok.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_program_verify_Button_Ok_Text
                Button_Cancel.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_program_verify_Button_Cancel_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_program_verify_Label_Message_Text
            Case process_enum.reset
                Form_Attention.Close()
                Form_Attention.Hide()
                Button_Ok.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_reset_Button_Ok_Text
                Button_Cancel.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_reset_Button_Cancel_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_reset_Label_Message_Text
                ' In the reset step, Ok is the only way forward; it resets the device and then
                ' closes the dialog.
                Button_Cancel.Visible = False

        End Select
    End Sub

    Private Sub Button_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Ok.Click
        Select Case process
            Case process_enum.bootloader
                process = enter_bootloader()
            Case process_enum.openhexfile
                process = openhexfile()
            Case process_enum.program_verify

                ' Hides the buttons so the user can't click again during programming. Refresh and
                ' DoEvents paint the new label before the blocking work starts.
                Panel_Buttons.Visible = False
                Label_Message.Text = My.Resources.Resource_Language.Form_Main_FirmwareUpdateToolStripMenuItem_Text
                Refresh()
                Application.DoEvents()
                Warning_Panel.Visible = True
                ProgressBar1.Visible = True
                ' 1500 steps of 10 ms is about 15 seconds, with messages pumped throughout.
                Delay(1500)

                process = program_verify()
            Case process_enum.reset
                hid_bootloader.btn_ResetDevice_Click(hid_bootloader.btn_ResetDevice, Nothing)

                process = process_enum.quit

                ' Waits up to 499 slices of 10 ms, about 5 seconds, for the device to reconnect.
                ' The step becomes quit whether or not the device reconnects.
                Dim wte_loop As Integer = 500
                While Device.device.Connected <> Device.device.State.connected AndAlso loop_timeout(wte_loop)
                End While

        End Select

        If process = process_enum.quit Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            Call translate()
            ' Ok carries no DialogResult of its own, so the dialog closes only when this handler
            ' says so (Mono closes it as soon as the result is set). Setting Retry here makes
            ' FormClosing cancel the close, so the dialog stays open for the next step.
            DialogResult = Windows.Forms.DialogResult.Retry
        End If

    End Sub

    ''' <summary>
    ''' Sends the enter-bootloader telegram only if the device is connected, but polls either way.
    ''' An enabled Open Hex File button on the bootloader form counts as the device being in
    ''' bootloader mode.
    ''' </summary>
    Private Function enter_bootloader() As process_enum
        Dim _start As Boolean = True

        If Device.device.Connected = Device.device.State.connected Then
            Telegram.Send.ENTER_BOOTLOADER(_start)
        End If

        ' With 800, loop_timeout allows 799 sleeps, about 8 seconds, before it returns False.
        Dim error_loop As Integer = 800
        Do
            If hid_bootloader.btn_OpenHexFile.Enabled = True Then ' device has entered bootloader modus 
                Device.device.BootloaderModus = True

                Return process_enum.openhexfile
            End If
        Loop While loop_timeout(error_loop)

        ' error_loop reaches 0 only on timeout. On that path the step becomes quit, so Ok then
        ' closes the dialog with OK.
        If error_loop = 0 Then
            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_FirmwareUpdate_enter_bootloader_Warning_Msg, "E0003")
        End If

        Return process_enum.quit
    End Function

    ''' <summary>
    ''' Polls the bootloader's open result for up to about 4 seconds. Only success moves on to
    ''' programming; every other outcome leads to the reset step.
    ''' </summary>
    Private Function openhexfile() As process_enum
        hid_bootloader.btn_OpenHexFile_Click(hid_bootloader.btn_OpenHexFile, Nothing)

        Dim error_loop As Integer = 400 ' = 4 sec
        Do
            If hid_bootloader.OpenHexFileResults = openhexfile_result.OPENHEXFILE_SUCCESS Then
                Return process_enum.program_verify
            Else
                If hid_bootloader.OpenHexFileResults = openhexfile_result.OPENHEXFILE_READ_FILE_FAILED Then
                    ' Forcing 0 reuses the timeout signal, so a read failure shows the same E0004
                    ' message. A cancel exits with no message, and an IDLE result keeps polling.
                    error_loop = 0
                    Exit Do
                ElseIf hid_bootloader.OpenHexFileResults = openhexfile_result.OPENHEXFILE_CANCEL Then ' choice file cancelled
                    Exit Do
                End If
            End If
        Loop While loop_timeout(error_loop)

        If error_loop = 0 Then
            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_FirmwareUpdate_openhexfile_Warning_Msg, "E0004")
        End If

        Return process_enum.reset
    End Function

    ''' <summary>
    ''' If the Program/Verify button is disabled, the method skips straight to reset and shows no
    ''' message.
    ''' </summary>
    Private Function program_verify() As process_enum

        If hid_bootloader.btn_ProgramVerify.Enabled = True Then
            hid_bootloader.btn_ProgramVerify_Click(hid_bootloader.btn_ProgramVerify, Nothing)

            Dim error_loop As Integer = 1000 ' = 10 sec
            Do
                ' Mirrors the bootloader's progress bar. Each change refills error_loop to 1000,
                ' so the 10-second limit measures time without progress, not total time.
                If ProgressBar1.Value <> hid_bootloader.progressBar_Status.Value Then
                    ProgressBar1.Value = hid_bootloader.progressBar_Status.Value
                    error_loop = 1000
                Else
                    ' Success ends the loop only in an iteration where progress did not change.
                    ' Failure results do not end it; they run on until the timeout.
                    If hid_bootloader.ProgramThreadResults = programming_result.PROGRAM_SUCCESS Then
                        Exit Do
                    End If
                End If
            Loop While loop_timeout(error_loop)

            If error_loop = 0 Then
                Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_FirmwareUpdate_program_verify_Warning_Msg, "E0005")
            End If

        End If

        Return process_enum.reset
    End Function

    ''' <summary>
    ''' Cancelling after the bootloader has been entered goes to the reset step, so the device is
    ''' reset. In any other step the dialog closes with Cancel.
    ''' </summary>
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Select Case process
            Case process_enum.openhexfile, process_enum.program_verify
                process = process_enum.reset
                Call translate()
            Case Else
                DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub Form_FirmwareUpdate_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        hid_bootloader.Dispose()
        Form_Attention.Dispose()
    End Sub

    Private Sub Form_FirmwareUpdate_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Retry is the "stay open" signal set by Button_Ok_Click; any other result lets the form
        ' close.
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The values match what the bootloader form reports in OpenHexFileResults. IDLE is not handled
    ''' by openhexfile, so that result keeps it polling.
    ''' </summary>
    Public Enum openhexfile_result
        OPENHEXFILE_IDLE = &HFF
        OPENHEXFILE_CANCEL = &H0
        OPENHEXFILE_SUCCESS = &H1
        OPENHEXFILE_READ_FILE_FAILED = &H2

    End Enum

    Public Enum programming_result
        PROGRAM_IDLE = &HFF
        PROGRAM_RUNNING = &H0
        PROGRAM_SUCCESS = &H1
        PROGRAM_WRITE_FILE_FAILED = &H2
        PROGRAM_READ_FILE_FAILED = &H3
        PROGRAM_RUNNING_ERASE = &H5
        PROGRAM_RUNNING_PROGRAM = &H6
    End Enum

    ''' <summary>
    ''' Waits Delayin10msSteps × 10 ms while pumping messages; 0 or a negative count returns at
    ''' once.
    ''' </summary>
    Public Sub Delay(ByVal Delayin10msSteps As Integer)

        Dim i As Integer
        For i = 0 To (Delayin10msSteps - 1)
            Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Decrements before testing and returns False when the count reaches exactly 0, so a start of
    ''' N gives N-1 sleeps. Callers read the ByRef count afterwards, and 0 means a timeout. A start
    ''' of 0 or less is decremented past zero and never ends the loop.
    ''' </summary>
    Public Function loop_timeout(ByRef Loops As Integer) As Boolean
        Loops -= 1

        If Loops = 0 Then
            Return False
        End If

        Threading.Thread.Sleep(10)
        Application.DoEvents()

        Return True
    End Function

    ''' <summary>
    ''' Keeps the attention window 10 pixels below this form whenever this form moves.
    ''' </summary>
    Private Sub Form_FirmwareUpdate_Move(sender As Object, e As EventArgs) Handles Me.Move
        Form_Attention.Left = Me.Left
        Form_Attention.Top = Me.Top + Me.Height + 10
    End Sub
End Class
