' Binds four settings of the shared Configuration to radio buttons and a combo box. liste_füllen
' copies Configuration into the controls, and save copies the controls back into Configuration and
' sets ProjectChanged. The constructor fills the controls once. Radio clicks and key releases save
' at once, while combo changes save only once filling has set saveOnChange. translate only sets
' captions from resources.
Imports Telephone_System_Manager.SettingNamespace.SettingModule
Imports Telephone_System_Manager.Program.Program

Public Class UserControl_Settings_2
    ''' <summary>
    ''' Stays False while liste_füllen sets the controls, so combo change events raised by filling
    ''' do not call save.
    ''' </summary>
    Dim saveOnChange As Boolean = False

    Public Sub save()
        Dim Control As Struct
        ' Work on a local Struct, then write it back to Configuration in one assignment below.
        Control = Configuration

        If Rb_EE_KF_TOF_on.Checked Then
            Control.EE_KF_TOF = True
        Else
            Control.EE_KF_TOF = False
        End If
        ' Removes the "*" prefix that liste_füllen adds, so "*5" becomes 5. CByte throws on text
        ' that is empty, not numeric or outside 0 to 255.
        Control.EE_KF_KZT = CByte(Cb_EE_KF_KZT.Text.Replace("*", ""))
        If Rb_EE_KF_TOA_on.Checked Then
            Control.EE_KF_TOA = True
        Else
            Control.EE_KF_TOA = False
        End If
        If Rb_EE_KF_TOA_NEW_on.Checked Then
            Control.EE_KF_TOA_new = True
        Else
            Control.EE_KF_TOA_new = False
        End If

        Configuration = Control

        ' Marks the project as modified after every save.
        SettingNamespace.ProjectChanged = True
    End Sub
    Public Sub liste_füllen()
        ' Cleared first so that setting Cb_EE_KF_KZT.Text below cannot save a half-filled state.
        saveOnChange = False
        If Configuration.EE_KF_TOF Then
            Rb_EE_KF_TOF_on.Checked = True
        Else
            Rb_EE_KF_TOF_off.Checked = True
        End If
        ' Shows the stored byte with a "*" prefix; save strips it again.
        Cb_EE_KF_KZT.Text = "*" & Configuration.EE_KF_KZT

        If Configuration.EE_KF_TOA Then
            Rb_EE_KF_TOA_on.Checked = True
        Else
            Rb_EE_KF_TOA_off.Checked = True
        End If
        If Configuration.EE_KF_TOA_new Then
            Rb_EE_KF_TOA_NEW_on.Checked = True
        Else
            Rb_EE_KF_TOA_NEW_off.Checked = True
        End If
        saveOnChange = True
    End Sub
    Public Sub translate()
        Rb_EE_KF_TOF_off.Text = My.Resources.Resource_Language.UserControl_Settings_2_Rb_EE_KF_TOF_off_Text
        Rb_EE_KF_TOF_on.Text = My.Resources.Resource_Language.UserControl_Settings_2_Rb_EE_KF_TOF_on_Text

        Lb_EE_KF_KZT.Text = My.Resources.Resource_Language.UserControl_Settings_2_Lb_EE_KF_KZT_Text
        Lb_EE_KF_TOF.Text = My.Resources.Resource_Language.UserControl_Settings_2_Lb_EE_KF_TOF_Text

        ' The TOA captions come from UserControl_Settings_3 resource keys.
        Rb_EE_KF_TOA_NEW_off.Text = My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_new_off_Text
        Rb_EE_KF_TOA_NEW_on.Text = My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_new_on_Text
        LB_EE_KF_TOA_NEW.Text = My.Resources.Resource_Language.UserControl_Settings_3_Lb_EE_KF_TOA_new_Text

        Rb_EE_KF_TOA_off.Text = My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_off_Text
        Rb_EE_KF_TOA_on.Text = My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_on_Text
        Lb_EE_KF_TOA.Text = My.Resources.Resource_Language.UserControl_Settings_3_Lb_EE_KF_TOA_Text
    End Sub

    Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        liste_füllen()
    End Sub
    ''' <summary>
    ''' Radio clicks save without checking saveOnChange.
    ''' </summary>
    Private Sub Collector_Click(sender As Object, e As EventArgs) Handles Rb_EE_KF_TOF_on.Click, Rb_EE_KF_TOF_off.Click, Rb_EE_KF_TOA_on.Click, Rb_EE_KF_TOA_off.Click, Rb_EE_KF_TOA_NEW_on.Click, Rb_EE_KF_TOA_NEW_off.Click
        save()
    End Sub

    ''' <summary>
    ''' Saves after key releases as well, such as arrow keys that move the radio selection.
    ''' </summary>
    Private Sub Collector_KeyUp(sender As Object, e As KeyEventArgs) Handles Rb_EE_KF_TOF_on.KeyUp, Rb_EE_KF_TOF_off.KeyUp, Rb_EE_KF_TOA_on.KeyUp, Rb_EE_KF_TOA_off.KeyUp, Rb_EE_KF_TOA_NEW_on.KeyUp, Rb_EE_KF_TOA_NEW_off.KeyUp
        save()
    End Sub

    Private Sub Collector_SelectedValueChanged(sender As Object, e As EventArgs) Handles Cb_EE_KF_KZT.SelectedValueChanged
        If saveOnChange = True Then save()
    End Sub
End Class
