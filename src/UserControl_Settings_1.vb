Imports Telephone_System_Manager.Program
Public Class UserControl_Settings_1
    ''' <summary>
    ''' Stays False from construction until liste_füllen has loaded every control, and it only gates
    ''' the combo-box handler.
    ''' </summary>
    Dim saveOnChange As Boolean = False
    Public Sub save()
        ' Reads the current configuration, overwrites the four values this control shows, and
        ' assigns the result back through Configuration below.
        Dim config As Telephone_System_Manager.SettingNamespace.SettingModule.Struct = Program.Configuration
        config.EE_KF_EVS = Cb_EE_KF_EVS.Text
        config.EE_KF_SZS = Cb_EE_KF_SZS.Text
        ' Only the "on" button decides the value, so any other state, including neither button
        ' checked, stores False.
        If Rb_EE_KF_SAK_on.Checked Then
            config.EE_KF_SAK = True
        Else
            config.EE_KF_SAK = False
        End If
        If Rb_EE_KF_SKA_on.Checked Then
            config.EE_KF_SKA = True
        Else
            config.EE_KF_SKA = False
        End If
        Configuration = config
        ' The handlers also set Program.ProjectChanged before calling save, so both flags are
        ' raised on each user edit.
        SettingNamespace.SettingModule.ProjectChanged = True
    End Sub
    ''' <summary>
    ''' Loads controls from Program.Configuration; each Boolean checks one button of its on/off
    ''' pair.
    ''' </summary>
    Public Sub liste_füllen()
        ' Setting Text below raises SelectedValueChanged, and with saveOnChange False that handler
        ' skips saving.
        saveOnChange = False
        Cb_EE_KF_EVS.Text = Program.Configuration.EE_KF_EVS
        Cb_EE_KF_SZS.Text = Program.Configuration.EE_KF_SZS

        If Program.Configuration.EE_KF_SAK Then
            Rb_EE_KF_SAK_on.Checked = True
        Else
            Rb_EE_KF_SAK_off.Checked = True
        End If
        If Program.Configuration.EE_KF_SKA Then
            Rb_EE_KF_SKA_on.Checked = True
        Else
            Rb_EE_KF_SKA_off.Checked = True
        End If
        ' From here on, combo-box changes count as user edits and are saved.
        saveOnChange = True
    End Sub
    ''' <summary>
    ''' Changes only captions from the language resources, never the stored values.
    ''' </summary>
    Public Sub translate()
        Rb_EE_KF_SAK_off.Text = My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SAK_off_Text
        Rb_EE_KF_SAK_on.Text = My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SAK_on_Text
        Lb_EE_KF_SAK.Text = My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SAK_Text
        Lb_EE_KF_SZS.Text = My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SZS_Text
        Lb_EE_KF_EVS.Text = My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_EVS_Text
        Rb_EE_KF_SKA_off.Text = My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SKA_off_Text
        Rb_EE_KF_SKA_on.Text = My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SKA_on_Text
        Lb_EE_KF_SKA.Text = My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SKA_Text
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because the controls must exist before their values are
        ' set.
        liste_füllen()
    End Sub

    ''' <summary>
    ''' Not gated by saveOnChange, because setting Checked from code raises no Click.
    ''' </summary>
    Private Sub Collector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rb_EE_KF_SAK_on.Click, Rb_EE_KF_SAK_off.Click, Rb_EE_KF_SKA_off.Click, Rb_EE_KF_SKA_on.Click
        Program.ProjectChanged = True
        save()
    End Sub
    Private Sub Collector_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Rb_EE_KF_SAK_on.KeyUp, Rb_EE_KF_SAK_off.KeyUp, Rb_EE_KF_SKA_off.KeyUp, Rb_EE_KF_SKA_on.KeyUp
        ' Runs on any key release over a radio button, even when nothing changed; save then
        ' rewrites the same values.
        Program.ProjectChanged = True
        save()
    End Sub
    Private Sub Collector_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb_EE_KF_EVS.SelectedValueChanged, Cb_EE_KF_SZS.SelectedValueChanged
        ' For example, while liste_füllen sets Cb_EE_KF_EVS.Text, this is False and nothing is
        ' saved.
        If saveOnChange Then
            Program.ProjectChanged = True
            save()
        End If
    End Sub
End Class
