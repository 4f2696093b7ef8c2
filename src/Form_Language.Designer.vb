<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Language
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Language))
        Me.Panel_Background = New Telephone_System_Manager.BufferedPanel()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.UserControl_Language_pc1 = New Telephone_System_Manager.UserControl_Language_pc()
        Me.Panel_Buttons = New Telephone_System_Manager.BufferedPanel()
        Me.Button_Ok = New Telephone_System_Manager.MyButton()
        Me.Button_Cancel = New Telephone_System_Manager.MyButton()
        Me.UserControl_Menu_Einstellungen1 = New Telephone_System_Manager.UserControl_Menu_Einstellungen()
        Me.Panel_Background.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.Panel_Background.Size = New System.Drawing.Size(506, 420)
        Me.Panel_Background.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel2.Controls.Add(Me.UserControl_Language_pc1)
        Me.Panel2.Controls.Add(Me.Panel_Buttons)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(498, 412)
        Me.Panel2.TabIndex = 4
        '
        'UserControl_Language_pc1
        '
        Me.UserControl_Language_pc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UserControl_Language_pc1.Location = New System.Drawing.Point(3, 3)
        Me.UserControl_Language_pc1.Name = "UserControl_Language_pc1"
        Me.UserControl_Language_pc1.Size = New System.Drawing.Size(487, 342)
        Me.UserControl_Language_pc1.TabIndex = 1
        '
        'Panel_Buttons
        '
        Me.Panel_Buttons.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Buttons.Controls.Add(Me.Button_Ok)
        Me.Panel_Buttons.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttons.Location = New System.Drawing.Point(106, 348)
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
        Me.Button_Ok.DialogResult = System.Windows.Forms.DialogResult.OK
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
        Me.Button_Cancel.TabIndex = 5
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
        Me.UserControl_Menu_Einstellungen1.Size = New System.Drawing.Size(506, 31)
        Me.UserControl_Menu_Einstellungen1.TabIndex = 3
        Me.UserControl_Menu_Einstellungen1.TabStop = False
        Me.UserControl_Menu_Einstellungen1.Title = "Language"
        '
        'Form_Language
        '
        Me.AcceptButton = Me.Button_Ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(506, 451)
        Me.Controls.Add(Me.Panel_Background)
        Me.Controls.Add(Me.UserControl_Menu_Einstellungen1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Language"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_Einstellungen_Hintergrund"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Cyan
        Me.Panel_Background.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserControl_Menu_Einstellungen1 As UserControl_Menu_Einstellungen
    Friend WithEvents Panel_Background As BufferedPanel
    Friend WithEvents Panel_Buttons As BufferedPanel
    Friend WithEvents Button_Ok As MyButton
    Friend WithEvents Panel2 As BufferedPanel
    Friend WithEvents Button_Cancel As MyButton
    Friend WithEvents UserControl_Language_pc1 As UserControl_Language_pc
End Class
