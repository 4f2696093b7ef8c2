' Validates user-entered text for a dial number, a parameter and a numeric range. Each check
' returns True only when the input passes; otherwise it shows a message box with a resource text
' and an error code and returns False.
Namespace check
Module check


    Public Function DialNumber(ByVal str As String) As Boolean
        Dim iText As Integer
        Dim bool As Boolean = True
        If str <> "" Then

            'checks that all the characters are numbers or * or #
            Dim NumberArr() As Char = str.ToCharArray
            Dim Zahl As String
            For i = 0 To NumberArr.Length - 1
                Zahl = NumberArr(i)
                ' Each character is parsed on its own, so any digit passes; "*" and "#" are the
                ' only other accepted characters, and the first bad one stops the loop after a
                ' single message.
                If Not Integer.TryParse(Zahl, iText) And Zahl <> "*" And Zahl <> "#" Then
                    bool = False
                    Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControlTableRowParticipant_DialNumber_Invalid, "E0053")
                    Exit For
                End If
            Next
        Else
            bool = False
            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControlTableRowParticipant_DialNumber_Invalid, "E0053")
        End If

        Return bool
    End Function

    Function Parameter(ByVal str As String) As Boolean
        If str <> "" Then
            ' Every "#" is dropped first, so "12#" is read as 12 and passes; non-numeric text
            ' gives E0055, and a number outside 10 to 89 gives E0054.
            str = str.Replace("#", "")
        End If
        Dim Value As Boolean = False
        Dim zahl As ULong
        If ULong.TryParse(str, zahl) Then
            If zahl >= 10 And zahl <= 89 Then
                Value = True
            Else
                Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.SwitchingCommands_GetOne_InvalidParameter, "E0054")
            End If
        Else
            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.SwitchingCommands_GetOne_InvalidParameter, "E0055")
        End If
        Return Value
    End Function

    Function Range(ByVal str As String, ByVal min As Integer, ByVal max As Integer, ByRef msg As String) As Boolean
        Dim Value As ULong
        Dim Result As Boolean = False
        ' Negative or non-numeric text fails to parse and fails the check; both bounds are
        ' inclusive, so with min 1 and max 5 both "1" and "5" pass.
        If ULong.TryParse(str, Value) Then
            If Value >= min And Value <= max Then
                Result = True
            End If
        End If
        If Result = False Then
            Program.Program.MsgBox(MessageBoxButtons.OK, msg & " " & vbCrLf & My.Resources.Resource_Language.Check_Range_Invalid1 & " " & min & " " & My.Resources.Resource_Language.Check_Range_Invalid2 & " " & max & " ", "E0056")
        End If
        Return Result
    End Function
End Module
End Namespace
