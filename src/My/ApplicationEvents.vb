Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Sets the shared state that the modules read before anything else sets it, before the splash
        ''' screen is created: the encodings of the telegram text fields, the empty tables that the
        ''' first ProjectNew clears, no PIN on record (10000), so that the PIN dialog waits for the user,
        ''' and the culture saved in My.Settings (the system's on the first run), which the splash screen reads.
        ''' </summary>
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            Program.Program.AE = New System.Text.ASCIIEncoding
            Program.Program.UE = New System.Text.UnicodeEncoding
            Program.Program.Participants = New Participant.Participant.Struct() {}
            Program.Program.SwitchingCommands = New SwitchingCommand.SwitchingCommand.Struct() {}
            Program.Program.PIN = 10000
            ' On the first run the system's culture stays, so that FormMain_Load picks the language from it.
            Program.Program.culture = If(System.Configuration.ConfigurationManager.AppSettings("FirstTime") = "yes", Globalization.CultureInfo.CurrentCulture.Name, My.Settings.culture)
            ' Setting the culture redraws the main form and so creates it; the splash screen knows the
            ' application start by the main form not existing yet.
            My.Forms.Form_Main = Nothing
            Return MyBase.OnInitialize(commandLineArgs)
        End Function
    End Class
End Namespace
