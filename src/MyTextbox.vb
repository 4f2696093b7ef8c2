' Marks the whole project as changed whenever a key is released in this text box.
Imports System.Windows.Forms

Friend Class MyTextBox
    Inherits TextBox

    Public Sub New()
        MyBase.New()
    End Sub

    Private Sub MyTextBox_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.KeyUp
        Program.ProjectChanged = True
    End Sub
End Class
