' Shows the participant table in a DataGridView, keeps Program.Program.Participants in step with
' edits, and prints the table. Clicks, key presses and finished edits each read or rebuild the
' participant at the row's index. They set Participant.Participant.ProjectChanged when something
' differs. The button columns open teach-in or test-call dialogs only while Device.device reports
' a connection. Print resets the shared mRow and newpage state, and PrintPage carries that state
' across pages so each page starts with a header pass and resumes at the first row not yet
' printed. translate and ColumnResize address columns by fixed index 0 to 8, so the grid and the
' header control must keep the same column order.
Imports System.Drawing.Printing

Public Class UserControl_AssignParticipants

#Region "Declaration"

    ''' <summary>
    ''' Index of the next grid row PrintPage will draw. It survives between PrintPage calls so a
    ''' later page continues where the previous one stopped, and it goes back to 0 after the last
    ''' row and in Print.
    ''' </summary>
    Private mRow As Integer = 0
    ''' <summary>
    ''' True while the next pass of the PrintPage loop should draw the title and column headers
    ''' instead of row data. It is set at the start of a print run and at each page break.
    ''' </summary>
    Private newpage As Boolean = True

#End Region 'Declaration

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Me.translate()
        Me.Dock = DockStyle.Fill

    End Sub

    Public Sub translate()
        With DataGridView1

            ' The three button columns hold their caption as the cell value, so each existing row
            ' is rewritten with the current language's text. With no rows, only the headers below
            ' change.
            If (.Rows.Count > 0) Then

                With .Rows
                    Dim i As Long = 0
                    For i = 0 To DataGridView1.Rows.Count - 1
                        .Item(i).Cells("Column_TeachIn").Value = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTeachIn_Text
                        .Item(i).Cells("Column_Delete").Value = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonDelete_Text
                        .Item(i).Cells("Column_Test").Value = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_Test_Text
                    Next
                End With

            End If

        End With


        With UserControllTableHeaderParticipants
            .translate()
        End With

        With Me.DataGridView1
            ' Header texts are set by position 0 to 8, so this order must match the grid's column
            ' order and the one ColumnResize uses.
            .Columns(0).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTableNo_Text
            .Columns(1).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_DialNumber_Text
            .Columns(2).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonName_Text
            .Columns(3).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonSwitchingContact_Text
            .Columns(4).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTableActive_Text
            .Columns(5).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonTeachIn_Text
            .Columns(6).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_ButtonDelete_Text
            .Columns(7).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_Info_Text
            .Columns(8).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderParticipants_Button_Test_Text
        End With

    End Sub

    Public Sub ButtonEnable(ByVal state As Boolean)

    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        ' Editing starts as soon as the current cell moves, so typing goes straight into the cell.
        ' False leaves the existing text unselected.
        If DataGridView1.SelectedCells.Count > 0 Then
            DataGridView1.BeginEdit(False)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Dim Sender_ As DataGridView = DirectCast(sender, DataGridView)

        ' Row index -1 is the column header row. Clicks there match no case but still reach the
        ' Form_Main refresh at the end.
        Select Case e.RowIndex

            Case Is > -1

                Select Case Sender_.Columns(e.ColumnIndex).Name

                    Case "Column_TeachIn"

                        ' The teach-in dialog works on the participant at this row index and opens
                        ' only while Device.device reports a connection; otherwise message E0064
                        ' is shown.
                        If Device.device.Connected = Device.device.State.connected Then

                            Dim form As Form_TransferData = New Form_TransferData(Form_TransferData.process_enum.gettwinbus)
                            form.Index = e.RowIndex
                            form.ShowDialog()
                            form.Dispose()

                        Else

                            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0064")

                        End If

                        ' This runs whether or not the dialog was shown, so after any click here
                        ' the Info image matches the current bytes of EE_TN_TB.
                        Sender_.Rows(e.RowIndex).Cells("Column_Info").Value = Participant.Participant.GetLEDImage(Program.Program.Participants(e.RowIndex).EE_TN_TB)

                    Case "Column_Delete"

                        If Device.device.Connected = Device.device.State.connected Then

                            Dim messagebox As New Form_Messagebox(My.Resources.Resource_Language.UserControlTableRowParticipants_Button_Delete_Click_DeleteTeachInSignal, MessageBoxButtons.YesNo)
                            Select Case messagebox.ShowDialog

                                Case Windows.Forms.DialogResult.Yes

                                    ' Clearing the first four bytes of EE_TN_TB removes the
                                    ' taught-in signal. The Info image is then rebuilt from those
                                    ' zeroed bytes and the project is marked changed. Answering No
                                    ' leaves everything untouched.
                                    Array.Clear(Program.Program.Participants(e.RowIndex).EE_TN_TB, 0, 4)
                                    Sender_.Rows(e.RowIndex).Cells("Column_Info").Value = Participant.Participant.GetLEDImage(Program.Program.Participants(e.RowIndex).EE_TN_TB)
                                    Participant.Participant.ProjectChanged = True

                            End Select

                        Else

                            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0064")

                        End If

                    Case "Column_Test"

                        If Device.device.Connected = Device.device.State.connected Then

                            ' A test call needs a stored number. An empty string from
                            ' BytesToStringNumber gives message E0065 instead of the dialog, while
                            ' a missing connection gives E0066.
                            If Change.Change.BytesToStringNumber(Program.Program.Participants(e.RowIndex).EE_TN_RN) <> "" Then

                                Dim form As Form_DirectCall = New Form_DirectCall(Form_DirectCall.process_enum.testphone, Change.Change.BytesToStringNumber(Program.Program.Participants(e.RowIndex).EE_TN_RN))
                                form.ShowDialog()
                                form.Dispose()

                            Else

                                Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.UserControl_AssignParticipants_DataGridView1_CellClick_Column_Test_Invalid, "E0065")

                            End If

                        Else

                            Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0066")

                        End If

                    Case "Column_Active"

                        ' The flag is flipped on the local x, and x is then stored back at the
                        ' same index. Setting the cell image also raises CellValueChanged, which
                        ' rebuilds the entry from the row; the assignment of x that follows has
                        ' the last word.
                        Dim x As Participant.Participant.Struct = Program.Program.Participants(e.RowIndex)
                        x.EE_TN_TB_AKT = Not x.EE_TN_TB_AKT
                        Sender_.Rows(e.RowIndex).Cells("Column_Active").Value = Participant.Participant.GetCheckboxImage(x.EE_TN_TB_AKT)
                        Program.Program.Participants(e.RowIndex) = x
                        Participant.Participant.ProjectChanged = True

                    Case "Column_SwitchingCommand"

                        ' Same toggle as Column_Active, applied to EE_TN_SK_AKT and its cell.
                        Dim x As Participant.Participant.Struct = Program.Program.Participants(e.RowIndex)
                        x.EE_TN_SK_AKT = Not x.EE_TN_SK_AKT
                        Sender_.Rows(e.RowIndex).Cells("Column_SwitchingCommand").Value = Participant.Participant.GetCheckboxImage(x.EE_TN_SK_AKT)
                        Program.Program.Participants(e.RowIndex) = x
                        Participant.Participant.ProjectChanged = True

                End Select

        End Select
        ' This runs after every click, including clicks on the header row or on columns that have
        ' no case.
        Form_Main.Refresh()

    End Sub

    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit

        Dim Sender_ As DataGridView = DirectCast(sender, DataGridView)

        Select Case e.RowIndex

            Case Is > -1

                Select Case Sender_.Columns(e.ColumnIndex).Name

                    Case "Column_DialNumber"

                        ' Only a number accepted by Check.check.DialNumber reaches the stored
                        ' participant. The entry is replaced only when the number text differs, so
                        ' leaving the cell with the same number does not mark the project changed.
                        If Check.check.DialNumber(Sender_.Rows(e.RowIndex).Cells("Column_DialNumber").Value) Then

                            Dim OldStruct As Participant.Participant.Struct = Program.Program.Participants(e.RowIndex)
                            Dim NewStruct As Participant.Participant.Struct = Participant.Participant.GetOne(Sender_.Rows(e.RowIndex))

                            If Change.Change.BytesToStringNumber(OldStruct.EE_TN_RN) <> Change.Change.BytesToStringNumber(NewStruct.EE_TN_RN) Then

                                Participant.Participant.ProjectChanged = True
                                Program.Program.Participants(e.RowIndex) = Participant.Participant.GetOne(Sender_.Rows(e.RowIndex))

                            End If

                        Else

                            ' A number rejected by Check.check.DialNumber is wiped from the cell, and
                            ' from the stored participant, so a test call cannot use the old number.
                            Sender_.Rows(e.RowIndex).Cells("Column_DialNumber").Value = ""
                            ' The project counts as changed only when a non-empty stored number is
                            ' being removed. The entry is rebuilt from the row in either case.
                            If Change.Change.BytesToStringNumber(Program.Program.Participants(e.RowIndex).EE_TN_RN) <> "" Then Participant.Participant.ProjectChanged = True
                            Program.Program.Participants(e.RowIndex) = Participant.Participant.GetOne(Sender_.Rows(e.RowIndex))

                        End If

                    Case "Column_Name", "Column_Active", "Column_SwitchingCommand"

                        Dim OldStruct As Participant.Participant.Struct = Program.Program.Participants(e.RowIndex)
                        Dim NewStruct As Participant.Participant.Struct = Participant.Participant.GetOne(Sender_.Rows(e.RowIndex))

                        ' A difference in the name or in either flag stores the rebuilt entry and
                        ' marks the project changed. For example, ending an edit with the same
                        ' name and unchanged flags leaves ProjectChanged as it was.
                        If OldStruct.EE_TN_NAME <> NewStruct.EE_TN_NAME Or OldStruct.EE_TN_SK_AKT <> NewStruct.EE_TN_SK_AKT Or OldStruct.EE_TN_TB_AKT <> NewStruct.EE_TN_TB_AKT Then

                            Participant.Participant.ProjectChanged = True
                            Program.Program.Participants(e.RowIndex) = Participant.Participant.GetOne(Sender_.Rows(e.RowIndex))

                        End If

                End Select

        End Select

    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

        Dim Sender_ As DataGridView = DirectCast(sender, DataGridView)

        Select Case e.RowIndex

            Case Is > -1

                Select Case Sender_.Columns(e.ColumnIndex).Name

                    ' Unlike CellEndEdit, no comparison is made here. Any value change in the two
                    ' flag columns marks the project changed and rebuilds the entry from the row,
                    ' including images set by the click and key handlers.
                    Case "Column_Active", "Column_SwitchingCommand"

                        Participant.Participant.ProjectChanged = True
                        Program.Program.Participants(e.RowIndex) = Participant.Participant.GetOne(Sender_.Rows(e.RowIndex))

                End Select

        End Select

    End Sub

    Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp

        ' Space on a selected flag cell toggles it the same way a click does; other keys and other
        ' columns are ignored. Only the first selected cell is looked at.
        If DataGridView1.SelectedCells.Count > 0 Then
            With DataGridView1.SelectedCells(0)
                Select Case DataGridView1.SelectedCells(0).RowIndex

                    Case Is > -1

                        Select Case DataGridView1.Columns(DataGridView1.SelectedCells(0).ColumnIndex).Name

                            Case "Column_Active"

                                Select Case e.KeyCode

                                    Case Keys.Space
                                        Dim x As Participant.Participant.Struct = Program.Program.Participants(.RowIndex)
                                        x.EE_TN_TB_AKT = Not x.EE_TN_TB_AKT
                                        DataGridView1.Rows(.RowIndex).Cells("Column_Active").Value = Participant.Participant.GetCheckboxImage(x.EE_TN_TB_AKT)
                                        Program.Program.Participants(.RowIndex) = x
                                        Participant.Participant.ProjectChanged = True

                                End Select

                            Case "Column_SwitchingCommand"

                                Select Case e.KeyCode

                                    Case Keys.Space
                                        Dim x As Participant.Participant.Struct = Program.Program.Participants(.RowIndex)
                                        x.EE_TN_SK_AKT = Not x.EE_TN_SK_AKT
                                        DataGridView1.Rows(.RowIndex).Cells("Column_SwitchingCommand").Value = Participant.Participant.GetCheckboxImage(x.EE_TN_SK_AKT)
                                        Program.Program.Participants(.RowIndex) = x
                                        Participant.Participant.ProjectChanged = True

                                End Select

                        End Select

                End Select
            End With
        End If


    End Sub

    Public Sub ColumnResize()

        With UserControllTableHeaderParticipants
            ' The header control and the grid get the same shares of the width minus 17, so their
            ' columns line up; the shares add up to 100.02 percent. Example: a width of 1017
            ' leaves 1000, so column 2 gets 10 * 26.67 = 266.7.
            .TableLayoutPanel1.ColumnStyles(0).Width = ((Me.Width - 17) / 100) * 4.24
            .TableLayoutPanel1.ColumnStyles(1).Width = ((Me.Width - 17) / 100) * 14.55
            .TableLayoutPanel1.ColumnStyles(2).Width = ((Me.Width - 17) / 100) * 26.67
            .TableLayoutPanel1.ColumnStyles(3).Width = ((Me.Width - 17) / 100) * 15.15
            .TableLayoutPanel1.ColumnStyles(4).Width = ((Me.Width - 17) / 100) * 6.67
            .TableLayoutPanel1.ColumnStyles(5).Width = ((Me.Width - 17) / 100) * 9.7
            .TableLayoutPanel1.ColumnStyles(6).Width = ((Me.Width - 17) / 100) * 9.7
            .TableLayoutPanel1.ColumnStyles(7).Width = ((Me.Width - 17) / 100) * 6.67
            .TableLayoutPanel1.ColumnStyles(8).Width = ((Me.Width - 17) / 100) * 6.67
        End With

        With DataGridView1
            ' Columns(n).Width is an Integer, so the computed Double is rounded on assignment:
            ' 266.7 becomes 267, while the header's ColumnStyles keep the fractional value.
            .Columns(0).Width = ((Me.Width - 17) / 100) * 4.24
            .Columns(1).Width = ((Me.Width - 17) / 100) * 14.55
            .Columns(2).Width = ((Me.Width - 17) / 100) * 26.67
            .Columns(3).Width = ((Me.Width - 17) / 100) * 15.15
            .Columns(4).Width = ((Me.Width - 17) / 100) * 6.67
            .Columns(5).Width = ((Me.Width - 17) / 100) * 9.7
            .Columns(6).Width = ((Me.Width - 17) / 100) * 9.7
            .Columns(7).Width = ((Me.Width - 17) / 100) * 6.67
            .Columns(8).Width = ((Me.Width - 17) / 100) * 6.67
        End With

    End Sub


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage


        With Me.DataGridView1

            ' Each call draws one page, with rows running downward from mRow. The first pass on a
            ' page, while newpage is True, uses that row's cells only to lay out the header boxes.
            Dim top As Single = e.MarginBounds.Top
            Dim left As Single
            Dim height As Single
            Dim row As DataGridViewRow
            Dim cell As DataGridViewCell


            While mRow < .RowCount

                row = .Rows(mRow)
                left = e.MarginBounds.Left
                height = 0

                ' Loop through cells writing Text and/or drawing shapes/lines
                For Each cell In row.Cells

                    Dim cellFormat As New StringFormat(StringFormatFlags.LineLimit)
                    Dim bounds As RectangleF
                    Dim width As Integer


                    cellFormat.LineAlignment = StringAlignment.Center
                    cellFormat.Alignment = StringAlignment.Near
                    cellFormat.Trimming = StringTrimming.EllipsisCharacter

                    ' The three button columns are left off the printout: no box is drawn for them
                    ' and left does not advance.
                    If Not .Columns(cell.ColumnIndex).Name = "Column_Test" And
                        Not .Columns(cell.ColumnIndex).Name = "Column_TeachIn" And
                        Not .Columns(cell.ColumnIndex).Name = "Column_Delete" Then

                        ' Printed widths come from each column's MinimumWidth, not its width on
                        ' screen. Column_Info gets four times its minimum.
                        If .Columns(cell.ColumnIndex).Name = "Column_Info" Then
                            width = DataGridView1.Columns(cell.ColumnIndex).MinimumWidth * 4
                        Else
                            width = DataGridView1.Columns(cell.ColumnIndex).MinimumWidth
                        End If

                        bounds = New RectangleF(left, top, width, cell.Size.Height)

                        ' Draw a the cell bounds
                        e.Graphics.DrawRectangle(Pens.Black, bounds.Left, bounds.Top, bounds.Width, bounds.Height)

                        If newpage Then

                            ' The title is drawn 20 units above the top margin for every header
                            ' cell, and each draw lands at the same spot.
                            e.Graphics.DrawString(Form_Main.LabelTitle.Text, .Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 20, cellFormat)
                            If .Columns(cell.ColumnIndex).Name = "Column_Info" Then
                                e.Graphics.DrawString(My.Resources.Resource_Language.Form_Main_PrintParticipant_InfoText, .Font, Brushes.Black, bounds, cellFormat)
                            Else
                                e.Graphics.DrawString(DataGridView1.Columns(cell.ColumnIndex).HeaderText, .Font, Brushes.Black, bounds, cellFormat)
                            End If

                        Else

                            If .Columns(cell.ColumnIndex).Name = "Column_Active" Or .Columns(cell.ColumnIndex).Name = "Column_SwitchingCommand" Then
                                ' Flag cells hold an image, and the text of its Tag decides the
                                ' mark: "True" prints a centred X, anything else an empty box.
                                If DataGridView1.Rows(cell.RowIndex).Cells(cell.ColumnIndex).Value.Tag.ToString = "True" Then
                                    cellFormat.Alignment = StringAlignment.Center
                                    e.Graphics.DrawString("X", .Font, Brushes.Black, bounds, cellFormat)
                                Else
                                    e.Graphics.DrawString("", .Font, Brushes.Black, bounds, cellFormat)
                                End If
                            ElseIf .Columns(cell.ColumnIndex).Name = "Column_Info" Then
                                ' x is four zero bytes, the state Column_Delete leaves in
                                ' EE_TN_TB. If the hex text of the image's Tag equals that of x,
                                ' an empty box is printed; otherwise an X is printed.
                                Dim x(3) As Byte
                                If BitConverter.ToString(DataGridView1.Rows(cell.RowIndex).Cells(cell.ColumnIndex).Value.Tag) = BitConverter.ToString(x) Then
                                    e.Graphics.DrawString("", .Font, Brushes.Black, bounds, cellFormat)
                                Else
                                    cellFormat.Alignment = StringAlignment.Center
                                    e.Graphics.DrawString("X", .Font, Brushes.Black, bounds, cellFormat)
                                End If
                            ElseIf .Columns(cell.ColumnIndex).Name = "Column_TeachIn" Or .Columns(cell.ColumnIndex).Name = "Column_Test" Or .Columns(cell.ColumnIndex).Name = "Column_Delete" Then

                            Else
                                ' Draw a string for the cell value
                                e.Graphics.DrawString(.Rows(cell.RowIndex).Cells(cell.ColumnIndex).FormattedValue.ToString, .Font, Brushes.Black, bounds, cellFormat)
                            End If
                        End If

                        left += bounds.Width
                        height = Math.Max(height, bounds.Height)

                    End If
                    cellFormat.Dispose()

                Next

                ' On the first page, the header pass drops mRow to -1 so the increment below
                ' brings it back to 0, and row 0 is then printed as data. On later pages, the
                ' header pass uses the row left by the page break, and the increment moves on to
                ' the first unprinted row.
                If (mRow = 0 And newpage = True) Then
                    mRow -= 1
                End If
                mRow += 1
                newpage = False

                ' top moves down by the tallest drawn cell of this row; for the header pass, that
                ' is the header row's height.
                top += height

                ' top already includes this row, so this checks whether one more row of the same
                ' height still fits. If it does not and rows are left, the page ends here.
                If mRow < .RowCount And top + height > e.MarginBounds.Bottom Then

                    e.HasMorePages = True
                    ' Stepping mRow back by one cancels the increment the next page's header pass
                    ' will make, so that page resumes at the first row not yet printed. Example:
                    ' if rows 0 to 4 fit, mRow is 5, drops to 4 here, and the next header pass
                    ' brings it back to 5.
                    mRow -= 1
                    newpage = True
                    Return

                End If

            End While

            ' This is reached once every row is printed. mRow goes back to 0 so a new run starts
            ' at the top, while newpage stays False until Print resets it.
            mRow = 0

        End With

    End Sub

    Public Sub Print()

        ' Both print cursors are reset before the dialog and again after OK, so PrintPage always
        ' starts at row 0 with a header pass.
        Me.mRow = 0
        Me.newpage = True

        PrintDialog1.Document = PrintDocument1
        PrintDialog1.Document.DocumentName = Form_Main.LabelTitle.Text
        PrintDialog1.Document.DefaultPageSettings.Landscape = True
        Dim result As DialogResult = PrintDialog1.ShowDialog()

        If (result = DialogResult.OK) Then

            mRow = 0
            newpage = True
            ' The document is handed to the preview dialog but printed directly with Print. An
            ' exception during printing is reported as E0069 instead of propagating.
            PrintPreviewDialog1.Document = PrintDialog1.Document
            Try

                PrintPreviewDialog1.Document.Print()

            Catch ex As Exception

                Program.Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_Main_PrintDocument_Error, "E0069")

            End Try

        End If

        Form_Main.Refresh()

    End Sub

    Private Sub DataGridView1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.Enter

        If DataGridView1.SelectedCells.Count > 0 AndAlso DataGridView1.EditingControl Is Nothing AndAlso MouseButtons = MouseButtons.None Then
            ' When the focus comes into the grid from outside with a selection, the current cell
            ' moves to the dial number of row 0. Mono raises Enter again each time the grid's own
            ' editing control takes or gives up the focus, and a click goes to the clicked cell.
            DataGridView1.CurrentCell = DataGridView1(DataGridView1.Columns("Column_DialNumber").Index, 0)
        End If

    End Sub

End Class
