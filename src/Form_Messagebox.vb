''' <summary>
''' Builds a message dialog. The constructor first sets the message text and the translated button
''' captions. It then hides all five buttons and shows only the set chosen by the MessageBoxButtons
''' value. The first button in each set is made the Enter-key default through the shadowed
''' AcceptButton, which also gives that button the ok artwork.
''' </summary>
Public Class Form_Messagebox 'Shows the MessageBox and acts with all important events.

#Region "Properties"
    'Like all other Forms, the Messagebox should be able to  response to an "Enter"-Press.
    Public Shadows Property AcceptButton As IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal value As IButtonControl)
            MyBase.AcceptButton = value
            ' The value must be a MyButton that is not Nothing. Any other control fails the cast,
            ' and Nothing fails on the first member access.
            With CType(value, MyButton)
                .BackgroundImage = My.Resources.Images.button_ok
                .BackgroundImageMouseDown = My.Resources.Images.button_ok_down
                ' Hover and release reuse the normal image, so only mouse-down changes the
                ' button's look.
                .BackgroundImageMouseHover = My.Resources.Images.button_ok
                .BackgroundImageMouseUp = My.Resources.Images.button_ok
            End With
        End Set
    End Property
#End Region

#Region "Sub New"
    Public Sub New(ByVal text As String,
                   Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK)
        InitializeComponent()

        'Set Message
        Label_Message.Text = text

        'Translate 
        translate()

        'Hide all Buttons
        Button_Ok.Visible = False
        Button_Cancel.Visible = False
        Button_Retry.Visible = False
        Button_Yes.Visible = False
        Button_No.Visible = False

        'Show different Buttons depending on "buttons"
        Select Case buttons
            ' Values with no case here, such as AbortRetryIgnore, leave every button hidden and
            ' set no accept button.
            Case MessageBoxButtons.OK

                Button_Ok.Visible = True
                ' This assignment goes through the shadowed property, so the default button also
                ' gets its images.
                AcceptButton = Button_Ok

            Case MessageBoxButtons.OKCancel

                Button_Ok.Visible = True
                Button_Cancel.Visible = True
                AcceptButton = Button_Ok


            Case MessageBoxButtons.RetryCancel

                Button_Retry.Visible = True
                Button_Cancel.Visible = True
                AcceptButton = Button_Retry

            Case MessageBoxButtons.YesNoCancel

                Button_Yes.Visible = True
                Button_No.Visible = True
                Button_Cancel.Visible = True
                AcceptButton = Button_Yes

            Case MessageBoxButtons.YesNo

                Button_Yes.Visible = True
                Button_No.Visible = True
                AcceptButton = Button_Yes

        End Select

    End Sub
#End Region

#Region "Translate"
    ''' <summary>
    ''' The captions come from the language resources, so they follow the current UI culture. This
    ''' must run after InitializeComponent, because the buttons do not exist before it.
    ''' </summary>
    Sub translate()
        'Translate the Text of every Button

        Me.Button_Yes.Text = My.Resources.Resource_Language.Form_Messagebox_Button_Yes_Text
        Me.Button_No.Text = My.Resources.Resource_Language.Form_Messagebox_Button_No_Text
        Me.Button_Retry.Text = My.Resources.Resource_Language.Form_Messagebox_Button_Retry_Text
        Me.Button_Ok.Text = My.Resources.Resource_Language.Form_Messagebox_Button_Ok_Text
        Me.Button_Cancel.Text = My.Resources.Resource_Language.Form_Messagebox_Button_Cancel_Text

    End Sub
#End Region

End Class
