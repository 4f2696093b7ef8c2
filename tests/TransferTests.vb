Imports System.IO
Imports Telephone_System_Manager.My.Resources
Imports Telephone_System_Manager.Telegram

''' <summary>
''' The tests join the shared "Program" collection, so xUnit never runs them in parallel with each
''' other. Each test starts from Reset() because they all drive the same main form, project and
''' simulated adapter.
''' </summary>
<Collection("Program")>
Public Class TransferTests
    <Fact>
    Public Sub Transfer_PreselectsUnsentParts_AndTheAdapterHoldsWhatFileWriteMakes()
        Reset()
        FillProject()
        ' The click goes through Begin rather than Ui because it opens the transfer dialog.
        ' WaitForm then has to find that dialog so the test can drive it.
        Begin(Sub() Main.ButtonTransfer.PerformClick())
        Dim transfer As Form_TransferData = WaitForm(Of Form_TransferData)()
        ' Before the test touches the dialog, participants and switching commands are already
        ' ticked as unsent parts. Settings is ticked by hand on the next line so that all three
        ' files are written and can be compared afterwards.
        Assert.True(Ui(Function() transfer.CheckBoxParticipant.Checked AndAlso transfer.CheckBoxSwitchingCommands.Checked))
        Ui(Sub() transfer.CheckBoxSettings.Checked = True)
        ' The progress bar is read at each packet sent, after the dialog's own step.
        Dim progress As New List(Of Integer)
        ' Each isSent event records the bar's value at that moment. The handler is removed as soon
        ' as the write-all box has been answered, so later transfers do not keep appending to this
        ' list.
        Dim sent As Packets.isSentEventHandler = Sub() progress.Add(transfer.StatusProgressBar.Value)
        AddHandler Packets.isSent, sent
        Click(transfer.Button_Ok)
        ' Reply(Nothing) answers the next message box whatever its code and returns its text. This
        ' assertion checks that the box reports the write of all files.
        Assert.Equal(Resource_Language.Form_TransferData_WriteAll_Form_Messagebox, Reply(Nothing))
        RemoveHandler Packets.isSent, sent
        WaitUntil(Function() Not transfer.Visible)
        ' Needing more than one reading, with the last above the first, shows the bar advanced
        ' during the transfer instead of being set once.
        Assert.True(progress.Count > 1 AndAlso progress.Last() > progress.First())

        Ui(Sub()
               ' Each buffer starts empty (upper bound -1), and FileWrite rebuilds the bytes from
               ' the current project. The bytes are compared element by element with what the
               ' simulated adapter stored under each file name. The same count variable is passed
               ' to all three calls and is not checked.
               Dim participants(-1) As Byte, switching(-1) As Byte, settings(-1) As Byte, count As UShort
               Participant.Participant.FileWrite(participants, count, Program.Program.Participants)
               SwitchingCommand.SwitchingCommand.FileWrite(switching, count, Program.Program.SwitchingCommands)
               SettingNamespace.SettingModule.FileWrite(settings, count, Program.Program.Configuration)
               Assert.Equal(participants, TelephoneAdapter.Files(FN.PARTICIPANTS))
               Assert.Equal(switching, TelephoneAdapter.Files(FN.SWITCHING_ACT))
               Assert.Equal(settings, TelephoneAdapter.Files(FN.CONFIGURATION))
           End Sub)
        ' A completed transfer leaves the project flagged as sent.
        Assert.True(Ui(Function() Program.Program.ProjectSendToUSB))
    End Sub

    <Fact>
    Public Sub GetData_IntoANewProject_ReadsAllWithoutAsking_AndGivesBackTheTransferredProject_ButNotFromAStalledRead()
        Reset()
        FillProject()
        ' TransferAll puts the filled project on the adapter, so the empty project made next has
        ' something to read back.
        TransferAll()
        Begin(Sub() Main.ButtonNew.PerformClick())
        ' The I0017 box raised by New is answered No. The wait then confirms that the project
        ' really was emptied.
        Reply("I0017", DialogResult.No)
        WaitUntil(Function() Program.Program.Participants.Length = 0)

        Begin(Sub() Main.ButtonGet.PerformClick())
        Dim transfer As Form_TransferData = WaitForm(Of Form_TransferData)()
        ' When reading into an empty project, the checkbox panel stays hidden, so everything is
        ' read without a choice.
        Assert.False(Ui(Function() transfer.PanelCheckboxes.Visible))
        Click(transfer.Button_Ok)
        Assert.Equal(Resource_Language.Form_TransferData_ReadAll_Form_Messagebox, Reply(Nothing))
        ' Every value checked here was written by FillProject and has come back through the
        ' adapter. There are two participants; the first is named Reception, the second shows 30#
        ' in the grid, the first switching command is Door with code 42, and the configuration
        ' value is 120.
        Assert.Equal(2, Ui(Function() Program.Program.Participants.Length))
        Assert.Equal("Reception", Ui(Function() Program.Program.Participants(0).EE_TN_NAME))
        Assert.Equal("30#", Ui(Function() CStr(Participants.DataGridView1.Rows(1).Cells("Column_DialNumber").Value)))
        Assert.Equal("Door", Ui(Function() Program.Program.SwitchingCommands(0).EE_SK_BZ))
        Assert.Equal("42", Ui(Function() Change.Change.BytesToStringNumber(Program.Program.SwitchingCommands(0).EE_SK_KZ)))
        Assert.Equal(120S, Ui(Function() Program.Program.Configuration.EE_KF_PZB))

        ' An adapter that stops sending midway ends the read with one E0026 and a failure.
        TelephoneAdapter.Stalls = True
        Begin(Sub() Main.ButtonGet.PerformClick())
        Dim stalled As Form_TransferData = WaitForm(Of Form_TransferData)()
        ' Once a project is loaded the panel offers a choice, and only participants is ticked
        ' here.
        Ui(Sub() stalled.CheckBoxParticipant.Checked = True)
        Click(stalled.Button_Ok)
        ' The third argument gives Reply its own wait for this box, which only appears once the
        ' stalled read gives up.
        Reply("E0026", DialogResult.OK, 90)
        Assert.Equal(Resource_Language.Form_TransferData_catch_msg1, Reply(Nothing))
        ' The count is still two, so the failed read left the project as it was.
        Assert.Equal(2, Ui(Function() Program.Program.Participants.Length))
        ' The read that the stalled adapter left waiting ends when the adapter is pulled out.
        Unplug()
    End Sub

    <Fact>
    Public Sub OpenWhileConnected_OffersTheFilesChangedOnTheAdapter_AndReadsThem()
        Reset()
        FillProject()
        TransferAll()
        ' Renaming the first participant to Lobby makes the saved project differ from the adapter,
        ' which still holds Reception.
        EditCell(Participants.DataGridView1, "Column_Name", 0, "Lobby")
        Dim file As String = Path.Combine(Path.GetTempPath(), "tsm-tests", "sync.cfg")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' The file is deleted first, so every run saves to a path where no file exists.
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Begin(Sub() Main.SaveAsToolStripMenuItem.PerformClick())
        AnswerFileDialog(file)
        Reply("I0014")
        ' Listing the participants file as changed on the adapter is what the next open is
        ' expected to offer.
        TelephoneAdapter.ChangedOnAdapter.Add(FN.PARTICIPANTS)

        MouseClick(Main.ButtonOpen, New Drawing.Point(10, 10))
        AnswerFileDialog(file)
        Dim sync As Form_TransferData = WaitForm(Of Form_TransferData)()
        ' Only participants is preselected, matching the single entry added to ChangedOnAdapter.
        Assert.True(Ui(Function() sync.CheckBoxParticipant.Checked))
        Assert.False(Ui(Function() sync.CheckBoxSwitchingCommands.Checked OrElse sync.CheckBoxSettings.Checked))
        Click(sync.Button_Ok)
        Reply(Nothing)
        ' The read replaced the saved name Lobby with the adapter's Reception.
        Assert.Equal("Reception", Ui(Function() Program.Program.Participants(0).EE_TN_NAME))
    End Sub

    <Fact>
    Public Sub FactoryReset_ClearsTheAdapter_AndReadsItIntoANewProject()
        Reset()
        FillProject()
        TransferAll()
        Begin(Sub() Main.FactoryResetToolStripMenuItem.PerformClick())
        ' The factory reset runs through the same transfer dialog as a normal write.
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        Assert.Equal(Resource_Language.Form_TransferData_FactoryReset_Form_Messagebox, Reply(Nothing))
        ' After the reset, a box offers to read everything; it is answered Yes. That passes
        ' through the I0017 prompt, answered No, and ends in the read-all message.
        Assert.Equal(Resource_Language.Form_Messagebox_factoryReset_readall, Reply(Nothing, DialogResult.Yes))
        Reply("I0017", DialogResult.No)
        Assert.Equal(Resource_Language.Form_TransferData_ReadAll_Form_Messagebox, Reply(Nothing))
        ' The reset adapter holds no files and is back on its factory PIN, so the project read
        ' from it has no participants.
        Assert.Empty(TelephoneAdapter.Files)
        Assert.Equal(TelephoneAdapter.FactoryPin, TelephoneAdapter.Pin)
        Assert.Equal(0, Ui(Function() Program.Program.Participants.Length))
    End Sub

    <Fact>
    Public Sub ChangePin_ChecksItsFields_SendsTheNewPin_AndTheNextLogonNeedsIt()
        Reset()
        Ui(Sub() Main.ButtonGeneralSettings.PerformClick())
        Dim settings As UserControl_Settings = Ui(Function() CType(Main.ButtonGeneralSettings.Tag, UserControl_Settings))
        Ui(Sub() settings.Button_UserControl_Settings_8.PerformClick())
        Dim page As UserControl_Settings_8 = Ui(Function() CType(settings.Button_UserControl_Settings_8.Tag, UserControl_Settings_8))
        ' The enter action sets all three PIN boxes in a single call on the UI thread.
        Dim enter As Action(Of String, String, String) = Sub(current, newPin, repeat) Ui(Sub()
                                                                                            page.TextBox_PIN_Current.Text = current
                                                                                            page.TextBox_PIN_New.Text = newPin
                                                                                            page.TextBox_PIN_Repeat.Text = repeat
                                                                                        End Sub)
        ' Three attempts are refused before the valid one. A wrong current PIN gives E0057, a new
        ' PIN and repeat that differ give E0060, and a non-digit character gives E0062.
        enter("1111", "5678", "5678")
        Click(page.Button_Change)
        Reply("E0057")
        enter("1234", "5678", "5679")
        Click(page.Button_Change)
        Reply("E0060")
        enter("12a4", "5678", "5678")
        Click(page.Button_Change)
        Reply("E0062")
        enter("1234", "5678", "5678")
        Click(page.Button_Change)
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        Assert.Equal(Resource_Language.Form_TransferData_ChangePin_Form_Messagebox, Reply(Nothing))
        ' The adapter now stores the new PIN as the number 5678.
        Assert.Equal(5678US, TelephoneAdapter.Pin)

        Unplug()
        ' The program's PIN is put back to the factory value, so the next logon uses a PIN the
        ' adapter no longer accepts. The adapter answers with E2109, and Form_Pin then asks for
        ' the PIN; only 5678 lets the device reach the connected state.
        Ui(Sub() Program.Program.PIN = TelephoneAdapter.FactoryPin)
        TelephoneAdapter.Attach()
        Reply("E2109")
        Dim pin As Form_Pin = WaitForm(Of Form_Pin)()
        Ui(Sub() pin.TextBox_Pin.Text = "5678")
        Click(pin.Button_Ok)
        WaitUntil(Function() Device.device.Connected = Device.device.State.connected)
    End Sub

    <Fact>
    Public Sub Transfer_WithAnotherParticipantsFileVersion_ShowsE0021AndWritesNoParticipants()
        Reset()
        ' The adapter's files are cleared first, so the ContainsKey check at the end proves that
        ' no participants file was written.
        TelephoneAdapter.Files.Clear()
        ' These two version bytes show up in the E0021 text as "Version: 1 Subversion: 0".
        TelephoneAdapter.FileVersions(FN.PARTICIPANTS) = New Byte() {1, 0}
        FillProject()
        Begin(Sub() Main.ButtonTransfer.PerformClick())
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        Assert.Contains("telephone adapter - Version: 1 Subversion: 0", Reply("E0021"))
        Assert.Equal(Resource_Language.Form_TransferData_catch_msg1, Reply(Nothing))
        Assert.False(TelephoneAdapter.Files.ContainsKey(FN.PARTICIPANTS))
    End Sub

    <Fact>
    Public Sub TransferAndGetData_OverANoisyLine_FailOnTheChecksum_AndLeaveTheProject()
        Reset()
        FillProject()
        TransferAll()
        EditCell(Participants.DataGridView1, "Column_Name", 0, "Lobby")
        ' With Garbles set, the adapter's checksum no longer matches the data, in both directions.
        TelephoneAdapter.Garbles = True
        ' The adapter does not acknowledge the end of an upload whose checksum differs.
        Begin(Sub() Main.ButtonTransfer.PerformClick())
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        Reply("E2100")
        Assert.Equal(Resource_Language.Form_TransferData_catch_msg1, Reply(Nothing))
        ' After E2100 and the failure message, the project is still marked as not sent.
        Assert.False(Ui(Function() Program.Program.ProjectSendToUSB))
        ' A download whose checksum differs from the adapter's is not taken.
        Begin(Sub() Main.ButtonGet.PerformClick())
        Dim getData As Form_TransferData = WaitForm(Of Form_TransferData)()
        Ui(Sub() getData.CheckBoxParticipant.Checked = True)
        Click(getData.Button_Ok)
        Assert.Equal(Resource_Language.Form_TransferData_catch_msg1, Reply(Nothing))
        ' The rejected download leaves the local name Lobby in place.
        Assert.Equal("Lobby", Ui(Function() Program.Program.Participants(0).EE_TN_NAME))
    End Sub
End Class
