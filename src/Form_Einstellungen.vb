Public Class Form_Einstellungen


    ''' <summary>
    ''' AcceptButton mit OK als Backgroundimage initialisiern
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shadows Property AcceptButton() As System.Windows.Forms.IButtonControl
        Get
            Return MyBase.AcceptButton
        End Get
        Set(ByVal Value As System.Windows.Forms.IButtonControl)
            MyBase.AcceptButton = Value
            ' The value must be a MyButton. Any other IButtonControl fails this cast.
            Dim Button As Telephone_System_Manager.MyButton = Value
            Button.BackgroundImage = My.Resources.Images.button_ok
            Button.BackgroundImageMouseDown = My.Resources.Images.button_ok_down
            Button.BackgroundImageMouseHover = My.Resources.Images.button_ok
            Button.BackgroundImageMouseUp = My.Resources.Images.button_ok
        End Set
    End Property

    ''' <summary>
    ''' Abfragen und Formclosing zunächst deaktiviert
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Einstellungen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    '
    ''' <summary>
    ''' UserControls je nach Desktop oder Desktop mich anpassen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Einstellungen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Opening the program-language page first makes it the selected page, so the form's Tag
        ' already holds a button before any other page button is clicked.
        ' The button is not visible yet during Load, where PerformClick does nothing, so its
        ' handler is called directly.
        Button_UserControl_Click(Button_UserControl_SoftwareLanguage_1, EventArgs.Empty)

        translate()
        ''temporäres Array mit aktuellen werten anlegen
        Program.Program.TempParameter = Program.Program.Parameter

        'Liste füllen
        Button_UserControl_DisplayMode.Tag.liste_füllen()
        Button_UserControl_FontSize.Tag.liste_füllen()
        Button_UserControl_Skins.Tag.liste_füllen()
        Button_UserControl_Screensaver.Tag.liste_füllen()
        Button_UserControl_CallTimeOut.Tag.liste_füllen()
        Button_UserControl_SoftwareLanguage.Tag.liste_füllen()
        Button_UserControl_SoftwareLanguage_1.Tag.liste_füllen()
        Button_UserControl_ChangePIN.Tag.liste_füllen()
        Button_UserControl_Codiermodul.Tag.liste_füllen()

    End Sub

    ''' <summary>
    ''' UserControl anzeigen
    ''' in Panel adden
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub Button_UserControl_Click(ByVal sender As Button, ByVal e As EventArgs) Handles Button_UserControl_Skins.Click, Button_UserControl_FontSize.Click, Button_UserControl_DisplayMode.Click, Button_UserControl_ChangePIN.Click, Button_UserControl_CallTimeOut.Click, Button_UserControl_Screensaver.Click, Button_UserControl_Codiermodul.Click, Button_UserControl_SoftwareLanguage.Click, Button_UserControl_SoftwareLanguage_1.Click

        'altes UserControl ausblenden
        If Me.Tag IsNot Nothing Then
            ' The form's Tag holds the button of the page now shown, and that button's Tag holds
            ' the page itself. This code is late-bound, so every Tag member call is resolved at
            ' run time.
            Me.Tag.BackColor = Color.Transparent
            Me.Tag.FlatAppearance.MouseOverBackColor = Color.Transparent
            ' Removing the page only takes it out of the panel. The instance stays in the button's
            ' Tag, so its edits are kept until Save.
            Panel_Inhalt.Controls.Remove(Me.Tag.tag)
        End If

        'neues UserControl anzeigen
        sender.BackColor = Color.White
        sender.FlatAppearance.MouseOverBackColor = Color.White
        Me.Tag = sender
        ' The page sits right of the 250-pixel-wide button column.
        sender.Tag.Location = New Point(250, 20)
        ' A tab index one past its button makes Tab move from the button into its page.
        sender.Tag.tabindex = sender.TabIndex + 1
        sender.Tag.tabstop = True

        ' The page is translated again each time it is shown, so a language change shows up
        ' without rebuilding it.
        sender.Tag.translate()
        Panel_Inhalt.Controls.Add(sender.Tag)

    End Sub

    ''' <summary>
    ''' Übernehmen und close
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click

        ' Every page is saved, including pages that were never opened. If any save throws, the
        ' later pages are not saved and the dialog stays open.
        Button_UserControl_DisplayMode.Tag.save()
        Button_UserControl_FontSize.Tag.save()
        Button_UserControl_Skins.Tag.save()
        Button_UserControl_Screensaver.Tag.save()
        Button_UserControl_CallTimeOut.Tag.save()
        Button_UserControl_SoftwareLanguage.Tag.save()
        Button_UserControl_SoftwareLanguage_1.Tag.save()
        Button_UserControl_ChangePIN.Tag.save()
        Button_UserControl_Codiermodul.Tag.save()

        Me.Close()

    End Sub

    ''' <summary>
    ''' close the window with cancat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Abbrechen.Click

        ' None of the pages' save methods run here, so their edits are not applied.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Form_Einstellungen, der anzeigt, dass Einstellungen übernommen wurden
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Me.DialogResult = Windows.Forms.DialogResult.Retry

        ' Each button keeps its page for the lifetime of the form. Click, Save, Load and translate
        ' all assume this Tag is set.
        Button_UserControl_DisplayMode.Tag = New UserControl_Settings_1
        Button_UserControl_FontSize.Tag = New UserControl_Settings_2
        Button_UserControl_Skins.Tag = New UserControl_Settings_4
        Button_UserControl_Screensaver.Tag = New UserControl_Settings_5
        Button_UserControl_CallTimeOut.Tag = New UserControl_Settings_6
        Button_UserControl_SoftwareLanguage.Tag = New UserControl_Language_dm
        Button_UserControl_SoftwareLanguage_1.Tag = New UserControl_Language_pc

        ' Both buttons get separate instances of the same page.
        Button_UserControl_ChangePIN.Tag = New UserControl_Settings_8
        Button_UserControl_Codiermodul.Tag = New UserControl_Settings_8

        ' This must run after the Tags are assigned, because translate calls each page's
        ' translate.
        translate()

    End Sub

    Public Sub translate()

        Button_UserControl_SoftwareLanguage.Text = (My.Resources.Resource_Language.Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text)
        Button_UserControl_SoftwareLanguage_1.Text = (My.Resources.Resource_Language.Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text_1)
        Button_UserControl_DisplayMode.Text = (My.Resources.Resource_Language.Form_Einstellungen_Button_UserControl_DisplayMode_Text)
        Button_Abbrechen.Text = (My.Resources.Resource_Language.Form_Einstellungen_Button_Abbrechen_Text)
        Button_Save.Text = (My.Resources.Resource_Language.Form_Einstellungen_Button_Save_Text)
        Me.Text = (My.Resources.Resource_Language.Form_Einstellungen_Me_Text)

        ' The form has no border, so the title is shown only in the menu control's label.
        Me.UserControl_Menu_Einstellungen1.Label_Titel.Text = Me.Text

        Button_UserControl_DisplayMode.Tag.translate()
        Button_UserControl_FontSize.Tag.translate()
        Button_UserControl_Skins.Tag.translate()
        Button_UserControl_Screensaver.Tag.translate()
        Button_UserControl_CallTimeOut.Tag.translate()
        Button_UserControl_SoftwareLanguage.Tag.translate()
        Button_UserControl_SoftwareLanguage_1.Tag.translate()
        Button_UserControl_ChangePIN.Tag.translate()
        Button_UserControl_Codiermodul.Tag.translate()

    End Sub

End Class
