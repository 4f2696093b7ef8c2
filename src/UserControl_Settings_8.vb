' Settings page for changing the device PIN. The button handler checks the device connection, then
' parses and validates the current, new and repeated PIN from three text boxes. It then hands the
' values to a Form_TransferData dialog in changepin mode. Every rejection shows a coded message
' and empties the boxes through Clear.
Imports Telephone_System_Manager.Program

Public Class UserControl_Settings_8

    Public Sub save()

    End Sub

    Public Sub liste_füllen()

    End Sub

    Public Sub translate()
        ' Fills the button and label captions from the language resources.
        Button_Change.Text = My.Resources.Resource_Language.UserControl_Settings_8_Button_Change_Text
        Label_Pin_Current.Text = My.Resources.Resource_Language.UserControl_Settings_8_Label_Pin_Current_Text
        Label_Pin_Repeat.Text = My.Resources.Resource_Language.UserControl_Settings_8_Label_Pin_Repeat_Text
        Label_Pin_New.Text = My.Resources.Resource_Language.UserControl_Settings_8_Label_Pin_New_Text
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        liste_füllen()

    End Sub

    Private Sub Button_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Change.Click
        If Device.device.Connected = Device.device.State.connected Then
            Dim pin_current As UInt16
            Dim pin_new As UInt16
            Dim pin_repeat As UInt16
            ' UInt16.TryParse fails for text that is not a whole number from 0 to 65535. Because
            ' And does not short-circuit, all three fields are always parsed. If any parse fails,
            ' the E0062 branch runs.
            If UInt16.TryParse(TextBox_PIN_Current.Text, pin_current) And UInt16.TryParse(TextBox_PIN_New.Text, pin_new) And UInt16.TryParse(TextBox_PIN_Repeat.Text, pin_repeat) Then
                ' The current PIN must have at most four digits and equal the stored PIN. For
                ' example, "12345" parses but is rejected here with E0057.
                If pin_current > 9999 Or pin_current < 0 Or pin_current <> PIN Then
                    Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControl_Settings_8_Button_Change_Click_InvalidCurrentPIN, "E0057")
                    Clear()
                    Exit Sub
                End If
                If pin_new > 9999 Or pin_new < 0 Then
                    Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControl_Settings_8_Button_Change_Click_InvalidNewPIN, "E0058")
                    Clear()
                    Exit Sub
                End If
                If pin_repeat > 9999 Or pin_repeat < 0 Then
                    Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControl_Settings_8_Button_Change_Click_InvalidRepeatPIN, "E0059")
                    Clear()
                    Exit Sub
                End If
                ' The new and repeat PINs are compared as numbers, not as text, so "0012" and "12"
                ' both give 12 and are accepted as equal.
                If Not pin_new = pin_repeat Then
                    Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControl_Settings_8_Button_Change_Click_NewPinAndRepeatPINnotEqual, "E0060")
                    Clear()
                    Exit Sub
                End If
                ' The connection is checked again immediately before starting the transfer.
                If Device.device.Connected = Device.device.State.connected Then
                    'Upload and Save Password
                    Dim Form_Transfer_popup As New Form_TransferData(Form_TransferData.process_enum.changepin)
                    ' The dialog receives the current PIN through the shared PIN and the new one
                    ' through PinNew. ShowDialog blocks until the dialog closes, and then Dispose
                    ' releases it.
                    PIN = pin_current
                    Form_Transfer_popup.PinNew = pin_new
                    Form_Transfer_popup.ShowDialog()
                    Form_Transfer_popup.Dispose()
                Else
                    Clear()
                    Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0061")
                End If

            Else
                Clear()
                Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControl_Settings_8_Button_Change_Click_InvalidCurrentPIN, "E0062")
            End If
        Else
            Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0009")
        End If
        ' Paths that do not exit early end here. The PIN boxes are emptied and the main form is
        ' redrawn.
        Clear()
        Form_Main.Refresh()
    End Sub

    Public Sub Clear()
        TextBox_PIN_Current.Text = ""
        TextBox_PIN_New.Text = ""
        TextBox_PIN_Repeat.Text = ""
    End Sub

End Class
