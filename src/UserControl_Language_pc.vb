''' <summary>
''' A language picker control in which each button's Tag holds a culture name. Clicking a button
''' only changes the selection and its check mark; save() then applies it to Program.culture and the
''' "Language" app setting. The constructor picks the starting language before drawing the marks.
''' </summary>
Public Class UserControl_Language_pc
    Dim lang As String

    Public Sub save()
        Program.culture = lang
        AppConfigFileSettings.UpdateAppSettings("Language", lang)

    End Sub

    ''' <summary>
    ''' "en-US" is changed to "en-GB" before matching. If no Tag matches lang, no button gets the
    ''' check image.
    ''' </summary>
    Public Sub liste_füllen()
        ' wg. Variante2.aspx
        If lang = "en-US" Then lang = "en-GB"

        '---------------------------------------------------------------------------       
        For Each Bt As Button In Me.Controls
            ' Every child control must be a Button, since the loop casts each one.
            If Bt.Tag = lang Then
                Bt.Image = My.Resources.Images.haken
            Else
                Bt.Image = Nothing
            End If
        Next
        '---------------------------------------------------------------------------
    End Sub

    Private Sub Button_Sprache_Click(sender As Object, e As EventArgs) Handles button_sprache_de.Click, button_sprache_tr.Click, button_sprache_fr.Click, button_sprache_nl.Click, button_sprache_fi.Click, button_sprache_se.Click, button_sprache_en.Click, button_sprache_it.Click, button_sprache_es.Click, button_sprache_ch.Click, button_sprache_no.Click, button_sprache_ru.Click, button_sprache_gr.Click
        lang = sender.tag
        liste_füllen()
    End Sub

    Public Sub translate()

    End Sub


#Region " New "


    Public Sub New()

        InitializeComponent()

        lang = My.Application.Culture.ToString

        ' The flag is switched to "no" at once, so only the first run takes the Windows culture.
        If System.Configuration.ConfigurationManager.AppSettings("FirstTime") = "yes" Then
            lang = System.Globalization.CultureInfo.CurrentCulture.Name ' Sprache aus Windows laden
            AppConfigFileSettings.UpdateAppSettings("FirstTime", "no")
        Else
            ' All later runs start from Program.culture.
            lang = Program.culture
        End If

        liste_füllen()


    End Sub


#End Region

End Class
