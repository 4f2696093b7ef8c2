''' <summary>
''' Builds the project-choice form and sets its menu title and new/existing project button labels
''' from the language resources. Assigning AcceptButton also sets the base form's button and gives
''' it the transfer images for every mouse state.
''' </summary>
Public Class Form_Project

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Must follow InitializeComponent, because the labelled controls exist only afterwards.
        translate()
    End Sub

    Public Overloads Property AcceptButton() As IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal value As IButtonControl)
            MyBase.AcceptButton = value

            ' The value must be a MyButton. The base property is already set, so a failed cast
            ' still leaves it assigned.
            With CType(value, MyButton)
                .BackgroundImage = My.Resources.Images.transfer
                .BackgroundImageMouseDown = My.Resources.Images.transfer_hl
                .BackgroundImageMouseHover = My.Resources.Images.transfer
                .BackgroundImageMouseUp = My.Resources.Images.transfer
            End With
        End Set
    End Property

    ''' <summary>
    ''' Übersetzt alles
    ''' </summary>
    Public Sub translate()
        Me.UserControl_Menu_Einstellungen1.Title = My.Resources.Resource_Language.Form_Project_UserControl_Menu_Einstellungen1_Text
        Me.Button_NewProject.Text = My.Resources.Resource_Language.Form_Project_Button_NewProject_Text
        Me.Button_ExistingProject.Text = My.Resources.Resource_Language.Form_Project_Button_ExistingProject_Text
    End Sub

End Class
