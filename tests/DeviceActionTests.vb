Imports Telephone_System_Manager.My.Resources
Imports Telephone_System_Manager.Telegram

<Collection("Program")>
Public Class DeviceActionTests
    ''' <summary>A project of two participants and one switching command, sent to the adapter.</summary>
    Private Shared Sub FillAndTransfer()
        Reset()
        FillProject()
        TransferAll()
    End Sub

    <Fact>
    Public Sub TeachIn_WaitsForThePhone_AndStoresItsIdInTheRow()
        FillAndTransfer()
        ' Row 1 is the second participant of the project that FillAndTransfer builds and sends.
        ClickCell(Participants.DataGridView1, "Column_TeachIn", 1)
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        Assert.Equal(Resource_Language.Form_TransferData_GetTwinbus_Form_Messagebox, Reply(Nothing))
        Dim id As Byte() = Ui(Function() Program.Program.Participants(1).EE_TN_TB)
        Assert.NotEqual("00-00-00-00", BitConverter.ToString(id))
        Assert.Equal(id, Ui(Function() CType(Participants.DataGridView1.Rows(1).Cells("Column_Info").Value, Drawing.Image).Tag))
        Dim written(-1) As Byte, count As UShort
        Ui(Sub() Participant.Participant.FileWrite(written, count, Program.Program.Participants))
        ' Participant records are 126 bytes, two 63-byte halves each led by an index byte; 126 +
        ' 63 + 1 is thus the first data byte of the second half of row 1, where the test expects
        ' the four id bytes.
        Assert.Equal(id, written.Skip(126 + 63 + 1).Take(4).ToArray())
    End Sub

    <Fact>
    Public Sub TeachIn_CancelDuringTheWait_StopsIt_AndNotConnectedShowsE0064()
        FillAndTransfer()
        ClickCell(Participants.DataGridView1, "Column_TeachIn", 0)
        Dim wait As Form_TransferData = WaitForm(Of Form_TransferData)()
        Click(wait.Button_Ok)
        ' The test waits until Cancel shows and Ok is hidden, the form's waiting state, before
        ' cancelling.
        WaitUntil(Function() wait.Button_Cancel.Visible AndAlso Not wait.Button_Ok.Visible)
        Click(wait.Button_Cancel)
        WaitUntil(Function() Not wait.Visible)
        Threading.Thread.Sleep(1500)
        Assert.Equal("00-00-00-00", Ui(Function() BitConverter.ToString(Program.Program.Participants(0).EE_TN_TB)))

        ' With the adapter unplugged, the same cell must report E0064 instead of starting a
        ' teach-in.
        Unplug()
        ClickCell(Participants.DataGridView1, "Column_TeachIn", 0)
        Reply("E0064")
    End Sub

    <Fact>
    Public Sub DeleteTeachInSignal_YesClearsTheId_NoKeepsIt()
        FillAndTransfer()
        ' A nonzero id is set by hand so that the No and Yes answers to the delete question lead
        ' to results that can be told apart.
        Ui(Sub() Program.Program.Participants(0).EE_TN_TB = New Byte() {1, 2, 3, 4})
        ClickCell(Participants.DataGridView1, "Column_Delete", 0)
        Reply(Nothing, DialogResult.No)
        Assert.Equal("01-02-03-04", Ui(Function() BitConverter.ToString(Program.Program.Participants(0).EE_TN_TB)))
        ClickCell(Participants.DataGridView1, "Column_Delete", 0)
        Reply(Nothing, DialogResult.Yes)
        Assert.Equal("00-00-00-00", Ui(Function() BitConverter.ToString(Program.Program.Participants(0).EE_TN_TB)))
        Assert.Equal("00-00-00-00", Ui(Function() BitConverter.ToString(CType(Participants.DataGridView1.Rows(0).Cells("Column_Info").Value, Drawing.Image).Tag)))
    End Sub

    <Fact>
    Public Sub TestCall_DialsTheRowsNumber_ThenReleaseEndsIt_AndARowWithoutNumberShowsE0065()
        FillAndTransfer()
        ClickCell(Participants.DataGridView1, "Column_Test", 0)
        Dim dial As Form_DirectCall = WaitForm(Of Form_DirectCall)()
        Assert.Equal("201", Ui(Function() dial.TextBox_DialingNumber.Text))
        Assert.True(Ui(Function() dial.TextBox_DialingNumber.ReadOnly))
        Click(dial.Button_Ok)
        WaitUntil(Function() dial.Button_Ok.Text = Resource_Language.Form_TransferData_translate_process_testphonerelease_Button_Ok_Text)
        Click(dial.Button_Ok)
        WaitUntil(Function() dial.Button_Ok.Text = Resource_Language.Form_DirectCall_quit_Button_OkText OrElse Not dial.Visible)
        WaitUntil(Function() Not dial.Visible)

        ' Raising the count to 3 adds a third row without a number, which the test call must
        ' refuse with E0065.
        TypeAndEnter(Main.TextBoxCountParticipants, "3")
        ClickCell(Participants.DataGridView1, "Column_Test", 2)
        Reply("E0065")
    End Sub

    <Fact>
    Public Sub DirectCall_ChecksTheNumber_AndANumberTheAdapterDoesNotKnowShowsE2117()
        FillAndTransfer()
        Begin(Sub() Main.DirectCallToolStripMenuItem.PerformClick())
        Dim dial As Form_DirectCall = WaitForm(Of Form_DirectCall)()
        Assert.False(Ui(Function() dial.TextBox_DialingNumber.ReadOnly))
        Click(dial.Button_Ok)
        Reply("E0053")
        Ui(Sub() dial.TextBox_DialingNumber.Text = "999")
        Click(dial.Button_Ok)
        Assert.Equal(String.Format(Resource_Language.Receive_Error_Transfererror, Resource_Language.Receive_Error_phone_not_found), Reply("E2117"))
        Reply("E0001")
        WaitUntil(Function() Not dial.Visible)
    End Sub

    <Fact>
    Public Sub TestSwitchingCommand_OnTheAdapterIsAcknowledged_OtherwiseE2104_NotConnectedE0067()
        FillAndTransfer()
        Ui(Sub() Main.ButtonSwitchingCommands.PerformClick())
        ClickCell(Switching.DataGridView1, "Column_Test", 0)
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        WaitUntil(Function() OpenForm(Of Form_TransferData)() Is Nothing)
        Assert.Null(OpenForm(Of Form_Messagebox)())

        Ui(Sub() Main.ButtonSuitesPlus.PerformClick())
        ClickCell(Switching.DataGridView1, "Column_Test", 1)
        Click(WaitForm(Of Form_TransferData)().Button_Ok)
        Assert.Equal(String.Format(Resource_Language.Receive_Error_Transfererror, Resource_Language.Receive_Error_index_of_participant_or_switching_act_does_not_exist), Reply("E2104"))

        ' Unplugged, testing the first command, which the adapter acknowledged above, must now
        ' give E0067.
        Unplug()
        ClickCell(Switching.DataGridView1, "Column_Test", 0)
        Reply("E0067")
    End Sub
End Class
