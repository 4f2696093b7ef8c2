Imports System.Windows

Namespace Telegram
    ''' <summary>
    ''' Befehle des Serial Protocol
    ''' </summary>
    Friend Enum Cmd As Byte
        ''' <summary>
        ''' Each value is a one-byte command code of the serial protocol; changing a value changes
        ''' the byte on the line.
        ''' </summary>
        GETTWINBUS = &H1
        ENTER_SETUP = &H2
        LEAVE_SETUP = &H3
        GETRELEASE = &H4
        CHKPIN = &H5 'Pin Prüfung
        SETNEWPIN = &H6 'Neuen PIN übertragen
        INIWRITE = &H7 'Textinfo schreiben
        INIREAD = &H8 'Textinfo lesen
        RAWDATA = &H9 'Raw Daten
        ENDOFTRANSM = &HA 'Ende des Datentransfer
        TEST_SWACT = &HB 'Swact umschalten Test
        ACK = &HC 'Acknodegment
        ACK_RD = &HD 'Acknodegment für Read paket
        ACK_GREL = &HE
        [ERROR] = &HF 'Fehler Code
        ACK_TWINBUS = &H10
        ENTER_BOOTLOADER = &H11
        GET_FILEVERSION = &H12
        ACK_GFVERS = &H13
        VERIFY_LIST = &H14
        ACK_VERIFY = &H15
        SET_FACTSETTINGS = &H16
        TEST_PHONE = &H17
        ACK_PHONE = &H18
        ''' <summary>
        ''' Codes run without gaps from &amp;H1 to &amp;H19; &amp;H0 is unused.
        ''' </summary>
        GETTWINBUSCANCEL = &H19
    End Enum

    Friend Enum GETTWINBUSCANCEL_Info As Byte
        ''' <summary>
        ''' A Byte cast of any other number compiles but matches no member.
        ''' </summary>
        timeout = 0
        UserCancelled = 1
    End Enum

End Namespace
