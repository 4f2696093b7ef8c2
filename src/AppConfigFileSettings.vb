Imports System.Configuration
Imports System.Xml

''' <summary>
''' Stores appSettings keys in the program's own .exe.config, so that ConfigurationManager.AppSettings
''' reads the new value afterwards and on the next start.
''' </summary>
Module AppConfigFileSettings
    ''' <summary>
    ''' Edits the config file's XML directly, then reloads the section so the running program sees
    ''' the new value.
    ''' </summary>
    Public Sub UpdateAppSettings(ByVal KeyName As String, ByVal KeyValue As String)
        Dim path As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
        Dim doc As New XmlDocument
        doc.Load(path)
        Dim appSettings As XmlElement = doc.SelectSingleNode("/configuration/appSettings")
        ' When the file has no appSettings section, one is created under the root element before
        ' the key is looked up.
        If appSettings Is Nothing Then
            appSettings = doc.CreateElement("appSettings")
            doc.DocumentElement.AppendChild(appSettings)
        End If
        Dim entry As XmlElement = Nothing
        For Each add As XmlElement In appSettings.SelectNodes("add")
            ' The key match is exact and case-sensitive; if the key appears more than once, the
            ' last match is the one updated.
            If add.GetAttribute("key") = KeyName Then entry = add
        Next
        If entry Is Nothing Then
            entry = doc.CreateElement("add")
            entry.SetAttribute("key", KeyName)
            appSettings.AppendChild(entry)
        End If
        entry.SetAttribute("value", KeyValue)
        doc.Save(path)
        ' Without this refresh, AppSettings keeps returning the cached value it read before the
        ' save.
        ConfigurationManager.RefreshSection("appSettings")
    End Sub
End Module
