' Keeps the switching commands in Program.SwitchingCommands and mirrors them in the grid of the
' switching-commands screen, which is reached through that button's Tag. Add and Remove change the
' array and the grid together and mark the project changed. GetAll rebuilds structs from the grid
' rows, and RedrawAll repaints the grid from an array. FileRead clears both and refills them
' record by record through Add, while FileWrite emits one record per command and pads the output
' to ten slots.
Namespace SwitchingCommand
Module SwitchingCommand
  Public Const Version As Integer = 115
  Public Const SubVersion As Integer = 119

  Public Structure Struct
    Public index As Byte
    Public EE_SK_KZ() As Byte
    Public EE_SK_BZ As String
    Public EE_SK_RESERVED() As Byte

    ''' <summary>
    ''' A new entry takes the current command count as its 0-based index, the next free slot; the
    ''' code gets 2 bytes and the reserved area 40, of which FileWrite writes 20.
    ''' </summary>
    Public Sub New(s As String)
      index = Program.SwitchingCommands.Length
      ReDim EE_SK_KZ(1)
      EE_SK_BZ = ""
      ReDim EE_SK_RESERVED(39)
    End Sub
  End Structure

  Sub Add(_p As Struct)
    ' With the old length as upper bound, the array grows by exactly one slot.
    ReDim Preserve Program.SwitchingCommands(Program.SwitchingCommands.Length)
    Program.SwitchingCommands(Program.SwitchingCommands.Length - 1) = _p
    ProjectChanged = True
    RedrawOne(_p)
  End Sub

  ''' <summary>
  ''' Drops the last command and the last grid row whatever is selected, after deselecting the first
  ''' selected cell; with one entry left, the upper bound becomes -1 and the array ends empty.
  ''' </summary>
  Sub Remove()
    Dim us As UserControl_SwitchingCommands = Telephone_System_Manager.Form_Main.ButtonSwitchingCommands.Tag

    If us.DataGridView1.SelectedCells.Count > 0 Then
      us.DataGridView1.SelectedCells.Item(0).Selected = False
    End If

    If Program.SwitchingCommands.Length > 0 Then
      ProjectChanged = True

      ReDim Preserve Program.SwitchingCommands(Program.SwitchingCommands.Length - 2)
      us.DataGridView1.Rows.RemoveAt(us.DataGridView1.Rows.Count - 1)
      Telephone_System_Manager.Form_Main.TextBoxCountSwitchingCommands.Text = Program.SwitchingCommands.Length
    End If
  End Sub

  Function GetAll()
    Dim us As UserControl_SwitchingCommands = Telephone_System_Manager.Form_Main.ButtonSwitchingCommands.Tag

    Dim p(-1) As Struct

    For Each row As DataGridViewRow In us.DataGridView1.Rows
      ReDim Preserve p(p.Length)
      p(p.Length - 1) = GetOne(row)
    Next

    Return p
  End Function

  Function GetOne(ByVal _row As DataGridViewRow) As Struct
    Dim _p As New Struct("")

    ' Column_No shows a 1-based number, so 1 is subtracted; the "#" that RedrawOne adds is
    ' stripped, so "#42" becomes "42" before conversion.
    _p.index = CInt(_row.Cells("Column_No").Value.ToString) - 1
    _p.EE_SK_KZ = Change.Change.StringNumberToBytes(_row.Cells("Column_Parameter").Value.ToString.Replace("#", ""))
    _p.EE_SK_BZ = _row.Cells("Column_Description").Value

    Return _p
  End Function

  ''' <summary>
  ''' Repaints only the grid and leaves Program.SwitchingCommands untouched.
  ''' </summary>
  Sub RedrawAll(ByVal ps() As Struct)
    Dim us As UserControl_SwitchingCommands = Telephone_System_Manager.Form_Main.ButtonSwitchingCommands.Tag
    us.DataGridView1.Rows.Clear()

    For Each p As Struct In ps
      RedrawOne(p)
    Next
  End Sub

  Sub RedrawOne(ByVal _p As Struct)
    Dim us As UserControl_SwitchingCommands = Telephone_System_Manager.Form_Main.ButtonSwitchingCommands.Tag
    With us.DataGridView1.Rows
      .Add(_p.index + 1, "#" & Change.Change.BytesToStringNumber(_p.EE_SK_KZ), _p.EE_SK_BZ, My.Resources.Resource_Language.UserControlTableRowSwitching_Button_Test_Text)
    End With

    ' The count box shows the array length, not the number of grid rows.
    Telephone_System_Manager.Form_Main.TextBoxCountSwitchingCommands.Text = Program.SwitchingCommands.Length
  End Sub

  Friend Sub FileRead(ByVal file() As Byte, ByVal idx As UShort, ByVal ftype As String)
    Program.Debug("------------------------------------------------------")
    Program.Debug("------------------------------------------------------")
    Program.Debug("SwitchingCommands.FileRead:")

    clear()


    Dim k As Integer = 0
    For i As Integer = 0 To idx - 1 Step 1
      Dim sc As New Struct("")

      Program.Debug("------------------------------------------------------")
      ' Stored indices are 1-based.
      sc.index = Bytes.Bytes.ToUChar(k, file, "index") - 1
      sc.EE_SK_KZ = Bytes.Bytes.ToBytes(k, file, 2, "EE_SK_KZ")
      sc.EE_SK_BZ = Bytes.Bytes.ToCharUE(k, file, 20, "EE_SK_BZ")
      ' Moves k past the 20 reserved bytes that FileWrite puts after the description.
      k = k + 20
      Program.Debug("------------------------------------------------------")

      ' Fills gaps with blank commands so sc lands at its stored slot: with 2 entries and sc.index
      ' 4, blanks go to slots 2 and 3, then sc to 4. Each Add also marks the project changed and
      ' draws a row.
      For j As Int32 = Program.SwitchingCommands.Length To sc.index - 1 Step 1
        Dim x As New Struct("")
        Add(x)
      Next

      Add(sc)
    Next
  End Sub

  Friend Sub FileWrite(ByRef file() As Byte, ByRef idx_count As UShort, ByVal temp() As Struct)
    Program.Debug("------------------------------------------------------")
    Program.Debug("------------------------------------------------------")
    Program.Debug("Participant.FileWrite:")

    For Each sc As Struct In temp
      ' A code whose first two bytes are both zero counts as empty; its slot is written as the
      ' 1-based index followed by 62 zero bytes.
      If BitConverter.ToInt16(sc.EE_SK_KZ, 0) Then
        Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(sc.index + 1, "index"))
        Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(sc.EE_SK_KZ, 0, 2, "EE_SK_KZ"))
        Bytes.Bytes.add(file, Bytes.Bytes.FromCharUE(sc.EE_SK_BZ, 20, "EE_SK_BZ"))
        Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(sc.EE_SK_RESERVED, 0, 20, "EE_SK_RESERVED"))
      Else
        Dim tmp_file(61) As Byte

        Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(sc.index + 1, "index"))
        Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(tmp_file, 0, 62, "dummy_for_erase"))
      End If
      Program.Debug("------------------------------------------------------")


      idx_count = idx_count + 1
    Next

    ' Pads to ten slots: with 3 commands, slots 4 to 10 are written blank and idx_count grows by
    ' 7; with ten or more commands, nothing is added.
    For i As Integer = temp.Length To 9 Step 1
      Dim tmp_file(62) As Byte
      Bytes.Bytes.add(file, Bytes.Bytes.FromUChar(i + 1, "index"))
      Bytes.Bytes.add(file, Bytes.Bytes.FromBytes(tmp_file, 0, 62, "dummy_for_erase"))
      Program.Debug("------------------------------------------------------")


      idx_count = idx_count + 1
    Next
  End Sub

  ''' <summary>
  ''' Empties the array, the count box and the grid without marking the project changed.
  ''' </summary>
  Sub clear()
    ReDim Program.SwitchingCommands(-1)

    Telephone_System_Manager.Form_Main.TextBoxCountSwitchingCommands.Text = Program.SwitchingCommands.Length

    Dim us As UserControl_SwitchingCommands = Telephone_System_Manager.Form_Main.ButtonSwitchingCommands.Tag
    us.DataGridView1.Rows.Clear()
  End Sub

  ''' <summary>
  ''' True only if every code passes CheckOne_KZ; an empty array gives True.
  ''' </summary>
  Function CheckAll_KZ(ByVal _sc() As Struct) As Boolean
    For Each _p As Struct In _sc
      If Not CheckOne_KZ(Change.Change.BytesToStringNumber(_p.EE_SK_KZ)) Then
        CheckAll_KZ = False
        Exit Function
      End If
    Next

    CheckAll_KZ = True
  End Function
  ''' <summary>
  ''' Accepts only whole numbers from 10 to 89: "42" passes, while "7", "90", "0" and non-numeric
  ''' text fail.
  ''' </summary>
  Function CheckOne_KZ(ByVal str As String) As Boolean
    CheckOne_KZ = False

    Dim number As ULong

    If ULong.TryParse(str, number) Then
      If number >= 10 And number <= 89 Then
        CheckOne_KZ = True
      Else
        If number > 0 And number <= 9 Then
          Exit Function
        End If
        CheckOne_KZ = False
      End If
    Else
      CheckOne_KZ = False
    End If
  End Function

  Private _SendToUSB As Boolean = True
  ''' <summary>
  ''' Same rule as in SettingModule: the project flag needs the SendToUSB flags of all three modules
  ''' set.
  ''' </summary>
  Public Property SendToUSB As Boolean
    Get
      Return _SendToUSB
    End Get
    Set(ByVal value As Boolean)
      _SendToUSB = value

      If Not Participant.SendToUSB Or Not SettingNamespace.SettingModule.SendToUSB Or Not value Then
        Program.ProjectSendToUSB = False
      Else
        Program.ProjectSendToUSB = True
      End If
    End Set
  End Property

  Private _ProjectChanged As Boolean = False
  ''' <summary>
  ''' Setting True marks the program changed and withdraws this module's SendToUSB.
  ''' </summary>
  Public Property ProjectChanged As Boolean
    Get
      Return _ProjectChanged
    End Get
    Set(ByVal value As Boolean)
      _ProjectChanged = value

      If value = True Then
        Program.ProjectChanged = True
        SendToUSB = False
      End If
    End Set
  End Property
End Module
End Namespace
