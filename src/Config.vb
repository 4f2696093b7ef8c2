' Persists the program's participants, switching commands and settings as an indented UTF-16 XML
' document and reads such a document back. Save serializes the live data held by Program. Load
' only parses into this object's private arrays and settings, so Apply must be called afterwards
' to hand them to Program, redraw the views and clear the changed flag. Every operation reports
' its outcome as an hresult code kept in the shared hr field, and logs caught exceptions through
' Program.Debug instead of rethrowing. EncodeString and DecodeString separately wrap short text in
' Base64 with a four-digit decimal checksum.
Option Strict On
Option Explicit On


Imports System.IO
Imports System.Xml

Public Class Config
    ''' <summary>
    ''' Status codes returned by Save, Load, Apply and their helpers; OK is zero and each failure
    ''' kind has its own value.
    ''' </summary>
    Enum hresult
        OK = 0
        FILE_NOT_FOUND = 1
        FILE_CAN_NOT_READ = 2
        FILE_CAN_NOT_WRITE = 3
        READ_XML_ERROR = 4
        WRITE_XML_ERROR = 5
    End Enum

    Private _XMLReader As XmlTextReader
    ''' <summary>
    ''' Result of the current operation; Save, Write, Load, Read and Apply each reset it to OK first
    ''' and return its final value.
    ''' </summary>
    Private hr As hresult

    ''' <summary>
    ''' Parsed data filled by Read and handed to Program by Apply; starting at length zero lets Read
    ''' grow them one element at a time.
    ''' </summary>
    Private Participants(-1) As Participant.Participant.Struct
    Private SwitchingCommands(-1) As SwitchingCommand.SwitchingCommand.Struct
    Private Settings As SettingNamespace.SettingModule.Struct


    ''' <summary>
    ''' Creates or truncates the file and lets Write fill it. A failure opening the stream yields
    ''' FILE_CAN_NOT_WRITE, while XML errors are caught inside Write and come back as
    ''' WRITE_XML_ERROR.
    ''' </summary>
    Function Save(ByVal FileName As String) As hresult

        hr = hresult.OK

        Try
            Dim fs As FileStream = Nothing

            fs = New FileStream(FileName, FileMode.Create, FileAccess.Write)
            hr = Write(fs)
            fs.Close()
        Catch e As Exception
            Program.Debug("Configuration - Save: " & e.ToString)
            hr = hresult.FILE_CAN_NOT_WRITE
        End Try

        Save = hr
    End Function

    ''' <summary>
    ''' Writes one configuration root holding device version attributes, a participants list, a
    ''' switchingcommands list and one settings element, all read straight from Program. Each value
    ''' has a matching parse in Read, so a format change here must be mirrored there.
    ''' </summary>
    Private Function Write(ByVal fs As FileStream) As hresult

        Dim _XMLWriter As XmlTextWriter

        hr = hresult.OK

        ' UnicodeEncoding makes the file UTF-16 little-endian with a byte order mark.
        _XMLWriter = New XmlTextWriter(fs, New System.Text.UnicodeEncoding)
        Try
            If (fs.CanWrite) Then
                With _XMLWriter
                    .Formatting = Formatting.Indented
                    .Indentation = 4

                    .WriteStartDocument()
                    .WriteStartElement("configuration")
                    .WriteAttributeString("device_hw_version", CStr(Program.DeviceVersion.hw_version))
                    .WriteAttributeString("device_hw_subversion", CStr(Program.DeviceVersion.hw_subversion))
                    .WriteAttributeString("device_sw_version", CStr(Program.DeviceVersion.sw_version))
                    .WriteAttributeString("device_sw_subversion", CStr(Program.DeviceVersion.sw_subversion))

                    'Write all participant to file
                    .WriteStartElement("participants")

                    Dim participantList() As Participant.Participant.Struct = Program.Participants
                    ' An empty list still writes the enclosing element, so the file layout stays
                    ' the same with no entries.
                    If participantList.Length > 0 Then
                        For Each participantItem As Participant.Participant.Struct In participantList
                            .WriteStartElement("participant")

                            .WriteAttributeString("index", CStr(participantItem.index))
                            ' Byte arrays become text through Change helpers whose inverses,
                            ' StringNumberToBytes and HexStringToBytes, are used in Read.
                            .WriteAttributeString("EE_TN_RN", Change.BytesToStringNumber(participantItem.EE_TN_RN))
                            .WriteAttributeString("EE_TN_NAME", participantItem.EE_TN_NAME)
                            .WriteAttributeString("EE_TN_TB", Change.BytesToHexString(participantItem.EE_TN_TB))
                            ' CStr of a Boolean gives True or False, which CBool in Read parses
                            ' back.
                            .WriteAttributeString("EE_TN_TB_AKT", CStr(participantItem.EE_TN_TB_AKT))
                            .WriteAttributeString("EE_TN_SK_AKT", CStr(participantItem.EE_TN_SK_AKT))

                            .WriteEndElement()
                        Next
                    End If

                    .WriteEndElement()


                    'Write all switching commands to file
                    .WriteStartElement("switchingcommands")

                    Dim switchingCommandList() As SwitchingCommand.SwitchingCommand.Struct = Program.SwitchingCommands
                    If switchingCommandList.Length > 0 Then
                        For Each switchingCommandItem As SwitchingCommand.SwitchingCommand.Struct In switchingCommandList
                            .WriteStartElement("switchingcommand")

                            .WriteAttributeString("index", CStr(switchingCommandItem.index))
                            .WriteAttributeString("EE_SK_BZ", switchingCommandItem.EE_SK_BZ)
                            .WriteAttributeString("EE_SK_KZ", Change.BytesToStringNumber(switchingCommandItem.EE_SK_KZ))

                            .WriteEndElement()
                        Next
                    End If

                    .WriteEndElement()


                    'Write settings to file
                    .WriteStartElement("settings")

                    .WriteAttributeString("EE_KF_PZB", CStr(Program.Configuration.EE_KF_PZB))
                    .WriteAttributeString("EE_KF_SZB", CStr(Program.Configuration.EE_KF_SZB))
                    .WriteAttributeString("EE_KF_PZF", CStr(Program.Configuration.EE_KF_PZF))
                    .WriteAttributeString("EE_KF_SZF", CStr(Program.Configuration.EE_KF_SZF))
                    .WriteAttributeString("EE_KF_VOD", CStr(Program.Configuration.EE_KF_VOD))
                    .WriteAttributeString("EE_KF_VOT", CStr(Program.Configuration.EE_KF_VOT))
                    .WriteAttributeString("EE_KF_TOA", CStr(Program.Configuration.EE_KF_TOA))
                    .WriteAttributeString("EE_KF_TOF", CStr(Program.Configuration.EE_KF_TOF))
                    .WriteAttributeString("EE_KF_KZT", CStr(Program.Configuration.EE_KF_KZT))
                    .WriteAttributeString("EE_KF_EVS", CStr(Program.Configuration.EE_KF_EVS))
                    .WriteAttributeString("EE_KF_SZS", CStr(Program.Configuration.EE_KF_SZS))

                    ' These flags are written as On/Off text, unlike EE_KF_TOA and the other CStr
                    ' flags, so Read must use TranslateOnOffToBoolean for exactly these
                    ' attributes.
                    .WriteAttributeString("EE_KF_SAK", Change.TranslateBooleanToOnOff(Program.Configuration.EE_KF_SAK))
                    .WriteAttributeString("EE_KF_MHS", Change.TranslateBooleanToOnOff(Program.Configuration.EE_KF_MHS))
                    .WriteAttributeString("EE_KF_NAE", Change.TranslateBooleanToOnOff(Program.Configuration.EE_KF_NAE))
                    .WriteAttributeString("EE_KF_MRZ", CStr(Program.Configuration.EE_KF_MRZ))
                    .WriteAttributeString("EE_KF_MBZ", CStr(Program.Configuration.EE_KF_MBZ))
                    .WriteAttributeString("EE_KF_AOT", Change.TranslateBooleanToOnOff(Program.Configuration.EE_KF_AOT))
                    .WriteAttributeString("EE_KF_PAS", Change.BytesToStringNumber(Program.Configuration.EE_KF_PAS))
                    .WriteAttributeString("EE_KF_TOA_new", CStr(Program.Configuration.EE_KF_TOA_new))
                    .WriteAttributeString("EE_KF_SKA", CStr(Program.Configuration.EE_KF_SKA))

                    .WriteEndElement()

                    .WriteEndElement()
                    .WriteEndDocument()
                End With
                hr = hresult.OK
                ' Leaving the Try by GoTo still runs the Finally block before reaching CloseFile.
                GoTo CloseFile
            End If
            ' Reached only when the stream is not writable; nothing has been written, yet Finally
            ' still flushes and closes the writer.
            hr = hresult.FILE_CAN_NOT_WRITE
        Catch e As Exception
            Program.Debug("Configuration - Write: " & e.ToString)
            hr = hresult.WRITE_XML_ERROR
        Finally
            ' Closing the writer also closes the FileStream it wraps.
            _XMLWriter.Flush()
            _XMLWriter.Close()
        End Try
CloseFile:

        Write = hr
    End Function

    ''' <summary>
    ''' Fills the private arrays and settings from the file without touching Program; call Apply
    ''' afterwards. A missing file returns FILE_NOT_FOUND before any stream is opened, open errors
    ''' give FILE_CAN_NOT_READ, and parse errors come back from Read as READ_XML_ERROR.
    ''' </summary>
    Function Load(ByVal FileName As String) As hresult

        hr = hresult.OK
        If Not File.Exists(FileName) Then
            hr = hresult.FILE_NOT_FOUND
            GoTo ExitFunc
        End If

        Dim fs As FileStream = Nothing

        Try
            fs = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            If (fs.CanRead) Then
                hr = Me.Read(New XmlTextReader(fs))
                GoTo CloseFile
            End If
            hr = hresult.FILE_CAN_NOT_READ
        Catch e As Exception
            Program.Debug("Configuration - Load: " & e.ToString)
            hr = hresult.FILE_CAN_NOT_READ
        Finally
            ' fs stays Nothing when the FileStream constructor throws, hence the check before
            ' closing.
            If (Not fs Is Nothing) Then
                fs.Close()
            End If
        End Try
CloseFile:

ExitFunc:
        Load = hr
    End Function

    ''' <summary>
    ''' Scans every node and reacts only to participant, switchingcommand and settings elements
    ''' wherever they sit, so the wrapper elements and the device version attributes on the root are
    ''' ignored. Entries are appended to the arrays, so records from an earlier Load on the same
    ''' object remain.
    ''' </summary>
    Private Function Read(ByVal _XMLReader As XmlTextReader) As hresult

        hr = hresult.OK

        Try
            ' Clearing the resolver keeps the reader from fetching external resources, such as
            ' DTDs, referenced by the file.
            _XMLReader.XmlResolver = Nothing
            With _XMLReader
                While .Read()
                    Select Case .NodeType
                        Case XmlNodeType.Element
                            Select Case .Name
                                Case "participant"
                                    'read attributes
                                    If .AttributeCount > 2 Then
                                        ' Absent attributes keep whatever the Struct("")
                                        ' constructor set; unknown attribute names fall through
                                        ' the Select and are ignored.
                                        Dim participantItem As New Participant.Participant.Struct("")
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                ' CByte accepts only 0 to 255; any value out of
                                                ' range or not convertible throws, ends the scan and
                                                ' returns READ_XML_ERROR, keeping entries already
                                                ' appended.
                                                Case "index" : participantItem.index = CByte(.Value)
                                                Case "EE_TN_RN" : participantItem.EE_TN_RN = Change.StringNumberToBytes(.Value)
                                                Case "EE_TN_NAME" : participantItem.EE_TN_NAME = .Value.ToString
                                                Case "EE_TN_TB" : participantItem.EE_TN_TB = Change.HexStringToBytes(.Value.ToString)
                                                Case "EE_TN_TB_AKT" : participantItem.EE_TN_TB_AKT = CBool(.Value)
                                                Case "EE_TN_SK_AKT" : participantItem.EE_TN_SK_AKT = CBool(.Value)
                                            End Select
                                        End While
                                        ' ReDim Preserve to the current length adds one slot, e.g.
                                        ' length 2 becomes indices 0 to 2, and the new last index
                                        ' receives the item.
                                        ReDim Preserve Participants(Participants.Length)
                                        Participants(Participants.Length - 1) = participantItem
                                    End If

                                Case "switchingcommand"
                                    'read attributes
                                    If .AttributeCount > 2 Then
                                        Dim switchingCommandItem As New SwitchingCommand.SwitchingCommand.Struct("")
                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "index" : switchingCommandItem.index = CByte(.Value)
                                                Case "EE_SK_KZ" : switchingCommandItem.EE_SK_KZ = Change.StringNumberToBytes(.Value)
                                                Case "EE_SK_BZ" : switchingCommandItem.EE_SK_BZ = .Value.ToString
                                            End Select
                                        End While
                                        ReDim Preserve SwitchingCommands(SwitchingCommands.Length)
                                        SwitchingCommands(SwitchingCommands.Length - 1) = switchingCommandItem
                                    End If

                                Case "settings"
                                    ' Same threshold as the list entries; Write puts nineteen
                                    ' attributes on settings.
                                    If .AttributeCount > 2 Then
                                        Dim Setting As New SettingNamespace.SettingModule.Struct("")

                                        While .MoveToNextAttribute
                                            Select Case .Name
                                                Case "EE_KF_PZB" : Setting.EE_KF_PZB = CShort(.Value)
                                                Case "EE_KF_SZB" : Setting.EE_KF_SZB = CShort(.Value)
                                                Case "EE_KF_PZF" : Setting.EE_KF_PZF = CShort(.Value)
                                                Case "EE_KF_SZF" : Setting.EE_KF_SZF = CShort(.Value)
                                                Case "EE_KF_VOD" : Setting.EE_KF_VOD = CByte(.Value)
                                                Case "EE_KF_VOT" : Setting.EE_KF_VOT = CByte(.Value)
                                                Case "EE_KF_TOA" : Setting.EE_KF_TOA = CBool(.Value)
                                                Case "EE_KF_TOF" : Setting.EE_KF_TOF = CBool(.Value)
                                                Case "EE_KF_KZT" : Setting.EE_KF_KZT = CByte(.Value)
                                                Case "EE_KF_EVS" : Setting.EE_KF_EVS = CByte(.Value)
                                                Case "EE_KF_SZS" : Setting.EE_KF_SZS = CByte(.Value)

                                                Case "EE_KF_SAK" : Setting.EE_KF_SAK = Change.TranslateOnOffToBoolean(.Value)
                                                Case "EE_KF_MHS" : Setting.EE_KF_MHS = Change.TranslateOnOffToBoolean(.Value)
                                                Case "EE_KF_NAE" : Setting.EE_KF_NAE = Change.TranslateOnOffToBoolean(.Value)
                                                Case "EE_KF_MRZ" : Setting.EE_KF_MRZ = CByte(.Value)
                                                Case "EE_KF_MBZ" : Setting.EE_KF_MBZ = CByte(.Value)
                                                Case "EE_KF_AOT" : Setting.EE_KF_AOT = Change.TranslateOnOffToBoolean(.Value)
                                                Case "EE_KF_PAS" : Setting.EE_KF_PAS = Change.StringNumberToBytes(.Value)
                                                Case "EE_KF_TOA_new" : Setting.EE_KF_TOA_new = CBool(.Value)
                                                Case "EE_KF_SKA" : Setting.EE_KF_SKA = CBool(.Value)
                                            End Select
                                        End While
                                        ' Only the last settings element in the file is kept,
                                        ' since each one replaces Settings whole.
                                        Settings = Setting
                                    End If

                            End Select
                    End Select
                End While
            End With
            ' Normal completion jumps past the Catch; Finally then closes the reader.
            GoTo CloseFile
        Catch e As Exception
            Program.Debug("Configuration - Read: " & e.ToString)
            hr = hresult.READ_XML_ERROR
        Finally
            _XMLReader.Close()
        End Try
CloseFile:

        Read = hr
    End Function

    ''' <summary>
    ''' Hands the loaded data to Program, redraws the participant and switching command views,
    ''' refreshes the settings display and marks the project unchanged. The arrays are assigned by
    ''' reference, so Program and this object share them afterwards. It returns OK in every case.
    ''' </summary>
    Function Apply() As hresult

        hr = hresult.OK

        Program.Participants = Participants
        Participant.Participant.RedrawAll(Program.Participants)

        Program.SwitchingCommands = SwitchingCommands
        SwitchingCommand.SwitchingCommand.RedrawAll(Program.SwitchingCommands)

        Program.Configuration = Settings
        SettingNamespace.SettingModule.Refresh()

        'set change to false
        Program.ProjectChanged = False
        Apply = hr
    End Function

    Sub Dispose()
        Finalize()
    End Sub

    ''' <summary>
    ''' Appends a four-digit decimal sum of the text's ASCII codes and Base64-encodes the result.
    ''' For "AB" the sum is 65+66=131, giving "AB0131" before Base64. ASCIIEncoding turns non-ASCII
    ''' characters into "?", so they count with that code.
    ''' </summary>
    Function EncodeString(ByVal strToEncode As String) As String

        Dim p As Integer
        Dim w As Integer
        Dim encodedText As String
        Dim ASCIIBytes(-1) As Byte
        Dim ConvertedBytes(-1) As Byte

        'convert String into ASCII Bytes
        Dim enc As New System.Text.ASCIIEncoding()
        ASCIIBytes = enc.GetBytes(strToEncode)

        'calc checksum
        For p = 0 To strToEncode.Length - 1
            w += ASCIIBytes(p)
        Next

        'add checksum as string
        encodedText = strToEncode & Format(w, "0000")

        'convert to bytes and convert to base64
        ConvertedBytes = enc.GetBytes(encodedText)

        EncodeString = System.Convert.ToBase64String(ConvertedBytes)
    End Function

    ''' <summary>
    ''' Reverses EncodeString for exactly 24 Base64 characters, which decode to 18 bytes: 14 payload
    ''' characters plus a four-digit checksum. When the checksum matches it returns the payload text
    ''' after the first underscore, up to any second one. Otherwise it returns the Integer 0, so
    ''' callers must check the result type.
    ''' </summary>
    Function DecodeString(ByVal strToDecode As String) As Object

        Dim p As Integer
        Dim w As Integer
        Dim encodedString As String
        Dim ConvertedBytes(18) As Byte
        Dim ASCIIBytes(-1) As Byte

        If strToDecode.Length <> 24 Then
            GoTo EndFunction
        End If

        For i As Integer = 0 To 5
            ' Each 4-character Base64 group decodes to 3 bytes, so group i fills bytes i*3 to
            ' i*3+2; six groups give bytes 0 to 17.
            Array.ConstrainedCopy(System.Convert.FromBase64String(Mid(strToDecode, i * 4 + 1, 4)), 0, ConvertedBytes, i * 3, 3)
        Next

        'String result
        Dim enc As New System.Text.ASCIIEncoding()
        encodedString = enc.GetString(ConvertedBytes)


        ' Bytes 0 to 13 are the payload; their sum must equal the number in characters 15 to 18,
        ' e.g. a payload summing to 1200 needs "1200" there.
        For i As Integer = 0 To 13
            w += ConvertedBytes(i)
        Next

        If CInt(Mid(encodedString, 15, 4)) <> w Then
            GoTo EndFunction
        End If

        Dim s(2) As String
        s = Mid(encodedString, 1, 14).Split(CChar("_"))

        DecodeString = s(1)
        Exit Function

EndFunction:
        ' Length or checksum failure returns the Integer 0 rather than a string.
        DecodeString = 0
    End Function
End Class
