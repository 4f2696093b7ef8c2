Imports System.IO
Imports Telephone_System_Manager.My.Resources

<Collection("Program")>
Public Class ProjectFileTests
    ''' <summary>
    ''' The same temp folder that FirmwareTests uses for its hex files.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "tsm-tests")

    ''' <summary>
    ''' Returns a path in the folder where no file exists, deleting any leftover from an earlier
    ''' run. This way, existence checks and byte comparisons see only this run's output.
    ''' </summary>
    Private Shared Function NewPath(ByVal name As String) As String
        Directory.CreateDirectory(Folder)
        Dim file As String = Path.Combine(Folder, name)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Return file
    End Function

    <Fact>
    Public Sub SaveAs_ThenOpen_ReadsTheSameProjectBack()
        Reset()
        FillProject()
        Dim first As String = NewPath("roundtrip.cfg")
        Begin(Sub() Main.SaveAsToolStripMenuItem.PerformClick())
        ' The save dialog's default file name is filled in before the dialog shows, so waiting for
        ' it to be non-empty means the dialog is ready. The expected name is built from today's
        ' date, for example TelephoneSystemManager_ followed by yyyyMMdd and .cfg.
        WaitUntil(Function() Main.SaveFileDialogConfig.FileName <> "")
        Assert.Equal("TelephoneSystemManager_" & Date.Now.ToString("yyyyMMdd") & ".cfg", Ui(Function() Main.SaveFileDialogConfig.FileName))
        AnswerFileDialog(first)
        ' I0014 confirms the save. The title then shows the file name without an asterisk, because
        ' the project no longer counts as changed.
        Reply("I0014")
        Assert.Contains("roundtrip.cfg - ", Ui(Function() Main.LabelTitle.Text))
        Assert.DoesNotContain("*", Ui(Function() Main.LabelTitle.Text))

        ' The project was just saved and so is unchanged, which means New clears it without asking
        ' and the count drops to 0.
        Ui(Sub() Main.ButtonNew.PerformClick())
        Assert.Equal("0", Ui(Function() Main.TextBoxCountParticipants.Text))

        Begin(Sub() Main.ButtonOpen.PerformClick())
        AnswerFileDialog(first)
        WaitUntil(Function() Program.Program.Participants.Length = 2)
        ' Opening the file must bring back every value FillProject set. The parameter typed as 42
        ' shows as #42 in the grid, and the timing of 120 returns as 120.
        Assert.Equal("201", Ui(Function() CStr(Participants.DataGridView1.Rows(0).Cells("Column_DialNumber").Value)))
        Assert.Equal("Reception", Ui(Function() Program.Program.Participants(0).EE_TN_NAME))
        Assert.Equal("30#", Ui(Function() Change.Change.BytesToStringNumber(Program.Program.Participants(1).EE_TN_RN)))
        Assert.Equal("#42", Ui(Function() CStr(Switching.DataGridView1.Rows(0).Cells("Column_Parameter").Value)))
        Assert.Equal("Door", Ui(Function() Program.Program.SwitchingCommands(0).EE_SK_BZ))
        Assert.Equal(120S, Ui(Function() Program.Program.Configuration.EE_KF_PZB))
        Assert.Contains("roundtrip.cfg - ", Ui(Function() Main.LabelTitle.Text))

        Dim second As String = NewPath("roundtrip2.cfg")
        Begin(Sub() Main.SaveAsToolStripMenuItem.PerformClick())
        AnswerFileDialog(second)
        Reply("I0014")
        ' Saving the reopened project under a second name must give a byte-identical file, so
        ' loading and saving neither lose nor add data.
        Assert.Equal(File.ReadAllBytes(first), File.ReadAllBytes(second))
    End Sub

    <Fact>
    Public Sub Open_InvalidXmlShowsE0020_MissingFileShowsE0019()
        Reset()
        Dim broken As String = NewPath("broken.cfg")
        ' An unclosed XML document makes the open fail with E0020.
        File.WriteAllText(broken, "<configuration><participants>")
        Begin(Sub() Main.ButtonOpen.PerformClick())
        AnswerFileDialog(broken)
        Reply("E0020")

        ' The dialog itself refuses a missing file; the program's own check is reached without it.
        Ui(Sub() Main.OpenFileDialogConfig.CheckFileExists = False)
        Try
            Begin(Sub() Main.ButtonOpen.PerformClick())
            AnswerFileDialog(NewPath("missing.cfg"))
            Reply("E0019")
        Finally
            ' CheckFileExists is restored in the Finally, so later tests get the dialog's usual
            ' refusal of missing files again.
            Ui(Sub() Main.OpenFileDialogConfig.CheckFileExists = True)
        End Try
    End Sub

    <Fact>
    Public Sub Save_ToAPlaceThatCannotBeWritten_ShowsE0015AndKeepsTheProjectChanged()
        Reset()
        FillProject()
        Begin(Sub() Main.SaveAsToolStripMenuItem.PerformClick())
        ' No new file can be created under /proc, so the save fails with E0015 and the project
        ' must still count as changed.
        AnswerFileDialog("/proc/tsm-test.cfg")
        Reply("E0015")
        Assert.True(Ui(Function() Program.Program.ProjectChanged))
    End Sub

    <Fact>
    Public Sub NewProject_WhenChanged_AsksI0017_CancelKeeps_YesSavesFirst_NoClears()
        Reset()
        FillProject()
        ' A changed project shows an asterisk before the program name in the title.
        Assert.EndsWith("* - Telephone System Manager", Ui(Function() Main.LabelTitle.Text))
        Begin(Sub() Main.ButtonNew.PerformClick())
        Reply("I0017", DialogResult.Cancel)
        Assert.Equal(2, Ui(Function() Program.Program.Participants.Length))
        ' Yes, then Cancel in the save dialog: nothing was saved, so nothing is cleared.
        Begin(Sub() Main.ButtonNew.PerformClick())
        Reply("I0017", DialogResult.Yes)
        AnswerFileDialog(Nothing)
        Assert.Equal(2, Ui(Function() Program.Program.Participants.Length))
        Assert.True(Ui(Function() Program.Program.ProjectChanged))

        Dim saved As String = NewPath("saved-first.cfg")
        Begin(Sub() Main.ButtonNew.PerformClick())
        Reply("I0017", DialogResult.Yes)
        ' Yes with a real path saves first, confirmed by I0014, and only then clears the project.
        AnswerFileDialog(saved)
        Reply("I0014")
        WaitUntil(Function() Program.Program.Participants.Length = 0)
        Assert.True(File.Exists(saved))

        FillProject()
        Begin(Sub() Main.ButtonNew.PerformClick())
        ' No clears without saving: participants and switching commands are both emptied, the
        ' changed flag turns off, and the title goes back to the unnamed project.
        Reply("I0017", DialogResult.No)
        WaitUntil(Function() Program.Program.Participants.Length = 0)
        Assert.Equal(0, Ui(Function() Program.Program.SwitchingCommands.Length))
        Assert.False(Ui(Function() Program.Program.ProjectChanged))
        Assert.Equal(Resource_Language.Program_ProjectName_unkown & " - Telephone System Manager", Ui(Function() Main.LabelTitle.Text))
    End Sub
End Class
