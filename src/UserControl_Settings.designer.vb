<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_Settings))
        Me.Panel_Inhalt = New Telephone_System_Manager.BufferedPanel()
        Me.Button_UserControl_Settings_8 = New System.Windows.Forms.Button()
        Me.Button_UserControl_Settings_6 = New System.Windows.Forms.Button()
        Me.Button_UserControl_Settings_5 = New System.Windows.Forms.Button()
        Me.Button_UserControl_Settings_4 = New System.Windows.Forms.Button()
        Me.Button_UserControl_Settings_2 = New System.Windows.Forms.Button()
        Me.Button_UserControl_Settings_1 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel_Inhalt.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Inhalt
        '
        Me.Panel_Inhalt.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Settings_8)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Settings_6)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Settings_5)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Settings_4)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Settings_2)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Settings_1)
        Me.Panel_Inhalt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Inhalt.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Inhalt.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Inhalt.Name = "Panel_Inhalt"
        Me.Panel_Inhalt.Padding = New System.Windows.Forms.Padding(20, 20, 20, 0)
        Me.Panel_Inhalt.Size = New System.Drawing.Size(842, 384)
        Me.Panel_Inhalt.TabIndex = 4
        '
        'Button_UserControl_Settings_8
        '
        Me.Button_UserControl_Settings_8.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_8.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Settings_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Settings_8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Settings_8.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Settings_8.Location = New System.Drawing.Point(0, 164)
        Me.Button_UserControl_Settings_8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Settings_8.Name = "Button_UserControl_Settings_8"
        Me.Button_UserControl_Settings_8.Size = New System.Drawing.Size(250, 36)
        Me.Button_UserControl_Settings_8.TabIndex = 80
        Me.Button_UserControl_Settings_8.Text = "Settings_8"
        Me.Button_UserControl_Settings_8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Settings_8.UseVisualStyleBackColor = True
        '
        'Button_UserControl_Settings_6
        '
        Me.Button_UserControl_Settings_6.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_6.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Settings_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Settings_6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Settings_6.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Settings_6.Location = New System.Drawing.Point(0, 200)
        Me.Button_UserControl_Settings_6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Settings_6.Name = "Button_UserControl_Settings_6"
        Me.Button_UserControl_Settings_6.Size = New System.Drawing.Size(250, 36)
        Me.Button_UserControl_Settings_6.TabIndex = 60
        Me.Button_UserControl_Settings_6.Text = "Settings_6"
        Me.Button_UserControl_Settings_6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Settings_6.UseVisualStyleBackColor = True
        Me.Button_UserControl_Settings_6.Visible = False
        '
        'Button_UserControl_Settings_5
        '
        Me.Button_UserControl_Settings_5.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_5.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Settings_5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Settings_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Settings_5.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Settings_5.Location = New System.Drawing.Point(0, 128)
        Me.Button_UserControl_Settings_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Settings_5.Name = "Button_UserControl_Settings_5"
        Me.Button_UserControl_Settings_5.Size = New System.Drawing.Size(250, 36)
        Me.Button_UserControl_Settings_5.TabIndex = 50
        Me.Button_UserControl_Settings_5.Text = "Settings_5"
        Me.Button_UserControl_Settings_5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Settings_5.UseVisualStyleBackColor = True
        '
        'Button_UserControl_Settings_4
        '
        Me.Button_UserControl_Settings_4.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_4.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Settings_4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Settings_4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Settings_4.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Settings_4.Location = New System.Drawing.Point(0, 92)
        Me.Button_UserControl_Settings_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Settings_4.Name = "Button_UserControl_Settings_4"
        Me.Button_UserControl_Settings_4.Size = New System.Drawing.Size(250, 36)
        Me.Button_UserControl_Settings_4.TabIndex = 40
        Me.Button_UserControl_Settings_4.Text = "Settings_4"
        Me.Button_UserControl_Settings_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Settings_4.UseVisualStyleBackColor = True
        '
        'Button_UserControl_Settings_2
        '
        Me.Button_UserControl_Settings_2.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_2.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Settings_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Settings_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Settings_2.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Settings_2.Location = New System.Drawing.Point(0, 56)
        Me.Button_UserControl_Settings_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Settings_2.Name = "Button_UserControl_Settings_2"
        Me.Button_UserControl_Settings_2.Size = New System.Drawing.Size(250, 37)
        Me.Button_UserControl_Settings_2.TabIndex = 30
        Me.Button_UserControl_Settings_2.Text = "Settings_2"
        Me.Button_UserControl_Settings_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Settings_2.UseVisualStyleBackColor = True
        '
        'Button_UserControl_Settings_1
        '
        Me.Button_UserControl_Settings_1.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_1.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Settings_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Settings_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Settings_1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Settings_1.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Settings_1.Location = New System.Drawing.Point(0, 20)
        Me.Button_UserControl_Settings_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Settings_1.Name = "Button_UserControl_Settings_1"
        Me.Button_UserControl_Settings_1.Size = New System.Drawing.Size(250, 36)
        Me.Button_UserControl_Settings_1.TabIndex = 10
        Me.Button_UserControl_Settings_1.Text = "Settings_1"
        Me.Button_UserControl_Settings_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Settings_1.UseVisualStyleBackColor = True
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
        'UserControl_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Panel_Inhalt)
        Me.Name = "UserControl_Settings"
        Me.Size = New System.Drawing.Size(842, 384)
        Me.Panel_Inhalt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Inhalt As BufferedPanel
    Friend WithEvents Button_UserControl_Settings_8 As Button
    Friend WithEvents Button_UserControl_Settings_6 As Button
    Friend WithEvents Button_UserControl_Settings_5 As Button
    Friend WithEvents Button_UserControl_Settings_4 As Button
    Friend WithEvents Button_UserControl_Settings_2 As Button
    Friend WithEvents Button_UserControl_Settings_1 As Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
