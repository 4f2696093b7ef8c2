' Shared telegram constants: the file-type names matched against ACK_GFVERS requests, and the two
' hook states.
Namespace Telegram
Module FN
    Public PARTICIPANTS As String = "participants"
    Public SWITCHING_ACT As String = "switching act"
    Public CONFIGURATION As String = "configuration"
    Public FIRMWARE As String = "firmware"
    Enum HookState
        offhook = 0
        onhook = 1
    End Enum
End Module
End Namespace
