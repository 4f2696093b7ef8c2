Imports System.Windows


Namespace Telegram
    ' RS485 Status Enum
    Friend Enum RS485State As Integer
        ''' <summary>
        ''' off is 0, so an uninitialised RS485State reads as off.
        ''' </summary>
        off = 0
        [on] = 1
    End Enum
End Namespace
