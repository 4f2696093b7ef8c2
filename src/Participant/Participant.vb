' Keeps the project's participant list in Program.Program.Participants and mirrors it as rows in
' the DataGridView of the UserControl_AssignParticipants held in
' Form_Main.ButtonAssignParticipants.Tag. Add, Remove and clear change the array and the grid
' together. RedrawOne turns a Struct into a row, and GetOne reads a row back, with image Tags
' carrying the checkbox booleans and the EE_TN_TB bytes. FileRead parses fixed-layout records into
' the list, and FileWrite emits records padded to 200. Add and Remove set ProjectChanged, which
' also clears SendToUSB and, through it, Program.Program.ProjectSendToUSB.
Namespace Participant
Module Participant
    Public Const Version As Integer = 112
    Public Const SubVersion As Integer = 97

    Public Structure Struct
        Public index As Byte
        Public EE_TN_RN() As Byte
        Public EE_TN_NAME As String
        Public EE_TN_TB() As Byte
        Public EE_TN_TB_AKT As Boolean
        Public EE_TN_SK_AKT As Boolean
        Public EE_TN_RESERVED() As Byte

        ''' <summary>
        ''' The new entry is numbered after the current participant count. The ReDim upper bounds
        ''' give EE_TN_RN 21 bytes, EE_TN_TB 4 bytes and EE_TN_RESERVED 56 bytes, all zero;
        ''' FileWrite writes only the first 20 bytes of EE_TN_RN.
        ''' </summary>
        Public Sub New(ByVal s As String)
            index = Program.Program.Participants.Length
            ReDim EE_TN_RN(20)
            EE_TN_NAME = ""
            ReDim EE_TN_TB(3)
            EE_TN_TB_AKT = False
            EE_TN_SK_AKT = False
            ReDim EE_TN_RESERVED(55)

        End Sub
    End Structure

    ''' <summary>
    ''' Appends to the end of the array whatever _p.index says. The row number shown in the grid
    ''' comes from _p.index + 1, not from the array position.
    ''' </summary>
    Sub Add(ByVal _p As Struct)
        Array.Resize(Program.Program.Participants, Program.Program.Participants.Length + 1)
        Program.Program.Participants(Program.Program.Participants.Length - 1) = _p
        ProjectChanged = True
        RedrawOne(_p)

    End Sub

    ''' <summary>
    ''' Always drops the last participant and the grid's last row, whichever row is selected. With
    ''' an empty list, only the selection is cleared.
    ''' </summary>
    Sub Remove()
        Dim ucatp As UserControl_AssignParticipants = Form_Main.ButtonAssignParticipants.Tag

        If ucatp.DataGridView1.SelectedCells.Count > 0 Then
            ucatp.DataGridView1.SelectedCells(0).Selected = False
        End If
        If Program.Program.Participants.Length > 0 Then
            ProjectChanged = True
            Array.Resize(Program.Program.Participants, Program.Program.Participants.Length - 1)
            ucatp.DataGridView1.Rows.RemoveAt(ucatp.DataGridView1.Rows.Count - 1)
            Form_Main.TextBoxCountParticipants.Text = Program.Program.Participants.Length
        End If

    End Sub

    ''' <summary>
    ''' Builds the result from the grid rows, not from the array, so edits made in the grid are
    ''' included. Each ReDim Preserve grows res by one element.
    ''' </summary>
    Function GetAll()
        Dim ucatp As UserControl_AssignParticipants = Form_Main.ButtonAssignParticipants.Tag
        Dim res As Struct() = {}
        For Each r As DataGridViewRow In ucatp.DataGridView1.Rows
            ReDim Preserve res(res.Length)
            res(res.Length - 1) = GetOne(r)
        Next
        Return res
    End Function

    ''' <summary>
    ''' The Tag stores the boolean so that GetOne can read the checkbox state back from the cell's
    ''' image.
    ''' </summary>
    Function GetCheckboxImage(ByVal value As Boolean) As Image
        Dim i As Image
        If value = True Then
            i = My.Resources.Images.checkbox_aktiv
        Else
            i = My.Resources.Images.checkbox_inaktiv
        End If
        i.Tag = value
        Return i
    End Function

    ''' <summary>
    ''' Column_No holds the 1-based number, so a row showing 3 gives index 2. EE_TN_TB is taken from
    ''' the Column_Info image Tag only when index is below the array length; otherwise it keeps the
    ''' four zero bytes from the constructor.
    ''' </summary>
    Function GetOne(ByVal _row As DataGridViewRow) As Struct
        Dim result As New Struct("")
        result.index = CInt(_row.Cells("Column_No").Value) - 1
        result.EE_TN_RN = Change.Change.StringNumberToBytes(_row.Cells("Column_DialNumber").Value)
        result.EE_TN_NAME = _row.Cells("Column_Name").Value
        If Program.Program.Participants.Length > result.index Then
            result.EE_TN_TB = _row.Cells("Column_Info").Value.Tag
        End If
        If _row.Cells("Column_SwitchingCommand").Value.tag = True Then
            result.EE_TN_SK_AKT = True
        Else
            result.EE_TN_SK_AKT = False
        End If
        If _row.Cells("Column_Active").Value.tag = True Then
            result.EE_TN_TB_AKT = True
        Else
            result.EE_TN_TB_AKT = False
        End If
        Return result
    End Function

    Sub RedrawAll(ByVal ps() As Struct)
        Dim ucatp As UserControl_AssignParticipants = Form_Main.ButtonAssignParticipants.Tag
        ucatp.DataGridView1.Rows.Clear()
        For Each p As Struct In ps
            RedrawOne(p)
        Next
    End Sub

    Sub RedrawOne(ByVal _p As Struct)
        Dim ucatp As UserControl_AssignParticipants = Form_Main.ButtonAssignParticipants.Tag
        ' The cells are filled before the row joins the grid, so CellValueChanged never sees a
        ' half-filled row (Mono raises it for each value that Rows.Add(values) sets).
        Dim row As New DataGridViewRow
        With row
            ' The values are positional and must follow the grid's column order. The LED image's
            ' Tag carries EE_TN_TB, which GetOne reads back from Column_Info.
            .CreateCells(ucatp.DataGridView1, _p.index + 1,
                 Change.Change.BytesToStringNumber(_p.EE_TN_RN),
                 _p.EE_TN_NAME,
                 GetCheckboxImage(_p.EE_TN_SK_AKT),
                 GetCheckboxImage(_p.EE_TN_TB_AKT),
                 My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTeachIn_Text,
                 My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonDelete_Text,
                 GetLEDImage(_p.EE_TN_TB),
                 My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_Test_Text)
        End With
        ucatp.DataGridView1.Rows.Add(row)
        ' The count comes from the array length, not from the grid's row count.
        Form_Main.TextBoxCountParticipants.Text = Program.Program.Participants.Length
    End Sub

    ''' <summary>
    ''' Compares hex-string forms, so four zero bytes give the red LED. Any non-zero byte, as in
    ''' {0,0,0,1}, or an array of another length gives the green one.
    ''' </summary>
    Function GetLEDImage(ByVal value() As Byte) As Image
        Dim CheckValue(3) As Byte
        Dim i As Image
        If BitConverter.ToString(value) = BitConverter.ToString(CheckValue) Then
            i = My.Resources.Images.led_rot
        Else
            i = My.Resources.Images.led_gruen
        End If
        i.Tag = value
        Return i
    End Function


    ''' <summary>
    ''' idx is the number of records to read. Each record is an index byte, 20 number bytes, a zero
    ''' byte, 20 name bytes, a zero byte, a second index byte, 4 EE_TN_TB bytes, two booleans and a
    ''' 56-byte reserved block. This is the same order FileWrite uses.
    ''' </summary>
    Sub FileRead(ByVal file As Byte(), ByVal idx As UInt16, ByVal ftype As String)
        Program.Program.Debug("------------------------------------------------------")
        Program.Program.Debug("------------------------------------------------------")
        Program.Program.Debug("Participant.FileRead:")
        clear()
        Dim f As Integer = 0
        For i As Integer = 0 To idx - 1
            Dim p As Struct = New Struct("")
            Program.Program.Debug("------------------------------------------------------")
            p.index = Bytes.Bytes.ToUChar(f, file, "index")
            p.EE_TN_RN = Bytes.Bytes.ToBytes(f, file, 20, "EE_TN_RN")
            Dim CHR0() As Byte = Bytes.Bytes.ToBytes(f, file, 1, "CHR0")
            p.EE_TN_NAME = Bytes.Bytes.ToCharUE(f, file, 20, "EE_TN_NAME")
            Dim CHR02() As Byte = Bytes.Bytes.ToBytes(f, file, 1, "CHR0")
            Dim indexuc As Byte = Bytes.Bytes.ToUChar(f, file, "index")
            p.EE_TN_TB = Bytes.Bytes.ToBytes(f, file, 4, "EE_TN_TB")
            p.EE_TN_TB_AKT = Bytes.Bytes.ToBoolean(f, file, "EE_TN_TB_AKT")
            p.EE_TN_SK_AKT = Bytes.Bytes.ToBoolean(f, file, "EE_TN_SK_AKT")
            ' Skips the 56 reserved bytes without reading them, so p.EE_TN_RESERVED stays
            ' zero-filled.
            f = f + 2 * 28
            Program.Program.Debug("------------------------------------------------------")
            ' Fills gaps so that each record lands at the position of its index. For example, with
            ' 3 participants and a record index of 5, blank entries 3 and 4 are added first. If
            ' the index is below the current count, p is simply appended.
            For dummy As Integer = Program.Program.Participants.Length To p.index - 1
                Dim dp As Struct = New Struct("")
                Add(dp)
            Next

            Add(p)
        Next
    End Sub

    ''' <summary>
    ''' Appends to file and raises idx_count once per written record, padding included. For 10
    ''' participants, idx_count grows by 200.
    ''' </summary>
    Sub FileWrite(ByRef file() As Byte, ByRef idx_count As UInt16, ByVal temp() As Struct)
        Program.Program.Debug("------------------------------------------------------")
        Program.Program.Debug("------------------------------------------------------")
        Program.Program.Debug("Participant.FileWrite:")
        For Each v As Struct In temp
            Dim CHR0() As Byte = {0}
            Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(v.index, "index"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(v.EE_TN_RN, 0, 20, "EE_TN_RN"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(CHR0, 0, 1, "CHR0"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromCharUE(v.EE_TN_NAME, 20, "EE_TN_NAME"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(CHR0, 0, 1, "CHR0"))

            Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(v.index, "index"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(v.EE_TN_TB, 0, 4, "EE_TN_TB"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(v.EE_TN_TB_AKT, "EE_TN_TB_AKT"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBoolean(v.EE_TN_SK_AKT, "EE_TN_SK_AKT"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(v.EE_TN_RESERVED, 0, 56, "EE_TN_RESERVED"))
            Program.Program.Debug("------------------------------------------------------")
            idx_count = idx_count + 1
        Next
        ' Pads up to 200 records; with more than 200 participants, nothing is added. Each padding
        ' record is the index byte and 62 zero bytes, written twice. CByte fits because dummy
        ' never exceeds 199.
        For dummy As Integer = temp.Length To 200 - 1
            Dim dummy_data(62) As Byte
            Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(CByte(dummy), "index"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(dummy_data, 0, 62, "dummy_for_erase"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(CByte(dummy), "index"))
            Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(dummy_data, 0, 62, "dummy_for_erase"))
            Program.Program.Debug("------------------------------------------------------")
            idx_count = idx_count + 1
        Next

    End Sub


    ''' <summary>
    ''' Empties the array and the grid without setting ProjectChanged.
    ''' </summary>
    Public Sub clear()
        Array.Resize(Program.Program.Participants, 0)
        Form_Main.TextBoxCountParticipants.Text = Program.Program.Participants.Length
        Dim ucatp As UserControl_AssignParticipants = Form_Main.ButtonAssignParticipants.Tag
        ucatp.DataGridView1.Rows.Clear()
    End Sub

    Dim _SendToUSB As Boolean = True
    Property SendToUSB() As Boolean
        Get
            Return _SendToUSB
        End Get
        Set(value As Boolean)
            _SendToUSB = value
            ' Or evaluates all three flags. ProjectSendToUSB becomes True only when this module,
            ' SettingModule and SwitchingCommand all report True.
            If SettingNamespace.SettingModule.SendToUSB = False Or SwitchingCommand.SwitchingCommand.SendToUSB = False Or value = False Then
                Program.Program.ProjectSendToUSB = False
            Else
                Program.Program.ProjectSendToUSB = True
            End If
        End Set
    End Property

    Dim _ProjectChanged As Boolean = False
    Public Property ProjectChanged() As Boolean
        Get
            Return _ProjectChanged
        End Get
        Set(ByVal value As Boolean)
            ' Setting True also marks the whole project changed and clears SendToUSB. Setting
            ' False only resets the local flag and leaves both project-level flags as they are.
            _ProjectChanged = value
            If value = True Then
                Program.Program.ProjectChanged = True
                SendToUSB = False
            End If
        End Set
    End Property

End Module
End Namespace
