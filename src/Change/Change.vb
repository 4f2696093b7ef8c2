Imports System.Globalization

Namespace Change
Module Change
    ''' <summary>
    ''' Writes one PIN digit per byte into a 21-byte buffer (indices 0 to 20), with unused bytes
    ''' left at 0. Example: 12 becomes "0012", giving 00 00 01 02 followed by zeros. A PIN above
    ''' 9999 uses 5 digits.
    ''' </summary>
    Public Function PINToBytes(ByVal PIN As UInt16) As Byte()
        'leeres Feld erzeugen in dem die Pin gespeichert wird
        Dim Bytes() As Byte = New Byte(20) {}
        'der wie vielte Byte-Nummer in die Pin geschrieben werden soll
        Dim Index As Integer = 0
        'umwandeln der UInt16 in String, mit "d4"(dezimal-vierstellig) 
        ' also wenn 1234 dann 234 => "0234" oder wenn 12 dann 12 => "0012"
        Dim Parameter As String = PIN.ToString("d4")

        'wenn Parameter nicht leer ist
        If Parameter <> "" Then
            'String wird in verschiedene Characters gesplittet
            'wenn 1234 => {"1","2","3","4"}
            Dim Characters() As Char = Parameter.ToCharArray
            Dim Character As Char
            'jedes vom array-positive Character wird durchlaufen und mit iCounter aufgeführt
            For CharacterIndex = 0 To Characters.Length - 1
                Character = Characters(CharacterIndex)
                'die ByteArrray-Bytes werden nach ihre aufführung mit "0" und dem jeweiligen String-Character als HexString nacheinander aufgelistet
                'erzeuge bytes, mit "0" + TeilderPin mit 0,1X,0X,1X.
                Bytes(Index) = Byte.Parse("0" & Character, NumberStyles.AllowHexSpecifier)
                Index += 1
            Next
        End If
        Return Bytes
    End Function

    ''' <summary>
    ''' Joins the decimal text of the PIN digits, which come first: 00 00 01 02 gives "0012", which
    ''' is 12. The zero padding after the fourth digit is not part of the PIN; a fifth digit that is
    ''' not 0 is. Fewer than four bytes throw.
    ''' </summary>
    Public Function BytesToPIN(ByVal PIN As Byte()) As UInt16
        Dim Parameter As String = ""
        For Each value As Byte In PIN
            Parameter &= value.ToString
        Next
        Return CUShort(Parameter.Substring(0, 4) & Parameter.Substring(4).TrimEnd("0"c))
    End Function

    ''' <summary>
    ''' Digit 0 is stored as &amp;HA so that &amp;H0 can mean an unused byte. Example: "10*" gives
    ''' 01 0A 0B. More than 21 characters overflows the buffer, and characters that are not hex
    ''' digits throw.
    ''' </summary>
    Public Function StringNumberToBytes(ByVal number As String) As Byte()
        'temp Number
        Dim Bytes() As Byte = New Byte(20) {}
        Dim Index As Integer = 0

        If number <> "" Then
            Dim Characters() As Char = number.ToCharArray
            Dim Character As Char
            For CharacterIndex = 0 To Characters.Length - 1
                Character = Characters(CharacterIndex)
                If Character = "0" Then
                    Bytes(Index) = &HA
                ElseIf Character = "*" Then
                    Bytes(Index) = &HB
                ElseIf Character = "#" Then
                    Bytes(Index) = &HC
                Else
                    Bytes(Index) = Byte.Parse("0" & Character, NumberStyles.AllowHexSpecifier)
                End If
                Index += 1
            Next
        End If
        Return Bytes
    End Function
    Public Function BytesToStringNumber(ByVal number As Byte()) As String
        Dim str As String = ""
        For Each value As Byte In number
            If value = &HA Then
                str &= "0"
            ElseIf value = &HB Then
                str &= "*"
            ElseIf value = &HC Then
                str &= "#"
            ElseIf value = &H0 Then
            Else
                str &= value.ToString
            End If
        Next
        Return str
    End Function

    '''<summary>
    ''' ToCode wandle in ulong um
    '''</summary>
    Function ToCode(ByVal Wert As String) As ULong
        Try
            ' The leading "0" makes empty text parse as 0. Values outside 1 to 7969177 and
            ' unparsable text both give 0.
            Dim value As ULong = ULong.Parse("0" & Wert, NumberStyles.AllowHexSpecifier)
            If value >= 1 And value <= 7969177 Then
                Return value
            End If
        Catch
        End Try
        Return 0
    End Function
    Function ToHex(ByVal Wert As ULong) As String
        Dim Value As String = ""
        Try
            Value = Wert.ToString("x")
        Catch
        End Try
        ' 0 maps to empty text, matching ToCode's 0 for empty or invalid input.
        If Wert = 0 Then
            Value = ""
        End If
        Return Value
    End Function


    '''<summary>
    ''' wandle boolean in string(on, off) um
    '''</summary>
    Public Function TranslateBooleanToOnOff(ByVal bool As Boolean) As String
        If bool = True Then
            Return "On"
        End If
        Return "Off"
    End Function

    '''<summary>
    ''' wandle string in boolean um
    '''</summary>
    Public Function TranslateOnOffToBoolean(ByVal str As String) As Boolean
        ' Case-sensitive, so only the exact text "On" gives True.
        If str = "On" Then
            Return True
        End If
        Return False
    End Function


    '''<summary>
    ''' Wandle "AA-BB-CC..." in Byte() { &HAA, &HBB, &HCC, ...}
    '''</summary>
    Public Function HexStringToBytes(ByVal str As String) As Byte()
        Dim bytes As Byte() = New Byte() {}
        ' Every dash-separated part must be one hex byte. Empty input splits into one empty part,
        ' and Byte.Parse throws.
        For Each text As String In str.Split(New [Char]() {"-"c})
            ReDim Preserve bytes(bytes.Length)
            bytes(bytes.Length - 1) = Byte.Parse(text, NumberStyles.AllowHexSpecifier)
        Next
        Return bytes
    End Function

    '''<summary>
    ''' Wandle Byte() { &HAA, &HBB, &HCC, ...} in "AA-BB-CC..." 
    '''</summary>
    Public Function BytesToHexString(ByVal b As Byte()) As String
        Return BitConverter.ToString(b)
    End Function

End Module
End Namespace
