<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControllTableHeaderParticipants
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControllTableHeaderParticipants))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Dummy = New System.Windows.Forms.Button()
        Me.Button_Info = New System.Windows.Forms.Button()
        Me.ButtonTableActive = New System.Windows.Forms.Button()
        Me.Button_DialNumber = New System.Windows.Forms.Button()
        Me.ButtonSwitchingContact = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ButtonTeachIn = New System.Windows.Forms.Button()
        Me.ButtonName = New System.Windows.Forms.Button()
        Me.ButtonTableNo = New System.Windows.Forms.Button()
        Me.Button_Test = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Dummy, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Info, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTableActive, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_DialNumber, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSwitchingContact, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonDelete, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTeachIn, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonName, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonTableNo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Test, 8, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(842, 30)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'Button_Dummy
        '
        Me.Button_Dummy.AutoEllipsis = True
        Me.Button_Dummy.BackgroundImage = CType(resources.GetObject("Button_Dummy.BackgroundImage"), System.Drawing.Image)
        Me.Button_Dummy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Dummy.FlatAppearance.BorderSize = 0
        Me.Button_Dummy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Dummy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dummy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dummy.Location = New System.Drawing.Point(826, 0)
        Me.Button_Dummy.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.Button_Dummy.Name = "Button_Dummy"
        Me.Button_Dummy.Size = New System.Drawing.Size(16, 29)
        Me.Button_Dummy.TabIndex = 15
        Me.Button_Dummy.TabStop = False
        Me.Button_Dummy.UseVisualStyleBackColor = True
        '
        'Button_Info
        '
        Me.Button_Info.AutoEllipsis = True
        Me.Button_Info.BackgroundImage = CType(resources.GetObject("Button_Info.BackgroundImage"), System.Drawing.Image)
        Me.Button_Info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Info.FlatAppearance.BorderSize = 0
        Me.Button_Info.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Info.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Info.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Info.Location = New System.Drawing.Point(716, 0)
        Me.Button_Info.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.Button_Info.Name = "Button_Info"
        Me.Button_Info.Size = New System.Drawing.Size(54, 29)
        Me.Button_Info.TabIndex = 14
        Me.Button_Info.TabStop = False
        Me.Button_Info.Text = "Info"
        Me.Button_Info.UseVisualStyleBackColor = True
        '
        'ButtonTableActive
        '
        Me.ButtonTableActive.AutoEllipsis = True
        Me.ButtonTableActive.BackgroundImage = CType(resources.GetObject("ButtonTableActive.BackgroundImage"), System.Drawing.Image)
        Me.ButtonTableActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTableActive.FlatAppearance.BorderSize = 0
        Me.ButtonTableActive.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableActive.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableActive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTableActive.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTableActive.Location = New System.Drawing.Point(501, 0)
        Me.ButtonTableActive.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonTableActive.Name = "ButtonTableActive"
        Me.ButtonTableActive.Size = New System.Drawing.Size(54, 29)
        Me.ButtonTableActive.TabIndex = 13
        Me.ButtonTableActive.TabStop = False
        Me.ButtonTableActive.Text = "Active"
        Me.ButtonTableActive.UseVisualStyleBackColor = True
        '
        'Button_DialNumber
        '
        Me.Button_DialNumber.AutoEllipsis = True
        Me.Button_DialNumber.BackgroundImage = My.Resources.Images.bar4
        Me.Button_DialNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_DialNumber.FlatAppearance.BorderSize = 0
        Me.Button_DialNumber.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_DialNumber.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_DialNumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DialNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DialNumber.Location = New System.Drawing.Point(36, 0)
        Me.Button_DialNumber.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.Button_DialNumber.Name = "Button_DialNumber"
        Me.Button_DialNumber.Size = New System.Drawing.Size(119, 29)
        Me.Button_DialNumber.TabIndex = 12
        Me.Button_DialNumber.TabStop = False
        Me.Button_DialNumber.Text = "Dial number"
        Me.Button_DialNumber.UseVisualStyleBackColor = True
        '
        'ButtonSwitchingContact
        '
        Me.ButtonSwitchingContact.BackgroundImage = My.Resources.Images.bar4
        Me.ButtonSwitchingContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSwitchingContact.FlatAppearance.BorderSize = 0
        Me.ButtonSwitchingContact.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSwitchingContact.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSwitchingContact.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSwitchingContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSwitchingContact.Location = New System.Drawing.Point(376, 0)
        Me.ButtonSwitchingContact.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonSwitchingContact.Name = "ButtonSwitchingContact"
        Me.ButtonSwitchingContact.Size = New System.Drawing.Size(124, 29)
        Me.ButtonSwitchingContact.TabIndex = 9
        Me.ButtonSwitchingContact.TabStop = False
        Me.ButtonSwitchingContact.Text = "Switching contact"
        Me.ButtonSwitchingContact.UseVisualStyleBackColor = True
        '
        'ButtonDelete
        '
        Me.ButtonDelete.AutoEllipsis = True
        Me.ButtonDelete.BackgroundImage = CType(resources.GetObject("ButtonDelete.BackgroundImage"), System.Drawing.Image)
        Me.ButtonDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonDelete.FlatAppearance.BorderSize = 0
        Me.ButtonDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDelete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDelete.Location = New System.Drawing.Point(636, 0)
        Me.ButtonDelete.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(79, 29)
        Me.ButtonDelete.TabIndex = 6
        Me.ButtonDelete.TabStop = False
        Me.ButtonDelete.Text = "Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        '
        'ButtonTeachIn
        '
        Me.ButtonTeachIn.AutoEllipsis = True
        Me.ButtonTeachIn.BackgroundImage = CType(resources.GetObject("ButtonTeachIn.BackgroundImage"), System.Drawing.Image)
        Me.ButtonTeachIn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTeachIn.FlatAppearance.BorderSize = 0
        Me.ButtonTeachIn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTeachIn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTeachIn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTeachIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTeachIn.Location = New System.Drawing.Point(556, 0)
        Me.ButtonTeachIn.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonTeachIn.Name = "ButtonTeachIn"
        Me.ButtonTeachIn.Size = New System.Drawing.Size(79, 29)
        Me.ButtonTeachIn.TabIndex = 4
        Me.ButtonTeachIn.TabStop = False
        Me.ButtonTeachIn.Text = "Teach-in"
        Me.ButtonTeachIn.UseVisualStyleBackColor = True
        '
        'ButtonName
        '
        Me.ButtonName.AutoEllipsis = True
        Me.ButtonName.BackgroundImage = CType(resources.GetObject("ButtonName.BackgroundImage"), System.Drawing.Image)
        Me.ButtonName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonName.FlatAppearance.BorderSize = 0
        Me.ButtonName.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonName.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonName.Location = New System.Drawing.Point(156, 0)
        Me.ButtonName.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.ButtonName.Name = "ButtonName"
        Me.ButtonName.Size = New System.Drawing.Size(219, 29)
        Me.ButtonName.TabIndex = 3
        Me.ButtonName.TabStop = False
        Me.ButtonName.Text = "Name"
        Me.ButtonName.UseVisualStyleBackColor = True
        '
        'ButtonTableNo
        '
        Me.ButtonTableNo.BackgroundImage = My.Resources.Images.bar4
        Me.ButtonTableNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonTableNo.FlatAppearance.BorderSize = 0
        Me.ButtonTableNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTableNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTableNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTableNo.Location = New System.Drawing.Point(0, 0)
        Me.ButtonTableNo.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.ButtonTableNo.Name = "ButtonTableNo"
        Me.ButtonTableNo.Size = New System.Drawing.Size(35, 29)
        Me.ButtonTableNo.TabIndex = 0
        Me.ButtonTableNo.TabStop = False
        Me.ButtonTableNo.Text = "No"
        Me.ButtonTableNo.UseVisualStyleBackColor = True
        '
        'Button_Test
        '
        Me.Button_Test.AutoEllipsis = True
        Me.Button_Test.BackgroundImage = CType(resources.GetObject("Button_Test.BackgroundImage"), System.Drawing.Image)
        Me.Button_Test.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Test.FlatAppearance.BorderSize = 0
        Me.Button_Test.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Test.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Test.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Test.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Button_Test.Location = New System.Drawing.Point(771, 0)
        Me.Button_Test.Margin = New System.Windows.Forms.Padding(1, 0, 0, 1)
        Me.Button_Test.Name = "Button_Test"
        Me.Button_Test.Size = New System.Drawing.Size(54, 29)
        Me.Button_Test.TabIndex = 11
        Me.Button_Test.TabStop = False
        Me.Button_Test.Text = "Test"
        Me.Button_Test.UseVisualStyleBackColor = True
        '
        'UserControllTableHeaderParticipants
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UserControllTableHeaderParticipants"
        Me.Size = New System.Drawing.Size(842, 30)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonTeachIn As System.Windows.Forms.Button
    Friend WithEvents ButtonName As System.Windows.Forms.Button
    Friend WithEvents ButtonTableNo As System.Windows.Forms.Button
    Friend WithEvents ButtonSwitchingContact As System.Windows.Forms.Button
    Friend WithEvents Button_Test As System.Windows.Forms.Button
    Friend WithEvents Button_DialNumber As System.Windows.Forms.Button
    Friend WithEvents ButtonTableActive As System.Windows.Forms.Button
    Friend WithEvents Button_Info As System.Windows.Forms.Button
    Friend WithEvents Button_Dummy As System.Windows.Forms.Button

End Class
