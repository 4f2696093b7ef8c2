<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_SwitchingCommands
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang zum Bereinigen der Komponentenliste.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_SwitchingCommands))
        Me.PanelTable = New Telephone_System_Manager.BufferedPanel
        Me.DataGridView1 = New Telephone_System_Manager.MyDataGridView
        Me.Column_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column_Parameter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column_Test = New System.Windows.Forms.DataGridViewButtonColumn
        Me.UserControllTableHeaderSwitching1 = New Telephone_System_Manager.UserControllTableHeaderSwitching
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PanelTable.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTable
        '
        Me.PanelTable.AutoScroll = True
        Me.PanelTable.BackColor = System.Drawing.Color.White
        Me.PanelTable.Controls.Add(Me.DataGridView1)
        Me.PanelTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTable.Location = New System.Drawing.Point(0, 30)
        Me.PanelTable.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTable.Name = "PanelTable"
        Me.PanelTable.Size = New System.Drawing.Size(842, 354)
        Me.PanelTable.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column_No, Me.Column_Parameter, Me.Column_Description, Me.Column_Test})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.Height = 30
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(842, 354)
        Me.DataGridView1.TabIndex = 10
        '
        'Column_No
        '
        Me.Column_No.Frozen = True
        Me.Column_No.HeaderText = "No"
        Me.Column_No.MinimumWidth = 84
        Me.Column_No.Name = "Column_No"
        Me.Column_No.ReadOnly = True
        Me.Column_No.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_No.Width = 84
        '
        'Column_Parameter
        '
        Me.Column_Parameter.Frozen = True
        Me.Column_Parameter.HeaderText = "Parameter"
        Me.Column_Parameter.MaxInputLength = 3
        Me.Column_Parameter.MinimumWidth = 252
        Me.Column_Parameter.Name = "Column_Parameter"
        Me.Column_Parameter.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Parameter.Width = 252
        '
        'Column_Description
        '
        Me.Column_Description.Frozen = True
        Me.Column_Description.HeaderText = "Description"
        Me.Column_Description.MaxInputLength = 20
        Me.Column_Description.MinimumWidth = 421
        Me.Column_Description.Name = "Column_Description"
        Me.Column_Description.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Description.Width = 421
        '
        'Column_Test
        '
        Me.Column_Test.Frozen = True
        Me.Column_Test.HeaderText = "Test"
        Me.Column_Test.MinimumWidth = 85
        Me.Column_Test.Name = "Column_Test"
        Me.Column_Test.ReadOnly = True
        Me.Column_Test.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Test.Width = 85
        '
        'UserControllTableHeaderSwitching1
        '
        Me.UserControllTableHeaderSwitching1.AutoSize = True
        Me.UserControllTableHeaderSwitching1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.UserControllTableHeaderSwitching1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControllTableHeaderSwitching1.Location = New System.Drawing.Point(0, 0)
        Me.UserControllTableHeaderSwitching1.Margin = New System.Windows.Forms.Padding(0)
        Me.UserControllTableHeaderSwitching1.Name = "UserControllTableHeaderSwitching1"
        Me.UserControllTableHeaderSwitching1.Size = New System.Drawing.Size(842, 30)
        Me.UserControllTableHeaderSwitching1.TabIndex = 0
        Me.UserControllTableHeaderSwitching1.TabStop = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'UserControl_SwitchingCommands
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelTable)
        Me.Controls.Add(Me.UserControllTableHeaderSwitching1)
        Me.Name = "UserControl_SwitchingCommands"
        Me.Size = New System.Drawing.Size(842, 384)
        Me.PanelTable.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserControllTableHeaderSwitching1 As Telephone_System_Manager.UserControllTableHeaderSwitching
    Friend WithEvents PanelTable As Telephone_System_Manager.BufferedPanel
    Friend WithEvents DataGridView1 As Telephone_System_Manager.MyDataGridView
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Column_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Parameter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Test As System.Windows.Forms.DataGridViewButtonColumn

End Class
