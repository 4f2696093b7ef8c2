' Runs the application's main window: a custom title bar that drags, maximizes and resizes the
' form, a row of page buttons that swap their page control into PanelContent, row-count boxes for
' participants and switching commands, and menu commands for project files, device transfer,
' firmware, help and language. Each page button's Tag holds its page control, and PanelContent.Tag
' holds the selected button, so later handlers rely on Register having run once, which Load
' ensures. USB arrival and removal reach USB_Event both through WndProc and through the
' application-wide message filter, which updates the device path and state. The same filter lets a
' left click anywhere commit a typed row count.
Imports System.Configuration
Imports System.Runtime.InteropServices
Imports Telephone_System_Manager.My.Resources

Partial Public Class Form_Main
    Implements IMessageFilter

#Region "Declarations Move Form"

    ''' <summary>
    ''' Mouse position inside the pressed control at button-down, shared by the title-bar drag and
    ''' the resize grip handlers.
    ''' </summary>
    Private _CurrentPosition As New Point()
    ''' <summary>
    ''' Button held since the last press on a drag or resize control; None stops any move, so up and
    ''' leave both reset it.
    ''' </summary>
    Private _MouseButton As Windows.Forms.MouseButtons = System.Windows.Forms.MouseButtons.None

    Public GoToLeft As Object = 1
    Public GoToRight As Object = 1

    ''' <summary>
    ''' Starts a drag from any title-bar element by remembering the button and where inside that
    ''' element it was pressed.
    ''' </summary>
    Private Sub OnMouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseDown, LabelTitle.MouseDown, PanelIcon.MouseDown, PanelWindowIcons.MouseDown
        _MouseButton = e.Button
        _CurrentPosition.X = e.X
        _CurrentPosition.Y = e.Y
    End Sub

    ''' <summary>
    ''' The event coordinates are relative to the element, which moves with the form, so the
    ''' difference is the mouse travel since the press. Pressing at X=10 and moving to X=15 gives
    ''' Left -= (10 - 15), moving the form 5 pixels right. Only a left-button drag moves the form.
    ''' </summary>
    Private Sub OnMouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseMove, LabelTitle.MouseMove, PanelIcon.MouseMove, PanelWindowIcons.MouseMove
        Select Case _MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                Left -= (_CurrentPosition.X - e.X)
                Top -= (_CurrentPosition.Y - e.Y)
            Case System.Windows.Forms.MouseButtons.None
            Case Else
        End Select
    End Sub

    Private Sub OnMouseUp(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTitle.MouseUp, LabelTitle.MouseUp, PanelIcon.MouseUp, PanelWindowIcons.MouseUp
        _MouseButton = System.Windows.Forms.MouseButtons.None
    End Sub

    ''' <summary>
    ''' Leaving the element ends the drag, so a fast mouse that escapes the title bar does not keep
    ''' moving the form on later moves.
    ''' </summary>
    Private Sub OnMouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles PanelTitle.MouseLeave, LabelTitle.MouseLeave, PanelIcon.MouseLeave, PanelWindowIcons.MouseLeave
        _MouseButton = System.Windows.Forms.MouseButtons.None
    End Sub

    ''' <summary>
    ''' Caps the maximized size at the working area of the screen the form is now on, which excludes
    ''' the taskbar. Updating on every move keeps the cap right after the form is dragged to another
    ''' monitor.
    ''' </summary>
    Private Sub Form_Main_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        MaximumSize = Screen.FromControl(Me).WorkingArea.Size

    End Sub

    ''' <summary>
    ''' Toggles between maximized and normal, then asks both grid pages to refit their columns to
    ''' the new size. The TypeOf checks guard the late-bound ColumnResize calls against a Tag
    ''' holding another type.
    ''' </summary>
    Private Sub ButtonWindowFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWindowFull.Click
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If
        If WindowState = FormWindowState.Normal Or WindowState = FormWindowState.Maximized Then
            If TypeOf ButtonSwitchingCommands.Tag Is UserControl_SwitchingCommands Then ButtonSwitchingCommands.Tag.ColumnResize()
            If TypeOf ButtonAssignParticipants.Tag Is UserControl_AssignParticipants Then ButtonAssignParticipants.Tag.ColumnResize()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the title area behaves like the maximize button, so both paths share one
    ''' toggle.
    ''' </summary>
    Private Sub PanelWindowIcons_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelWindowIcons.DoubleClick
        ButtonWindowFull.PerformClick()
    End Sub

    Private Sub LabelTitle_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelTitle.DoubleClick
        ButtonWindowFull.PerformClick()
    End Sub

    ''' <summary>
    ''' Same press tracking as the title bar, but the stored offset drives size instead of position.
    ''' </summary>
    Private Sub ButtonResizeOnMouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonResize.MouseDown
        _MouseButton = e.Button
        _CurrentPosition.X = e.X
        _CurrentPosition.Y = e.Y
    End Sub

    ''' <summary>
    ''' Growth equals mouse travel since the press: pressing at Y=8 and moving to Y=20 adds 12 to
    ''' Height. MaximumSize, set on move, still bounds the result.
    ''' </summary>
    Private Sub ButtonResizeOnMouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonResize.MouseMove
        Select Case _MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                Width -= (_CurrentPosition.X - e.X)
                Height -= (_CurrentPosition.Y - e.Y)
            Case System.Windows.Forms.MouseButtons.None
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Columns are refit once when the resize ends, not on every mouse move.
    ''' </summary>
    Private Sub ButtonResizeOnMouseUp(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonResize.MouseUp
        If WindowState = FormWindowState.Normal Or WindowState = FormWindowState.Maximized Then
            If TypeOf ButtonSwitchingCommands.Tag Is UserControl_SwitchingCommands Then ButtonSwitchingCommands.Tag.ColumnResize()
            If TypeOf ButtonAssignParticipants.Tag Is UserControl_AssignParticipants Then ButtonAssignParticipants.Tag.ColumnResize()
        End If
        _MouseButton = System.Windows.Forms.MouseButtons.None
    End Sub

    Private Sub ButtonResizeOnMouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles ButtonResize.MouseLeave
        _MouseButton = System.Windows.Forms.MouseButtons.None
    End Sub

    ''' <summary>
    ''' Shared by the close button and the Exit menu item. The warning is skipped when
    ''' Program.ProjectSendToUSB is set; otherwise a No answer keeps the form open. AndAlso means
    ''' ProjectNew only runs after a non-No answer, and a Cancel from it also stops the close.
    ''' </summary>
    Private Sub Close_Form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWindowClose.Click, ExitToolStripMenuItem.Click
        Dim result As DialogResult = DialogResult.Yes
        If Not Program.ProjectSendToUSB Then
            result = Program.MsgBox(MessageBoxButtons.YesNo, Resource_Language.Form_Main_CloseForm_Warning_Msg, "I0006")
        End If
        If result <> DialogResult.No AndAlso Program.ProjectNew() <> DialogResult.Cancel Then
            Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Startup project dialog, created and disposed in Form_Main_Shown.
    ''' </summary>
    Private form_project As Form_Project

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Text = Windows.Forms.Application.ProductName


        ' Each page button carries its page control in Tag. Register adds that control to
        ' PanelContent, and translate, ColumnResize and the print handlers reach the pages through
        ' these Tags.
        ButtonGeneralSettings.Tag = New UserControl_Settings()
        ButtonAssignParticipants.Tag = New UserControl_AssignParticipants()
        ButtonSwitchingCommands.Tag = New UserControl_SwitchingCommands()
        ' Registers this form as an application-wide message filter, so PreFilterMessage sees
        ' queued messages, such as clicks on any child control, before they are dispatched.
        Windows.Forms.Application.AddMessageFilter(Me)

    End Sub

    Private Sub ButtonWindowTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWindowTask.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' PanelContent.Tag holds the page button last chosen in Register, so the minus button removes
    ''' a row from whichever list is on screen. It does nothing on the settings page.
    ''' </summary>
    Private Sub ButtonSuitesMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSuitesMinus.Click
        If PanelContent.Tag.Equals(ButtonAssignParticipants) Then
            Participant.Remove()
        ElseIf PanelContent.Tag.Equals(ButtonSwitchingCommands) Then
            SwitchingCommand.Remove()
        End If
    End Sub

    ''' <summary>
    ''' Adds one empty row to the visible list, but only while the count shown in the matching text
    ''' box is below its limit: 200 participants or 10 switching commands. At the limit it shows the
    ''' warning instead.
    ''' </summary>
    Private Sub ButtonSuitesPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSuitesPlus.Click
        If PanelContent.Tag.Equals(ButtonAssignParticipants) Then
            If CInt(TextBoxCountParticipants.Text) < 200 Then
                Dim [structure] As New Participant.Struct("")
                Participant.Add([structure])
            Else
                Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Form_Main_ButtonSuitesPlus_Click_max200Participants, "W0007")
            End If
        ElseIf PanelContent.Tag.Equals(ButtonSwitchingCommands) Then
            If CInt(TextBoxCountSwitchingCommands.Text) < 10 Then
                Dim [structure] As New SwitchingCommand.Struct("")
                SwitchingCommand.Add([structure])
            Else
                Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Form_Main_ButtonSuitesPlus_Click_max10SwitchingCommands, "W0008")
            End If
        End If
    End Sub

    Private Sub Form_Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If device.Connected = device.State.connected Then
        End If
    End Sub

    ''' <summary>
    ''' While a device is connected, sends LEAVE_SETUP before the form goes away.
    ''' </summary>
    Private Sub Form_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If device.Connected = device.State.connected Then
            Dim Info As Boolean = True
            Telegram.Send.LEAVE_SETUP(Info)
        End If
    End Sub

    ''' <summary>
    ''' Fixes the UI culture before the first page is shown. On the first run it maps the first two
    ''' letters of the system culture to a supported culture, for example fr-CA to fr-FR, with en-GB
    ''' for any unlisted language such as pt-BR. It stores that culture and sets FirstTime to no, so
    ''' later starts read the stored Language setting instead.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim lang As String = ""
        Dim culture As String = ""

        ' Mid is 1-based, so this takes the first two characters of a name such as de-AT, giving
        ' de.
        lang = Mid(System.Globalization.CultureInfo.CurrentCulture.Name, 1, 2)
        If ConfigurationManager.AppSettings("FirstTime") = "yes" Then
            If lang = "de" Then
                culture = "de-DE"
            ElseIf lang = "da" Then
                culture = "da-DK"
            ElseIf lang = "el" Then
                culture = "el-GR"
            ElseIf lang = "es" Then
                culture = "es-ES"
            ElseIf lang = "fi" Then
                culture = "fi-FI"
            ElseIf lang = "fr" Then
                culture = "fr-FR"
            ElseIf lang = "it" Then
                culture = "it-IT"
            ElseIf lang = "nl" Then
                culture = "nl-NL"
            ElseIf lang = "nn" Then
                culture = "nn-NO"
            ElseIf lang = "ru" Then
                culture = "ru-RU"
            ElseIf lang = "sv" Then
                culture = "sv-SE"
            ElseIf lang = "tr" Then
                culture = "tr-TR"
            ElseIf lang = "en" Then
                culture = "en-GB"
            Else
                culture = "en-GB"
            End If
            ' Both settings are written before Program.culture is set, so the next start takes the
            ' Else branch and reuses this choice.
            AppConfigFileSettings.UpdateAppSettings("FirstTime", "no")
            AppConfigFileSettings.UpdateAppSettings("Language", culture)
            Program.culture = culture
        Else
            Program.culture = ConfigurationManager.AppSettings("Language")
        End If

        ' Program.MainForm is set before the first page click, so code reached from Register can
        ' already use it.
        Program.MainForm = Me

        Activate()
        ' Clicking the participants button runs Register, which fills PanelContent and sets
        ' PanelContent.Tag. The plus, minus and count handlers depend on that Tag.
        ButtonAssignParticipants.PerformClick()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each menu button's Tag holds its drop-down menu, shown directly below the button by
    ''' offsetting it by the button height. The call is late-bound.
    ''' </summary>
    Private Sub ButtonMenuXYZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMenu.Click, ButtonMenuService.Click, ButtonMenuHelp.Click
        sender.tag.Show(sender, 0, sender.Height)
    End Sub

    Private Sub ToolStripMenuItemSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Program.ProjectSaveAs()
    End Sub

    Private Sub ProgramFileSave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, ButtonSave.Click
        Program.ProjektSave()
    End Sub

    Private Sub ProgramFileNew(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, ButtonNew.Click
        Program.ProjectNew()

    End Sub

    Private Sub FlowLayoutPanelTable_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs)

    End Sub

    Private Sub FlowLayoutPanelTable_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs)

    End Sub

    ''' <summary>
    ''' Open, save, save-as and new all delegate to Program, which owns the project data and its
    ''' dialogs.
    ''' </summary>
    Private Sub ProgramFileOpen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, ButtonOpen.Click
        Program.ProjectOpen()

    End Sub

    ''' <summary>
    ''' Writes the project to the device only while it is connected. The form is refreshed
    ''' afterwards to show any data the transfer changed.
    ''' </summary>
    Private Sub ToolStripMenuItemTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferToolStripMenuItem.Click, ButtonTransfer.Click
        If device.Connected = device.State.connected Then
            Dim form As New Form_TransferData(Form_TransferData.process_enum.write)
            form.ShowDialog()
            form.Dispose()
            Refresh()
        Else
            Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Usb_Init_not_connected, "E0009")
        End If

    End Sub

    ''' <summary>
    ''' Program.ProjectSynching is true only while the read dialog is open, marking the project load
    ''' as coming from the device. Refresh runs on both branches.
    ''' </summary>
    Private Sub ToolStripMenuItemGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetToolStripMenuItem.Click, ButtonGet.Click


        If device.Connected = device.State.connected Then
            Program.ProjectSynching = True

            Dim form As New Form_TransferData(Form_TransferData.process_enum.read)
            form.ShowDialog()
            form.Dispose()

            Program.ProjectSynching = False
        Else
            Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Usb_Init_not_connected, "E0010")
        End If
        Refresh()
    End Sub

    Private Sub ToolStripMenuItemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click

        Form_Willkommen.Show()
    End Sub

    ''' <summary>
    ''' Firmware update is offered only with a connected device, like every other device command
    ''' here.
    ''' </summary>
    Private Sub ToolStripMenuItemFirmwareUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirmwareUpdateToolStripMenuItem.Click
        If device.Connected = device.State.connected Then

            Dim form_firmware As New Form_FirmwareUpdate()
            form_firmware.ShowDialog()
            form_firmware.Dispose()

        Else
            Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Usb_Init_not_connected, "E0011")
        End If

        Refresh()
    End Sub

    ''' <summary>
    ''' Opens the help PDF for the current UI culture, for example Help\de-DE.pdf under the startup
    ''' folder, with the viewer the system associates with the file. Any failure, such as a missing
    ''' file, shows message E0012 instead of throwing.
    ''' </summary>
    Private Sub ToolStripMenuItemHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Try
            Dim PDFViewer As New Process
            PDFViewer.StartInfo.FileName = Application.StartupPath & "\Help\" & Application.CurrentCulture.ToString & ".pdf"
            PDFViewer.Start()
        Catch ex As Exception
            Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Form_Main_ToolStripMenuItemHelp_Click_Error_MessageText, "E0012")
        End Try
    End Sub

    ''' <summary>
    ''' Each context menu's Tag holds the button that opened it. The button is highlighted with the
    ''' dark bar image while the menu is open, and its normal bar image comes back when the menu
    ''' closes.
    ''' </summary>
    Private Sub ContextMenuStrip_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStripHelp.VisibleChanged, ContextMenuStripStation.VisibleChanged, ContextMenuStripService.VisibleChanged
        If sender.Visible = True Then
            sender.tag.BackColor = Color.Yellow
            sender.tag.backgroundimage = My.Resources.Images.bar2_dark
        Else
            sender.tag.backgroundimage = My.Resources.Images.bar2
        End If
    End Sub

    ''' <summary>
    ''' Runs a factory reset on the connected device. Only after the reset dialog returns OK does it
    ''' offer to read everything back. A Yes answer starts a new project, and a Cancel from
    ''' ProjectNew skips the read. The read runs with readdirect set, inside the same
    ''' ProjectSynching bracket as the Get command.
    ''' </summary>
    Private Sub FactoryResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FactoryResetToolStripMenuItem.Click
        Dim result As DialogResult
        If device.Connected = device.State.connected Then
            Dim form As New Form_TransferData(Form_TransferData.process_enum.factoryreset)
            result = form.ShowDialog()
            form.Dispose()
            If result = DialogResult.OK Then
                Dim form_mb As New Form_Messagebox(Resource_Language.Form_Messagebox_factoryReset_readall, MessageBoxButtons.YesNo)
                Dim result_mb As DialogResult = form_mb.ShowDialog()
                form_mb.Dispose()
                If result_mb = DialogResult.Yes Then
                    If Program.ProjectNew() <> DialogResult.Cancel Then
                        Program.ProjectSynching = True
                        Dim form_td As New Form_TransferData(Form_TransferData.process_enum.read)
                        form_td.readdirect = True
                        form_td.ShowDialog()
                        form_td.Dispose()
                        Program.ProjectSynching = False
                    End If
                End If
            End If
        Else
            Program.MsgBox(MessageBoxButtons.OK, Resource_Language.Usb_Init_not_connected, "E0063")
        End If

        Refresh()

    End Sub

    ''' <summary>
    ''' Switches the visible page. The previously selected button reverts to the dark bar image and
    ''' the chosen one gets the light image. The chosen button's page control replaces
    ''' PanelContent's contents. Finally only the count box, row label and print button belonging to
    ''' that page are shown.
    ''' </summary>
    Private Sub Register(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ButtonAssignParticipants.Click, _
        ButtonGeneralSettings.Click, _
        ButtonSwitchingCommands.Click


        ' PanelContent.Tag is Nothing on the very first call from Load, so there is no previous
        ' button to restyle.
        If Not PanelContent.Tag Is Nothing Then
            PanelContent.Tag.BackgroundImage = My.Resources.Images.bar2_dark
            PanelContent.Tag.BackgroundImageMouseUp = My.Resources.Images.bar2_dark
        End If
        sender.BackgroundImage = My.Resources.Images.bar2
        sender.BackgroundImageMouseUp = My.Resources.Images.bar2
        PanelContent.Tag = sender
        PanelContent.Controls.Clear()
        PanelContent.Controls.Add(sender.tag)
        ' Everything is first reset to the shared defaults, then the branch for the chosen page
        ' turns its own controls back on.
        ButtonSuitesPlus.Visible = True
        ButtonSuitesMinus.Visible = True
        TextBoxCountParticipants.Visible = False
        TextBoxCountSwitchingCommands.Visible = False
        LabelRowsSwitching.Visible = False
        LabelRowsParticipant.Visible = False
        ButtonPrintParticipant.Visible = False
        ButtonPrintSwitching.Visible = False
        ButtonPrintSettings.Visible = False
        If sender.Equals(ButtonAssignParticipants) Then
            TextBoxCountParticipants.Visible = True
            LabelRowsParticipant.Visible = True
            ButtonPrintParticipant.Visible = True
            ToolTip1.SetToolTip(ButtonSuitesMinus, Resource_Language.Form_Main_ButtonSuitesMinus_SetToolTip_Text)
            ToolTip1.SetToolTip(ButtonSuitesPlus, Resource_Language.Form_Main_ButtonSuitesPlus_SetToolTip_Text)
        ElseIf sender.Equals(ButtonSwitchingCommands) Then
            TextBoxCountSwitchingCommands.Visible = True
            LabelRowsSwitching.Visible = True
            ButtonPrintSwitching.Visible = True
            ToolTip1.SetToolTip(ButtonSuitesMinus, Resource_Language.Form_Main_ButtonSuitesMinus_Switching_SetToolTip_Text)
            ToolTip1.SetToolTip(ButtonSuitesPlus, Resource_Language.Form_Main_ButtonSuitesPlus_Switching_SetToolTip_Text)
        ElseIf sender.Equals(ButtonGeneralSettings) Then
            ButtonSuitesPlus.Visible = False
            ButtonSuitesMinus.Visible = False
            TextBoxCountParticipants.Visible = False
            LabelRowsSwitching.Visible = False
            LabelRowsSwitching.Visible = False
            ButtonPrintSettings.Visible = True
        End If
        ' Every page control is refit here through a late-bound call, so each control stored in a
        ' page button's Tag must expose ColumnResize.
        sender.Tag.ColumnResize()


    End Sub

    ''' <summary>
    ''' Enter or Tab applies the typed count without waiting for the box to lose focus.
    ''' </summary>
    Private Sub TextBoxSuites_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxCountParticipants.KeyUp
        If e.KeyValue = Keys.Enter Or e.KeyValue = Keys.Tab Then
            Me.TextBoxSuites_Action(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Grows or shrinks the participant list to the count typed in the box, one row at a time. Text
    ''' that does not parse as UInt16 leaves the target at 0. When check.Range rejects the text, a
    ''' target above 200 is clamped to 200 and any other target becomes 0. With 5 rows and a target
    ''' of 8, the loop adds rows for n = 5 to 7; with a target of 2, it removes three. The box is
    ''' then rewritten with the real list length.
    ''' </summary>
    Private Sub TextBoxSuites_Action(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCountParticipants.Leave
        Dim Count As Integer = Program.Participants.Length
        Dim Zahl As UInt16
        UInt16.TryParse(TextBoxCountParticipants.Text, Zahl)

        If check.Range(TextBoxCountParticipants.Text, 0, 200, Resource_Language.Form_Main_LabelRowsParticipant_Text) = False Then
            If Zahl > 200 Then
                Zahl = 200
            Else
                Zahl = 0
            End If
        End If

        If Zahl > Count Then
            For n As Short = Count To Zahl - 1
                Dim [structure] As New Participant.Struct("")
                Participant.Add([structure])
            Next
        ElseIf Zahl < Count Then
            For n As Short = Zahl To Count - 1
                Participant.Remove()
            Next
        End If
        ' Writing back the actual length replaces whatever was typed, so repeated calls from
        ' KeyUp, Leave and the click filter find the target already met and change nothing.
        TextBoxCountParticipants.Text = Program.Participants.Length
    End Sub

    Private Sub TextBoxCountSwitchingCommands_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxCountSwitchingCommands.KeyUp
        If e.KeyValue = Keys.Enter Or e.KeyValue = Keys.Tab Then
            Me.TextBoxSwitchingCommands_Action(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Same procedure as TextBoxSuites_Action, for switching commands with an upper bound of 10.
    ''' For example, typing 15 is clamped to 10 when check.Range rejects it.
    ''' </summary>
    Private Sub TextBoxSwitchingCommands_Action(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCountSwitchingCommands.Leave

        Dim Count As Integer = Program.SwitchingCommands.Length
        Dim Zahl As UInt16
        UInt16.TryParse(TextBoxCountSwitchingCommands.Text, Zahl)
        If check.Range(TextBoxCountSwitchingCommands.Text, 0, 10, Resource_Language.Form_Main_LabelRowsSwitching_Text) = False Then
            If Zahl > 10 Then
                Zahl = 10
            Else
                Zahl = 0
            End If
        End If
        If Zahl > Count Then
            For n As Short = Count To Zahl - 1
                Dim [structure] As New SwitchingCommand.Struct("")
                SwitchingCommand.Add([structure])
            Next
        ElseIf Zahl < Count Then
            For n As Short = Zahl To Count - 1
                SwitchingCommand.Remove()
            Next
        End If
        TextBoxCountSwitchingCommands.Text = Program.SwitchingCommands.Length
    End Sub

    ''' <summary>
    ''' Re-applies localized text to menus, labels, dialogs and tooltips from Resource_Language. It
    ''' then passes the call on to the settings form and to each page control, which must each
    ''' expose translate.
    ''' </summary>
    Public Sub translate()

        If Program.ProjectName = "" And Not Program.ProjectChanged Then
            Program.ProjectName = ""
        End If
        ToolTip1.SetToolTip(ButtonPrintParticipant, Resource_Language.Form_Main_ToolStripMenuItemPrintParticipant_Text)
        ToolTip1.SetToolTip(ButtonPrintSwitching, Resource_Language.Form_Main_ToolStripMenuItemPrintSwitching_Text)
        ToolTip1.SetToolTip(ButtonPrintSettings, Resource_Language.Form_Main_ToolStripMenuItemPrintSettings_Text)
        LanguageToolStripMenuItem.Text = Resource_Language.Form_Main_LanguageToolStripMenuItem_Text
        LabelLastChange.Text = Resource_Language.Form_Main_LabelLastChange_Text
        LabelRowsSwitching.Text = Resource_Language.Form_Main_LabelRowsSwitching_Text
        LabelRowsParticipant.Text = Resource_Language.Form_Main_LabelRowsParticipant_Text
        ButtonMenuService.Text = Resource_Language.Form_Main_ButtonService_Text
        ButtonTransfer.Text = Resource_Language.Form_Main_ButtonTransfer_Text
        ButtonGet.Text = Resource_Language.Form_Main_ButtonGet_Text
        ButtonGeneralSettings.Text = Resource_Language.Form_Main_ButtonGeneralSettings_Text
        ButtonSwitchingCommands.Text = Resource_Language.Form_Main_ButtonSwitchingCommands_Text
        ButtonAssignParticipants.Text = Resource_Language.Form_Main_ButtonAssignParticipants_Text
        ButtonMenuHelp.Text = Resource_Language.Form_Main_ButtonMenuHelp_Text
        ButtonMenu.Text = Resource_Language.Form_Main_ButtonMenu_Text
        SaveFileDialogConfig.Title = Resource_Language.Form_Main_SaveFileDialogConfig_Title
        OpenFileDialogConfig.Title = Resource_Language.Form_Main_OpenFileDialogConfig_Title
        OpenFileDialogFirmware.Title = Resource_Language.Form_Main_OpenFileDialogFirmware_Title
        NewToolStripMenuItem.Text = Resource_Language.Form_Main_NewToolStripMenuItem_Text
        OpenToolStripMenuItem.Text = Resource_Language.Form_Main_OpenToolStripMenuItem_Text
        SaveToolStripMenuItem.Text = Resource_Language.Form_Main_SaveToolStripMenuItem_Text
        SaveAsToolStripMenuItem.Text = Resource_Language.Form_Main_SaveAsToolStripMenuItem_Text
        TransferToolStripMenuItem.Text = Resource_Language.Form_Main_TransferToolStripMenuItem_Text
        GetToolStripMenuItem.Text = Resource_Language.Form_Main_GetToolStripMenuItem_Text
        ExitToolStripMenuItem.Text = Resource_Language.Form_Main_ExitToolStripMenuItem_Text
        InfoToolStripMenuItem.Text = Resource_Language.Form_Main_InfoToolStripMenuItem_Text
        HelpToolStripMenuItem.Text = Resource_Language.Form_Main_HelpToolStripMenuItem_Text
        FirmwareUpdateToolStripMenuItem.Text = Resource_Language.Form_Main_FirmwareUpdateToolStripMenuItem_Text
        SettingsToolStripMenuItem.Text = Resource_Language.Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text_1
        DirectCallToolStripMenuItem.Text = Resource_Language.Form_Main_DirectCallToolStripMenuItem_Text

        ' The connection label is chosen from the current device state each time the text is
        ' refreshed.
        If device.Connected = device.State.connected Then
            LabelConnectionState.Text = Resource_Language.Usb_Init_connected
        Else
            LabelConnectionState.Text = Resource_Language.Usb_Init_not_connected
        End If
        ToolTip1.SetToolTip(ButtonNew, Resource_Language.Form_Main_ButtonNew_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonGet, Resource_Language.Form_Main_ButtonGet_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonSave, Resource_Language.Form_Main_ButtonSave_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonTransfer, Resource_Language.Form_Main_ButtonTransfer_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonOpen, Resource_Language.Form_Main_ButtonOpen_SetToolTip_Text)

        Form_Einstellungen.translate()
        ToolTip1.SetToolTip(ButtonWindowClose, Resource_Language.Form_Main_ButtonWindowClose_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonWindowFull, Resource_Language.Form_Main_ButtonWindowFull_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonWindowTask, Resource_Language.Form_Main_ButtonWindowTask_SetToolTip_Text)
        ToolTip1.SetToolTip(ButtonResize, Resource_Language.Form_Main_ButtonResize_SetToolTip_Text)
        FactoryResetToolStripMenuItem.Text = Resource_Language.Form_Main_FactoryResetToolStripMenuItem_Text
        ToolStripMenuItemPrintParticipant.Text = Resource_Language.Form_Main_ToolStripMenuItemPrintParticipant_Text
        ToolStripMenuItemPrintSwitching.Text = Resource_Language.Form_Main_ToolStripMenuItemPrintSwitching_Text
        ToolStripMenuItemPrintSettings.Text = Resource_Language.Form_Main_ToolStripMenuItemPrintSettings_Text

        ButtonGeneralSettings.Tag.translate()
        ButtonSwitchingCommands.Tag.translate()
        ButtonAssignParticipants.Tag.translate()


    End Sub

    ''' <summary>
    ''' Opens the test-phone direct-call dialog modally and refreshes the form after it closes.
    ''' </summary>
    Private Sub DirectCallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectCallToolStripMenuItem.Click
        Dim form As New Form_DirectCall(Form_DirectCall.process_enum.testphone, "")
        form.ShowDialog()
        form.Dispose()
        Refresh()
    End Sub

#Region "TaskButtonLeiste wg. WindowResize einblenden (3)"
    ''' <summary>
    ''' Every message reaching the form is checked for USB device changes and count-box clicks
    ''' before normal processing continues.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        USB_Event(m)
        MyBase.WndProc(m)
    End Sub
#End Region

#Region "USB Handling"

    ''' <summary>
    ''' Common header of a device-change notification. Only dbch_devicetype is read, to decide how
    ''' to interpret the rest of the message.
    ''' </summary>
    Private Structure DEV_BROADCAST_HDR
        Dim dbch_size As Integer
        Dim dbch_devicetype As Integer
        Dim dbch_reserved As Integer
    End Structure

    Private Structure DEV_BROADCAST_VOLUME
        Dim dbcv_size As Integer
        Dim dbcv_devicetype As Integer
        Dim dbcv_reserved As Integer
        Dim dbcv_unitmask As Integer
        Dim dbcv_flags As Integer
    End Structure

    ''' <summary>
    ''' Fixed part of a device-interface notification. Its marshalled size, three Integers plus a
    ''' Guid, is the offset at which the device path text begins.
    ''' </summary>
    Private Structure DEV_BROADCAST_DEVICEINTERFACE_A
        Dim dbcc_size As Integer
        Dim dbcc_devicetype As Integer
        Dim dbcc_reserved As Integer
        Dim dbcc_classguid As System.Guid
    End Structure

#Region "USB Geraeteliste"
    ''' <summary>
    ''' Windows message and device-event codes, matched against Msg, WParam and the header's device
    ''' type in USB_Event.
    ''' </summary>
    Private Const WM_DEVICECHANGE As Integer = &H219
    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const DBT_DEVICEARRIVAL As Integer = &H8000
    Private Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    Private Const DBT_DEVTYP_OEM As Integer = 0
    Private Const DBT_DEVTYP_DEVNODE As Integer = 1
    Private Const DBT_DEVTYP_VOLUME As Integer = 2
    Private Const DBT_DEVTYP_PORT As Integer = 3
    Private Const DBT_DEVTYP_NET As Integer = 4
    Private Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Private Const DBT_DEVTYP_HANDLE As Integer = 6
#End Region

    ''' <summary>
    ''' Sees queued messages for every window of the application before dispatch. No return value is
    ''' set, so it returns False and never stops a message from reaching its target.
    ''' </summary>
    Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
        USB_Event(m)
    End Function

    ''' <summary>
    ''' On an interface arrival or removal, reads the device path from the notification and checks
    ''' whether it contains this product's VID_ and PID_ pair in uppercase hex. A match stores the
    ''' path and sets the state to connecting on arrival or to disconnected on removal. Other device
    ''' types and events are ignored.
    ''' </summary>
    Public Sub USB_Event(ByVal m As System.Windows.Forms.Message)
        Dim s As DEV_BROADCAST_HDR
        Dim pathname As String
        Select Case m.Msg
            Case WM_DEVICECHANGE
                Select Case m.WParam
                    Case DBT_DEVICEARRIVAL
                        ' The header is read first because only its device type shows whether the
                        ' buffer has the device-interface layout.
                        s = CType(Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_HDR)), DEV_BROADCAST_HDR)
                        Select Case s.dbch_devicetype
                            Case DBT_DEVTYP_OEM
                            Case DBT_DEVTYP_DEVNODE
                            Case DBT_DEVTYP_VOLUME
                            Case DBT_DEVTYP_PORT
                            Case DBT_DEVTYP_NET
                            Case DBT_DEVTYP_DEVICEINTERFACE
                                Dim pDevBroadcastDeviceInterface As IntPtr = m.LParam
                                ' The path string starts right after the fixed fields, so the
                                ' pointer is advanced by the structure's marshalled size.
                                Dim pDevice As IntPtr = New IntPtr(pDevBroadcastDeviceInterface.ToInt64 + Marshal.SizeOf(GetType(DEV_BROADCAST_DEVICEINTERFACE_A)))
                                'using System.Runtime.Interopservices.Marshal method to get names 
                                pathname = Marshal.PtrToStringUni(pDevice).ToUpper
                                ' The path is uppercased and the IDs are formatted with Hex, so
                                ' the substring match does not depend on letter case.
                                If pathname.Contains("VID_" & Hex(device.myVendorID).ToUpper & "&PID_" & Hex(device.myProductDisplayModulID).ToUpper) Then
                                    device.PathName = pathname
                                    device.Connected = device.State.connecting
                                End If
                            Case DBT_DEVTYP_HANDLE
                            Case Else
                        End Select
                    Case DBT_DEVICEREMOVECOMPLETE
                        s = CType(Marshal.PtrToStructure(m.LParam, GetType(DEV_BROADCAST_HDR)), DEV_BROADCAST_HDR)
                        Select Case s.dbch_devicetype
                            Case DBT_DEVTYP_OEM
                            Case DBT_DEVTYP_DEVNODE
                            Case DBT_DEVTYP_VOLUME
                            Case DBT_DEVTYP_PORT
                            Case DBT_DEVTYP_NET
                            Case DBT_DEVTYP_DEVICEINTERFACE
                                Dim pDevBroadcastDeviceInterface As IntPtr = m.LParam
                                Dim pDevice As IntPtr = New IntPtr(pDevBroadcastDeviceInterface.ToInt64 + Marshal.SizeOf(GetType(DEV_BROADCAST_DEVICEINTERFACE_A)))
                                'using System.Runtime.Interopservices.Marshal method to get names 
                                pathname = Marshal.PtrToStringUni(pDevice).ToUpper
                                ' Removal uses the same match as arrival, so only this product's
                                ' interface drops the state to disconnected.
                                If pathname.Contains("VID_" & Hex(device.myVendorID).ToUpper & "&PID_" & Hex(device.myProductDisplayModulID).ToUpper) Then
                                    device.PathName = pathname
                                    device.Connected = device.State.disconnected
                                End If
                            Case DBT_DEVTYP_HANDLE
                            Case Else
                        End Select
                    Case Else
                End Select
        End Select

        ' A left button press carries MK_LBUTTON (1) in WParam when only that button is down. A left
        ' click while a count box has focus therefore applies the typed count. Other messages, such
        ' as a mouse move with the button held or a typed Ctrl+A, leave the typed count alone.
        Dim charCode As Keys = If(m.Msg = WM_LBUTTONDOWN, m.WParam.ToInt32() And &HFFFF, Keys.None)
        ' The click handling runs before the click reaches its target, since the filter and
        ' WndProc see the message first.
        Select Case charCode
            Case Keys.LButton
                ' Only the box that currently has focus is committed, matching what Leave will do
                ' once focus moves.
                If TextBoxCountParticipants.Focused Then
                    TextBoxSuites_Action(TextBoxCountParticipants, Nothing)
                ElseIf TextBoxCountSwitchingCommands.Focused Then
                    TextBoxSwitchingCommands_Action(TextBoxCountSwitchingCommands, Nothing)
                End If

        End Select

    End Sub

#End Region
    ''' <summary>
    ''' Runs after the window first appears, so the project dialog opens over a visible main form.
    ''' OK opens an existing project, and any other result starts a new one. Afterwards the USB
    ''' state is set to connecting, and Program.USB.Registration runs only if the state then reads
    ''' disconnected.
    ''' </summary>
    Private Sub Form_Main_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        form_project = New Form_Project
        Dim result As DialogResult = form_project.ShowDialog()
        If result = DialogResult.OK Then
            Program.ProjectOpen()
        Else
            Program.ProjectNew()
        End If
        form_project.Dispose()


        device.Connected = device.State.connecting
        If device.Connected = device.State.disconnected Then Program.USB.Registration()

        Refresh()
    End Sub
    ''' <summary>
    ''' The language dialog is modal. Refresh afterwards repaints the form with any text it changed.
    ''' </summary>
    Private Sub LanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripMenuItem.Click

        Dim form As New Form_Language
        form.ShowDialog()
        form.Dispose()
        Refresh()


    End Sub

    ''' <summary>
    ''' Printing reaches the participants page through its button's Tag, so it prints even when
    ''' another page is showing.
    ''' </summary>
    Private Sub ToolStripMenuItemPrintParticipant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPrintParticipant.Click
        Dim form As UserControl_AssignParticipants = ButtonAssignParticipants.Tag
        form.Print()
    End Sub

    Private Sub ToolStripMenuItemPrintSwitching_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPrintSwitching.Click
        Dim form As UserControl_SwitchingCommands = ButtonSwitchingCommands.Tag
        form.Print()
    End Sub

    ''' <summary>
    ''' The print buttons forward to the menu items, so both entry points run one print path.
    ''' </summary>
    Private Sub ButtonPrintParticipant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintParticipant.Click
        ToolStripMenuItemPrintParticipant.PerformClick()
    End Sub

    Private Sub ButtonPrintSwitching_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintSwitching.Click
        ToolStripMenuItemPrintSwitching.PerformClick()
    End Sub


    Private Sub Form_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub ButtonPrintSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintSettings.Click
        ToolStripMenuItemPrintSettings.PerformClick()
    End Sub

    ''' <summary>
    ''' Casts the settings button's Tag to the settings page, the same Tag-to-page link the other
    ''' print handlers use.
    ''' </summary>
    Private Sub ToolStripMenuItemPrintSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPrintSettings.Click
        Dim form As UserControl_Settings = ButtonGeneralSettings.Tag
        form.Print()

    End Sub

    ''' <summary>
    ''' Same language dialog as the Language menu item, reached from the settings menu.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Dim form As New Form_Language
        form.ShowDialog()
        form.Dispose()
        Refresh()
    End Sub

    Private Sub LabelConnectionState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelConnectionState.Click

    End Sub
End Class
