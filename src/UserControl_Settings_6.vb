' Settings page whose save copies Program.Configuration into a local, sets the shared
' ProjectChanged flag and assigns the copy back. Its click and key-up handlers set the flag first
' and then call save.
Imports Telephone_System_Manager.Program

Public Class UserControl_Settings_6

    Public Sub save()
        Dim config As SettingNamespace.SettingModule.Struct = Program.Configuration
        SettingNamespace.SettingModule.ProjectChanged = True
        Program.Configuration = config
    End Sub

    Public Sub liste_füllen()

    End Sub

    Public Sub translate()

    End Sub

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        liste_füllen()

    End Sub
    Private Sub Collector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProjectChanged = True
        save()
    End Sub

    Private Sub Collector_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ProjectChanged = True
        save()
    End Sub
End Class
