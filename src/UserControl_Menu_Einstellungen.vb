''' <summary>
''' Acts as a title bar that lets the user drag its parent control with the left mouse button held
''' on the icon or title label, and closes the parent form from its close button. MouseDown stores
''' the pressed button and the point inside the control. Each MouseMove while Left is stored shifts
''' Parent by the offset from that point, so pressing at X=10 and moving to X=15 moves Parent 5
''' pixels right. MouseUp or MouseLeave resets the button to None, which ends the drag. Title reads
''' and writes the label text, and MinimizeBox shows or hides the close button.
''' </summary>
Public Class UserControl_Menu_Einstellungen

    'Left Mouse Button GERÜST ANfang
    Private _CurrentPosition As Point = Nothing
    'muss es eine MouseButton betätigt werden selbst eine extra verwaltung erstellen
    Private _MouseButton As MouseButtons = Windows.Forms.MouseButtons.None
    Private Sub OnMouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_TelterenIPIcon.MouseDown, Label_Titel.MouseDown
        _MouseButton = e.Button
        _CurrentPosition.X = e.X
        _CurrentPosition.Y = e.Y
    End Sub
    Private Sub OnMouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_TelterenIPIcon.MouseMove, Label_Titel.MouseMove
        Select Case _MouseButton
            Case Windows.Forms.MouseButtons.Left
                Me.Parent.Left -= (_CurrentPosition.X - e.X)
                Me.Parent.Top -= (_CurrentPosition.Y - e.Y)
            Case Windows.Forms.MouseButtons.None
                Return
        End Select
    End Sub
    Private Sub OnMouseUp(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_TelterenIPIcon.MouseUp, Label_Titel.MouseUp
        _MouseButton = Windows.Forms.MouseButtons.None
    End Sub
    Private Sub OnMouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles PictureBox_TelterenIPIcon.MouseLeave, Label_Titel.MouseLeave
        _MouseButton = Windows.Forms.MouseButtons.None
    End Sub

    Private Sub Button_Menu_Close_Click(sender As Object, e As EventArgs) Handles Button_Menu_Close.Click
        'When Close clicked, close parent form
        Me.ParentForm.Close()
    End Sub

    Public Property Title As String
        Get
            Return Label_Titel.Text
        End Get
        Set(value As String)
            Label_Titel.Text = value
        End Set
    End Property

    Public Property MinimizeBox As Boolean
        Get
            Return Button_Menu_Close.Visible
        End Get
        Set(value As Boolean)
            Button_Menu_Close.Visible = value
        End Set
    End Property
End Class
