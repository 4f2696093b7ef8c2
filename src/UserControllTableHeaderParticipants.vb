''' <summary>
''' Fills the header buttons of a participants table with captions from the localized language
''' resources, once during construction and again whenever translate is called. The constructor
''' orders the work so that the designer-created buttons exist before their text is assigned.
''' </summary>
Public Class UserControllTableHeaderParticipants

    ''' <summary>
    ''' Each caption is read from the resource at call time, so calling this again later applies
    ''' whichever culture the resource lookup uses at that moment.
    ''' </summary>
    Public Sub translate()
        '--------------------------------------------------------------------------------------------------
        Button_Info.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_Info_Text
        ButtonTableActive.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTableActive_Text
        Button_DialNumber.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_DialNumber_Text
        ButtonSwitchingContact.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonSwitchingContact_Text
        ButtonDelete.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonDelete_Text
        ButtonTeachIn.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTeachIn_Text
        ButtonName.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonName_Text
        ButtonTableNo.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTableNo_Text
        Button_Test.Text = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_Test_Text
        '--------------------------------------------------------------------------------------------------

    End Sub
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Must follow InitializeComponent, because the buttons are only created there; calling
        ' translate earlier would hit null references.
        translate()

    End Sub

    Private Sub ButtonTableNo_Click(sender As Object, e As EventArgs) Handles ButtonTableNo.Click

    End Sub
End Class
