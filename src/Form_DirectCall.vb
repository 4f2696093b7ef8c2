''' <summary>
''' A modal dialog that runs a two-step phone test on the connected device, keeping its current step
''' in process. Each OK click sends a TESTPHONE telegram for the current step and stores the next
''' step. A translate call relabels the controls to match that step. A Retry dialog result keeps the
''' form open through FormClosing; OK closes it. For example, the start step testphone yields
''' testphonerelease, so the form stays open. The next click runs TestPhoneRelease, which yields
''' quit (the form closes with OK) or error (a message is shown, then the form closes).
''' </summary>
Public Class Form_DirectCall
    ''' <summary>
    ''' Current step, changed by Waiting and by the click handler from the values the test functions
    ''' return.
    ''' </summary>
    Dim process As process_enum = process_enum.testphone
    ''' <summary>
    ''' Number supplied by the caller; when it is non-empty, translate makes the number box
    ''' read-only in the testphone step.
    ''' </summary>
    Dim dialerstring As String = ""
    Public Enum process_enum
        testphone
        testphonerelease
        quit
        [error]
    End Enum

    ''' <summary>
    ''' translate runs last because it reads both process and dialerstring. Assigning AcceptButton
    ''' goes through the shadowing setter below, which also sets the OK images.
    ''' </summary>
    Public Sub New(ByVal _p As process_enum, ByVal _dialerstring As String)
        InitializeComponent()
        process = _p
        dialerstring = _dialerstring
        TextBox_DialingNumber.Text = dialerstring

        AcceptButton = Button_Ok
        translate()
    End Sub

    ' overwrite
    Public Shadows Property AcceptButton() As IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal value As IButtonControl)
            MyBase.AcceptButton = value
            ' The value must be a MyButton; the cast throws for any other button type.
            With CType(value, MyButton)
                .BackgroundImage = My.Resources.Images.button_ok
                .BackgroundImageMouseDown = My.Resources.Images.button_ok_down
                .BackgroundImageMouseHover = My.Resources.Images.button_ok
                .BackgroundImageMouseUp = My.Resources.Images.button_ok
            End With
        End Set
    End Property

    ''' <summary>
    ''' Switches the form to the release step before a telegram is sent, so the number box and
    ''' Cancel button are already hidden while the call runs.
    ''' </summary>
    Public Sub Waiting()
        process = process_enum.testphonerelease
        translate()
    End Sub

    Public Function TestPhone() As process_enum
        Dim hr As Boolean = True
        Dim hook_state As Telegram.FN.HookState
        Dim Vorwahl() As Byte = Change.StringNumberToBytes(TextBox_DialingNumber.Text)

        ' If the number fails the check, no Return runs, so the function yields the enum default,
        ' testphone, and the dialog stays in that step.
        If check.DialNumber(TextBox_DialingNumber.Text) Then
            Waiting()
            hook_state = Telegram.FN.HookState.onhook
            ' The outcome is read from hr and hook_state as they stand after this call. If both
            ' stay as set, hr True and onhook, the result is testphonerelease.
            Call Telegram.Send.TESTPHONE(hr, hook_state, Change.StringNumberToBytes(TextBox_DialingNumber.Text), Len(TextBox_DialingNumber.Text), Telegram.FN.HookState.onhook)
            ' Comparison binds tighter than And, so this reads hr And (hook_state = offhook). A handset
            ' already lifted skips the release step.
            If hr And hook_state = Telegram.FN.HookState.offhook Then
                Return process_enum.quit
            ElseIf hr And hook_state = Telegram.FN.HookState.onhook Then
                Return process_enum.testphonerelease
            Else
                Return process_enum.error
            End If

        End If
    End Function
    Public Function TestPhoneRelease() As process_enum
        Dim hr As Boolean = True
        Dim hook_state As Telegram.FN.HookState

        If check.DialNumber(TextBox_DialingNumber.Text) Then
            Waiting()
            ' The release step expects the handset lifted. Any result other than hr True with
            ' offhook gives error.
            hook_state = Telegram.FN.HookState.offhook
            Call Telegram.Send.TESTPHONE(hr, hook_state, Change.StringNumberToBytes(TextBox_DialingNumber.Text), Len(TextBox_DialingNumber.Text), Telegram.FN.HookState.offhook)
            If hr And hook_state = Telegram.FN.HookState.offhook Then
                Return process_enum.quit
            Else
                Return process_enum.error
            End If

        End If
    End Function
    Public Sub translate()
        Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_Button_Ok_Text
        Label_DialingNumber.Text = My.Resources.Resource_Language.Form_Main_Label_DialingNumber_Text
        Button_Cancel.Text = My.Resources.Resource_Language.Form_TransferData_Button_Cancel_Text
        UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_testphone_UserControl_Menu_Einstellungen1_Title
        ' The error step has no case, so only the base texts above are applied and visibility
        ' stays as it was.
        Select Case process
            Case process_enum.testphone
                'testphone
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_testphone_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_testphone_Label_Message_Text
                Button_Ok.Visible = True
                Label_DialingNumber.Visible = True
                TextBox_DialingNumber.Visible = True
                Button_Cancel.Visible = True
                If dialerstring <> "" Then
                    TextBox_DialingNumber.ReadOnly = 1
                End If
            Case process_enum.testphonerelease
                'testphonerelease
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_testphonerelease_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_testphonerelease_Label_Message_Text
                Button_Ok.Visible = True
                Label_DialingNumber.Visible = False
                TextBox_DialingNumber.Visible = False
                Button_Cancel.Visible = False
            Case process_enum.quit
                'quit
                Button_Ok.Text = My.Resources.Resource_Language.Form_DirectCall_quit_Button_OkText
                Label_Message.Text = My.Resources.Resource_Language.Form_DirectCall_quit_Label_MessageText
                Button_Ok.Visible = True
                Label_DialingNumber.Visible = False
                TextBox_DialingNumber.Visible = False
                Button_Cancel.Visible = False
        End Select

    End Sub

    Private Sub Button_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Ok.Click
        ' Repaints the form before the telegram call, which blocks the UI thread until it returns.
        Me.Refresh()
        If Device.device.Connected = Device.device.State.connected Then

            Select Case process
                Case process_enum.testphone
                    process = TestPhone()
                Case process_enum.testphonerelease
                    process = TestPhoneRelease()
                ' The quit and error steps send nothing; the branch below just closes the dialog.
                Case process_enum.quit
                Case process_enum.error
            End Select
            If process = process_enum.quit Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            ElseIf process = process_enum.error Then
                Call Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_TransferData_catch_msg1, "E0001")
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                translate()
                ' Retry is the value the FormClosing handler cancels, so the form stays open for
                ' the next click in the new step.
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If
        Else
            Call Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0002")
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Form_DirectCall_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' If This process is still running, do not close form
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            e.Cancel = 1
        End If

    End Sub

    Private Sub TextBox_DialingNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_DialingNumber.KeyDown
        ' Key codes 48 to 57 are the top-row digit keys; any other key is suppressed, except those
        ' listed.
        Select Case e.KeyCode
            '48 - 57 and the keypad digits, DEL = DELETE 
            Case 48 To 57, Keys.NumPad0 To Keys.NumPad9, Keys.Delete, Keys.Cancel, Keys.Back
                e.SuppressKeyPress = 0
            Case Else
                e.SuppressKeyPress = 1
        End Select

    End Sub

    Private Sub TextBox_DialingNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_DialingNumber.TextChanged

    End Sub
End Class
