' Lets the user choose one of thirteen languages by clicking buttons, and marks the chosen button
' with a check image. Each button's Tag holds a language value set in translate. A click stores
' that value in _language, writes it to Program.TempParameter and redraws the check images. save
' then writes the choice into Program.Parameter.
Imports Telephone_System_Manager.SettingNamespace

Public Class UserControl_Language_dm
    Dim _language As Byte

    Public Sub save()

        Dim l_uc_Setting As SettingModule.Struct
        l_uc_Setting = Program.Parameter

        l_uc_Setting.language = _language

        ' The comparison runs before Program.Parameter is written back, so ProjectChanged is set
        ' only when the language actually differs from the stored one.
        If l_uc_Setting.language <> Program.Parameter.language Then SettingModule.ProjectChanged = True

        Program.Parameter = l_uc_Setting

    End Sub

    ''' <summary>
    ''' Updates only TempParameter and never sets ProjectChanged; the change becomes permanent only
    ''' when save is called.
    ''' </summary>
    Public Sub Newsave()

        Dim l_uc_Setting As SettingModule.Struct
        l_uc_Setting = Program.TempParameter

        l_uc_Setting.language = _language

        Program.TempParameter = l_uc_Setting

    End Sub

    Public Sub liste_füllen()

        ' Every child control is cast to Button, so this loop expects the control to contain
        ' buttons only.
        For Each btn As Button In Controls

            If CObj(btn.Tag) = _language Then

                btn.Image = My.Resources.Images.haken

            Else

                btn.Image = Nothing

            End If

        Next

    End Sub

    Private Sub Button_Sprache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_sprache_se.Click, button_sprache_ru.Click, button_sprache_no.Click, button_sprache_gr.Click, button_sprache_fi.Click, button_sprache_es.Click, button_sprache_en.Click, button_sprache_nl.Click, button_sprache_dk.Click, button_sprache_tr.Click, button_sprache_it.Click, button_sprache_fr.Click, button_sprache_de.Click

        ' The Tag is read late-bound and converted to Byte.
        _language = sender.tag

        Newsave()

        liste_füllen()

    End Sub

    Sub translate()

        Me.button_sprache_dk.Tag = SettingModule.uchar_language.DANISH
        Me.button_sprache_de.Tag = SettingModule.uchar_language.GERMAN
        Me.button_sprache_gr.Tag = SettingModule.uchar_language.GREEK
        Me.button_sprache_es.Tag = SettingModule.uchar_language.SPANISH
        Me.button_sprache_en.Tag = SettingModule.uchar_language.ENGLISH
        Me.button_sprache_fi.Tag = SettingModule.uchar_language.FINNISH
        Me.button_sprache_fr.Tag = SettingModule.uchar_language.FRENCH
        Me.button_sprache_it.Tag = SettingModule.uchar_language.ITALIAN
        Me.button_sprache_nl.Tag = SettingModule.uchar_language.NETHERLANDS
        Me.button_sprache_no.Tag = SettingModule.uchar_language.NORWEGIAN
        Me.button_sprache_ru.Tag = SettingModule.uchar_language.RUSSIAN
        Me.button_sprache_se.Tag = SettingModule.uchar_language.SWEDISH
        Me.button_sprache_tr.Tag = SettingModule.uchar_language.TURKEY

    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _language = Program.Parameter.language

        ' The tags must be assigned before liste_füllen compares them with _language.
        translate()

        liste_füllen()

    End Sub
End Class
