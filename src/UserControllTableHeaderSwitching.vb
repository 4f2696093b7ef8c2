''' <summary>
''' Sets the captions of four header buttons from the Resource_Language resources, one entry per
''' button.
''' </summary>
Public Class UserControllTableHeaderSwitching

    ''' <summary>
    ''' Each caption is read when this runs, so calling it again after the UI culture changes
    ''' refreshes the labels.
    ''' </summary>
    Public Sub translate()
        ButtonTableParameter.Text = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableParameter_Text
        ButtonTableTest.Text = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableTest_Text
        ButtonTableDescription.Text = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableDescription_Text
        ButtonTableNo.Text = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableNo_Text
    End Sub
End Class
