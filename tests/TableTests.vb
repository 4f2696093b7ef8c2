<Collection("Program")>
Public Class TableTests
    <Fact>
    Public Sub ParticipantsPage_CountBoxPlusMinusAndEditsFollowTheirRules()
        Reset()
        TypeAndEnter(Main.TextBoxCountParticipants, "3")
        WaitUntil(Function() Program.Program.Participants.Length = 3)
        Assert.True(Ui(Function() Program.Program.ProjectChanged))
        Assert.EndsWith("* - Telephone System Manager", Ui(Function() Main.LabelTitle.Text))

        TypeAndEnter(Main.TextBoxCountParticipants, "201")
        Reply("E0056")
        WaitUntil(Function() Program.Program.Participants.Length = 200)
        Click(Ui(Function() Main.ButtonSuitesPlus))
        Reply("W0007")
        Click(Ui(Function() Main.ButtonSuitesMinus))
        WaitUntil(Function() Program.Program.Participants.Length = 199 AndAlso Main.TextBoxCountParticipants.Text = "199")
        TypeAndEnter(Main.TextBoxCountParticipants, "1")
        WaitUntil(Function() Program.Program.Participants.Length = 1)

        EditCell(Participants.DataGridView1, "Column_DialNumber", 0, "12a")
        Reply("E0053")
        Assert.Equal("", Ui(Function() CStr(Participants.DataGridView1.Rows(0).Cells("Column_DialNumber").Value)))
        EditCell(Participants.DataGridView1, "Column_DialNumber", 0, "0*5")
        EditCell(Participants.DataGridView1, "Column_Name", 0, "Kitchen")
        ClickCell(Participants.DataGridView1, "Column_Active", 0)
        ClickCell(Participants.DataGridView1, "Column_SwitchingCommand", 0)
        Dim p As Participant.Participant.Struct = Ui(Function() Program.Program.Participants(0))
        Assert.Equal("0*5", Change.Change.BytesToStringNumber(p.EE_TN_RN))
        Assert.Equal("Kitchen", p.EE_TN_NAME)
        Assert.True(p.EE_TN_TB_AKT AndAlso p.EE_TN_SK_AKT)
    End Sub

    <Fact>
    Public Sub SwitchingPage_CountAndParameterFollowTheirRules()
        Reset()
        Ui(Sub() Main.ButtonSwitchingCommands.PerformClick())
        TypeAndEnter(Main.TextBoxCountSwitchingCommands, "11")
        Reply("E0056")
        WaitUntil(Function() Program.Program.SwitchingCommands.Length = 10)
        Click(Ui(Function() Main.ButtonSuitesPlus))
        Reply("W0008")

        EditCell(Switching.DataGridView1, "Column_Parameter", 0, "9")
        Reply("E0054")
        Assert.Equal("#", Ui(Function() CStr(Switching.DataGridView1.Rows(0).Cells("Column_Parameter").Value)))
        EditCell(Switching.DataGridView1, "Column_Parameter", 1, "x")
        Reply("E0055")
        EditCell(Switching.DataGridView1, "Column_Parameter", 2, "89")
        EditCell(Switching.DataGridView1, "Column_Description", 2, "Light")
        Dim sc As SwitchingCommand.SwitchingCommand.Struct = Ui(Function() Program.Program.SwitchingCommands(2))
        Assert.Equal("89", Change.Change.BytesToStringNumber(sc.EE_SK_KZ))
        Assert.Equal("Light", sc.EE_SK_BZ)
        Assert.True(Ui(Function() Program.Program.ProjectChanged))
    End Sub
End Class
