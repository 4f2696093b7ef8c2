''' <summary>
''' Drives the participants and switching-command tables the way a user would: through the count
''' boxes, the plus and minus buttons and typed cell edits. It then checks both the grids and the
''' project arrays they write into. Both tests start from Reset, so each begins with an empty,
''' unchanged project.
''' </summary>
<Collection("Program")>
Public Class TableTests
    <Fact>
    Public Sub ParticipantsPage_CountBoxPlusMinusAndEditsFollowTheirRules()
        Reset()
        ' Entering a count builds that many rows and marks the project changed, which shows as an
        ' asterisk in the title.
        TypeAndEnter(Main.TextBoxCountParticipants, "3")
        WaitUntil(Function() Program.Program.Participants.Length = 3)
        Assert.True(Ui(Function() Program.Program.ProjectChanged))
        Assert.EndsWith("* - Telephone System Manager", Ui(Function() Main.LabelTitle.Text))

        ' Typed as a user types: a click into a cell, the text, then Return, Tab or an arrow key.
        Dim grid As DataGridView = Participants.DataGridView1
        EditCell(grid, "Column_Name", 1, "Kitchen")
        EditCell(grid, "Column_DialNumber", 1, "201", "Tab")
        EditCell(grid, "Column_Name", 2, "Hall", "Up")
        EditCell(grid, "Column_DialNumber", 2, "305")
        ' A dial number containing a letter is refused with E0053. Both the cell and the stored
        ' number end up empty, even though 305 was entered there just before.
        EditCell(grid, "Column_DialNumber", 2, "12a")
        Reply("E0053")
        Assert.Equal("", Ui(Function() CStr(grid.Rows(2).Cells("Column_DialNumber").Value)))
        Assert.Equal("", Ui(Function() Change.Change.BytesToStringNumber(Program.Program.Participants(2).EE_TN_RN)))
        EditCell(grid, "Column_DialNumber", 0, "0*5", "Tab")
        ' The focus coming into the grid from outside puts the current cell on row 1's dial number.
        Ui(Sub() Main.TextBoxCountParticipants.Focus())
        Ui(Sub() grid.Focus())
        ' Focus is moved to the count box first, so the grid then gains focus from outside.
        WaitUntil(Function() grid.CurrentCell.RowIndex = 0 AndAlso grid.CurrentCell.OwningColumn.Name = "Column_DialNumber")
        Ui(Sub() Main.TextBoxCountParticipants.Focus())
        ' ClickCell calls OnCellClick directly. Clicking the Active and SwitchingCommand cells of
        ' row 0 sets the two flags that are checked below.
        ClickCell(Participants.DataGridView1, "Column_Active", 0)
        ClickCell(Participants.DataGridView1, "Column_SwitchingCommand", 0)
        Dim p As Participant.Participant.Struct = Ui(Function() Program.Program.Participants(0))
        Assert.Equal("0*5", Change.Change.BytesToStringNumber(p.EE_TN_RN))
        Assert.True(p.EE_TN_TB_AKT AndAlso p.EE_TN_SK_AKT)
        Assert.Equal("201", Ui(Function() Change.Change.BytesToStringNumber(Program.Program.Participants(1).EE_TN_RN)))
        Assert.Equal("Kitchen", Ui(Function() Program.Program.Participants(1).EE_TN_NAME))
        Assert.Equal("Hall", Ui(Function() Program.Program.Participants(2).EE_TN_NAME))

        ' A typed count is applied by Return, a click or leaving the box, not by a Ctrl+A in it.
        MouseClick(Main.TextBoxCountParticipants, New Drawing.Point(5, 5))
        Retype("1")
        ' Ctrl+A on its own must not apply the typed 1, so the count stays at 3 until Return is
        ' pressed.
        Xdotool("key ctrl+a")
        Assert.Equal(3, Ui(Function() Program.Program.Participants.Length))
        Xdotool("key Return")
        WaitUntil(Function() Program.Program.Participants.Length = 1)

        ' 201 is over the limit, so it gives E0056 and the count is held at 200. At 200, plus
        ' warns W0007, while minus still goes down to 199, in both the array and the box.
        TypeAndEnter(Main.TextBoxCountParticipants, "201")
        Reply("E0056")
        WaitUntil(Function() Program.Program.Participants.Length = 200)
        Click(Ui(Function() Main.ButtonSuitesPlus))
        Reply("W0007")
        Click(Ui(Function() Main.ButtonSuitesMinus))
        WaitUntil(Function() Program.Program.Participants.Length = 199 AndAlso Main.TextBoxCountParticipants.Text = "199")
        TypeAndEnter(Main.TextBoxCountParticipants, "1")
        WaitUntil(Function() Program.Program.Participants.Length = 1)
    End Sub

    <Fact>
    Public Sub SwitchingPage_CountAndParameterFollowTheirRules()
        Reset()
        Ui(Sub() Main.ButtonSwitchingCommands.PerformClick())
        ' The switching-command count stops at 10: entering 11 gives E0056 and 10 rows, and plus
        ' at that point warns W0008.
        TypeAndEnter(Main.TextBoxCountSwitchingCommands, "11")
        Reply("E0056")
        WaitUntil(Function() Program.Program.SwitchingCommands.Length = 10)
        Click(Ui(Function() Main.ButtonSuitesPlus))
        Reply("W0008")

        Dim grid As DataGridView = Switching.DataGridView1
        EditCell(grid, "Column_Description", 1, "Door", "Right")
        ' x as a parameter is refused with E0055. 9 in row 0 is refused with E0054, and the cell
        ' is left as "#".
        EditCell(grid, "Column_Parameter", 1, "x", "Right")
        Reply("E0055")
        EditCell(grid, "Column_Parameter", 0, "9", "Right")
        Reply("E0054")
        Assert.Equal("#", Ui(Function() CStr(grid.Rows(0).Cells("Column_Parameter").Value)))
        EditCell(grid, "Column_Description", 2, "Light", "Right")
        EditCell(grid, "Column_Parameter", 2, "89", "Right")
        ' The focus coming into the grid from outside puts the current cell on row 1's parameter.
        Ui(Sub() Main.TextBoxCountSwitchingCommands.Focus())
        Ui(Sub() grid.Focus())
        ' On this page the grid enters edit mode by itself when it gets focus, so the typed 42
        ' goes straight into row 0's parameter and Right commits it.
        WaitUntil(Function() grid.IsCurrentCellInEditMode AndAlso grid.CurrentCell.RowIndex = 0 AndAlso grid.CurrentCell.OwningColumn.Name = "Column_Parameter")
        Retype("42")
        Xdotool("key Right")
        WaitUntil(Function() Change.Change.BytesToStringNumber(Program.Program.SwitchingCommands(0).EE_SK_KZ) = "42")
        Assert.Equal("Door", Ui(Function() Program.Program.SwitchingCommands(1).EE_SK_BZ))
        Dim sc As SwitchingCommand.SwitchingCommand.Struct = Ui(Function() Program.Program.SwitchingCommands(2))
        Assert.Equal("89", Change.Change.BytesToStringNumber(sc.EE_SK_KZ))
        Assert.Equal("Light", sc.EE_SK_BZ)
        Assert.True(Ui(Function() Program.Program.ProjectChanged))
    End Sub
End Class
