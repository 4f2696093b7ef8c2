<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControllTableHeaderSwitching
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonTableParameter = New System.Windows.Forms.Button()
        Me.ButtonTableTest = New System.Windows.Forms.Button()
        Me.ButtonTableDescription = New System.Windows.Forms.Button()
        Me.ButtonTableNo = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 421.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTableParameter, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTableTest, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTableDescription, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTableNo, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(842, 30)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'ButtonTableParameter
        '
        Me.ButtonTableParameter.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar4
        Me.ButtonTableParameter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTableParameter.FlatAppearance.BorderSize = 0
        Me.ButtonTableParameter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableParameter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableParameter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTableParameter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTableParameter.Location = New System.Drawing.Point(85, 0)
        Me.ButtonTableParameter.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonTableParameter.Name = "ButtonTableParameter"
        Me.ButtonTableParameter.Size = New System.Drawing.Size(251, 29)
        Me.ButtonTableParameter.TabIndex = 10
        Me.ButtonTableParameter.TabStop = False
        Me.ButtonTableParameter.Text = "Parameter"
        Me.ButtonTableParameter.UseVisualStyleBackColor = True
        '
        'ButtonTableTest
        '
        Me.ButtonTableTest.AutoEllipsis = True
        Me.ButtonTableTest.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar4
        Me.ButtonTableTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTableTest.FlatAppearance.BorderSize = 0
        Me.ButtonTableTest.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableTest.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableTest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTableTest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTableTest.Location = New System.Drawing.Point(758, 0)
        Me.ButtonTableTest.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonTableTest.Name = "ButtonTableTest"
        Me.ButtonTableTest.Size = New System.Drawing.Size(84, 29)
        Me.ButtonTableTest.TabIndex = 2
        Me.ButtonTableTest.TabStop = False
        Me.ButtonTableTest.Text = "Test"
        Me.ButtonTableTest.UseVisualStyleBackColor = True
        '
        'ButtonTableDescription
        '
        Me.ButtonTableDescription.AutoEllipsis = True
        Me.ButtonTableDescription.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar4
        Me.ButtonTableDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTableDescription.FlatAppearance.BorderSize = 0
        Me.ButtonTableDescription.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableDescription.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableDescription.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTableDescription.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTableDescription.Location = New System.Drawing.Point(337, 0)
        Me.ButtonTableDescription.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonTableDescription.Name = "ButtonTableDescription"
        Me.ButtonTableDescription.Size = New System.Drawing.Size(420, 29)
        Me.ButtonTableDescription.TabIndex = 1
        Me.ButtonTableDescription.TabStop = False
        Me.ButtonTableDescription.Text = "Description"
        Me.ButtonTableDescription.UseVisualStyleBackColor = True
        '
        'ButtonTableNo
        '
        Me.ButtonTableNo.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar4
        Me.ButtonTableNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTableNo.FlatAppearance.BorderSize = 0
        Me.ButtonTableNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTableNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTableNo.Location = New System.Drawing.Point(0, 0)
        Me.ButtonTableNo.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.ButtonTableNo.Name = "ButtonTableNo"
        Me.ButtonTableNo.Size = New System.Drawing.Size(84, 29)
        Me.ButtonTableNo.TabIndex = 0
        Me.ButtonTableNo.TabStop = False
        Me.ButtonTableNo.Text = "No"
        Me.ButtonTableNo.UseVisualStyleBackColor = True
        '
        'UserControllTableHeaderSwitching
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UserControllTableHeaderSwitching"
        Me.Size = New System.Drawing.Size(842, 30)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonTableTest As System.Windows.Forms.Button
    Friend WithEvents ButtonTableDescription As System.Windows.Forms.Button
    Friend WithEvents ButtonTableNo As System.Windows.Forms.Button
    Friend WithEvents ButtonTableParameter As System.Windows.Forms.Button

End Class
