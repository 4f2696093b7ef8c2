''' <summary>
''' Lets the user edit four configuration values in text boxes that show each stored value
''' multiplied by ten. The constructor fills the boxes from Program.Program.Configuration. When the
''' user leaves a box, its handler checks the entry against that box's own range. A valid entry
''' makes save write all four boxes back, and an invalid one is replaced by the stored value.
''' </summary>
Public Class UserControl_Settings_4
    Sub save()
        ' Edits a local config variable and assigns it back at the end, rewriting all four fields
        ' on every call, not only the one that changed.
        Dim config As SettingNamespace.SettingModule.Struct = Program.Program.Configuration
        With config
            ' Reverses the display scaling, so an entry of 1500 is stored as 150.
            .EE_KF_PZB = Tb_EE_KF_PZB.Text / 10
            .EE_KF_SZB = Tb_EE_KF_SZB.Text / 10
            .EE_KF_PZF = Tb_EE_KF_PZF.Text / 10
            .EE_KF_SZF = Tb_EE_KF_SZF.Text / 10

            SettingNamespace.SettingModule.ProjectChanged = True
        End With
        Program.Program.Configuration = config
    End Sub

    Sub liste_füllen()
        ' Multiplying by ten mirrors save, so a stored 150 shows as 1500.
        Tb_EE_KF_PZB.Text = Program.Program.Configuration.EE_KF_PZB * 10
        Tb_EE_KF_SZB.Text = Program.Program.Configuration.EE_KF_SZB * 10
        Tb_EE_KF_PZF.Text = Program.Program.Configuration.EE_KF_PZF * 10
        Tb_EE_KF_SZF.Text = Program.Program.Configuration.EE_KF_SZF * 10
    End Sub

    Sub translate()
        With New My.Resources.Resource_Language
            Lb_EE_KF_SZF.Text = .UserControl_Settings_4_Lb_EE_KF_SZF_Text
            Lb_EE_KF_PZF.Text = .UserControl_Settings_4_Lb_EE_KF_PZF_Text
            Lb_EE_KF_SZB.Text = .UserControl_Settings_4_Lb_EE_KF_SZB_Text
            Lb_EE_KF_PZB.Text = .UserControl_Settings_4_Lb_EE_KF_PZB_Text
        End With
    End Sub

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Runs after InitializeComponent, which creates the text boxes it fills.
        liste_füllen()


    End Sub

    Private Sub Tb_EE_KF_PZB_Leave(sender As Object, e As System.EventArgs) Handles Tb_EE_KF_PZB.Leave
        ' The bounds apply to the displayed value, so stored values of 20 to 400 pass.
        If check.check.Range(Tb_EE_KF_PZB.Text, 200, 4000, Lb_EE_KF_PZB.Text) Then


            Program.Program.ProjectChanged = True
            save()
        Else
            ' A rejected entry is discarded and the stored value reappears.
            Tb_EE_KF_PZB.Text = Program.Program.Configuration.EE_KF_PZB * 10
        End If
    End Sub

    Private Sub Tb_EE_KF_PZF_Leave(sender As Object, e As System.EventArgs) Handles Tb_EE_KF_PZF.Leave
        ' Displayed 400 to 4000 means stored 40 to 400.
        If check.check.Range(Tb_EE_KF_PZF.Text, 400, 4000, Lb_EE_KF_PZF.Text) Then

            Program.Program.ProjectChanged = True
            save()
        Else
            Tb_EE_KF_PZF.Text = Program.Program.Configuration.EE_KF_PZF * 10
        End If
    End Sub

    Private Sub Tb_EE_KF_SZB_Leave(sender As Object, e As System.EventArgs) Handles Tb_EE_KF_SZB.Leave
        ' Displayed 200 to 2000 means stored 20 to 200.
        If check.check.Range(Tb_EE_KF_SZB.Text, 200, 2000, Lb_EE_KF_SZB.Text) Then

            Program.Program.ProjectChanged = True
            save()
        Else
            Tb_EE_KF_SZB.Text = Program.Program.Configuration.EE_KF_SZB * 10
        End If
    End Sub

    Private Sub Tb_EE_KF_SZF_Leave(sender As Object, e As System.EventArgs) Handles Tb_EE_KF_SZF.Leave
        ' Displayed 100 to 1000 means stored 10 to 100.
        If check.check.Range(Tb_EE_KF_SZF.Text, 100, 1000, Lb_EE_KF_SZF.Text) Then


            Program.Program.ProjectChanged = True
            save()
        Else
            Tb_EE_KF_SZF.Text = Program.Program.Configuration.EE_KF_SZF * 10
        End If
    End Sub
End Class
