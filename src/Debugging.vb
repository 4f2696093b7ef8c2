''' <summary>Die Debugging Klasse für die Fehlersuche der Windows API Funktionen</summary>
Public NotInheritable Class Debugging

#Region "Declarations"

''' <summary>Die Zeichenentschlüsselung der Funktionsfehler wird automatisch vom System vorgenommen, ohne weitere Fehlerquellen</summary>
Public Const FORMAT_MESSAGE_FROM_SYSTEM As Int16 = 4096S

''' <summary>Die Funktion ermöglicht es die Fehlercodes zu erkennen und zu interpretieren</summary>
<System.Runtime.InteropServices.DllImport("kernel32.dll", _
                                          EntryPoint:="FormatMessage", _
                                          CharSet:=System.Runtime.InteropServices.CharSet.Auto, _
                                          SetLastError:=True)> _
Public Shared Function FormatMessage(ByVal dwFlags As Int32, _
                                     ByRef lpSource As Int64, _
                                     ByVal dwMessageId As Int32, _
                                     ByVal dwLanguageZId As Int32, _
                                     ByVal lpBuffer As String, _
                                     ByVal nSize As Int32, _
                                     ByVal Arguments As Int32) As Int32
End Function
#End Region

''' <summary>Ermittelt die Systemfehlermeldung des zuletzt ausgeführten API Aufrufs</summary>
''' <param name="functionName">Der aktuelle Funktionsname gibt Auskunft darüber welche API Funktion sich gerade in Ausführung befindet</param>
''' <returns>Gibt den Funktionsnamen und die Systemfehlermeldung zurück</returns>
Public Function ResultOfAPICall(ByRef functionName As String) As String

	Dim lastDLLError As Int32
	Dim errString As String = ""
	Dim result As String = ""
	Dim apiResult As Integer

	' The buffer is one character longer than the 128 passed as nSize.
	errString = New String(Chr(0), 129)
	' This must run directly after the failing API call, before any other call that could
	' overwrite the last error.
	lastDLLError = System.Runtime.InteropServices.Marshal.GetLastWin32Error()
	' A language id of 0 lets Windows choose the message language. The return value is the number
	' of characters written, or 0 on failure.
	apiResult = FormatMessage(FORMAT_MESSAGE_FROM_SYSTEM, 0, lastDLLError, 0, errString, 128, 0)
	' Only the characters written are kept. System messages end in CR LF, which is stripped here.
	' For a return of 30, characters 28 and 29 are removed. A return of 0 leaves an empty text.
	errString = errString.Substring(0, apiResult)
	If apiResult > 2 Then
		errString = errString.Remove(apiResult - 2, 2)
	End If
	result = vbCrLf & functionName & vbCrLf & "Result = " & errString & vbCrLf
	Return (result)
End Function


End Class
