<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_FirmwareUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_FirmwareUpdate))
        Me.Panel_Background = New Telephone_System_Manager.BufferedPanel()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.Warning_Panel = New Telephone_System_Manager.BufferedPanel()
        Me.Warning_Label = New System.Windows.Forms.Label()
        Me.Warning_PictureBox = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label_Message = New System.Windows.Forms.Label()
        Me.Panel_Buttons = New Telephone_System_Manager.BufferedPanel()
        Me.Button_Ok = New Telephone_System_Manager.MyButton()
        Me.Button_Cancel = New Telephone_System_Manager.MyButton()
        Me.UserControl_Menu_Einstellungen1 = New Telephone_System_Manager.UserControl_Menu_Einstellungen()
        Me.Panel_Background.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Warning_Panel.SuspendLayout()
        CType(Me.Warning_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons.SuspendLayout()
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
        Me.Panel_Background.Size = New System.Drawing.Size(540, 188)
        Me.Panel_Background.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Warning_Panel)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Label_Message)
        Me.Panel2.Controls.Add(Me.Panel_Buttons)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 180)
        Me.Panel2.TabIndex = 4
        '
        'Warning_Panel
        '
        Me.Warning_Panel.Controls.Add(Me.Warning_Label)
        Me.Warning_Panel.Controls.Add(Me.Warning_PictureBox)
        Me.Warning_Panel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Warning_Panel.Location = New System.Drawing.Point(0, 112)
        Me.Warning_Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.Warning_Panel.Name = "Warning_Panel"
        Me.Warning_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Warning_Panel.Size = New System.Drawing.Size(532, 68)
        Me.Warning_Panel.TabIndex = 6
        '
        'Warning_Label
        '
        Me.Warning_Label.AutoEllipsis = True
        Me.Warning_Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Warning_Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warning_Label.ForeColor = System.Drawing.Color.DarkGreen
        Me.Warning_Label.Location = New System.Drawing.Point(35, 5)
        Me.Warning_Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Warning_Label.Name = "Warning_Label"
        Me.Warning_Label.Size = New System.Drawing.Size(492, 58)
        Me.Warning_Label.TabIndex = 1
        Me.Warning_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Warning_PictureBox
        '
        Me.Warning_PictureBox.BackgroundImage = My.Resources.Images.Ausrufungszeichen
        Me.Warning_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Warning_PictureBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Warning_PictureBox.Location = New System.Drawing.Point(5, 5)
        Me.Warning_PictureBox.Name = "Warning_PictureBox"
        Me.Warning_PictureBox.Size = New System.Drawing.Size(30, 58)
        Me.Warning_PictureBox.TabIndex = 0
        Me.Warning_PictureBox.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(125, 64)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(284, 23)
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Visible = False
        '
        'Label_Message
        '
        Me.Label_Message.AutoEllipsis = True
        Me.Label_Message.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Message.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label_Message.Location = New System.Drawing.Point(0, 0)
        Me.Label_Message.Name = "Label_Message"
        Me.Label_Message.Size = New System.Drawing.Size(532, 61)
        Me.Label_Message.TabIndex = 3
        Me.Label_Message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Buttons
        '
        Me.Panel_Buttons.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Buttons.Controls.Add(Me.Button_Ok)
        Me.Panel_Buttons.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttons.Location = New System.Drawing.Point(148, 116)
        Me.Panel_Buttons.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Buttons.Name = "Panel_Buttons"
        Me.Panel_Buttons.Size = New System.Drawing.Size(384, 63)
        Me.Panel_Buttons.TabIndex = 0
        '
        'Button_Ok
        '
        Me.Button_Ok.AutoEllipsis = True
        Me.Button_Ok.BackColor = System.Drawing.Color.Transparent
        Me.Button_Ok.BackgroundImage = My.Resources.Images.button_cancel
        Me.Button_Ok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_Ok.BackgroundImageMouseDown = My.Resources.Images.button_cancel_down
        Me.Button_Ok.BackgroundImageMouseHover = My.Resources.Images.button_cancel
        Me.Button_Ok.BackgroundImageMouseUp = My.Resources.Images.button_cancel
        Me.Button_Ok.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button_Ok.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_Ok.FlatAppearance.BorderSize = 0
        Me.Button_Ok.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_Ok.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Ok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Ok.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Ok.ForeColor = System.Drawing.Color.Black
        Me.Button_Ok.Location = New System.Drawing.Point(138, 0)
        Me.Button_Ok.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Ok.MyAutoSize = False
        Me.Button_Ok.Name = "Button_Ok"
        Me.Button_Ok.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Button_Ok.Size = New System.Drawing.Size(123, 63)
        Me.Button_Ok.TabIndex = 4
        Me.Button_Ok.TabStop = False
        Me.Button_Ok.Text = "OK"
        Me.Button_Ok.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.AutoEllipsis = True
        Me.Button_Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Button_Cancel.BackgroundImage = My.Resources.Images.button_cancel
        Me.Button_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_Cancel.BackgroundImageMouseDown = My.Resources.Images.button_cancel_down
        Me.Button_Cancel.BackgroundImageMouseHover = My.Resources.Images.button_cancel
        Me.Button_Cancel.BackgroundImageMouseUp = My.Resources.Images.button_cancel
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.Button_Cancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_Cancel.FlatAppearance.BorderSize = 0
        Me.Button_Cancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button_Cancel.Location = New System.Drawing.Point(261, 0)
        Me.Button_Cancel.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Cancel.MyAutoSize = False
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Button_Cancel.Size = New System.Drawing.Size(123, 63)
        Me.Button_Cancel.TabIndex = 6
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "Cancel"
        Me.Button_Cancel.UseVisualStyleBackColor = True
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
        'Form_FirmwareUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(540, 219)
        Me.Controls.Add(Me.Panel_Background)
        Me.Controls.Add(Me.UserControl_Menu_Einstellungen1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_FirmwareUpdate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_Einstellungen_Hintergrund"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Cyan
        Me.Panel_Background.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Warning_Panel.ResumeLayout(False)
        CType(Me.Warning_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserControl_Menu_Einstellungen1 As Telephone_System_Manager.UserControl_Menu_Einstellungen
    Friend WithEvents Panel_Background As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Panel_Buttons As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Button_Ok As MyButton
    Friend WithEvents Label_Message As System.Windows.Forms.Label
    Friend WithEvents Button_Cancel As MyButton
    Friend WithEvents Panel2 As BufferedPanel
    Friend WithEvents ProgressBar1 As Windows.Forms.ProgressBar
    Friend WithEvents Warning_Panel As BufferedPanel
    Friend WithEvents Warning_Label As Windows.Forms.Label
    Friend WithEvents Warning_PictureBox As Windows.Forms.PictureBox
End Class
