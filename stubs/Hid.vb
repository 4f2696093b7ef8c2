' Stand-in for the wrapper of the Windows HID API (hid.dll: HidD_GetHidGuid, HidD_GetAttributes,
' HidP_GetCaps, HidD_GetNumInputBuffers, HidD_FlushQueue) that the USB module uses. Attributes and
' capabilities are those of the device behind the handle, the telephone adapter stand-in.
Imports Microsoft.Win32.SafeHandles

Public NotInheritable Class Hid
    Public Structure HIDD_ATTRIBUTES
        Public Size As Integer
        Public VendorID As Short
        Public ProductID As Short
        Public VersionNumber As Short
    End Structure

    Public Structure HIDP_CAPS
        Public Usage As Short
        Public UsagePage As Short
        Public InputReportByteLength As Short
        Public OutputReportByteLength As Short
        Public FeatureReportByteLength As Short
    End Structure

    Public DeviceAttributes As HIDD_ATTRIBUTES
    Public Capabilities As HIDP_CAPS

    Public Shared Sub HidD_GetHidGuid(ByRef HidGuid As Guid)
        HidGuid = New Guid("4d1e55b2-f16f-11cf-88cb-001111000030")
    End Sub

    ''' <summary>
    ''' Reads vendor and product ID from the device path ("...vid_19ad&amp;pid_7585...").
    ''' </summary>
    Public Shared Function HidD_GetAttributes(ByVal HidDeviceObject As SafeFileHandle, ByRef Attributes As HIDD_ATTRIBUTES) As Boolean
        Dim path As String = FileIO.PathOf(HidDeviceObject)
        If path Is Nothing Then Return False
        Dim ids As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(path, "vid_([0-9a-f]{4})&pid_([0-9a-f]{4})", Text.RegularExpressions.RegexOptions.IgnoreCase)
        If Not ids.Success Then Return False
        Attributes.VendorID = Convert.ToUInt16(ids.Groups(1).Value, 16)
        Attributes.ProductID = Convert.ToUInt16(ids.Groups(2).Value, 16)
        Attributes.VersionNumber = &H100
        Return True
    End Function

    ''' <summary>
    ''' The adapter has one vendor-defined collection with 64-byte reports plus the report ID.
    ''' </summary>
    Public Function GetDeviceCapabilities(ByVal hidHandle As SafeFileHandle) As HIDP_CAPS
        Dim caps As New HIDP_CAPS
        If FileIO.PathOf(hidHandle) IsNot Nothing Then
            caps.UsagePage = &HFF00S
            caps.Usage = 1
            caps.InputReportByteLength = 65
            caps.OutputReportByteLength = 65
        End If
        Return caps
    End Function

    Public Function GetHidUsage(ByVal MyCapabilities As HIDP_CAPS) As String
        Return "usage page " & Hex(MyCapabilities.UsagePage) & ", usage " & Hex(MyCapabilities.Usage)
    End Function

    Public Function GetNumberOfInputBuffers(ByVal hidDeviceObject As SafeFileHandle, ByRef numberOfInputBuffers As Integer) As Boolean
        numberOfInputBuffers = TelephoneAdapter.InputBufferCount
        Return FileIO.PathOf(hidDeviceObject) IsNot Nothing
    End Function

    ''' <summary>
    ''' Drops the input reports that wait for the host.
    ''' </summary>
    Public Function FlushQueue(ByVal hidHandle As SafeFileHandle) As Boolean
        If FileIO.PathOf(hidHandle) Is Nothing Then Return False
        TelephoneAdapter.FlushInputReports()
        Return True
    End Function

    Public Shared Sub DisplayException(ByVal Name As String, ByVal e As Exception)
        MessageBox.Show(e.Message, Name)
    End Sub
End Class
