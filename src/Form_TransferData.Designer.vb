<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_TransferData
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_TransferData))
        Me.Panel_Background = New Telephone_System_Manager.BufferedPanel()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.StatusPanel = New Telephone_System_Manager.BufferedPanel()
        Me.StatusProgressBar = New System.Windows.Forms.ProgressBar()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.PanelCheckboxes = New Telephone_System_Manager.BufferedPanel()
        Me.CheckBoxSwitchingCommands = New System.Windows.Forms.CheckBox()
        Me.CheckBoxParticipant = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSettings = New System.Windows.Forms.CheckBox()
        Me.Label_Message = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel_Buttons = New Telephone_System_Manager.BufferedPanel()
        Me.Button_Ok = New Telephone_System_Manager.MyButton()
        Me.Button_Cancel = New Telephone_System_Manager.MyButton()
        Me.UserControl_Menu_Einstellungen1 = New Telephone_System_Manager.UserControl_Menu_Einstellungen()
        Me.Panel_Background.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusPanel.SuspendLayout()
        Me.PanelCheckboxes.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel2.Controls.Add(Me.StatusPanel)
        Me.Panel2.Controls.Add(Me.PanelCheckboxes)
        Me.Panel2.Controls.Add(Me.Label_Message)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Panel_Buttons)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 180)
        Me.Panel2.TabIndex = 4
        '
        'StatusPanel
        '
        Me.StatusPanel.Controls.Add(Me.StatusProgressBar)
        Me.StatusPanel.Controls.Add(Me.StatusLabel)
        Me.StatusPanel.Location = New System.Drawing.Point(119, 62)
        Me.StatusPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.StatusPanel.Name = "StatusPanel"
        Me.StatusPanel.Size = New System.Drawing.Size(387, 80)
        Me.StatusPanel.TabIndex = 32
        Me.StatusPanel.Visible = False
        '
        'StatusProgressBar
        '
        Me.StatusProgressBar.Location = New System.Drawing.Point(4, 54)
        Me.StatusProgressBar.Name = "StatusProgressBar"
        Me.StatusProgressBar.Size = New System.Drawing.Size(253, 23)
        Me.StatusProgressBar.TabIndex = 8
        '
        'StatusLabel
        '
        Me.StatusLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusLabel.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.StatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(387, 51)
        Me.StatusLabel.TabIndex = 6
        Me.StatusLabel.Text = "Program is preparing transfer. Please wait...."
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanelCheckboxes
        '
        Me.PanelCheckboxes.Controls.Add(Me.CheckBoxSwitchingCommands)
        Me.PanelCheckboxes.Controls.Add(Me.CheckBoxParticipant)
        Me.PanelCheckboxes.Controls.Add(Me.CheckBoxSettings)
        Me.PanelCheckboxes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCheckboxes.Location = New System.Drawing.Point(119, 51)
        Me.PanelCheckboxes.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelCheckboxes.Name = "PanelCheckboxes"
        Me.PanelCheckboxes.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.PanelCheckboxes.Size = New System.Drawing.Size(413, 53)
        Me.PanelCheckboxes.TabIndex = 31
        '
        'CheckBoxSwitchingCommands
        '
        Me.CheckBoxSwitchingCommands.AutoSize = True
        Me.CheckBoxSwitchingCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxSwitchingCommands.Location = New System.Drawing.Point(20, 34)
        Me.CheckBoxSwitchingCommands.Name = "CheckBoxSwitchingCommands"
        Me.CheckBoxSwitchingCommands.Size = New System.Drawing.Size(393, 17)
        Me.CheckBoxSwitchingCommands.TabIndex = 30
        Me.CheckBoxSwitchingCommands.Text = "Switching commands"
        Me.CheckBoxSwitchingCommands.UseVisualStyleBackColor = True
        '
        'CheckBoxParticipant
        '
        Me.CheckBoxParticipant.AutoSize = True
        Me.CheckBoxParticipant.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxParticipant.Location = New System.Drawing.Point(20, 17)
        Me.CheckBoxParticipant.Name = "CheckBoxParticipant"
        Me.CheckBoxParticipant.Size = New System.Drawing.Size(393, 17)
        Me.CheckBoxParticipant.TabIndex = 20
        Me.CheckBoxParticipant.Text = "Participants"
        Me.CheckBoxParticipant.UseVisualStyleBackColor = True
        '
        'CheckBoxSettings
        '
        Me.CheckBoxSettings.AutoSize = True
        Me.CheckBoxSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxSettings.Location = New System.Drawing.Point(20, 0)
        Me.CheckBoxSettings.Name = "CheckBoxSettings"
        Me.CheckBoxSettings.Size = New System.Drawing.Size(393, 17)
        Me.CheckBoxSettings.TabIndex = 10
        Me.CheckBoxSettings.Text = "Settings"
        Me.CheckBoxSettings.UseVisualStyleBackColor = True
        '
        'Label_Message
        '
        Me.Label_Message.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label_Message.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label_Message.Location = New System.Drawing.Point(119, 0)
        Me.Label_Message.Name = "Label_Message"
        Me.Label_Message.Size = New System.Drawing.Size(413, 51)
        Me.Label_Message.TabIndex = 3
        Me.Label_Message.Text = "rows1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rows2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rows3"
        Me.Label_Message.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(119, 180)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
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
        Me.Button_Ok.MyAutoSize = True
        Me.Button_Ok.Name = "Button_Ok"
        Me.Button_Ok.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Button_Ok.Size = New System.Drawing.Size(123, 63)
        Me.Button_Ok.TabIndex = 40
        Me.Button_Ok.Text = "Do something"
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
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        Me.Button_Cancel.TabIndex = 50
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
        'Form_TransferData
        '
        Me.AcceptButton = Me.Button_Ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(540, 219)
        Me.Controls.Add(Me.Panel_Background)
        Me.Controls.Add(Me.UserControl_Menu_Einstellungen1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_TransferData"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_Einstellungen_Hintergrund"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Cyan
        Me.Panel_Background.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.StatusPanel.ResumeLayout(False)
        Me.PanelCheckboxes.ResumeLayout(False)
        Me.PanelCheckboxes.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserControl_Menu_Einstellungen1 As Telephone_System_Manager.UserControl_Menu_Einstellungen
    Friend WithEvents Panel_Background As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Panel_Buttons As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Button_Ok As Telephone_System_Manager.MyButton
    Friend WithEvents Label_Message As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Cancel As Telephone_System_Manager.MyButton
    Friend WithEvents Panel2 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents CheckBoxSwitchingCommands As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxParticipant As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSettings As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCheckboxes As Telephone_System_Manager.BufferedPanel
    Friend WithEvents StatusPanel As Telephone_System_Manager.BufferedPanel
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents StatusProgressBar As System.Windows.Forms.ProgressBar
End Class
