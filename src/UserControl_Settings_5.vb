' A settings page that shows seven fields of the shared Configuration in two combo boxes, three
' on/off radio-button pairs and two text boxes, and writes them back. liste_füllen copies
' Configuration into the controls, and the constructor calls it once the designer controls exist.
' save reads every control into a copy of Configuration, stores the copy back and raises the
' shared ProjectChanged flag. Radio buttons save on click or key release, and combo boxes save on
' selection change once loading is finished. Text boxes save on leave only if the range check
' accepts the value; otherwise they revert to the stored value.
Imports Telephone_System_Manager.Program
Public Class UserControl_Settings_5
    ''' <summary>
    ''' It starts False, so combo-box changes made before the first fill never reach save.
    ''' </summary>
    Dim saveOnChange As Boolean = False 'Sub Collector_SelectedValueChanged ausführen?

    'Settings speichern
    Public Sub save()
        ' All edits go to the local config and take effect only when it is assigned back to
        ' Configuration at the end.
        Dim config As SettingNamespace.SettingModule.Struct = Configuration
        With config

            .EE_KF_VOD = Cb_EE_KF_VOD.Text
            .EE_KF_VOT = Cb_EE_KF_VOT.Text
            ' Only the _on button is read, so the field becomes False whenever that button is
            ' unchecked.
            If Rb_EE_KF_MHS_on.Checked = True Then .EE_KF_MHS = True Else .EE_KF_MHS = False
            If Rb_EE_KF_NAE_on.Checked = True Then .EE_KF_NAE = True Else .EE_KF_NAE = False
            If Rb_EE_KF_AOT_on.Checked = True Then .EE_KF_AOT = True Else .EE_KF_AOT = False
            .EE_KF_MRZ = Tb_EE_KF_MRZ.Text
            .EE_KF_MBZ = Tb_EE_KF_MBZ.Text

        End With

        Configuration = config

        ' This is set on every save, even when no value actually differs from before.
        SettingNamespace.SettingModule.ProjectChanged = True
    End Sub

    'Liste füllen
    Public Sub liste_füllen()
        ' Loading the combo boxes raises SelectedValueChanged, and turning this off keeps that
        ' from calling save with a half-filled page.
        saveOnChange = False
        With Configuration
            Cb_EE_KF_VOD.Text = Configuration.EE_KF_VOD
            Cb_EE_KF_VOT.Text = Configuration.EE_KF_VOT
            Tb_EE_KF_MRZ.Text = Configuration.EE_KF_MRZ
            Tb_EE_KF_MBZ.Text = Configuration.EE_KF_MBZ

            ' Checking only one button per pair is enough, because a True value checks _on and
            ' anything else checks _off.
            If .EE_KF_MHS = True Then Rb_EE_KF_MHS_on.Checked = True Else Rb_EE_KF_MHS_off.Checked = True
            If .EE_KF_NAE = True Then Rb_EE_KF_NAE_on.Checked = True Else Rb_EE_KF_NAE_off.Checked = True
            If .EE_KF_AOT = True Then Rb_EE_KF_AOT_on.Checked = True Else Rb_EE_KF_AOT_off.Checked = True

        End With
        saveOnChange = True
    End Sub
    'Translate
    Public Sub translate()
        ' Only the captions come from the language resources; the setting values are left
        ' untouched.
        Rb_EE_KF_AOT_off.Text = My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_AOT_off_Text
        Rb_EE_KF_AOT_on.Text = My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_AOT_on_Text
        Rb_EE_KF_NAE_off.Text = My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_NAE_off_Text
        Rb_EE_KF_NAE_on.Text = My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_NAE_on_Text
        Rb_EE_KF_MHS_off.Text = My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_MHS_off_Text
        Rb_EE_KF_MHS_on.Text = My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_MHS_on_Text
        Lb_EE_KF_AOT.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_AOT_Text
        Lb_EE_KF_MBZ.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MBZ_Text
        Lb_EE_KF_MRZ.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MRZ_Text
        Lb_EE_KF_NAE.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_NAE_Text
        Lb_EE_KF_MHS.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MHS_Text
        Lb_EE_KF_VOT.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_VOT_Text
        Lb_EE_KF_VOD.Text = My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_VOD_Text
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        liste_füllen()

    End Sub

    Private Sub Collector_Click(sender As Object, e As System.EventArgs) Handles Rb_EE_KF_MHS_off.Click, Rb_EE_KF_MHS_on.Click, _
        Rb_EE_KF_AOT_off.Click, Rb_EE_KF_AOT_on.Click, Rb_EE_KF_NAE_off.Click, Rb_EE_KF_NAE_on.Click
        ' Every field is written back, not only the pair that was clicked.
        save()

    End Sub
    Private Sub Collector_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Rb_EE_KF_MHS_off.KeyUp, _
    Rb_EE_KF_MHS_on.KeyUp, Rb_EE_KF_AOT_off.KeyUp, Rb_EE_KF_AOT_on.KeyUp, _
    Rb_EE_KF_NAE_off.KeyUp, Rb_EE_KF_NAE_on.KeyUp


        ' Releasing a key saves as well, so choices made with the keyboard are stored too.
        save()

    End Sub

    Private Sub Tb_EE_KF_MBZ_Leave(sender As Object, e As EventArgs) Handles Tb_EE_KF_MBZ.Leave
        'Berichtigung wenn Bereich nicht eingehalten wird
        If check.check.Range(Tb_EE_KF_MBZ.Text, 30, 180, Lb_EE_KF_MBZ.Text) = True Then
            ' For example, 45 lies in 30 to 180 and is saved, while 200 fails and is replaced by
            ' the stored value.
            save()
        Else
            Tb_EE_KF_MBZ.Text = Configuration.EE_KF_MBZ
        End If
    End Sub
    Private Sub Tb_EE_KF_MRZ_Leave(sender As Object, e As EventArgs) Handles Tb_EE_KF_MRZ.Leave
        'Berichtigung wenn Bereich nicht eingehalten wird
        If check.check.Range(Tb_EE_KF_MRZ.Text, 10, 99, Lb_EE_KF_MRZ.Text) = True Then
            save()
        Else
            ' A value such as 5, below 10, fails the check, and the text box falls back to the
            ' last stored value.
            Tb_EE_KF_MRZ.Text = Configuration.EE_KF_MRZ
        End If

    End Sub

    Private Sub Collector_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles Cb_EE_KF_VOT.SelectedValueChanged, Cb_EE_KF_VOD.SelectedValueChanged

        ' This stays False until liste_füllen has finished.
        If saveOnChange = True Then
            save()
        End If
    End Sub


    Private Sub Rb_EE_KF_NAE_off_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_EE_KF_NAE_off.CheckedChanged

    End Sub
End Class
