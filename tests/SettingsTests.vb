''' <summary>
''' Checks that the timing page of the general settings shows the configured value and writes back
''' only edits that are in range. The stored 120 appears as 1200 in the text box, and typing 2500
''' stores 250, so the box shows ten times the stored value. A value that is too small (100), raised
''' through OnLeave, gives E0056 and puts the box back to 1200. So does a value too large for
''' Integer, typed with xdotool and left with Tab. An accepted edit sets ProjectChanged.
''' </summary>
<Collection("Program")>
Public Class SettingsTests
    <Fact>
    Public Sub TimingPage_ShowsTheProjectsValues_AndWritesChecksEditsBack()
        Reset()
        Ui(Sub()
               Dim config As SettingNamespace.SettingModule.Struct = Program.Program.Configuration
               config.EE_KF_PZB = 120
               Program.Program.Configuration = config
               SettingNamespace.SettingModule.Refresh()
               Main.ButtonGeneralSettings.PerformClick()
           End Sub)
        Dim settings As UserControl_Settings = Ui(Function() CType(Main.ButtonGeneralSettings.Tag, UserControl_Settings))
        Ui(Sub() settings.Button_UserControl_Settings_4.PerformClick())
        Dim timing As UserControl_Settings_4 = Ui(Function() CType(settings.Button_UserControl_Settings_4.Tag, UserControl_Settings_4))
        Assert.True(Ui(Function() settings.Panel_Inhalt.Controls.Contains(timing)))
        Assert.Equal("1200", Ui(Function() timing.Tb_EE_KF_PZB.Text))

        Ui(Sub() timing.Tb_EE_KF_PZB.Text = "100")
        Raise(timing.Tb_EE_KF_PZB, "OnLeave", EventArgs.Empty)
        Reply("E0056")
        Assert.Equal("1200", Ui(Function() timing.Tb_EE_KF_PZB.Text))
        ' Typed and left with Tab, as a user does: a number beyond Integer's range is out of range too.
        MouseClick(timing.Tb_EE_KF_PZB, New Drawing.Point(70, 10))
        Retype("99999999999")
        Xdotool("key Tab")
        Reply("E0056")
        Assert.Equal("1200", Ui(Function() timing.Tb_EE_KF_PZB.Text))

        Ui(Sub() Program.Program.ProjectChanged = False)
        Ui(Sub() timing.Tb_EE_KF_PZB.Text = "2500")
        Raise(timing.Tb_EE_KF_PZB, "OnLeave", EventArgs.Empty)
        WaitUntil(Function() Program.Program.Configuration.EE_KF_PZB = 250)
        Assert.True(Ui(Function() Program.Program.ProjectChanged))
    End Sub
End Class
