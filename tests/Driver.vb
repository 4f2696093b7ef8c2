Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program once, the way its start does (My.Application on a thread of its own), and works
''' its windows from the test thread as a user would: every call into the forms runs on the program's
''' thread, and modal dialogs are answered by finding them open and pressing their buttons.
''' </summary>
Public Class ProgramFixture
    Public Shared PinDialogAtStart As Boolean

    Public Sub New()
        Dim ui As New Thread(Sub() Telephone_System_Manager.My.MyApplication.Main(New String() {}))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        Dim project As Form_Project = Driver.WaitForm(Of Form_Project)(60)
        Driver.Click(project.Button_NewProject)
        Dim pin As Form_Pin = Driver.WaitForm(Of Form_Pin)()
        PinDialogAtStart = True
        Driver.Ui(Sub() pin.TextBox_Pin.Text = "1234")
        Driver.Click(pin.Button_Ok)
        Driver.WaitUntil(Function() Device.device.Connected = Device.device.State.connected)
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

Public Module Driver
    Public ReadOnly Property Main As Form_Main
        Get
            Return Application.OpenForms.OfType(Of Form_Main)().First()
        End Get
    End Property

    Public Sub Ui(ByVal action As Action)
        Main.Invoke(action)
    End Sub

    Public Function Ui(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Main.Invoke(f), T)
    End Function

    ''' <summary>Starts an action that opens a modal dialog and returns at once.</summary>
    Public Sub Begin(ByVal action As Action)
        Main.BeginInvoke(action)
    End Sub

    Public Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        While Not (Application.OpenForms.OfType(Of Form_Main)().Any() AndAlso Ui(condition))
            If Date.Now > limit Then Throw New TimeoutException("condition not reached")
            Thread.Sleep(50)
        End While
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Ui(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible))
    End Function

    Public Function WaitForm(Of T As Form)(Optional ByVal seconds As Integer = 30) As T
        Dim form As T = Nothing
        WaitUntil(Function()
                      form = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                      Return form IsNot Nothing
                  End Function, seconds)
        Return form
    End Function

    Public Sub Click(ByVal button As Button)
        Begin(Sub() button.PerformClick())
        Thread.Sleep(100)
    End Sub

    ''' <summary>
    ''' Waits for the program's message box with this code as its title, presses the button of the
    ''' given answer and returns the message.
    ''' </summary>
    Public Function Reply(ByVal code As String, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal seconds As Integer = 30) As String
        Dim box As Form_Messagebox = Nothing
        WaitUntil(Function()
                      box = Application.OpenForms.OfType(Of Form_Messagebox)().FirstOrDefault(Function(f) f.Visible AndAlso (code Is Nothing OrElse f.UserControl_Menu_Einstellungen1.Title = code))
                      Return box IsNot Nothing
                  End Function, seconds)
        Dim text As String = Ui(Function() box.Label_Message.Text)
        Click(Ui(Function() box.Controls.Find("Button_" & If(answer = DialogResult.OK, "Ok", answer.ToString), True).OfType(Of Button)().First()))
        WaitUntil(Function() Not box.Visible)
        Return text
    End Function

    ''' <summary>Types a path into Mono's open or save file dialog and confirms it, or cancels it.</summary>
    Public Sub AnswerFileDialog(ByVal path As String)
        Dim dialogForm As Form = Nothing
        WaitUntil(Function()
                      dialogForm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "DialogForm")
                      Return dialogForm IsNot Nothing
                  End Function)
        Dim owner As Object = dialogForm.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogForm)
        Dim field As Func(Of String, Object) = Function(name) GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner)
        If path Is Nothing Then
            Click(CType(field("cancelButton"), Button))
        Else
            Ui(Sub() CType(field("fileNameComboBox"), ComboBox).Text = path)
            Click(CType(field("openSaveButton"), Button))
        End If
        WaitUntil(Function() Not dialogForm.Visible)
    End Sub

    ''' <summary>Raises a grid cell click as the mouse does.</summary>
    Public Sub ClickCell(ByVal grid As DataGridView, ByVal column As String, ByVal row As Integer)
        Dim onCellClick As MethodInfo = GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Begin(Sub() onCellClick.Invoke(grid, New Object() {New DataGridViewCellEventArgs(grid.Columns(column).Index, row)}))
        Thread.Sleep(100)
    End Sub

    ''' <summary>Runs xdotool on the tests' X display: the mouse and keyboard of a user.</summary>
    Public Sub Xdotool(ByVal args As String)
        Using p As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdotool", args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Thread.Sleep(150)
    End Sub

    ''' <summary>Clicks a control with the mouse at a point of its own.</summary>
    Public Sub MouseClick(ByVal target As Control, ByVal point As Drawing.Point)
        Dim screen As Drawing.Point = Ui(Function() target.PointToScreen(point))
        Xdotool("mousemove " & screen.X & " " & screen.Y)
        Xdotool("click 1")
    End Sub

    ''' <summary>Selects all text of the focused text box and types the new text over it.</summary>
    Public Sub Retype(ByVal text As String)
        Xdotool("key ctrl+a")
        Xdotool("type " & text)
    End Sub

    ''' <summary>
    ''' Clicks a grid's text cell with the mouse, which makes it current and lets the program begin the
    ''' edit (no message may come of the click), selects its text, types the new text and presses the
    ''' key, then waits until the edit of that cell has ended or a message shows.
    ''' </summary>
    Public Sub EditCell(ByVal grid As DataGridView, ByVal column As String, ByVal row As Integer, ByVal text As String, Optional ByVal key As String = "Return")
        Dim cell As Drawing.Rectangle = Ui(Function() grid.GetCellDisplayRectangle(grid.Columns(column).Index, row, True))
        MouseClick(grid, New Drawing.Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2))
        Dim editing As Func(Of Boolean) = Function() grid.IsCurrentCellInEditMode AndAlso grid.CurrentCell.RowIndex = row AndAlso grid.CurrentCell.OwningColumn.Name = column
        WaitUntil(Function() editing() OrElse OpenForm(Of Form_Messagebox)() IsNot Nothing)
        Assert.Null(OpenForm(Of Form_Messagebox)())
        Retype(text)
        WaitUntil(Function() grid.EditingControl.Text = text)
        Xdotool("key " & key)
        WaitUntil(Function() Not editing() OrElse OpenForm(Of Form_Messagebox)() IsNot Nothing)
    End Sub

    Public ReadOnly Property Participants As UserControl_AssignParticipants
        Get
            Return Ui(Function() CType(Main.ButtonAssignParticipants.Tag, UserControl_AssignParticipants))
        End Get
    End Property

    Public ReadOnly Property Switching As UserControl_SwitchingCommands
        Get
            Return Ui(Function() CType(Main.ButtonSwitchingCommands.Tag, UserControl_SwitchingCommands))
        End Get
    End Property

    ''' <summary>
    ''' Leaves the program connected with the adapter attached, its factory PIN and file versions, and a
    ''' new, unchanged project.
    ''' </summary>
    Public Sub Reset()
        Ui(Sub()
               TelephoneAdapter.SetFileVersionsToProgram()
               TelephoneAdapter.ChangedOnAdapter.Clear()
               TelephoneAdapter.Garbles = False
               TelephoneAdapter.Stalls = False
           End Sub)
        If Not TelephoneAdapter.Attached OrElse Not TelephoneAdapter.InSetup OrElse TelephoneAdapter.BootloaderMode OrElse TelephoneAdapter.Pin <> TelephoneAdapter.FactoryPin OrElse Device.device.Connected <> Device.device.State.connected Then
            If TelephoneAdapter.Attached Then
                Unplug()
            End If
            TelephoneAdapter.BootloaderMode = False
            TelephoneAdapter.Pin = TelephoneAdapter.FactoryPin
            Ui(Sub() Program.Program.PIN = TelephoneAdapter.FactoryPin)
            TelephoneAdapter.Attach()
            WaitUntil(Function() Device.device.Connected = Device.device.State.connected)
        End If
        ' The focus leaves the tables, as a click on New takes it, which ends an edit still open there.
        Ui(Sub() Main.ButtonNew.Focus())
        Ui(Sub() Program.Program.ProjectChanged = False)
        Ui(Sub() Program.Program.ProjectNew())
        Ui(Sub() Main.ButtonAssignParticipants.PerformClick())
    End Sub

    ''' <summary>Transfer from the toolbar with all three parts checked, answered up to its closing message.</summary>
    Public Function TransferAll() As String
        Begin(Sub() Main.ButtonTransfer.PerformClick())
        Dim transfer As Form_TransferData = WaitForm(Of Form_TransferData)()
        Ui(Sub() transfer.CheckBoxSettings.Checked = True)
        Click(transfer.Button_Ok)
        Return Reply(Nothing)
    End Function

    ''' <summary>Pulls the adapter out and waits until the program has noticed.</summary>
    Public Sub Unplug()
        TelephoneAdapter.Detach()
        WaitUntil(Function() Device.device.Connected = Device.device.State.disconnected)
    End Sub

    ''' <summary>Fills the project through the main window: participants, a switching command, a timing.</summary>
    Public Sub FillProject()
        Ui(Sub()
               Main.ButtonAssignParticipants.PerformClick()
               Main.ButtonSuitesPlus.PerformClick()
               Main.ButtonSuitesPlus.PerformClick()
           End Sub)
        EditCell(Participants.DataGridView1, "Column_DialNumber", 0, "201", "Tab")
        EditCell(Participants.DataGridView1, "Column_DialNumber", 1, "30#", "Tab")
        EditCell(Participants.DataGridView1, "Column_Name", 0, "Reception")
        Ui(Sub()
               Main.ButtonSwitchingCommands.PerformClick()
               Main.ButtonSuitesPlus.PerformClick()
           End Sub)
        EditCell(Switching.DataGridView1, "Column_Description", 0, "Door", "Right")
        EditCell(Switching.DataGridView1, "Column_Parameter", 0, "42", "Right")
        Ui(Sub()
               Dim config As SettingNamespace.SettingModule.Struct = Program.Program.Configuration
               config.EE_KF_PZB = 120
               Program.Program.Configuration = config
               Main.ButtonAssignParticipants.PerformClick()
           End Sub)
    End Sub
End Module

Public Module Events
    ''' <summary>Raises a control's event through its protected On... method, as Windows Forms does.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        Dim m As Reflection.MethodInfo = target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Begin(Sub() m.Invoke(target, New Object() {e}))
        Threading.Thread.Sleep(100)
    End Sub

    Public Sub TypeAndEnter(ByVal box As TextBox, ByVal text As String)
        Ui(Sub() box.Text = text)
        Raise(box, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub
End Module
