Imports System.Drawing.Printing
Imports Telephone_System_Manager.My.Resources

<Collection("Program")>
Public Class MainWindowTests
    <Fact>
    Public Sub Exit_WhenNotSentToTheAdapter_WarnsI0006_AndCancelKeepsTheProgramOpen()
        Reset()
        FillProject()
        ' With a changed project, closing asks I0006 first, and No there keeps the window. The
        ' second close is answered Yes, which leads on to I0017. Cancel there also keeps the
        ' program open, with the two participants that FillProject made.
        Click(Ui(Function() Main.ButtonWindowClose))
        Reply("I0006", DialogResult.No)
        Click(Ui(Function() Main.ButtonWindowClose))
        Reply("I0006", DialogResult.Yes)
        Reply("I0017", DialogResult.Cancel)
        Assert.True(Ui(Function() Main.Visible AndAlso Not Main.IsDisposed))
        Assert.Equal(2, Ui(Function() Program.Program.Participants.Length))
    End Sub

    <Fact>
    Public Sub Window_DragByTheTitleAndResizeByTheGripWork()
        Reset()
        Dim left As Integer = Ui(Function() Main.Left)
        ' Raise calls the protected mouse handlers directly, so no real pointer is involved.
        ' Dragging the title panel from x 100 to x 130 must move the window 30 to the right.
        ' Dragging the grip from y 5 to y 45 must make the window 40 taller.
        Raise(Main.PanelTitle, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 5, 0))
        Raise(Main.PanelTitle, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 5, 0))
        Raise(Main.PanelTitle, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 130, 5, 0))
        Assert.Equal(left + 30, Ui(Function() Main.Left))

        Dim height As Integer = Ui(Function() Main.Height)
        Raise(Main.ButtonResize, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(Main.ButtonResize, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 5, 45, 0))
        Raise(Main.ButtonResize, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 45, 0))
        Assert.Equal(height + 40, Ui(Function() Main.Height))

    End Sub

    ''' <summary>
    ''' Opens the language dialog, presses the language button the caller picks, confirms with Ok,
    ''' and waits until Program.culture holds the expected culture.
    ''' </summary>
    Private Shared Sub ChooseLanguage(ByVal button As Func(Of Form_Language, Button), ByVal culture As String)
        Begin(Sub() Main.LanguageToolStripMenuItem.PerformClick())
        Dim language As Form_Language = WaitForm(Of Form_Language)()
        Click(button(language))
        Click(language.Button_Ok)
        WaitUntil(Function() Program.Program.culture = culture)
    End Sub

    <Fact>
    Public Sub Language_ChosenAndConfirmed_IsStoredAndTheProgramSwitchesCulture()
        Reset()
        Try
            ChooseLanguage(Function(f) f.UserControl_Language_pc1.button_sprache_de, "de-DE")
            ' The chosen culture must be stored both in My.Settings and in the Language entry of
            ' appSettings in the process's configuration file.
            Assert.Equal("de-DE", Ui(Function() Telephone_System_Manager.My.Settings.culture))
            Dim config As New Xml.XmlDocument
            config.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
            Assert.Equal("de-DE", config.SelectSingleNode("//appSettings/add[@key='Language']/@value").Value)
            ' Cancel keeps the language and says so.
            Begin(Sub() Main.LanguageToolStripMenuItem.PerformClick())
            Dim language As Form_Language = WaitForm(Of Form_Language)()
            Click(language.UserControl_Language_pc1.button_sprache_fr)
            Click(language.Button_Cancel)
            WaitUntil(Function() Not language.Visible)
            ' Picking French and then pressing Cancel closes the dialog with DialogResult.Cancel
            ' and leaves the culture on de-DE.
            Assert.Equal(DialogResult.Cancel, Ui(Function() language.DialogResult))
            Assert.Equal("de-DE", Ui(Function() Program.Program.culture))
        Finally
            ' The Finally switches back to en-GB, so later tests in the shared program see their
            ' English texts.
            ChooseLanguage(Function(f) f.UserControl_Language_pc1.button_sprache_en, "en-GB")
        End Try
    End Sub

    <Fact>
    Public Sub Help_ForACultureWithoutItsPdf_ShowsE0012()
        Reset()
        Try
            ' fr-FR is used as a culture whose help PDF is not present, so the help click must
            ' show E0012 with the resource's error text.
            Ui(Sub() Program.Program.culture = "fr-FR")
            Begin(Sub() Main.HelpToolStripMenuItem.PerformClick())
            Assert.Equal(Resource_Language.Form_Main_ToolStripMenuItemHelp_Click_Error_MessageText, Reply("E0012"))
        Finally
            Ui(Sub() Program.Program.culture = "en-GB")
        End Try
    End Sub

    <Fact>
    Public Sub Print_RendersThePagesOfParticipantsSwitchingCommandsAndSettings()
        Reset()
        FillProject()
        ' Sixty participants are set through the count box, so the participants page has enough
        ' rows to need more than one printed page.
        TypeAndEnter(Main.TextBoxCountParticipants, "60")
        WaitUntil(Function() Program.Program.Participants.Length = 60)
        Dim settings As Control = Ui(Function() CType(Main.ButtonGeneralSettings.Tag, Control))
        Dim pages As New List(Of Integer)
        For Each page As Control In New Control() {Participants, Switching, settings}
            ' Each page keeps its PrintDocument in a non-public PrintDocument1 property, read here
            ' by reflection. A PreviewPrintController renders the pages in memory, so no printer
            ' is needed, and the number of preview pages is recorded for each page.
            Dim document As PrintDocument = CType(page.GetType().GetProperty("PrintDocument1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(page), PrintDocument)
            Dim preview As New PreviewPrintController
            Ui(Sub()
                   document.PrintController = preview
                   document.Print()
               End Sub)
            pages.Add(preview.GetPreviewPageInfo().Length)
        Next
        Assert.True(pages(0) > 1, "60 participants take more than one page")
        ' The single switching command from FillProject fits on one page; the settings page only
        ' has to print at least one.
        Assert.Equal(1, pages(1))
        Assert.True(pages(2) >= 1)
    End Sub
End Class
