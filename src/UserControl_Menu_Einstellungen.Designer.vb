<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Menu_Einstellungen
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
        Me.PictureBox_TelterenIPIcon = New System.Windows.Forms.PictureBox()
        Me.Label_Titel = New System.Windows.Forms.Label()
        Me.Button_Menu_Close = New Telephone_System_Manager.MyButton()
        CType(Me.PictureBox_TelterenIPIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_TelterenIPIcon
        '
        Me.PictureBox_TelterenIPIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_TelterenIPIcon.Image = My.Resources.Images.se_handset_small
        Me.PictureBox_TelterenIPIcon.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_TelterenIPIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_TelterenIPIcon.Name = "PictureBox_TelterenIPIcon"
        Me.PictureBox_TelterenIPIcon.Size = New System.Drawing.Size(35, 31)
        Me.PictureBox_TelterenIPIcon.TabIndex = 1
        Me.PictureBox_TelterenIPIcon.TabStop = False
        '
        'Label_Titel
        '
        Me.Label_Titel.AutoEllipsis = True
        Me.Label_Titel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Titel.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label_Titel.ForeColor = System.Drawing.Color.White
        Me.Label_Titel.Location = New System.Drawing.Point(35, 0)
        Me.Label_Titel.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Titel.Name = "Label_Titel"
        Me.Label_Titel.Padding = New System.Windows.Forms.Padding(0, 0, 40, 0)
        Me.Label_Titel.Size = New System.Drawing.Size(989, 31)
        Me.Label_Titel.TabIndex = 5
        Me.Label_Titel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Menu_Close
        '
        Me.Button_Menu_Close.BackColor = System.Drawing.Color.Transparent
        Me.Button_Menu_Close.BackgroundImage = My.Resources.Images.window_x
        Me.Button_Menu_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Menu_Close.BackgroundImageMouseDown = My.Resources.Images.window_x_down
        Me.Button_Menu_Close.BackgroundImageMouseHover = My.Resources.Images.window_x
        Me.Button_Menu_Close.BackgroundImageMouseUp = My.Resources.Images.window_x
        Me.Button_Menu_Close.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_Menu_Close.FlatAppearance.BorderSize = 0
        Me.Button_Menu_Close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Menu_Close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Menu_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Menu_Close.ForeColor = System.Drawing.Color.Black
        Me.Button_Menu_Close.Location = New System.Drawing.Point(976, 0)
        Me.Button_Menu_Close.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Menu_Close.MaximumSize = New System.Drawing.Size(48, 20)
        Me.Button_Menu_Close.MinimumSize = New System.Drawing.Size(48, 20)
        Me.Button_Menu_Close.MyAutoSize = False
        Me.Button_Menu_Close.Name = "Button_Menu_Close"
        Me.Button_Menu_Close.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Button_Menu_Close.Size = New System.Drawing.Size(48, 20)
        Me.Button_Menu_Close.TabIndex = 8
        Me.Button_Menu_Close.TabStop = False
        Me.Button_Menu_Close.UseVisualStyleBackColor = True
        '
        'UserControl_Menu_Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = My.Resources.Images.bar1
        Me.Controls.Add(Me.Button_Menu_Close)
        Me.Controls.Add(Me.Label_Titel)
        Me.Controls.Add(Me.PictureBox_TelterenIPIcon)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UserControl_Menu_Einstellungen"
        Me.Size = New System.Drawing.Size(1024, 31)
        CType(Me.PictureBox_TelterenIPIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_TelterenIPIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Titel As System.Windows.Forms.Label
    Friend WithEvents Button_Menu_Close As Telephone_System_Manager.MyButton

End Class
