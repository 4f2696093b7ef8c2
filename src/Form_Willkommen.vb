' Startup and about window, showing the application title, version and connected device versions.
' The constructor shows the close button and the device panel depending on the main form and the
' device state, then fills the localized texts through translate. Load plays the logo sound, sets
' the title and version labels and brings the window to the front. Clicking most parts of the
' window closes it.
Imports System.Reflection
Public NotInheritable Class Form_Willkommen
    Dim _value As Integer

    Public Delegate Sub FormClose_Callback()
	Public Delegate Function get_progress_callback() As Integer
	Public Delegate Sub set_progress_callback(ByVal i As Integer)

	Private Sub Form_Willkommen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' The sound only plays while the main form does not yet exist; background mode returns at
		' once, so loading is not held up.
		If My.Forms.m_Form_Main Is Nothing Then
			Dim audio = New Microsoft.VisualBasic.Devices.Audio
			audio.Play(My.Resources.Images.Telteren_Sound_Logo, AudioPlayMode.Background)
		End If
		' An empty assembly title falls back to the assembly name without extension.
		If My.Application.Info.Title <> "" Then
			Label_ApplicationTitle.Text = My.Application.Info.Title
		Else
			Label_ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
		End If
        ' The label's own text is the format string, so its placeholders {0} to {3} receive major,
        ' minor, build and revision.
        Label_Version.Text = System.String.Format(Label_Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
		BringToFront()
		Activate()
		Show()
	End Sub

	Public Sub translate()
		ButtonClose.Text = My.Resources.Resource_Language.Form_Willkommen_ButtonClose_Text

		Dim temp_locale As String = Program.Program.culture

		' Every culture other than de-DE is set to en-GB while the labels are built; the original
		' value is restored at the end.
		If (temp_locale <> "de-DE") Then
			Program.Program.culture = "en-GB"
		End If
        ' Str puts a leading space before non-negative numbers, which Trim removes; subversions
        ' below 10 get a leading zero, so version 2 with subversion 5 reads "2.05", with 12 it
        ' reads "2.12".
        Dim HWVersion As String = Trim(Str(Program.Program.DeviceVersion.hw_version))
        Dim HWSubversion As String
        If (Program.Program.DeviceVersion.hw_subversion < 10) Then
            HWSubversion = "0" + Trim(Str(Program.Program.DeviceVersion.hw_subversion))
        Else
            HWSubversion = Trim(Str(Program.Program.DeviceVersion.hw_subversion))
        End If
        Dim SWVersion As String = Trim(Str(Program.Program.DeviceVersion.sw_version))
        Dim SWSubversion As String
        If (Program.Program.DeviceVersion.sw_subversion < 10) Then
            SWSubversion = "0" + Trim(Str(Program.Program.DeviceVersion.sw_subversion))
        Else
            SWSubversion = Trim(Str(Program.Program.DeviceVersion.sw_subversion))
        End If
        Dim BLVersion As String = Trim(Str(Program.Program.DeviceVersion.bootloader_version))
        Dim BLSubversion As String
        If (Program.Program.DeviceVersion.bootloader_subversion < 10) Then
            BLSubversion = "0" + Trim(Str(Program.Program.DeviceVersion.bootloader_subversion))
        Else
            BLSubversion = Trim(Str(Program.Program.DeviceVersion.bootloader_subversion))
        End If
        LabelConnectedDeviceVersion.Text = My.Resources.Resource_Language.Form_Willkommen_LabelConnectedDeviceVersion_Text
        LabelDeviceVersionHW.Text = My.Resources.Resource_Language.Form_Willkommen_LabelDeviceVersionHW_Text + " = " + HWVersion + "." + HWSubversion
        LabelDeviceVersionSW.Text = My.Resources.Resource_Language.Form_Willkommen_LabelDeviceVersionSW_Text + " = " + SWVersion + "." + SWSubversion
        LabelDeviceVersionBootloader.Text = My.Resources.Resource_Language.Form_Willkommen_LabelDeviceVersionBootloader_Text + " = " + BLVersion + "." + BLSubversion
        Program.Program.culture = temp_locale
	End Sub

	''' <summary>
	''' The form, the button, both labels and Panel1 all close the window.
	''' </summary>
	Private Sub Close_Click(sender As Object, e As EventArgs) Handles Me.Click, ButtonClose.Click, Label_Version.Click, Label_ApplicationTitle.Click, Panel1.Click
		Me.Close()
	End Sub

	Public Sub New()

		' Dieser Aufruf ist für den Designer erforderlich.
		InitializeComponent()

		' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
		If My.Forms.m_Form_Main IsNot Nothing Then
			' The close button appears only when the main form already exists, and the device
			' panel only if the device is also connected.
			ButtonClose.Visible = True
			If (Device.device.Connected = Device.device.State.connected) Then
				Panel2.Visible = True
			End If
		End If
        translate()
    End Sub

    Private Sub Form_Willkommen_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub
End Class
