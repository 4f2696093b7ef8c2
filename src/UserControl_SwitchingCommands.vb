' Shows the switching commands in a grid with number, parameter, description and test columns,
' under a separate header control whose column widths are kept in step with the grid. Moving to a
' cell starts editing at once. Parameter text is checked while typing and again when the edit
' ends, and a changed row is written back into the shared SwitchingCommands array and marks the
' project as changed. The test button sends the row to the transfer dialog when a device is
' connected. Printing walks the rows across PrintPage calls through mRow and newpage, which Print
' resets first.
Imports System.Windows.Forms

Imports Telephone_System_Manager.Change
Imports Telephone_System_Manager.Device
Imports Telephone_System_Manager.SwitchingCommand
Imports Telephone_System_Manager.Program
Imports Telephone_System_Manager.HID


Public Class UserControl_SwitchingCommands
    ''' <summary>
    ''' Holds the grid's current editing text box, set each time an edit starts, so the key handlers
    ''' can be moved onto it.
    ''' </summary>
    Private EditingTxtBox As TextBox
    ''' <summary>
    ''' Index of the next row to print. It carries over between PrintPage calls, and is 0 again
    ''' after the last page.
    ''' </summary>
    Private mRow As Integer = 0
    ''' <summary>
    ''' True while the next PrintPage pass must draw the title and column headers instead of a data
    ''' row.
    ''' </summary>
    Private newpage As Boolean = True

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        translate()
        Me.Dock = DockStyle.Fill
    End Sub
    ''' <summary>
    ''' Sets the test button text on every existing row and the four column headers. In the
    ''' constructor the grid can still be empty, so only the headers change there.
    ''' </summary>
    Public Sub translate()
        UserControllTableHeaderSwitching1.translate()
        With DataGridView1.Rows
            If DataGridView1.Rows.Count > 0 Then
                For i As Integer = 0 To DataGridView1.Rows.Count - 1 Step 1
                    .Item(i).Cells("Column_Test").Value = My.Resources.Resource_Language.UserControlTableRowSwitching_Button_Test_Text
                Next
            End If
        End With
        'Spalten translate
        DataGridView1.Columns(0).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableNo_Text
        DataGridView1.Columns(1).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableParameter_Text
        DataGridView1.Columns(2).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableDescription_Text
        DataGridView1.Columns(3).HeaderText = My.Resources.Resource_Language.UserControllTableHeaderSwitching_ButtonTableTest_Text
        DataGridView1.Refresh()
    End Sub
    Public Sub ButtonEnable(ByVal state As Boolean)
    End Sub
    ''' <summary>
    ''' Starting the edit here means a click or arrow key lands straight in edit mode. False keeps
    ''' the text from being fully selected.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        Dim dg As DataGridView = CType(sender, DataGridView)
        If dg.SelectedCells.Count > 0 Then
            dg.BeginEdit(False)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim DataGridView1 As DataGridView = CType(sender, DataGridView)
        Dim index As Integer = e.RowIndex
        ' A header click gives a RowIndex of -1 and is skipped.
        If index > -1 Then
            '//Current Column
            Dim colname As String = DataGridView1.Columns(e.ColumnIndex).Name
            Select Case colname
                Case "Column_Test"
                    If device.Connected = device.State.connected Then
                        Dim f As New Form_TransferData(Form_TransferData.process_enum.testswitchingcommand)
                        ' Rows are 0-based and the dialog index is 1-based, so the second row
                        ' (RowIndex 1) is sent as index 2.
                        f.Index = e.RowIndex + 1
                        f.ShowDialog()
                        f.Dispose()
                        ' The project is marked as changed after every test dialog, whatever the
                        ' dialog's result.
                        SwitchingCommand.ProjectChanged = True
                    Else
                        MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Usb_Init_not_connected, "E0067")
                    End If
            End Select
        End If
        Form_Main.Refresh()
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim DataGridView1 As DataGridView = CType(sender, DataGridView)
        Dim index As Integer = e.RowIndex
        If index > -1 Then
            '//Current Column
            Dim colname As String = DataGridView1.Columns(e.ColumnIndex).Name
            Select Case colname
                Case "Column_Parameter"
                    ' A parameter that fails check.Parameter is replaced by "#".
                    If check.Parameter(DataGridView1.Rows(e.RowIndex).Cells("Column_Parameter").Value) = False Then
                        DataGridView1.Rows.Item(e.RowIndex).Cells("Column_Parameter").Value = "#"
                    End If
            End Select
        End If
        'change Struct in Memory when value edit
        Dim OldStruct, NewStruct As SwitchingCommand.Struct
        OldStruct = SwitchingCommands(e.RowIndex)
        NewStruct = GetOne(DataGridView1.Rows(e.RowIndex))
        ' Only the EE_SK_BZ field and the number form of EE_SK_KZ are compared. A change to any
        ' other field of the row does not mark the project or update the array.
        If OldStruct.EE_SK_BZ <> NewStruct.EE_SK_BZ Or Change.BytesToStringNumber(OldStruct.EE_SK_KZ) <> Change.BytesToStringNumber(NewStruct.EE_SK_KZ) Then
            SwitchingCommand.ProjectChanged = True
            SwitchingCommands(e.RowIndex) = GetOne(DataGridView1.Rows(e.RowIndex))
        End If
    End Sub

    ''' <summary>
    ''' Gives the header and grid columns the same share of the control width, about 10, 30, 50 and
    ''' 10 percent. For a width of 1000 the header gets 99.8, 299.3, 500 and 101. The grid's integer
    ''' widths round to 100, 299, 500 and 101.
    ''' </summary>
    Public Sub ColumnResize()
        UserControllTableHeaderSwitching1.TableLayoutPanel1.ColumnStyles(0).Width = Me.Width / 100 * 9.98
        UserControllTableHeaderSwitching1.TableLayoutPanel1.ColumnStyles(1).Width = Me.Width / 100 * 29.93
        UserControllTableHeaderSwitching1.TableLayoutPanel1.ColumnStyles(2).Width = Me.Width / 100 * 50
        UserControllTableHeaderSwitching1.TableLayoutPanel1.ColumnStyles(3).Width = Me.Width / 100 * 10.1

        DataGridView1.Columns(0).Width = Me.Width / 100 * 9.98
        DataGridView1.Columns(1).Width = Me.Width / 100 * 29.93
        DataGridView1.Columns(2).Width = Me.Width / 100 * 50
        DataGridView1.Columns(3).Width = Me.Width / 100 * 10.1
    End Sub


    Private Sub DataGridView1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The cast assumes every editable column uses a text box editing control.
        EditingTxtBox = CType(e.Control, TextBox)
        ' The grid hands the same text box to every edit, so the handlers of an earlier edit go first.
        RemoveHandler EditingTxtBox.KeyUp, AddressOf DataGridView1_EditingModeKeyUp
        RemoveHandler EditingTxtBox.KeyDown, AddressOf DataGridView1_EditingModeKeyDown
        AddHandler EditingTxtBox.KeyUp, AddressOf DataGridView1_EditingModeKeyUp
        AddHandler EditingTxtBox.KeyDown, AddressOf DataGridView1_EditingModeKeyDown
    End Sub
    Private Sub DataGridView1_EditingModeKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim d As DataGridView = DataGridView1
        Dim t As TextBox = CType(sender, TextBox)
        If d.SelectedCells.Count > 0 Then
            Dim c As DataGridViewCell = d.SelectedCells(0)
            Dim index As Integer = d.SelectedCells(0).RowIndex
            If index > -1 Then
                Dim HeaderName As String = d.Columns(DataGridView1.SelectedCells(0).ColumnIndex).HeaderText
                Dim Name As String = d.Columns(c.ColumnIndex).Name
            End If
        End If
    End Sub
    Private Sub DataGridView1_EditingModeKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim d As DataGridView = DataGridView1
        Dim t As TextBox = CType(sender, TextBox)
        If DataGridView1.SelectedCells.Count > 0 Then
            Dim c As DataGridViewCell = DataGridView1.SelectedCells(0)
            Dim index As Integer = DataGridView1.SelectedCells(0).RowIndex
            If index > -1 Then
                Dim ReplaceString As String = t.Text
                Dim HeaderName As String = d.Columns(DataGridView1.SelectedCells(0).ColumnIndex).HeaderText
                Dim Name As String = d.Columns(DataGridView1.SelectedCells(0).ColumnIndex).Name
                If Name = "Column_Parameter" Then
                    ' Text shorter than three characters is left alone, so a partly typed
                    ' parameter is not rejected. From three characters on, invalid text becomes
                    ' "#" and the caret moves to its end.
                    If t.Text.Length >= 3 AndAlso check.Parameter(t.Text) = False Then
                        t.Text = "#"
                        t.SelectionStart = t.Text.Length
                    End If
                End If
            End If
        End If
    End Sub
#Region "Print"
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim d As DataGridView = DataGridView1
        With d
            Dim s As StringFormat = New StringFormat(StringFormatFlags.LineLimit)
            s.LineAlignment = StringAlignment.Center
            s.Trimming = StringTrimming.EllipsisCharacter
            Dim nextY As Single = e.MarginBounds.Top
            ' Each cell is drawn at its column's MinimumWidth rather than its shown width, and the
            ' test column is left out.
            While (mRow < .RowCount)
                Dim r As DataGridViewRow = .Rows(mRow)
                Dim nextX As Single = e.MarginBounds.Left
                Dim height As Single = 0.0F
                For Each c As DataGridViewCell In r.Cells
                    If d.Columns(c.ColumnIndex).Name <> "Column_Test" Then
                        Dim rCell As RectangleF = New RectangleF(nextX, nextY, .Columns(c.ColumnIndex).MinimumWidth, c.Size.Height)
                        e.Graphics.DrawRectangle(Pens.Black, rCell.Left, rCell.Top, rCell.Width, rCell.Height)
                        ' A header pass uses the current row only for cell sizes. The title is
                        ' drawn 20 units above the top margin, once for each column, in the same
                        ' place.
                        If newpage = True Then
                            e.Graphics.DrawString(Form_Main.LabelTitle.Text, .Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 20, s)
                            e.Graphics.DrawString(d.Columns(c.ColumnIndex).HeaderText, .Font, Brushes.Black, rCell, s)
                        Else
                            e.Graphics.DrawString(d.Rows(c.RowIndex).Cells(c.ColumnIndex).FormattedValue.ToString(), .Font, Brushes.Black, rCell, s)
                        End If
                        nextX += rCell.Width
                        height = Math.Max(height, rCell.Height)
                    End If
                Next
                ' A header pass must not use up a row. On the first page mRow goes 0 to -1 and
                ' back to 0, so row 0 is printed next as data.
                If mRow = 0 And newpage = True Then mRow -= 1
                mRow += 1
                newpage = False
                nextY += height
                ' This leaves room for one more row of the same height before the bottom margin, when
                ' rows are left.
                If mRow < .RowCount And nextY + height > e.MarginBounds.Bottom Then
                    e.HasMorePages = True
                    ' Steps back by one because the next page's header pass adds one. If row k was
                    ' last on this page, mRow becomes k here, the header pass raises it to k+1,
                    ' and row k+1 is printed first.
                    mRow -= 1
                    newpage = True
                    Return
                End If
            End While
        End With
        ' Resets the state after the last page so a later print starts from the first row.
        mRow = 0
    End Sub
    ''' <summary>
    ''' Shows the print dialog set to landscape, with the main title as document name. On OK it
    ''' prints straight away through Document.Print without opening the preview window. A print
    ''' error is caught and shown with code E0069.
    ''' </summary>
    Public Sub Print()
        mRow = 0
        newpage = True

        Dim result As DialogResult
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.Document.DocumentName = Form_Main.LabelTitle.Text
        PrintDialog1.Document.DefaultPageSettings.Landscape = True
        'Return the value DialogResult.OK if it was closed with OK.
        result = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            ' The state is reset again just before printing, so the page walk starts at row 0 with
            ' a header pass.
            mRow = 0
            newpage = True
            PrintPreviewDialog1.Document = PrintDialog1.Document
            Try
                PrintPreviewDialog1.Document.Print()
            Catch ex As Exception
                MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_Main_PrintDocument_Error, "E0069")
            End Try

        End If
        Form_Main.Refresh()
    End Sub

#End Region

    Private Sub DataGridView1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Enter
        ' Needs a selected cell, no open editor and no mouse button held. Setting CurrentCell then
        ' raises CurrentCellChanged, which opens the parameter cell for editing.
        If DataGridView1.SelectedCells.Count > 0 AndAlso DataGridView1.EditingControl Is Nothing AndAlso MouseButtons = MouseButtons.None Then
            ' Focus entering the grid from outside jumps to the parameter cell of the first row. Mono
            ' raises Enter again each time the grid's own editing control takes or gives up the
            ' focus, and a click goes to the clicked cell.
            DataGridView1.CurrentCell = DataGridView1(DataGridView1.Columns("Column_Parameter").Index, 0)
        End If
    End Sub

End Class
