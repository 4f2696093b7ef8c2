' Holds the general device settings as one fixed-layout record, with its defaults, its byte
' serialization and its links to the settings screen. FileWrite appends the fields to a shared
' buffer in a fixed order. FileRead takes them back in that same order, stores the result in
' Program.Configuration and calls Refresh so the panel lists show it. GetConfig goes the other way
' and asks each panel button to save its value. The SendToUSB and ProjectChanged properties match
' those in SwitchingCommand and Participant, and together they decide Program.ProjectSendToUSB.
Namespace SettingNamespace
Module SettingModule
  Public Const Version As Integer = 99
  Public Const SubVersion As Integer = 111

  Public Const ANZ_C As Integer = 22

  ''' <summary>
  ''' Field order and array sizes must stay in step with FileWrite and FileRead, because both rely
  ''' on position alone.
  ''' </summary>
  Public Structure Struct
    Public EE_KF_PZB As Short ' Punkt Zeit Belegt
    Public EE_KF_SZB As Short ' Strich Zeit Belegt
    Public EE_KF_PZF As Short ' Punkt Zeit Frei
    Public EE_KF_SZF As Short ' Strich Zeit Frei

    Public EE_KF_VOD As Byte ' Verzeichnis Ordner im Display
    Public EE_KF_VOT As Byte ' Verzeichnis Ordner im Display

    Public EE_KF_TOA As Boolean ' Tastenton aus
    Public EE_KF_TOF As Boolean ' Tastenton fix

    Public EE_KF_KZT As Byte ' Kennziffer Taste

    Public EE_KF_EVS As Byte ' Einschaltverzögerung der sensitiven liste
    Public EE_KF_SZS As Byte ' Studentafel statt zeichentafel link oder rechts

    Public EE_KF_SAK As Boolean ' Singel Acces Key
    Public EE_KF_MHS As Boolean ' Messen Hörer Start
    Public EE_KF_NAE As Boolean ' N-Ton Anruf Ende = 1 Sek.

    Public EE_KF_MRZ As Byte 'Messen Rufspannung Zeit
    Public EE_KF_MBZ As Byte 'Messen Besetpannung Zeit

    Public EE_KF_AOT As Boolean 'Alle Telefone Ton
    Public EE_KF_PAS() As Byte ' Passwort
    Public EE_KF_RESERVED() As Byte

    Public EE_KF_TOA_new As Boolean 'Tasten Ton Ausgabe Neu: 0 Tastenton, 1 Output (zur Ansteuerung vom Projektor, per RTX Weiche

    'für das Studen ist nur ein E-Punkt verfügbar
    Public EE_KF_SKA As Boolean 'Space_ist_Aufzeichnugn -> 1 : Space statt E aufzeichnen.

    ''' <summary>
    ''' The constructor does not set language, so it starts at GERMAN (0), and FileWrite and
    ''' FileRead neither store nor load it.
    ''' </summary>
    Public language As uchar_language

#If DEBUG Then
    ''' <summary>
    ''' The string argument is unused; it only gives the structure a Sub New that fills in defaults,
    ''' because a structure cannot declare a parameterless one.
    ''' </summary>
    Public Sub New(ByVal x As String)
#Else
    Sub New(ByVal x As String)
#End If
      EE_KF_PZB = 50
      ' The other three timings derive from the dot time: with 50, 50 / 5 * 3 is a floating
      ' division giving 30, the free dot time is 400 and the free dash time is 100.
      EE_KF_SZB = EE_KF_PZB / 5 * 3
      EE_KF_PZF = EE_KF_PZB * 8
      EE_KF_SZF = EE_KF_PZB * 2

      EE_KF_VOD = 3
      EE_KF_VOT = 3

      EE_KF_TOA = False
      EE_KF_TOF = False

      EE_KF_KZT = 9

      EE_KF_EVS = 0

      EE_KF_SZS = 3

      ' CBool(1) is True and CBool(0) is False; the 0 given to EE_KF_AOT below likewise becomes
      ' False.
      EE_KF_SAK = CBool(1)
      EE_KF_MHS = CBool(0)

      EE_KF_NAE = CBool(1)

      EE_KF_MRZ = 25
      EE_KF_MBZ = 60
      EE_KF_AOT = 0

      ' ReDim takes the upper bound, so these arrays get 4 and 36 bytes, the widths FileWrite and
      ' FileRead use for these fields.
      ReDim EE_KF_PAS(3)
      ReDim EE_KF_RESERVED(35)

      EE_KF_TOA_new = False

      EE_KF_SKA = True
    End Sub
  End Structure

  Private _SendToUSB As Boolean = True
  ''' <summary>
  ''' Program.ProjectSendToUSB is True only while this flag and the matching flags in Participant
  ''' and SwitchingCommand are all True; clearing any one of them clears it.
  ''' </summary>
  Public Property SendToUSB As Boolean
    Get
      Return _SendToUSB
    End Get
    Set(ByVal value As Boolean)
      _SendToUSB = value

      If Not Participant.SendToUSB Or Not SwitchingCommand.SendToUSB Or Not value Then
        Program.ProjectSendToUSB = False
      Else
        Program.ProjectSendToUSB = True
      End If
    End Set
  End Property

  Private _ProjectChanged As Boolean = False
  ''' <summary>
  ''' Setting True also marks the program changed and clears SendToUSB, which in turn clears
  ''' Program.ProjectSendToUSB; setting False resets only the local flag.
  ''' </summary>
  Public Property ProjectChanged As Boolean
    Get
      Return _ProjectChanged
    End Get
    Set(ByVal value As Boolean)
      _ProjectChanged = value

      If value = True Then
        Program.ProjectChanged = True
        SendToUSB = False
      End If
    End Set
  End Property

  ''' <summary>
  ''' The settings panel is the control kept in the general-settings button's Tag; save() is called
  ''' late-bound on every Button in its content panel, so each such button must provide it.
  ''' </summary>
  Public Sub GetConfig()
    Dim us As UserControl_Settings = Telephone_System_Manager.Form_Main.ButtonGeneralSettings.Tag

    For Each cc In us.Panel_Inhalt.Controls
      If TypeOf cc Is Button Then
        cc.save()
      End If
    Next
  End Sub

  Enum uchar_fsize As Byte
    FS_STANDARD = 0
    FS_BIG = 1
  End Enum

  Enum uchar_skin As Byte
    C_DARK = 0
    C_LIGHT = 1
    C_GREEN = 2
    C_BLUE = 3
    C_RED = 4
  End Enum

  Enum uchar_language As Byte
    GERMAN = 0
    ENGLISH = 1
    FRENCH = 2
    SPANISH = 3
    ITALIAN = 4
    DANISH = 5
    SWEDISH = 6
    NORWEGIAN = 7
    FINNISH = 8
    NETHERLANDS = 9
    TURKEY = 10
    GREEK = 11
    RUSSIAN = 12
  End Enum

  Function SetToDefault() As Struct
    Return New Struct("")
  End Function

  Sub Changed()
    ' --- Program Änderungen
    Program.ProjectChanged = True
    ' --- Einstellungen holen
    GetConfig()
  End Sub

  ''' <summary>
  ''' Appends the fields in the order FileRead expects, with the four timings as big-endian 16-bit
  ''' values.
  ''' </summary>
  Friend Sub FileWrite(ByRef file() As Byte, ByRef idx As UShort, ByVal Parameters As Struct)
    Program.Debug("------------------------------------------------------")
    Program.Debug("------------------------------------------------------")
    Program.Debug("Parameter.FileWrite:")

    Bytes.Bytes.add(file, Bytes.Bytes.FromUShortBE(Parameters.EE_KF_PZB, "EE_KF_PZB"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUShortBE(Parameters.EE_KF_SZB, "EE_KF_SZB"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUShortBE(Parameters.EE_KF_PZF, "EE_KF_PZF"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUShortBE(Parameters.EE_KF_SZF, "EE_KF_SZF"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_VOD, "EE_KF_VOD"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_VOT, "EE_KF_VOT"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_TOA, "EE_KF_TOA"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_TOF, "EE_KF_TOF"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_KZT, "EE_KF_KZT"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_EVS, "EE_KF_EVS"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_SZS, "EE_KF_SZS"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_SAK, "EE_KF_SAK"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_MHS, "EE_KF_MHS"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_NAE, "EE_KF_NAE"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_MRZ, "EE_KF_MRZ"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(Parameters.EE_KF_MBZ, "EE_KF_MBZ"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_AOT, "EE_KF_AOT"))
    ' This 4-byte slot, which FileRead loads into EE_KF_PAS, is filled from Program.PIN, not from
    ' Parameters.EE_KF_PAS.
    Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(Change.Change.PINToBytes(Program.PIN), 0, 4, "Program.PIN"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(Parameters.EE_KF_RESERVED, 0, 36, "EE_KF_RESERVED"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_TOA_new, "EE_KF_TOA_new"))
    Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(Parameters.EE_KF_SKA, "EE_KF_SKA"))

    Program.Debug("------------------------------------------------------")

    ' idx counts the records written, and the settings form exactly one.
    idx = idx + 1
  End Sub

  Sub FileRead(ByVal file() As Byte)
    Program.Debug("------------------------------------------------------")
    Program.Debug("------------------------------------------------------")
    Program.Debug("Program.ParamFileRead:")

    Dim Parameters As New Struct("")
    ' i is the read offset, handed to each reader in the order FileWrite emits the fields;
    ' reordering a field in only one of the two methods shifts every later field.
    Dim i As Integer = 0

    Program.Debug("------------------------------------------------------")
    Parameters.EE_KF_PZB = Bytes.Bytes.ToUShortBE(i, file, "EE_KF_PZB")
    Parameters.EE_KF_SZB = Bytes.Bytes.ToUShortBE(i, file, "EE_KF_SZB")
    Parameters.EE_KF_PZF = Bytes.Bytes.ToUShortBE(i, file, "EE_KF_PZF")
    Parameters.EE_KF_SZF = Bytes.Bytes.ToUShortBE(i, file, "EE_KF_SZF")
    Parameters.EE_KF_VOD = Bytes.Bytes.ToUChar(i, file, "EE_KF_VOD")
    Parameters.EE_KF_VOT = Bytes.Bytes.ToUChar(i, file, "EE_KF_VOT")
    Parameters.EE_KF_TOA = Bytes.Bytes.ToBoolean(i, file, "EE_KF_TOA")
    Parameters.EE_KF_TOF = Bytes.Bytes.ToBoolean(i, file, "EE_KF_TOF")
    Parameters.EE_KF_KZT = Bytes.Bytes.ToUChar(i, file, "EE_KF_KZT")
    Parameters.EE_KF_EVS = Bytes.Bytes.ToUChar(i, file, "EE_KF_EVS")
    Parameters.EE_KF_SZS = Bytes.Bytes.ToUChar(i, file, "EE_KF_SZS")
    Parameters.EE_KF_SAK = Bytes.Bytes.ToBoolean(i, file, "EE_KF_SAK")
    Parameters.EE_KF_MHS = Bytes.Bytes.ToBoolean(i, file, "EE_KF_MHS")
    Parameters.EE_KF_NAE = Bytes.Bytes.ToBoolean(i, file, "EE_KF_NAE")
    Parameters.EE_KF_MRZ = Bytes.Bytes.ToUChar(i, file, "EE_KF_MRZ")
    Parameters.EE_KF_MBZ = Bytes.Bytes.ToUChar(i, file, "EE_KF_MBZ")
    Parameters.EE_KF_AOT = Bytes.Bytes.ToBoolean(i, file, "EE_KF_AOT")
    Parameters.EE_KF_PAS = Bytes.Bytes.ToBytes(i, file, 4, "EE_KF_PAS")
    Parameters.EE_KF_RESERVED = Bytes.Bytes.ToBytes(i, file, 36, "EE_KF_RESERVED")
    Parameters.EE_KF_TOA_new = Bytes.Bytes.ToBoolean(i, file, "EE_KF_TOA_new")
    Parameters.EE_KF_SKA = Bytes.Bytes.ToBoolean(i, file, "EE_KF_SKA")

    ' The parsed record replaces the program-wide configuration before the panel lists are
    ' refilled from it.
    Program.Configuration = Parameters

    Program.Debug("------------------------------------------------------")

    Refresh()
  End Sub

  ''' <summary>
  ''' Each Button in the content panel carries a Tag object whose liste_füllen is called late-bound
  ''' to reload its list.
  ''' </summary>
  Sub Refresh()
    Dim us As UserControl_Settings = Telephone_System_Manager.Form_Main.ButtonGeneralSettings.Tag

    For Each cc In us.Panel_Inhalt.Controls
      If TypeOf cc Is Button Then
        cc.tag.liste_füllen()
      End If
    Next
  End Sub
End Module
End Namespace
