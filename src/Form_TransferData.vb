' Dialog that confirms and then runs one device operation chosen at construction: reading or
' writing the settings, participant and switching-command data, syncing, changing the PIN, factory
' reset, a firmware-update notice, a twinbus query or a switching-command test. The constructor
' stores the operation and calls translate, which sets the texts and decides which checkboxes are
' shown or pre-checked. It also subscribes to the shared Packets.isSent event, so each sent packet
' advances the progress bar. Pressing OK hides the inputs and runs the matching routine, but only
' while the device reports connected; Shown presses OK itself when readdirect is True. The read
' and write routines stop at the first failed part, record through ProjectChanged and SendToUSB
' whether each part now matches the device, and FormClosed removes the event handler again.
Imports Telephone_System_Manager.Telegram
Public Class Form_TransferData
    ''' <summary>
    ''' Setzt die zu übertragenden Teile, wenn direkt ausgelesen, bzw geschrieben werden soll.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private _readdirect As Boolean = False
    ''' <summary>
    ''' Set this after construction. translate runs in the constructor and may uncheck all boxes
    ''' (sync), so a True assigned afterwards wins, and the Shown handler then presses OK without
    ''' user input.
    ''' </summary>
    Public Property readdirect As Boolean
        Get
            Return _readdirect
        End Get
        Set(ByVal value As Boolean)
            _readdirect = value
            ' Setting False leaves the checkboxes as they are and does not uncheck anything.
            If _readdirect Then
                CheckBoxSwitchingCommands.Checked = True
                CheckBoxParticipant.Checked = True
                CheckBoxSettings.Checked = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' callback function, is packet sent.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub isSent_Callback()
        ' Raised once per sent packet. With Step 6 and Maximum 2630 set by ReadAll and WriteAll,
        ' the bar fills after 439 packets (438 steps reach 2628), and PerformStep stops at Maximum
        ' for any further ones.
        StatusProgressBar.PerformStep()
        ' The transfers run from the OK click handler. Pumping messages here lets the form repaint
        ' and lets a Cancel click, which raises the twinbus cancel flag, be handled mid-transfer.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sets Hover Image
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Overloads Property AcceptButton As System.Windows.Forms.IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal value As System.Windows.Forms.IButtonControl)
            MyBase.AcceptButton = value
            ' The value must be a MyButton: any other IButtonControl makes DirectCast throw, and
            ' Nothing leads to a null reference on the next line. The property is declared
            ' Overloads rather than overriding, so the images are set only when assigned through a
            ' Form_TransferData reference; assignments through a plain Form reference go straight
            ' to the base property.
            Dim _button As MyButton = DirectCast(value, MyButton)

            _button.BackgroundImage = My.Resources.Images.button_ok
            _button.BackgroundImageMouseDown = My.Resources.Images.button_ok_down
            _button.BackgroundImageMouseHover = My.Resources.Images.button_ok
            _button.BackgroundImageMouseUp = My.Resources.Images.button_ok
        End Set
    End Property

    ''' <summary>
    ''' Stores manualy modified
    ''' </summary>
    ''' <remarks></remarks>
    Private _ManModified As Byte
    Public Property ManModified() As Byte
        Set(ByVal value As Byte)
            _ManModified = value
            ' Bit flags: 1 is participants, 2 is switching commands, 4 is settings. For example, 5
            ' (1 + 4) checks and shows the participant and settings boxes and leaves the
            ' switching-command box untouched. Cleared bits never uncheck or hide a box in this
            ' setter.
            If (_ManModified And 1) = 1 Then
                CheckBoxParticipant.Checked = True
                CheckBoxParticipant.Visible = True
            End If

            If (_ManModified And 2) = 2 Then
                CheckBoxSwitchingCommands.Checked = True
                CheckBoxSwitchingCommands.Visible = True
            End If

            If (_ManModified And 4) = 4 Then
                CheckBoxSettings.Checked = True
                CheckBoxSettings.Visible = True
            End If
        End Set
        Get
            Return _ManModified
        End Get
    End Property
    '''<summary>
    '''sets the new pin to send
    '''</summary>
    '''  
    '''<remarks></remarks>
    Private _PinNew As Integer
    Public Property PinNew As UInt16
        Get
            ' The backing field is an Integer but only receives UInt16 values, so the conversion
            ' back cannot overflow and returns exactly what was set.
            Return CType(_PinNew, UInt16)
        End Get
        Set(ByVal value As UInt16)
            _PinNew = value
        End Set
    End Property

    Private _Index As Byte
    ''' <summary>
    ''' Passed as the selector to TEST_SWACT and GETTWINBUS; other operations ignore it.
    ''' </summary>
    Public Property Index As Byte
        Get
            Return _Index
        End Get
        Set(ByVal value As Byte)
            _Index = value
        End Set
    End Property

    ''' <summary>
    ''' Resets the layout to its starting state (status panel, progress bar and checkboxes hidden,
    ''' buttons shown). It then sets the title, message, OK text and checkbox state for the current
    ''' process, so it must run after process is assigned, as the constructor does.
    ''' </summary>
    Public Sub translate()
        StatusLabel.Text = My.Resources.Resource_Language.Form_TransferData_Label_Status_Text
        CheckBoxSwitchingCommands.Text = My.Resources.Resource_Language.Form_TransferData_CheckBoxSwitchingCommands_Text
        CheckBoxParticipant.Text = My.Resources.Resource_Language.Form_TransferData_CheckBoxParticipant_Text
        CheckBoxSettings.Text = My.Resources.Resource_Language.Form_TransferData_CheckBoxSettings_Text
        Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_Button_Ok_Text
        Button_Cancel.Text = My.Resources.Resource_Language.Form_TransferData_Button_Cancel_Text
        StatusPanel.Visible = False
        PanelCheckboxes.Visible = False
        Panel_Buttons.Visible = True
        StatusProgressBar.Visible = False
        Select Case process
            Case process_enum.sync
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_sync_UserControl_Menu_Einstellungen1_Title
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_sync_Label_Message_Text
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_sync_Button_Ok_Text
                CheckBoxSwitchingCommands.Checked = False
                CheckBoxParticipant.Checked = False
                CheckBoxSettings.Checked = False
                PanelCheckboxes.Visible = True
            Case process_enum.read
                ' With no project name and no unsaved changes there is nothing local to lose, so
                ' everything is read without offering a choice. Otherwise the user picks which
                ' parts to overwrite.
                If Program.Program.ProjectName = "" And (Program.Program.ProjectChanged = False) Then
                    UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_read_UserControl_Menu_Einstellungen1_Title
                    Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_read_Label_Message_Text
                    Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_read_Button_Ok_Text
                    PanelCheckboxes.Visible = False
                    CheckBoxSwitchingCommands.Checked = True
                    CheckBoxParticipant.Checked = True
                    CheckBoxSettings.Checked = True
                Else
                    UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_read_else_UserControl_Menu_Einstellungen1_Title
                    Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_read_else_Label_Message_Text
                    Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_read_else_Button_Ok_Text
                    PanelCheckboxes.Visible = True
                End If
            Case process_enum.write
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_write_UserControl_Menu_Einstellungen1_Title
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_write_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_write_Label_Message_Text
                PanelCheckboxes.Visible = True

                ' Pre-checks only the parts whose SendToUSB is False, that is, parts not known to
                ' match the device since the last successful read or write.
                CheckBoxSwitchingCommands.Checked = Not SwitchingCommand.SwitchingCommand.SendToUSB
                CheckBoxParticipant.Checked = Not Participant.Participant.SendToUSB
                CheckBoxSettings.Checked = Not SettingNamespace.SettingModule.SendToUSB
            Case process_enum.changepin
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_changepin_UserControl_Menu_Einstellungen1_Title
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_changepin_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_changepin_Label_Message_Text
                PanelCheckboxes.Visible = False
            Case process_enum.firmwareupdate
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_firmwareupdate_UserControl_Menu_Einstellungen1_Title
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_firmwareupdate_Button_Ok_Text
                ' Shows the file currently chosen in the main form's firmware file dialog beneath
                ' the message.
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_firmwareupdate_Label_Message_Text & vbNewLine & Form_Main.OpenFileDialogFirmware.FileName
                PanelCheckboxes.Visible = False
            Case process_enum.factoryreset
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_factoryreset_UserControl_Menu_Einstellungen1_Title
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_factoryreset_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_factoryreset_Label_Message_Text
                PanelCheckboxes.Visible = False
            Case process_enum.gettwinbus
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_gettwinbus_UserControl_Menu_Einstellungen1_Title
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_gettwinbus_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_gettwinbus_Label_Message_Text
                StatusLabel.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_gettwinbus_Label_Status_Text
                PanelCheckboxes.Visible = False
            Case process_enum.testswitchingcommand
                UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_TransferData_translate_process_testswact_UserControl_Menu_Einstellungen1_Title
                Button_Ok.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_testswact_Button_Ok_Text
                Label_Message.Text = My.Resources.Resource_Language.Form_TransferData_translate_process_testswact_Label_Message_Text
                PanelCheckboxes.Visible = False
        End Select
    End Sub
    Public Enum process_enum
        read
        write
        firmwareupdate
        changepin
        factoryreset
        gettwinbus
        testswitchingcommand
        sync
    End Enum
    ''' <summary>
    ''' Defaults to read, but the only constructor always overwrites it.
    ''' </summary>
    Private process As process_enum = process_enum.read
    Public Sub New(ByVal _p As process_enum)
        Me.InitializeComponent()
        Me.process = _p
        ' Stays Cancel unless Button_Ok_Click completes, so closing the dialog any other way
        ' reports Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        translate()
        ' The event is shared, so this subscription keeps the form referenced until FormClosed
        ' removes it.
        AddHandler Telephone_System_Manager.Telegram.Packets.isSent, AddressOf isSent_Callback
    End Sub
    Sub ReadAll()
        Dim result As Boolean = True
        ' If no part is checked, nothing is sent, no message appears and only the main form is
        ' refreshed.
        If CheckBoxParticipant.Checked Or _
                    CheckBoxSwitchingCommands.Checked Or _
                    CheckBoxSettings.Checked Then
            StatusProgressBar.Visible = True
            StatusProgressBar.Value = 0
            StatusProgressBar.Maximum = 2630
            StatusProgressBar.Step = 6

            ' Settings come first. result starts True, so when settings are unchecked the
            ' participant read still runs.
            If CheckBoxSettings.Checked Then
                Dim _ini(-1) As Byte
                Send.INIREAD(result, _ini, 0, 0, Telegram.FN.CONFIGURATION)
                ' An empty successful reply leaves the local settings unchanged. Participants and
                ' switching commands are cleared in that case instead.
                If result = True And _ini.Length > 0 Then
                    SettingNamespace.SettingModule.FileRead(_ini)
                End If
                ' After a successful read the local settings equal the device's, so they count as
                ' unchanged and already sent. A failure marks them as changed and not sent.
                SettingNamespace.SettingModule.ProjectChanged = Not result
                SettingNamespace.SettingModule.SendToUSB = result
            End If
            'read only if before file read was successfull.
            If CheckBoxParticipant.Checked And result Then
                ' result is handed to both calls here. The parts after this one run only while
                ' result is still True, so one failure skips every later part and leaves their
                ' flags untouched.
                Send.GET_FILEVERSION(result, Telegram.FN.PARTICIPANTS)
                Dim ini(-1) As Byte
                Dim _size As Byte = 200
                Send.INIREAD(result, ini, _size, 0, Telegram.FN.PARTICIPANTS)
                If result Then
                    ' A successful read with no bytes means the device holds no entries, so the
                    ' local list is emptied to match.
                    If ini.Length > 0 Then
                        Participant.Participant.FileRead(ini, _size, Telegram.FN.PARTICIPANTS)
                    Else
                        Participant.Participant.clear()
                    End If
                End If
                Participant.Participant.ProjectChanged = Not result
                Participant.Participant.SendToUSB = result
            End If
            If CheckBoxSwitchingCommands.Checked And result Then
                Send.GET_FILEVERSION(result, Telegram.FN.SWITCHING_ACT)
                Dim ini(-1) As Byte
                Dim size As Byte = 10
                Send.INIREAD(result, ini, size, 1, Telegram.FN.SWITCHING_ACT)
                If result Then
                    If ini.Length > 0 Then
                        SwitchingCommand.SwitchingCommand.FileRead(ini, size, Telegram.FN.SWITCHING_ACT)
                    Else
                        SwitchingCommand.SwitchingCommand.clear()
                    End If
                End If
                SwitchingCommand.SwitchingCommand.ProjectChanged = Not result
                SwitchingCommand.SwitchingCommand.SendToUSB = result
            End If
            ' Forces the bar to full even if fewer packets were sent than its range covers.
            StatusProgressBar.Value = StatusProgressBar.Maximum
            If result Then
                Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_ReadAll_Form_Messagebox, MessageBoxButtons.OK)
                fc.ShowDialog()
            Else
                Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_catch_msg1, MessageBoxButtons.OK)
                fc.ShowDialog()
            End If
        End If
        ' Runs whether or not anything was transferred, so the main form shows the updated flags
        ' and data.
        Form_Main.Refresh()
    End Sub
    Sub WriteAll()
        Dim result As Boolean = True
        If CheckBoxParticipant.Checked Or _
                CheckBoxSwitchingCommands.Checked Or _
                CheckBoxSettings.Checked Then
            'Set progress bar 
            StatusProgressBar.Visible = True
            StatusProgressBar.Value = 0
            StatusProgressBar.Maximum = 2630
            StatusProgressBar.Step = 6

            ' Mirrors ReadAll in the other direction. Each part is serialized from the program's
            ' data by FileWrite into ini and size, then sent with INIWRITE, and the part is marked
            ' as sent only when the write succeeds.
            If CheckBoxSettings.Checked Then
                Send.GET_FILEVERSION(result, Telegram.FN.CONFIGURATION)
                Dim ini(-1) As Byte
                Dim size As UInt16 = 0
                SettingNamespace.SettingModule.FileWrite(ini, size, Program.Program.Configuration)
                Send.INIWRITE(result, ini, 0, 0, Telegram.FN.CONFIGURATION)
                SettingNamespace.SettingModule.ProjectChanged = Not result
                SettingNamespace.SettingModule.SendToUSB = result
            End If
            ' Skipped once an earlier write has failed, leaving this part's flags as they were.
            If CheckBoxParticipant.Checked And result = True Then
                Send.GET_FILEVERSION(result, Telegram.FN.PARTICIPANTS)
                Dim ini(-1) As Byte
                Dim size As UInt16 = 0
                Participant.Participant.FileWrite(ini, size, Program.Program.Participants)
                Send.INIWRITE(result, ini, size, 0, Telegram.FN.PARTICIPANTS)
                Participant.Participant.ProjectChanged = Not result
                Participant.Participant.SendToUSB = result
            End If
            If CheckBoxSwitchingCommands.Checked And result = True Then
                Send.GET_FILEVERSION(result, Telegram.FN.SWITCHING_ACT)
                Dim ini(-1) As Byte
                Dim size As UInt16 = 0
                SwitchingCommand.SwitchingCommand.FileWrite(ini, size, Program.Program.SwitchingCommands)
                Send.INIWRITE(result, ini, size, 1, Telegram.FN.SWITCHING_ACT)
                SwitchingCommand.SwitchingCommand.ProjectChanged = Not result
                SwitchingCommand.SwitchingCommand.SendToUSB = result
            End If
            ' One message covers all parts: the success text appears only if every attempted part
            ' succeeded, otherwise the shared error text.
            StatusProgressBar.Value = StatusProgressBar.Maximum
            If result Then
                Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_WriteAll_Form_Messagebox, MessageBoxButtons.OK)
                fc.ShowDialog()
            Else
                Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_catch_msg1, MessageBoxButtons.OK)
                fc.ShowDialog()
            End If
        End If
        Form_Main.Refresh()
    End Sub
    Sub FirmwareUpdate()
        Dim result As Boolean = True
        ' result is not changed before this test, so the message is always shown.
        If result Then
            Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_FirmwareUpdate_Form_Messagebox, MessageBoxButtons.OK)
            fc.ShowDialog()
        End If
        Form_Main.Refresh()
    End Sub
    Sub FactoryReset()
        Dim result As Boolean = True
        ' A success message is shown only when the reset reports success; a failure shows nothing.
        Send.SET_FACTSETTINGS(result, 1234)
        If result = True Then
            Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_FactoryReset_Form_Messagebox, MessageBoxButtons.OK)
            fc.ShowDialog()
        End If
        Form_Main.Refresh()
    End Sub
    Sub TestSwitchingCommand()
        Dim result As Boolean = True
        ' No message is shown either way.
        Send.TEST_SWACT(result, Index)
    End Sub
    Sub ChangePin()
        Dim result As Boolean = True
        Send.SETNEWPIN(result, PinNew)
        If result = True Then
            'Pin changed
            Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_ChangePin_Form_Messagebox, MessageBoxButtons.OK)
            fc.ShowDialog()
        End If
        Form_Main.Refresh()
    End Sub

    Sub GetTwinbus()
        ' Cleared before the query so that a cancel from an earlier run does not stop this one at
        ' once.
        Cancel.GETTWINBUS = False
        Panel_Buttons.Visible = True
        Button_Ok.Visible = False
        Button_Cancel.Visible = True
        Button_Cancel.Text = My.Resources.Resource_Language.Form_TransferData_GetTwinbus_Button_Cancel_Text
        ' Paints the swapped buttons before the blocking GETTWINBUS call starts.
        Me.Refresh()

        Dim result As Boolean = True
        Send.GETTWINBUS(result, Index, 1)
        If result Then
            Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_GetTwinbus_Form_Messagebox, MessageBoxButtons.OK)
            fc.ShowDialog()

        End If
        Form_Main.Refresh()
    End Sub

    Private Sub Button_Ok_Click(sender As System.Object, e As System.EventArgs) Handles Button_Ok.Click
        Try
            ' The status panel replaces the message, checkboxes and buttons. Refresh paints that
            ' change before the long transfer blocks the UI thread.
            StatusPanel.Dock = DockStyle.Top
            StatusPanel.Visible = True
            PanelCheckboxes.Visible = False
            Label_Message.Visible = False
            Panel_Buttons.Visible = False
            Me.Refresh()
            ' When the device is not connected, nothing runs and no message is shown, yet the
            ' dialog still ends with OK below.
            If Device.device.Connected = Device.device.State.connected Then
                Select Case Me.process
                    Case process_enum.write
                        WriteAll()
                    Case process_enum.read
                        ReadAll()
                    ' Sync reads from the device using whatever boxes the user checked, exactly
                    ' like read.
                    Case process_enum.sync
                        ReadAll()
                    Case process_enum.changepin
                        ChangePin()
                    Case process_enum.firmwareupdate
                        FirmwareUpdate()
                    Case process_enum.factoryreset
                        FactoryReset()
                    Case process_enum.gettwinbus
                        GetTwinbus()
                    Case process_enum.testswitchingcommand
                        TestSwitchingCommand()
                End Select
            End If
        Catch ex As Exception
            ' Any exception from a routine is shown as the generic transfer error, and the dialog
            ' still returns OK afterwards.
            Dim fc As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_catch_msg1, MessageBoxButtons.OK)
            fc.ShowDialog()
        End Try
        Form_Main.Refresh()
        ' Ok carries no DialogResult of its own: Mono closes a dialog as soon as its result is
        ' set, and FormClosed would take the progress handler away before the transfer starts.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub Form_TransferData_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Without this, the shared event would keep calling into the closed form and keep it
        ' alive.
        RemoveHandler Telephone_System_Manager.Telegram.Packets.isSent, AddressOf isSent_Callback
    End Sub

    Private Sub Button_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        ' For every other process this handler does nothing.
        If process = process_enum.gettwinbus Then
            Cancel.GETTWINBUS = True
        End If
    End Sub

    Private Sub Form_TransferData_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Lets callers start a transfer straight away. By the time Shown fires, the form is
        ' visible and readdirect has checked all three parts.
        If readdirect Then
            Me.Button_Ok.PerformClick()
        End If
    End Sub
End Class
