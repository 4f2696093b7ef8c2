''' <summary>
''' Checks the state right after start. The main window is visible, the participants page is its
''' first content, the label has its English text, and the count is 0. The configuration file holds
''' FirstTime set to "no" and the current culture as Language. The expected first-start language is
''' worked out again from the first two letters of the process culture: twelve codes map to one
''' culture each, and any other code gives en-GB. For example, de from de-AT gives de-DE.
''' </summary>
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
        ' The first start picks the language from the culture the process started with, by FormMain_Load's rule.
        Dim rule As New Dictionary(Of String, String) From {{"de", "de-DE"}, {"da", "da-DK"}, {"el", "el-GR"}, {"es", "es-ES"}, {"fi", "fi-FI"}, {"fr", "fr-FR"}, {"it", "it-IT"}, {"nl", "nl-NL"}, {"nn", "nn-NO"}, {"ru", "ru-RU"}, {"sv", "sv-SE"}, {"tr", "tr-TR"}}
        Dim lang As String = Mid(Globalization.CultureInfo.CurrentCulture.Name, 1, 2)
        Assert.Equal(If(rule.ContainsKey(lang), rule(lang), "en-GB"), config.SelectSingleNode("//appSettings/add[@key='Language']/@value").Value)
    End Sub
End Class
