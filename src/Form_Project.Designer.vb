<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Project
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Project))
        Me.Panel_Background = New Telephone_System_Manager.BufferedPanel()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.Button_ExistingProject = New Telephone_System_Manager.MyButton()
        Me.Button_NewProject = New Telephone_System_Manager.MyButton()
        Me.UserControl_Menu_Einstellungen1 = New Telephone_System_Manager.UserControl_Menu_Einstellungen()
        Me.Panel_Background.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Background
        '
        Me.Panel_Background.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel_Background.Controls.Add(Me.Panel2)
        Me.Panel_Background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Background.Location = New System.Drawing.Point(0, 31)
        Me.Panel_Background.Name = "Panel_Background"
        Me.Panel_Background.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel_Background.Size = New System.Drawing.Size(540, 189)
        Me.Panel_Background.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Button_ExistingProject)
        Me.Panel2.Controls.Add(Me.Button_NewProject)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 181)
        Me.Panel2.TabIndex = 4
        '
        'Button_ExistingProject
        '
        Me.Button_ExistingProject.AutoEllipsis = True
        Me.Button_ExistingProject.BackColor = System.Drawing.Color.Transparent
        Me.Button_ExistingProject.BackgroundImage = My.Resources.Images.button_cancel_middle
        Me.Button_ExistingProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_ExistingProject.BackgroundImageMouseDown = My.Resources.Images.button_cancel_down_middle
        Me.Button_ExistingProject.BackgroundImageMouseHover = My.Resources.Images.button_cancel_middle
        Me.Button_ExistingProject.BackgroundImageMouseUp = My.Resources.Images.button_cancel_middle
        Me.Button_ExistingProject.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_ExistingProject.FlatAppearance.BorderSize = 0
        Me.Button_ExistingProject.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_ExistingProject.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_ExistingProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_ExistingProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ExistingProject.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ExistingProject.ForeColor = System.Drawing.Color.Black
        Me.Button_ExistingProject.Location = New System.Drawing.Point(185, 100)
        Me.Button_ExistingProject.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_ExistingProject.MyAutoSize = False
        Me.Button_ExistingProject.Name = "Button_ExistingProject"
        Me.Button_ExistingProject.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Button_ExistingProject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_ExistingProject.Size = New System.Drawing.Size(163, 43)
        Me.Button_ExistingProject.TabIndex = 2
        Me.Button_ExistingProject.Text = "Existing Project"
        Me.Button_ExistingProject.UseVisualStyleBackColor = True
        '
        'Button_NewProject
        '
        Me.Button_NewProject.AutoEllipsis = True
        Me.Button_NewProject.BackColor = System.Drawing.Color.Transparent
        Me.Button_NewProject.BackgroundImage = My.Resources.Images.transfer
        Me.Button_NewProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_NewProject.BackgroundImageMouseDown = My.Resources.Images.transfer_hl
        Me.Button_NewProject.BackgroundImageMouseHover = My.Resources.Images.transfer
        Me.Button_NewProject.BackgroundImageMouseUp = My.Resources.Images.transfer
        Me.Button_NewProject.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_NewProject.FlatAppearance.BorderSize = 0
        Me.Button_NewProject.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_NewProject.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_NewProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_NewProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_NewProject.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_NewProject.ForeColor = System.Drawing.Color.Black
        Me.Button_NewProject.Location = New System.Drawing.Point(185, 33)
        Me.Button_NewProject.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_NewProject.MyAutoSize = False
        Me.Button_NewProject.Name = "Button_NewProject"
        Me.Button_NewProject.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Button_NewProject.Size = New System.Drawing.Size(163, 43)
        Me.Button_NewProject.TabIndex = 1
        Me.Button_NewProject.Text = "New Project"
        Me.Button_NewProject.UseVisualStyleBackColor = False
        '
        'UserControl_Menu_Einstellungen1
        '
        Me.UserControl_Menu_Einstellungen1.BackColor = System.Drawing.Color.Transparent
        Me.UserControl_Menu_Einstellungen1.BackgroundImage = CType(resources.GetObject("UserControl_Menu_Einstellungen1.BackgroundImage"), System.Drawing.Image)
        Me.UserControl_Menu_Einstellungen1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControl_Menu_Einstellungen1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_Menu_Einstellungen1.Margin = New System.Windows.Forms.Padding(0)
        Me.UserControl_Menu_Einstellungen1.MinimizeBox = False
        Me.UserControl_Menu_Einstellungen1.Name = "UserControl_Menu_Einstellungen1"
        Me.UserControl_Menu_Einstellungen1.Size = New System.Drawing.Size(540, 31)
        Me.UserControl_Menu_Einstellungen1.TabIndex = 3
        Me.UserControl_Menu_Einstellungen1.TabStop = False
        Me.UserControl_Menu_Einstellungen1.Title = ""
        '
        'Form_Project
        '
        Me.AcceptButton = Me.Button_NewProject
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(540, 220)
        Me.Controls.Add(Me.Panel_Background)
        Me.Controls.Add(Me.UserControl_Menu_Einstellungen1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Project"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_Einstellungen_Hintergrund"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Cyan
        Me.Panel_Background.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserControl_Menu_Einstellungen1 As Telephone_System_Manager.UserControl_Menu_Einstellungen
    Friend WithEvents Panel_Background As BufferedPanel
    Friend WithEvents Button_NewProject As MyButton
    Friend WithEvents Panel2 As BufferedPanel
    Friend WithEvents Button_ExistingProject As MyButton

End Class
