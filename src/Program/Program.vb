' Holds application-wide state (settings structures, switching-command and participant arrays,
' connected device type, project name and changed flag) and the shared routines that act on the
' main form. ProjectOpen first calls ProjectNew, which offers to save and then resets everything,
' and afterwards loads and applies the chosen file. ProjektSave falls back to ProjectSaveAs when
' no name is set, and ProjectSaveAs calls ProjektSave again once a name is chosen. The
' ProjectChanged and ProjectName setters drive the title bar and the status LED, and each one
' rebuilds the title from the other's current value.
Imports System.Text
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Configuration
Imports System.IO


Namespace Program


Module Program
    Public MainForm As Form_Main
    Public UE As System.Text.UnicodeEncoding
    Public AE As System.Text.ASCIIEncoding
    Public _Settings As SettingNamespace.SettingModule.Struct
    Public SwitchingCommands() As SwitchingCommand.SwitchingCommand.Struct
    Public Participants() As Participant.Participant.Struct
    Public DeviceVersion As Device.device.Struct
    Public _Parameter As SettingNamespace.SettingModule.Struct
    Public _NewParameter As SettingNamespace.SettingModule.Struct

    Private DataPath As String
    Private ConfigurationFile

    ''' <summary>
    ''' NotConnected is zero, so a DeviceTyp left at its default value reads as no device.
    ''' </summary>
    Public Enum DeviceTyp
        NotConnected = &H0
        Programmermodule = &H8790
        Displaymodule = &H8791
    End Enum

#Region "Program Eigenschaften"

#Region "Sprache wechseln"
    Private _culture As String
    Public Property culture() As String
        Get
            Return _culture
        End Get

        Set(ByVal value As String)
            ' The value is stored first so it is kept if the change succeeds. If ChangeCulture or
            ' ChangeUICulture throws, the application's current culture replaces it and warning
            ' E0014 is shown. In both cases the resulting name is saved to user settings and the
            ' main form is translated again.
            _culture = value
            Try
                My.Application.ChangeCulture(value)
                My.Application.ChangeUICulture(value)
            Catch
                _culture = My.Application.Culture.ToString 'Master
                MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_culture_Warning_Msg, "E0014")
            End Try

            'save new culture
            My.Settings.culture = _culture
            My.Settings.Save()

            'redraw the form
            Form_Main.translate()
        End Set
    End Property
#End Region

#Region "Configuration Readback from Device"
    Public _Pin As UShort
    ''' <summary>
    ''' Assigning a whole settings structure counts as an edit and sets ProjectChanged, so code that
    ''' loads or resets settings must clear the flag afterwards, as ProjectNew does.
    ''' </summary>
    Public Property Configuration() As SettingNamespace.SettingModule.Struct
        Get
            Return _Settings
        End Get
        Set(ByVal value As SettingNamespace.SettingModule.Struct)
            _Settings = value
            ProjectChanged = True
        End Set
    End Property

    Public Property PIN() As UShort
        Get
            Return _Pin
        End Get
        Set(ByVal value As UShort)
            _Pin = value
        End Set
    End Property


#End Region

#Region "Device Parameter Neu geladen"
    Public Property Parameter() As SettingNamespace.SettingModule.Struct
        Get
            Return _Parameter
        End Get
        Set(ByVal value As SettingNamespace.SettingModule.Struct)
            _Parameter = value
        End Set
    End Property

    Public Property TempParameter() As SettingNamespace.SettingModule.Struct
        Get
            Return _NewParameter
        End Get
        Set(ByVal value As SettingNamespace.SettingModule.Struct)
            _NewParameter = value
        End Set
    End Property
#End Region

#End Region

#Region "Enable/Disable Starup Button and Menues"
    ''' <summary>
    ''' Turns transfer, get, firmware update, factory reset and direct call on or off together,
    ''' swapping the two buttons' images to the normal or disabled versions. The state is then
    ''' passed to the assign-participants and switching-commands panels, which are reached through
    ''' their buttons' Tag, so each Tag must hold the matching user control or the call fails.
    ''' </summary>
    Public Sub ButtonEnable(ByVal state As Boolean)
        Form_Main.ButtonTransfer.Enabled = state
        If state = True Then
            Form_Main.ButtonTransfer.BackgroundImage = My.Resources.Images.transfer
        Else
            Form_Main.ButtonTransfer.BackgroundImage = My.Resources.Images.transfer_disabled
        End If
        Form_Main.TransferToolStripMenuItem.Enabled = state

        Form_Main.GetToolStripMenuItem.Enabled = state
        If state = True Then
            Form_Main.ButtonGet.BackgroundImage = My.Resources.Images.get_data
        Else
            Form_Main.ButtonGet.BackgroundImage = My.Resources.Images.get_data_disabled
        End If

        Form_Main.ButtonGet.Enabled = state
        Form_Main.FirmwareUpdateToolStripMenuItem.Enabled = state
        Form_Main.FactoryResetToolStripMenuItem.Enabled = state
        Form_Main.DirectCallToolStripMenuItem.Enabled = state

        CType(Form_Main.ButtonAssignParticipants.Tag, UserControl_AssignParticipants).ButtonEnable(state)

        CType(Form_Main.ButtonSwitchingCommands.Tag, UserControl_SwitchingCommands).ButtonEnable(state)

    End Sub

#End Region


#Region "Connectet Device"

    Private _ConnectedDevice As DeviceTyp
    Public Property ConnectedDevice() As DeviceTyp
        Get
            Return _ConnectedDevice
        End Get

        Set(ByVal value As DeviceTyp)
            _ConnectedDevice = value
        End Set
    End Property

    Sub Debug(ByVal s As String)
    End Sub

#End Region

#Region "Boolean Project status changed"

    Private _ProjectSynching As Boolean
    ''' <summary>
    ''' Read by the ProjectChanged setter.
    ''' </summary>
    Public Property ProjectSynching() As Boolean

        Get
            Return _ProjectSynching
        End Get

        Set(ByVal value As Boolean)
            _ProjectSynching = value
        End Set
    End Property

    Private _ProjectSendToUSB As Boolean
    Public Property ProjectSendToUSB() As Boolean

        Get
            Return _ProjectSendToUSB
        End Get

        Set(ByVal value As Boolean)
            _ProjectSendToUSB = value
        End Set
    End Property

#End Region

    Private PrintFont As System.Drawing.Font
    Private PrintLine As Integer

#Region "Project Functions welche sehr viel benötigt werden und deshalb gemeinsam genutzt werden"

    ''' <summary>
    ''' Stands in for Visual Basic's own MsgBox inside this module, taking the buttons first, then
    ''' the text, then a code such as "E0015" that is shown as the dialog title. The dialog is
    ''' modal, and the main form is refreshed before the user's choice is returned.
    ''' </summary>
    Public Function MsgBox(ByVal buttons As MessageBoxButtons, ByVal text As String, ByVal ErrCode As String) As DialogResult
        'here I create the form and Apply the text on the form
        Dim tmp_form As New Form_Messagebox(text, buttons)
        'Display the title (e.g. ErrCode) on the form
        tmp_form.UserControl_Menu_Einstellungen1.Title = ErrCode
        'Show the new dialog form with the description
        Dim ret As DialogResult = tmp_form.ShowDialog
        'make sure all other forms will be redrawed
        Form_Main.Refresh()
        Return ret
    End Function

#End Region

#Region "Projekt Config Datei am PC öffnen, speichern, erstellen, neues Projekt"
    Public Function ProjectSaveAs() As DialogResult
        Dim ret As DialogResult

        ' The suggested name is the product name without spaces, an underscore, the current date
        ' as a four-digit year followed by a two-digit month and a two-digit day, and ".cfg". For
        ' example, a product named "My Tool" gives "MyTool_" followed by eight digits, with month
        ' 3 written as "03".
        Form_Main.SaveFileDialogConfig.FileName = My.Application.Info.ProductName.Replace(" ", "") & "_" & Date.Now.Year.ToString("d4") & Date.Now.Month.ToString("d2") & Date.Now.Day.ToString("d2") & ".cfg"
        ret = Form_Main.SaveFileDialogConfig.ShowDialog
        'make sure all other forms will be redrawed
        Form_Main.Refresh()

        ' On OK the chosen path becomes the project name and ProjektSave writes the file; on any
        ' other result the dialog's file name is cleared.
        Select Case ret
            Case Windows.Forms.DialogResult.OK
                ProjectName = Form_Main.SaveFileDialogConfig.FileName
                ProjektSave()
            Case Else
                Form_Main.SaveFileDialogConfig.FileName = ""
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' When a name already exists, ret stays Cancel whatever Config.Save reports, so callers such
    ''' as ProjectNew judge success by ProjectChanged. Only the save-as path returns a dialog
    ''' result.
    ''' </summary>
    Public Function ProjektSave()
        Dim ret As DialogResult = DialogResult.Cancel

        If ProjectName <> "" Then
            Dim cfg As New Config

            Select Case cfg.Save(ProjectName)
                ' On success ProjectChanged is cleared, which removes the title's asterisk and
                ' turns the LED grey. On a write or XML failure the flag stays set and E0015 or
                ' E0016 is shown.
                Case Config.hresult.OK
                    ProjectName = ProjectName
                    ProjectChanged = False
                    MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_ProjektSave_ConfighresultOK, "I0014")

                Case Config.hresult.FILE_CAN_NOT_WRITE
                    MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_ProjektSave_ConfighresultFILE_CAN_NOT_WRITE, "E0015")

                Case Config.hresult.WRITE_XML_ERROR
                    MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_ProjektSave_ConfighresultWRITE_XML_ERROR, "E0016")
            End Select
            cfg.Dispose()
        Else
            ret = ProjectSaveAs()
        End If
        Return ret
    End Function

    Private _ProjectName As String
    Public Property ProjectName() As String
        Get
            Return _ProjectName
        End Get

        Set(ByVal value As String)
            _ProjectName = value
            ' The raw value is stored, but the title shows placeholder text when it is empty, and
            ' otherwise only the part after the last backslash. For example, "D:\proj\test.cfg"
            ' shows "test.cfg", and a name with no backslash is shown whole because LastIndexOf
            ' returns -1. An asterisk follows while the project is changed, then " - " and the
            ' product name.
            If value = "" Then
                value = My.Resources.Resource_Language.Program_ProjectName_unkown
            End If
            Form_Main.LabelTitle.Text = value.Substring(value.LastIndexOf("\") + 1)
            If _ProjectChanged = True Then
                Form_Main.LabelTitle.Text += "*"
            End If
            Form_Main.LabelTitle.Text += " - " & Application.ProductName
        End Set
    End Property

    Private _ProjectChanged As Boolean
    Public Property ProjectChanged() As Boolean
        Get
            Return _ProjectChanged
        End Get

        Set(ByVal value As Boolean)
            If Not ProjectSynching And Not _ProjectChanged And value And Device.device.Connected = Device.device.State.connected Then
                _ProjectChanged = value
            End If
            _ProjectChanged = value
            ' Reassigning the name reruns its setter, so the title's asterisk matches the new
            ' state.
            ProjectName = ProjectName
            ' Clearing the flag also clears the change flags of the switching-command, setting and
            ' participant modules; setting it to True leaves them as they are.
            If value = False Then
                SwitchingCommand.SwitchingCommand.ProjectChanged = False
                SettingNamespace.SettingModule.ProjectChanged = False
                Participant.Participant.ProjectChanged = False
            End If

            ' The LED is grey when there are no unsaved changes and yellow when changes are
            ' pending.
            If _ProjectChanged = False Then
                Form_Main.PictureBoxProjectChanged.BackgroundImage = My.Resources.Images.led_grau
            Else
                Form_Main.PictureBoxProjectChanged.BackgroundImage = My.Resources.Images.led_gelb
            End If
        End Set
    End Property

    Public Function ProjectNew() As DialogResult
        ' Starts as No, so with no unsaved changes the project is reset without asking. Cancel,
        ' chosen or from a save that did not succeed, changes nothing and is returned so callers
        ' can abort.
        Dim ret As DialogResult = DialogResult.No
        If ProjectChanged = True Then
            ret = MsgBox(MessageBoxButtons.YesNoCancel, My.Resources.Resource_Language.Program_ProjectNew_ProjectChanged, "I0017")
        End If

        Dim saveResult As DialogResult
        Select Case ret
            Case DialogResult.Yes
                saveResult = ProjektSave()
                ' A save that was cancelled or failed leaves the project changed; it is kept, and
                ' Cancel tells the caller to stop.
                If ProjectChanged Then Return DialogResult.Cancel

                ' The reset clears both lists and redraws them from the arrays, empties the name,
                ' installs an empty settings structure and refreshes its view. Assigning
                ' Configuration sets ProjectChanged, so clearing the flag has to come last.
                SwitchingCommand.SwitchingCommand.clear()   'daten übergeben
                SwitchingCommand.SwitchingCommand.RedrawAll(SwitchingCommands)

                Participant.Participant.clear()             'daten übergeben
                Participant.Participant.RedrawAll(Participants)

                ProjectName = ""
                Configuration = New SettingNamespace.SettingModule.Struct(String.Empty)
                SettingNamespace.SettingModule.Refresh()
                ProjectChanged = False

            Case DialogResult.No
                ' Performs the same reset without saving; Cancel matches neither branch and leaves
                ' the project untouched.
                SwitchingCommand.SwitchingCommand.clear()   'daten übergeben
                SwitchingCommand.SwitchingCommand.RedrawAll(SwitchingCommands)

                Participant.Participant.clear()             'daten übergeben
                Participant.Participant.RedrawAll(Participants)

                ProjectName = ""
                Configuration = New SettingNamespace.SettingModule.Struct(String.Empty)
                SettingNamespace.SettingModule.Refresh()
                ProjectChanged = False
        End Select

        Return ret
    End Function

    ''' <summary>
    ''' The file is chosen before ProjectNew runs, so a user who cancels the file dialog is never
    ''' asked about saving. If ProjectNew returns Cancel, the file is not loaded.
    ''' </summary>
    Public Sub ProjectOpen()
        Dim ret As DialogResult, ret2 As DialogResult

        ret = Form_Main.OpenFileDialogConfig.ShowDialog
        'make sure all other forms will be redrawed
        Form_Main.Refresh()


        Select Case ret
            Case DialogResult.OK
                ret2 = ProjectNew()

                If ret2 <> Windows.Forms.DialogResult.Cancel Then
                    Dim cfg As New Config
                    Select Case cfg.Load(Form_Main.OpenFileDialogConfig.FileName)
                        Case Config.hresult.OK
                            ' After a successful load the configuration is applied and the path
                            ' becomes the project name. With a device connected, VERIFY_LIST is
                            ' then sent; read failures show E0018, E0019 or E0020 instead.
                            cfg.Apply()
                            ProjectName = Form_Main.OpenFileDialogConfig.FileName

                            If Device.device.Connected = Device.device.State.connected Then
                                Telegram.Send.VERIFY_LIST()
                            End If

                        Case Config.hresult.FILE_CAN_NOT_READ
                            MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_ProjectOpen_ConfighresultFILE_CAN_NOT_READ, "E0018")
                        Case Config.hresult.FILE_NOT_FOUND
                            MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_ProjectOpen_ConfighresultFILE_NOT_FOUND, "E0019")
                        Case Config.hresult.READ_XML_ERROR
                            MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Program_ProjectOpen_ConfighresultREAD_XML_ERROR, "E0020")
                    End Select
                End If

            ' A cancelled dialog gets "*.cfg" back as its file name for the next time it opens.
            Case Else
                'config file wasn't open.
                Form_Main.OpenFileDialogConfig.FileName = "*.cfg"
        End Select
    End Sub

#End Region
End Module
End Namespace
