' Frames outgoing telegrams as 64-byte reports exchanged over the USB link, and computes the
' byte-sum checksum sent after file uploads.
Option Infer Off
Namespace Telegram
Module Packets
    Event isSent()
    Function Send(ByVal Packet As Byte(), Optional ByVal write_only As Boolean = False) As Byte()
        Dim response As Byte()
        Array.Resize(Program.USB.InputBuffer, 0)
        ' Pads with zeros or truncates to 64 bytes; only the local reference is resized.
        Array.Resize(Packet, 64)
        Try
            response = Program.USB.ExchangeInputAndOutputReports(Packet, write_only)
            RaiseEvent isSent()
        Catch ex As Exception
            Hid.DisplayException(Form_Main.Name, ex)
            Throw
        End Try
        Return response
    End Function
    Function calc_chksum(ByVal _rawdata As Byte()) As UInt32
        Dim chksum As UInt32
        Dim tmp As Byte
        ' Sums all bytes: {1, 2, 255} gives 258, and empty data gives 0.
        For Each tmp In _rawdata
            chksum += tmp
            chksum = chksum And UInt32.MaxValue
        Next
        Return chksum
    End Function
End Module
End Namespace
