' Asks for a four-digit PIN and checks it with Telegram.Send.CHKPIN before the dialog may close. A
' stored PIN in Program.Program.PIN is put into the box by the constructor, and Load submits it at
' once. DialogResult starts as Retry, and the closing handler blocks closing while it stays Retry,
' so only a passed check or Cancel ends the dialog.
Imports System.Windows.Forms
Public Class Form_Pin
    Public Overloads Property AcceptButton As IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal value As IButtonControl)
            MyBase.AcceptButton = value
            ' The base property is set first, and any value that is not a MyButton then makes
            ' DirectCast throw.
            Dim btn = DirectCast(value, MyButton)
            btn.BackgroundImage = My.Resources.Images.button_ok
            btn.BackgroundImageMouseDown = My.Resources.Images.button_ok_down
            btn.BackgroundImageMouseHover = My.Resources.Images.button_ok
            btn.BackgroundImageMouseUp = My.Resources.Images.button_ok
        End Set
    End Property
    Public Sub translate()
        Button_Ok.Text = My.Resources.Resource_Language.Form_Pin_Button_Ok_Text
        Button_Cancel.Text = My.Resources.Resource_Language.Form_Pin_Button_Cancel_Text
        Label_Pin.Text = My.Resources.Resource_Language.Form_Pin_Label_Pin_Text
        UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_Pin_UserControl_Menu_Einstellungen1_Title
    End Sub

    Public Sub New()
        InitializeComponent()
        translate()
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        If Program.Program.PIN < 10000 Then
            ' Stored values below 10000 are zero-padded, e.g. 42 becomes "0042", so they pass the
            ' four-character check in Button_Ok_Click.
            TextBox_Pin.Text = Program.Program.PIN.ToString("d4")
        End If
    End Sub

    Private Sub Button_Ok_Click(sender As Object, e As EventArgs) Handles Button_Ok.Click
        Try

            Dim valid As Boolean = True
            Dim buffer As UShort
            ' Needs exactly four characters that parse as a UShort, so "123" and "00123" are both
            ' rejected.
            If UShort.TryParse(TextBox_Pin.Text, buffer) And TextBox_Pin.Text.Length = 4 Then
                If buffer >= 0 And buffer <= 9999 Then
                    Telegram.Send.CHKPIN(valid, buffer)
                    If valid = True Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        ' The dialog stays open on Retry and the stored PIN is reset to 10000, so
                        ' the next opening does not submit it again.
                        Program.Program.PIN = 10000
                    End If
                Else
                    Program.Program.MsgBox(Windows.Forms.MessageBoxButtons.OK, My.Resources.Resource_Language.Form_pin_pin_Text, "E0058")
                End If
            Else
                Program.Program.MsgBox(Windows.Forms.MessageBoxButtons.OK, My.Resources.Resource_Language.Form_pin_pin_Text, "E0058")
                TextBox_Pin.Text = ""
            End If
        Catch ex As Exception
            Dim tmp_msgbox As New Form_Messagebox(My.Resources.Resource_Language.Form_TransferData_catch_msg1, Windows.Forms.MessageBoxButtons.OK)
            tmp_msgbox.ShowDialog()
        End Try
    End Sub
    Private Sub Form_Pin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            ' Keeps the form open until OK or Cancel replaces the Retry set in the constructor.
            e.Cancel = True
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Form_Pin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox_Pin.Select()
        If Program.Program.PIN < 10000 Then
            ' If the stored PIN passes, the dialog closes with no user input.
            Button_Ok.PerformClick()
        End If
    End Sub
End Class
