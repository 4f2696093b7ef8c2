<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_AssignParticipants
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_AssignParticipants))
        Me.PanelTable = New Telephone_System_Manager.BufferedPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_DialNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_SwitchingCommand = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column_Active = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column_TeachIn = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column_Delete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column_Info = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column_Test = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.UserControllTableHeaderParticipants = New Telephone_System_Manager.UserControllTableHeaderParticipants()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column_No, Me.Column_DialNumber, Me.Column_Name, Me.Column_SwitchingCommand, Me.Column_Active, Me.Column_TeachIn, Me.Column_Delete, Me.Column_Info, Me.Column_Test})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.Column_No.MinimumWidth = 35
        Me.Column_No.Name = "Column_No"
        Me.Column_No.ReadOnly = True
        Me.Column_No.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_No.Width = 35
        '
        'Column_DialNumber
        '
        Me.Column_DialNumber.Frozen = True
        Me.Column_DialNumber.HeaderText = "Dial Number"
        Me.Column_DialNumber.MaxInputLength = 20
        Me.Column_DialNumber.MinimumWidth = 120
        Me.Column_DialNumber.Name = "Column_DialNumber"
        Me.Column_DialNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_DialNumber.Width = 120
        '
        'Column_Name
        '
        Me.Column_Name.Frozen = True
        Me.Column_Name.HeaderText = "Name"
        Me.Column_Name.MaxInputLength = 20
        Me.Column_Name.MinimumWidth = 220
        Me.Column_Name.Name = "Column_Name"
        Me.Column_Name.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Name.Width = 220
        '
        'Column_SwitchingCommand
        '
        Me.Column_SwitchingCommand.Frozen = True
        Me.Column_SwitchingCommand.HeaderText = "Switching Commands"
        Me.Column_SwitchingCommand.Image = My.Resources.Images.checkbox_inaktiv
        Me.Column_SwitchingCommand.MinimumWidth = 125
        Me.Column_SwitchingCommand.Name = "Column_SwitchingCommand"
        Me.Column_SwitchingCommand.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_SwitchingCommand.Width = 125
        '
        'Column_Active
        '
        Me.Column_Active.Frozen = True
        Me.Column_Active.HeaderText = "Active"
        Me.Column_Active.Image = My.Resources.Images.checkbox_inaktiv
        Me.Column_Active.MinimumWidth = 55
        Me.Column_Active.Name = "Column_Active"
        Me.Column_Active.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Active.Width = 55
        '
        'Column_TeachIn
        '
        Me.Column_TeachIn.HeaderText = "Teach In"
        Me.Column_TeachIn.MinimumWidth = 80
        Me.Column_TeachIn.Name = "Column_TeachIn"
        Me.Column_TeachIn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_TeachIn.Width = 80
        '
        'Column_Delete
        '
        Me.Column_Delete.HeaderText = "Delete"
        Me.Column_Delete.MinimumWidth = 80
        Me.Column_Delete.Name = "Column_Delete"
        Me.Column_Delete.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Delete.Width = 80
        '
        'Column_Info
        '
        Me.Column_Info.HeaderText = "Info"
        Me.Column_Info.MinimumWidth = 55
        Me.Column_Info.Name = "Column_Info"
        Me.Column_Info.ReadOnly = True
        Me.Column_Info.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Info.Width = 55
        '
        'Column_Test
        '
        Me.Column_Test.HeaderText = "Test"
        Me.Column_Test.MinimumWidth = 55
        Me.Column_Test.Name = "Column_Test"
        Me.Column_Test.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column_Test.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column_Test.Width = 55
        '
        'UserControllTableHeaderParticipants
        '
        Me.UserControllTableHeaderParticipants.AutoSize = True
        Me.UserControllTableHeaderParticipants.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.UserControllTableHeaderParticipants.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControllTableHeaderParticipants.Location = New System.Drawing.Point(0, 0)
        Me.UserControllTableHeaderParticipants.Margin = New System.Windows.Forms.Padding(0)
        Me.UserControllTableHeaderParticipants.Name = "UserControllTableHeaderParticipants"
        Me.UserControllTableHeaderParticipants.Size = New System.Drawing.Size(842, 30)
        Me.UserControllTableHeaderParticipants.TabIndex = 10
        Me.UserControllTableHeaderParticipants.TabStop = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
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
        'UserControl_AssignParticipants
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelTable)
        Me.Controls.Add(Me.UserControllTableHeaderParticipants)
        Me.Name = "UserControl_AssignParticipants"
        Me.Size = New System.Drawing.Size(842, 384)
        Me.PanelTable.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserControllTableHeaderParticipants As Telephone_System_Manager.UserControllTableHeaderParticipants
    Friend WithEvents PanelTable As Telephone_System_Manager.BufferedPanel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Column_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_DialNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_SwitchingCommand As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column_Active As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column_TeachIn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column_Delete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column_Info As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column_Test As System.Windows.Forms.DataGridViewButtonColumn

End Class
