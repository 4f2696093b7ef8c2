Imports System.IO

''' <summary>
''' Writes the given lines to a file in a tsm-tests folder under the temp directory and returns its
''' path. The folder is created first, so the write also works on a fresh machine, and a file left
''' by an earlier run is overwritten.
''' </summary>
<Collection("Program")>
Public Class FirmwareTests
    Private Shared Function HexFile(ByVal name As String, ByVal lines As String()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "tsm-tests", name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>Opens the firmware update from the Service menu and enters the bootloader.</summary>
    Private Shared Function StartUpdate() As Form_FirmwareUpdate
        ' Begin is used because the menu click opens a modal dialog, and a blocking Invoke would
        ' not return until that dialog closed. The first Ok moves the adapter into bootloader
        ' mode. The caption of the open-hex-file step shows that the dialog is waiting for its
        ' next click.
        Begin(Sub() Main.FirmwareUpdateToolStripMenuItem.PerformClick())
        Dim update As Form_FirmwareUpdate = WaitForm(Of Form_FirmwareUpdate)()
        Click(update.Button_Ok)
        WaitUntil(Function() Device.device.BootloaderModus)
        WaitUntil(Function() update.Button_Ok.Text = Telephone_System_Manager.My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_openhexfile_Button_Ok_Text)
        StaysOpen(update)
        Return update
    End Function

    ''' <summary>The dialog is still on the screen for its next step.</summary>
    Private Shared Sub StaysOpen(ByVal update As Form_FirmwareUpdate)
        ' The pause gives a dialog that is about to close time to do so, so the assertion catches
        ' a dialog that closed instead of moving to its next step.
        Threading.Thread.Sleep(300)
        Assert.True(Ui(Function() Not update.IsDisposed AndAlso update.Visible))
    End Sub

    ''' <summary>
    ''' Every update path ends here: it waits for the reset step, presses Ok, and then requires the
    ''' dialog to be gone, the program connected again and the adapter out of bootloader mode.
    ''' </summary>
    Private Shared Sub ResetAndReconnect(ByVal update As Form_FirmwareUpdate)
        WaitUntil(Function() update.Button_Ok.Text = Telephone_System_Manager.My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_reset_Button_Ok_Text)
        StaysOpen(update)
        Click(update.Button_Ok)
        WaitUntil(Function() update.IsDisposed OrElse Not update.Visible)
        WaitUntil(Function() Device.device.Connected = Device.device.State.connected)
        Assert.False(TelephoneAdapter.BootloaderMode)
    End Sub

    <Fact>
    Public Sub Update_WithAValidHexFile_ProgramsVerifiesAndConnectsAgain()
        Reset()
        ' Program memory is emptied first, so the count checked at the end holds only what this
        ' update wrote.
        TelephoneAdapter.ProgramMemory.Clear()
        Dim file As String = HexFile("firmware.hex", {":020000040000FA", ":10000000000102030405060708090A0B0C0D0E0F78", ":0400100010111213A6", ":00000001FF"})
        Dim update As Form_FirmwareUpdate = StartUpdate()
        ' While the adapter is in the bootloader, the program's normal connection reports
        ' disconnected.
        Assert.Equal(Device.device.State.disconnected, Device.device.Connected)
        Click(update.Button_Ok)
        AnswerFileDialog(file)
        WaitUntil(Function() update.Button_Ok.Text = Telephone_System_Manager.My.Resources.Resource_Language.Form_FirmwareUpdate_process_enum_program_verify_Button_Ok_Text)
        StaysOpen(update)
        Click(update.Button_Ok)
        ' Programming and verifying may take longer than the default 30 seconds, hence the limit
        ' of 60.
        WaitUntil(Function() update.ProgressBar1.Value = 100, 60)
        ResetAndReconnect(update)
        Assert.Equal(20, TelephoneAdapter.ProgramMemory.Count)
        Assert.Equal(CByte(&H13), TelephoneAdapter.ProgramMemory(&H13UI))
    End Sub

    <Fact>
    Public Sub Update_AFileThatIsNotIntelHexShowsE0004_AndCancelAtTheFileStepGoesToReset()
        Reset()
        Dim file As String = HexFile("broken.hex", {":10000000000102030405060708090A0B0C0D0E0F00"})
        Dim update As Form_FirmwareUpdate = StartUpdate()
        Click(update.Button_Ok)
        AnswerFileDialog(file)
        Reply("E0004")
        ResetAndReconnect(update)

        ' A second update, cancelled at the file step, must still finish through the reset step
        ' and reconnect.
        update = StartUpdate()
        Click(update.Button_Cancel)
        ResetAndReconnect(update)
    End Sub

    <Fact>
    Public Sub Update_WhenNoBootloaderAppears_ShowsE0003()
        Reset()
        Begin(Sub() Main.FirmwareUpdateToolStripMenuItem.PerformClick())
        Dim update As Form_FirmwareUpdate = WaitForm(Of Form_FirmwareUpdate)()
        ' The adapter is pulled after the dialog opens but before Ok, so no bootloader appears and
        ' the program reports E0003.
        Unplug()
        Click(update.Button_Ok)
        Reply("E0003")
        WaitUntil(Function() update.IsDisposed OrElse Not update.Visible)
    End Sub
End Class
