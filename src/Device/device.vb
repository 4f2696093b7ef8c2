Namespace Device
Module device
    Public myVendorID As Integer = &H19AD 'kommt von HID-Loader
    Public myProductDisplayModulID As Integer = &H7585 'kommt von HID-Loader
    Private _PathName As String
    Public Property PathName As String
        Get
            Return _PathName
        End Get
        Set(value As String)
            _PathName = value
        End Set
    End Property

    Public Structure Struct
        ''' <summary>
        ''' s is ignored, and the bootloader fields keep their default 0.
        ''' </summary>
        Sub New(s As String)
            sw_version = 0
            sw_subversion = 0
            hw_version = 0
            hw_subversion = 0
        End Sub

        Public sw_version As Byte
        Public sw_subversion As Byte
        Public hw_version As Byte
        Public hw_subversion As Byte
        Public bootloader_version As Byte
        Public bootloader_subversion As Byte
    End Structure

    ''' <summary>
    ''' If hr comes in False, no dialog is shown and it stays False. If it comes in True, it stays
    ''' True only when the PIN dialog returns OK.
    ''' </summary>
    Public Sub Logon(ByRef hr As Boolean)
        If hr Then
            Dim formResult As DialogResult
            Dim formPin As New Form_Pin
            formResult = formPin.ShowDialog()

            ' Repaints the main form after the modal PIN dialog closes.
            Form_Main.Refresh()

            If formResult = Windows.Forms.DialogResult.OK Then
                hr = True
            Else
                hr = False
            End If
        End If


    End Sub


    Public Enum State
        disconnected
        connecting
        connected
    End Enum

    Private _bootloader_modus As Boolean = False
    Public Property BootloaderModus As Boolean
        'if Firmware is running an getDevIndex error "Device is running by HID Boatloader... then BootloaderModus = True"
        'if programming Firmware programming finished, then BootloaderModus = False"
        'if programming Firmware with failure occured then BootloaderModus = True"
        Get
            Return _bootloader_modus
        End Get
        Set(ByVal value As Boolean)
            _bootloader_modus = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as disconnected. Setting connecting opens the HID, reads the versions into
    ''' Program.DeviceVersion, enters setup and logs on with the PIN; it ends as connected when all of
    ''' that succeeds, else as disconnected. The connection label and the buttons follow the state.
    ''' </summary>
    Private _connected As State = State.disconnected
    Public Property Connected As State
        Get
            Return _connected
        End Get
        Set(value As State)
            If value = State.connecting Then
                _connected = State.connecting
                Dim hr As Boolean = Program.USB.FindTheHid()
                Telegram.Send.GETRELEASE(hr)
                Telegram.Send.ENTER_SETUP(hr)
                Logon(hr)
                value = If(hr, State.connected, State.disconnected)
            End If
            _connected = value
            Program.ButtonEnable(value = State.connected)
            Form_Main.translate()
        End Set
    End Property

End Module
End Namespace
