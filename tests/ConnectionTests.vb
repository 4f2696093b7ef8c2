Imports Telephone_System_Manager.My.Resources

<Collection("Program")>
Public Class ConnectionTests
    <Fact>
    Public Sub Logon_WithFactoryPin_ConnectsAndShowsTheAdapterVersions()
        Reset()
        Assert.True(ProgramFixture.PinDialogAtStart)
        Assert.Equal(Resource_Language.Usb_Init_connected, Ui(Function() Main.LabelConnectionState.Text))
        Assert.True(Ui(Function() Main.ButtonTransfer.Enabled AndAlso Main.ButtonGet.Enabled))
        Dim version As Device.device.Struct = Ui(Function() Program.Program.DeviceVersion)
        Assert.Equal(TelephoneAdapter.Versions, New Byte() {version.sw_version, version.sw_subversion, version.hw_version, version.hw_subversion, version.bootloader_version, version.bootloader_subversion})

        Ui(Sub() Main.InfoToolStripMenuItem.PerformClick())
        Dim info As Form_Willkommen = WaitForm(Of Form_Willkommen)()
        ' Versions holds software 1 and 5 and hardware 2 and 1, which the info form is expected to
        ' show as 1.05 and 2.01.
        Assert.EndsWith("= 1.05", Ui(Function() info.LabelDeviceVersionSW.Text))
        Assert.EndsWith("= 2.01", Ui(Function() info.LabelDeviceVersionHW.Text))
        Assert.True(Ui(Function() info.ButtonClose.Visible AndAlso info.Panel2.Visible))
        Click(info.ButtonClose)
        WaitUntil(Function() info.IsDisposed OrElse Not info.Visible)
    End Sub

    <Fact>
    Public Sub Logon_WithWrongPin_ShowsE2109AndCancelLeavesDisconnected()
        Reset()
        Unplug()
        TelephoneAdapter.Pin = 4321
        TelephoneAdapter.Attach()
        Assert.Equal(String.Format(Resource_Language.Receive_Error_Transfererror, Resource_Language.Receive_Error_pin_invalid), Reply("E2109"))
        Dim pin As Form_Pin = WaitForm(Of Form_Pin)()
        ' 1111 differs from 4321 too, so the second check also fails and the PIN form stays open.
        Ui(Sub() pin.TextBox_Pin.Text = "1111")
        Click(pin.Button_Ok)
        Reply("E2109")
        Assert.True(Ui(Function() pin.Visible))
        Click(pin.Button_Cancel)
        WaitUntil(Function() Device.device.Connected = Device.device.State.disconnected)
        Assert.Equal(Resource_Language.Usb_Init_not_connected, Ui(Function() Main.LabelConnectionState.Text))
        Assert.False(Ui(Function() Main.ButtonTransfer.Enabled))
    End Sub

    <Fact>
    Public Sub Detach_Disconnects_TransferShowsE0009_AttachConnectsAgain()
        Reset()
        Unplug()
        Assert.Equal(Resource_Language.Usb_Init_not_connected, Ui(Function() Main.LabelConnectionState.Text))
        Assert.False(Ui(Function() Main.ButtonTransfer.Enabled OrElse Main.ButtonGet.Enabled))
        ' The disabled button cannot be pressed; its handler still guards the transfer.
        Dim transfer As Reflection.MethodInfo = GetType(Form_Main).GetMethod("ToolStripMenuItemTransfer_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Begin(Sub() transfer.Invoke(Main, New Object() {Main.ButtonTransfer, EventArgs.Empty}))
        Reply("E0009")
        TelephoneAdapter.Attach()
        WaitUntil(Function() Device.device.Connected = Device.device.State.connected)
        ' Detach clears InSetup, so seeing it set again shows the program sent ENTER_SETUP after
        ' reconnecting.
        Assert.True(TelephoneAdapter.InSetup)
        Assert.Equal(Resource_Language.Usb_Init_connected, Ui(Function() Main.LabelConnectionState.Text))
    End Sub

    <Fact>
    Public Sub Closing_WhileConnected_SendsLeaveSetup()
        Reset()
        Assert.True(TelephoneAdapter.InSetup)
        Dim onFormClosing As Reflection.MethodInfo = GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Ui(Sub() onFormClosing.Invoke(Main, New Object() {New FormClosingEventArgs(CloseReason.UserClosing, True)}))
        Assert.False(TelephoneAdapter.InSetup)
    End Sub
End Class
