<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub Start_ShowsMainWindowWithParticipantsPageAndStoresLanguage()
        Reset()
        Assert.True(Ui(Function() Main.Visible))
        Assert.IsType(Of UserControl_AssignParticipants)(Ui(Function() Main.PanelContent.Controls(0)))
        Assert.Equal(Telephone_System_Manager.My.Resources.Resource_Language.Form_Main_LabelRowsParticipant_Text, Ui(Function() Main.LabelRowsParticipant.Text))
        Assert.Equal("Participants", Ui(Function() Main.LabelRowsParticipant.Text))
        Assert.Equal("0", Ui(Function() Main.TextBoxCountParticipants.Text))
        Dim config As New Xml.XmlDocument
        config.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        Assert.Equal("no", config.SelectSingleNode("//appSettings/add[@key='FirstTime']/@value").Value)
        Assert.Equal(Ui(Function() Program.Program.culture), config.SelectSingleNode("//appSettings/add[@key='Language']/@value").Value)
    End Sub
End Class
