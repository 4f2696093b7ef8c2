''' <summary>
''' Form for picking the software language. The constructor builds the controls and then fills their
''' captions from the language resources. Clicking OK hands saving to the embedded language control.
''' Assigning AcceptButton also gives that button the OK images.
''' </summary>
Public Class Form_Language

#Region " AcceptButton "
    Public Shadows Property AcceptButton() As System.Windows.Forms.IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal value As System.Windows.Forms.IButtonControl)
            MyBase.AcceptButton = value
            ' The value must be a MyButton, because DirectCast throws for any other
            ' IButtonControl.
            With DirectCast(value, MyButton)
                .BackgroundImage = My.Resources.Images.button_ok
                .BackgroundImageMouseDown = My.Resources.Images.button_ok_down
                .BackgroundImageMouseHover = My.Resources.Images.button_ok
                .BackgroundImageMouseUp = My.Resources.Images.button_ok
            End With
        End Set
    End Property
#End Region

    Public Sub translate()
        UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text_1
        Button_Ok.Text = My.Resources.Resource_Language.Form_Language_Button_Ok_Text
        Button_Cancel.Text = My.Resources.Resource_Language.Form_Language_Button_Cancel_Text
    End Sub

    Public Sub New()
        InitializeComponent()
        ' This must come after InitializeComponent, because translate writes to controls that it
        ' creates.
        translate()
    End Sub

    Private Sub Button_Ok_Click(sender As System.Object, e As System.EventArgs) Handles Button_Ok.Click
        ' The embedded language control does the saving itself.
        UserControl_Language_pc1.save()
    End Sub
End Class
