Namespace Bytes
''' <summary>
''' Each reader takes NextIndex ByRef and advances it past the bytes it consumed, so protocol fields
''' can be read one after another from one buffer. BitConverter uses machine byte order.
''' </summary>
Module Bytes
    '''<summary>
    ''' ToUShort holt von "NextIndex" byte[] länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Wandle die byte[]-länge in ushort. 
    '''</summary>
    Public Function ToUShort(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As UShort
        ' Reads 2 bytes. GetBytes of a UShort is always 2 long, so NextIndex advances by 2.
        Dim wert As UShort = BitConverter.ToUInt16(Bytes, NextIndex)
        NextIndex += BitConverter.GetBytes(wert).Length
        Program.Program.Debug(debugText & " ToUShort=" & wert)
        Return wert
    End Function
    '''<summary>
    ''' ToUShortBE holt von "NextIndex" byte[] länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Wandle die byte[]-länge in ushort. Reverse the byte[] one before BitConvert2UInt16
    '''</summary>
    Public Function ToUShortBE(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As UShort
        ' Big-endian read. Example: bytes 12 34 give &H1234 on a little-endian machine, where the
        ' plain read gives &H3412.
        Dim bWert As UShort = BitConverter.ToUInt16(Bytes, NextIndex)
        NextIndex += BitConverter.GetBytes(bWert).Length
        Dim b As Byte() = BitConverter.GetBytes(bWert)
        Array.Reverse(b)
        bWert = BitConverter.ToUInt16(b, 0)
        Program.Program.Debug(debugText & " ToUShortBE=" & bWert)
        Return bWert
    End Function

    '''<summary>
    ''' ToBoolean holt von "NextIndex", "Bytes"-länge, rücke "NextIndex" um "Bytes"-länge nach vorne.
    ''' Wandle die "Bytes"-länge in Boolean. 
    '''</summary>
    Public Function ToBoolean(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As Boolean
        ' Consumes one byte, and any nonzero byte gives True.
        Dim value As Boolean = BitConverter.ToBoolean(Bytes, NextIndex)
        NextIndex += 1
        Program.Program.Debug(debugText & " ToBoolean=" & value)
        Return value
    End Function
    '''<summary>
    ''' ToULong holt von "NextIndex" byte[]-länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Wandle die byte[]-länge in uint. 
    ''' </summary>
    Function ToULong(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As UInteger
        ' Reads 4 bytes and advances NextIndex by 4.
        Dim Wert As UInteger = BitConverter.ToUInt32(Bytes, NextIndex)
        NextIndex += BitConverter.GetBytes(Wert).Length
        Program.Program.Debug(debugText & " ToULong=" & Wert)
        Return Wert
    End Function
    '''<summary>
    ''' ToUDouble holt von "NextIndex" byte[] länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Wandle die byte[]-länge in uint. 
    '''</summary>
    Function ToUDouble(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As UInteger
        ' Reads the same 4-byte unsigned value as ToULong.
        Dim Wert As UInteger = BitConverter.ToUInt32(Bytes, NextIndex)
        NextIndex += BitConverter.GetBytes(Wert).Length
        Program.Program.Debug(debugText & " ToUDouble=" & Wert)
        Return Wert
    End Function
    '''<summary>
    ''' ToUChar holt von "NextIndex" byte[] länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Wandle die byte[]-länge in byte. 
    '''</summary>
    Public Function ToUChar(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As Byte
        Dim Value As Byte = Bytes(NextIndex)
        NextIndex += 1
        Program.Program.Debug(debugText & " ToUChar=" & Value.ToString)
        Return Value
    End Function
    '''<summary>
    ''' ToCharAE holt von "NextIndex" byte[] länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Array.copy byte[], mit "NextIndex" anfangen.
    ''' Wandle die byte[]-länge in char. 
    '''</summary>
    Public Function ToCharAE(ByRef NextIndex As Integer, ByVal Bytes() As Byte, ByVal Length As Integer, Optional debugText As String = "") As String
        ' Length counts bytes. NextIndex advances by the full Length whatever the text holds.
        ' Trailing NULs are dropped and the text is cut at the first NUL, e.g. "AB",0,"C",0,0
        ' gives "AB".
        Dim str As String = Program.Program.AE.GetString(Bytes, NextIndex, Length)
        Dim Value As String = str.TrimEnd(Chr(0))
        If (Value.IndexOf(ChrW(0)) > -1) Then Value = Mid(Value, 1, Value.IndexOf(ChrW(0)))
        NextIndex += Length
        Program.Program.Debug(debugText & " ToCharAE=" & Value)
        Return Value
    End Function
    '''<summary>
    ''' ToCharUE holt von "NextIndex" byte[]-länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Array.copy byte[], mit "NextIndex" anfangen.
    ''' Wandle die byte[]-länge in char. 
    '''</summary>
    Public Function ToCharUE(ByRef NextIndex As Integer, ByVal Bytes() As Byte, ByVal Length As Integer, Optional debugText As String = "") As String
        ' Length counts characters, and Length*2 bytes are consumed, e.g. Length 10 reads 20
        ' bytes. NUL handling is as in ToCharAE.
        Dim str As String = Program.Program.UE.GetString(Bytes, NextIndex, Length * 2)
        Dim Value As String = str.TrimEnd(Chr(0))
        If (Value.IndexOf(ChrW(0)) > -1) Then Value = Mid(Value, 1, Value.IndexOf(ChrW(0)))
        NextIndex += Length * 2
        Program.Program.Debug(debugText & " ToCharUE=" & Value)
        Return Value
    End Function

    '''<summary>
    ''' ToBytes holt von "NextIndex" byte[]-länge, rücke "NextIndex" um "byte[]-länge" nach vorne.
    ''' Array.copy byte[], mit "NextIndex" anfangen.
    ''' Return byte[] Array.
    '''</summary>
    Public Function ToBytes(ByRef NextIndex As Integer, ByVal Bytes() As Byte, ByVal Length As Integer, Optional debugText As String = "") As Byte()
        ' If fewer than Length bytes remain after NextIndex, ConstrainedCopy throws and NextIndex
        ' is left unchanged.
        Dim value() As Byte = New Byte(Length - 1) {}
        Array.ConstrainedCopy(Bytes, NextIndex, value, 0, Length)
        NextIndex += Length
        Program.Program.Debug(debugText & " ToBytes=" & BitConverter.ToString(value))
        Return value
    End Function


    Function ToCmd(ByRef NextIndex As Integer, ByVal Bytes() As Byte, Optional debugText As String = "") As Telegram.Cmd
        ' The byte is cast to the enum without checking that the value is defined.
        Dim value As Telegram.Cmd = Bytes(NextIndex)
        NextIndex += 1
        Program.Program.Debug(debugText & " ToCmd=" & value.ToString)
        Return value
    End Function


    Public Function FromBoolean(ByVal bool As Boolean, Optional debugText As String = "") As Byte()
        ' In VB True is -1, so bool * -1 gives 1. The result is always the single byte 01 or 00.
        Dim Value() As Byte = {bool * -1}
        Program.Program.Debug(debugText & " FromBoolean=" & BitConverter.ToString(Value))
        Return Value
    End Function

    Public Function FromImage(ByVal Bild As Image, ByVal Bildformat As System.Drawing.Imaging.ImageFormat) As Byte()
        Dim ms As New IO.MemoryStream
        Bild.Save(ms, Bildformat)
        ms.Flush()
        Return ms.ToArray
    End Function

    Public Function FromUShort(ByVal wert As UInt16, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = BitConverter.GetBytes(wert)
        Program.Program.Debug(debugText & " FromUShort=" & BitConverter.ToString(Value))
        Return Value
    End Function
    Public Function FromUShortBE(ByVal wert As UInt16, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = BitConverter.GetBytes(wert)
        ' Big-endian write: &H1234 gives the bytes 12 34 on a little-endian machine.
        Array.Reverse(Value)
        Program.Program.Debug(debugText & " FromUShort=" & BitConverter.ToString(Value))
        Return Value
    End Function

    Public Function FromUDouble(ByVal wert As UInt32, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = BitConverter.GetBytes(wert)
        Program.Program.Debug(debugText & " FromUDouble=" & BitConverter.ToString(Value))
        Return Value
    End Function
    Public Function FromULong(ByVal wert As UInt32, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = BitConverter.GetBytes(wert)
        Program.Program.Debug(debugText & " FromULong=" & BitConverter.ToString(Value))

        ' Reading the bytes back only writes a debug line, and its result is not used.
        Dim Index As Integer = 0
        ToULong(Index, Value, "ToULong")
        Return Value
    End Function

    Public Function FromCharAE(ByVal text As String, ByVal length As Integer, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = Program.Program.AE.GetBytes(text)
        ' Pads with zeros or truncates to exactly length bytes. Example: 2 encoded bytes with
        ' length 4 gives those 2 bytes followed by 00 00.
        Array.Resize(Value, length)
        Program.Program.Debug(debugText & " FromCharAE=" & BitConverter.ToString(Value))

        Dim Index As Integer
        ToCharAE(Index, Value, Value.Length, "ToCharAE")
        Return Value
    End Function
    Public Function FromCharUE(ByVal text As String, ByVal length As Integer, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = Program.Program.UE.GetBytes(text)
        ' length counts characters, so the buffer is length*2 bytes. Value.Length / 2 is then a
        ' whole number.
        Array.Resize(Value, length * 2)
        Program.Program.Debug(debugText & " FromCharUE=" & BitConverter.ToString(Value))

        Dim Index As Integer
        ToCharUE(Index, Value, Value.Length / 2, "ToCharUE")
        Return Value
    End Function
    Public Function FromCmd(ByVal cmd As Telegram.Cmd, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = {cmd}
        Program.Program.Debug(debugText & " FromCmd=" & BitConverter.ToString(Value))
        Dim Index As Integer = 0
        ToCmd(Index, Value, "ToCmd")
        Return Value
    End Function
    Public Function FromUChar(ByVal wert As Byte, Optional debugText As String = "") As Byte()
        Dim Value() As Byte = {wert}
        Program.Program.Debug(debugText & " FromUChar=" & Value(0))
        Dim Index As Integer = 0
        ToUChar(Index, Value, "ToUChar")
        Return Value
    End Function

    '''<summary>
    ''' FromBytes
    '''</summary>
    Public Function FromBytes(ByVal bytes As Byte(), ByVal StartIndex As Integer, ByVal Length As Integer, Optional debugText As String = "") As Byte()
        ' Clamps Length to the bytes left after StartIndex. A StartIndex past the end makes Length
        ' negative, and Array.Resize throws.
        If bytes.Length < Length + StartIndex Then
            Length = bytes.Length - StartIndex
        End If
        Dim Value As Byte() = New Byte() {}
        Array.Resize(Value, Length)
        Array.ConstrainedCopy(bytes, StartIndex, Value, 0, Value.Length)
        Program.Program.Debug(debugText & " FromBytes(" & Length & ")=" & BitConverter.ToString(Value))
        Return Value
    End Function
    ''' <summary>
    ''' Destination is replaced by a longer array through ByRef, with Source appended at its end.
    ''' </summary>
    Sub add(ByRef Destination() As Byte, ByVal Source() As Byte)
        Array.Resize(Destination, Destination.Length + Source.Length)
        Array.ConstrainedCopy(Source, 0, Destination, Destination.Length - Source.Length, Source.Length)
    End Sub

End Module
End Namespace
