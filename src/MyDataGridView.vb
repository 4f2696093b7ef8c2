' Restricts keyboard navigation in a grid. Enter, Up and Down are suppressed, and Left and Right
' are suppressed unless the main form's GoToLeft or GoToRight is non-zero. Tab and Shift+Tab go
' through only at the grid's last and first cell. ProcessCmdKey rewrites the message's WParam to
' Keys.Cancel, while ProcessDialogKey replaces keyData itself; both then hand over to the base
' class.
Imports System.Windows.Forms

Friend Class MyDataGridView
    Inherits DataGridView
    Implements ICloneable

#Region "Key down handling"

    ''' <summary>
    ''' keyData is forwarded unchanged; for the blocked keys only the message's WParam is rewritten.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                msg.WParam = Keys.Cancel
            Case Keys.Left
                If Form_Main.GoToLeft = 0 Then
                    msg.WParam = Keys.Cancel
                End If

            Case Keys.Right
                If Form_Main.GoToRight = 0 Then
                    msg.WParam = Keys.Cancel
                End If

            Case Keys.Up
                msg.WParam = Keys.Cancel
            Case Keys.Down
                msg.WParam = Keys.Cancel
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Tab
                If (Me.SelectedCells.Count <> 0) Then
                    ' Only the first selected cell is checked. For example, in a grid of 3 rows
                    ' and 4 columns, Tab goes through only from row 2, column 3, and every other
                    ' cell cancels it. With nothing selected, Tab always goes through.
                    If ((Me.SelectedCells.Item(0).RowIndex = Me.RowCount - 1) And (Me.SelectedCells.Item(0).ColumnIndex = Me.ColumnCount - 1)) Then
                    Else
                        keyData = Keys.Cancel
                    End If
                End If
            Case Keys.Tab Or Keys.Shift
                If (Me.SelectedCells.Count <> 0) Then
                    ' Shift+Tab at cell (0,0) reselects that cell and lets the key pass; anywhere
                    ' else it is cancelled.
                    If ((Me.SelectedCells.Item(0).RowIndex = 0) And (Me.SelectedCells.Item(0).ColumnIndex = 0)) Then
                        Me.Item(0, 0).Selected = True 'back to start
                    Else
                        keyData = Keys.Cancel
                    End If
                End If
            Case Keys.Enter
                keyData = Keys.Cancel

            Case Keys.Up
                keyData = Keys.Cancel

            Case Keys.Down
                keyData = Keys.Cancel

            Case Keys.Left
                If Form_Main.GoToLeft = 0 Then
                    keyData = Keys.Cancel
                End If
            Case Keys.Right
                If Form_Main.GoToRight = 0 Then
                    keyData = Keys.Cancel
                End If
        End Select

        Return MyBase.ProcessDialogKey(keyData)
    End Function

#End Region

    ''' <summary>
    ''' MemberwiseClone makes a shallow copy, so any objects the grid's fields refer to are shared
    ''' with the original rather than duplicated.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function
End Class
