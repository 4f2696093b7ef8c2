<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Einstellungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Einstellungen))
        Me.PanelBackground = New Telephone_System_Manager.BufferedPanel()
        Me.Panel_Inhalt = New System.Windows.Forms.Panel()
        Me.Button_UserControl_SoftwareLanguage_1 = New System.Windows.Forms.Button()
        Me.Button_Abbrechen = New Telephone_System_Manager.MyButton()
        Me.Button_UserControl_ChangePIN = New System.Windows.Forms.Button()
        Me.Button_Save = New Telephone_System_Manager.MyButton()
        Me.Button_UserControl_Codiermodul = New System.Windows.Forms.Button()
        Me.Button_UserControl_SoftwareLanguage = New System.Windows.Forms.Button()
        Me.Button_UserControl_CallTimeOut = New System.Windows.Forms.Button()
        Me.Button_UserControl_Screensaver = New System.Windows.Forms.Button()
        Me.Button_UserControl_Skins = New System.Windows.Forms.Button()
        Me.Button_UserControl_FontSize = New System.Windows.Forms.Button()
        Me.Button_UserControl_DisplayMode = New System.Windows.Forms.Button()
        Me.UserControl_Menu_Einstellungen1 = New Telephone_System_Manager.UserControl_Menu_Einstellungen()
        Me.PanelBackground.SuspendLayout()
        Me.Panel_Inhalt.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.Transparent
        Me.PanelBackground.Controls.Add(Me.Panel_Inhalt)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 31)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelBackground.Size = New System.Drawing.Size(855, 594)
        Me.PanelBackground.TabIndex = 1
        '
        'Panel_Inhalt
        '
        Me.Panel_Inhalt.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_SoftwareLanguage_1)
        Me.Panel_Inhalt.Controls.Add(Me.Button_Abbrechen)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_ChangePIN)
        Me.Panel_Inhalt.Controls.Add(Me.Button_Save)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Codiermodul)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_SoftwareLanguage)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_CallTimeOut)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Screensaver)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_Skins)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_FontSize)
        Me.Panel_Inhalt.Controls.Add(Me.Button_UserControl_DisplayMode)
        Me.Panel_Inhalt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Inhalt.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Inhalt.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Inhalt.Name = "Panel_Inhalt"
        Me.Panel_Inhalt.Size = New System.Drawing.Size(847, 586)
        Me.Panel_Inhalt.TabIndex = 111
        '
        'Button_UserControl_SoftwareLanguage_1
        '
        Me.Button_UserControl_SoftwareLanguage_1.AutoEllipsis = True
        Me.Button_UserControl_SoftwareLanguage_1.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage_1.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_SoftwareLanguage_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_SoftwareLanguage_1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_SoftwareLanguage_1.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_SoftwareLanguage_1.Location = New System.Drawing.Point(0, 71)
        Me.Button_UserControl_SoftwareLanguage_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_SoftwareLanguage_1.Name = "Button_UserControl_SoftwareLanguage_1"
        Me.Button_UserControl_SoftwareLanguage_1.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_SoftwareLanguage_1.TabIndex = 111
        Me.Button_UserControl_SoftwareLanguage_1.Text = "Language"
        Me.Button_UserControl_SoftwareLanguage_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_SoftwareLanguage_1.UseVisualStyleBackColor = True
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Abbrechen.AutoEllipsis = True
        Me.Button_Abbrechen.BackColor = System.Drawing.Color.Transparent
        Me.Button_Abbrechen.BackgroundImage = My.Resources.Images.button_cancel
        Me.Button_Abbrechen.BackgroundImageMouseDown = My.Resources.Images.button_cancel_down
        Me.Button_Abbrechen.BackgroundImageMouseHover = My.Resources.Images.button_cancel
        Me.Button_Abbrechen.BackgroundImageMouseUp = My.Resources.Images.button_cancel
        Me.Button_Abbrechen.FlatAppearance.BorderSize = 0
        Me.Button_Abbrechen.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_Abbrechen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Abbrechen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Abbrechen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Abbrechen.ForeColor = System.Drawing.Color.Black
        Me.Button_Abbrechen.Location = New System.Drawing.Point(727, 525)
        Me.Button_Abbrechen.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Abbrechen.MyAutoSize = False
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Padding = New System.Windows.Forms.Padding(0, 10, 0, 9)
        Me.Button_Abbrechen.Size = New System.Drawing.Size(103, 43)
        Me.Button_Abbrechen.TabIndex = 110
        Me.Button_Abbrechen.Text = "Cancel"
        Me.Button_Abbrechen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Abbrechen.UseVisualStyleBackColor = True
        '
        'Button_UserControl_ChangePIN
        '
        Me.Button_UserControl_ChangePIN.AutoEllipsis = True
        Me.Button_UserControl_ChangePIN.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_ChangePIN.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_ChangePIN.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_ChangePIN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_ChangePIN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_ChangePIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_ChangePIN.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_ChangePIN.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_ChangePIN.Location = New System.Drawing.Point(0, 439)
        Me.Button_UserControl_ChangePIN.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_ChangePIN.Name = "Button_UserControl_ChangePIN"
        Me.Button_UserControl_ChangePIN.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_ChangePIN.TabIndex = 90
        Me.Button_UserControl_ChangePIN.Text = "Change PIN"
        Me.Button_UserControl_ChangePIN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_ChangePIN.UseVisualStyleBackColor = True
        Me.Button_UserControl_ChangePIN.Visible = False
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Save.AutoEllipsis = True
        Me.Button_Save.BackColor = System.Drawing.Color.Transparent
        Me.Button_Save.BackgroundImage = My.Resources.Images.button_cancel
        Me.Button_Save.BackgroundImageMouseDown = My.Resources.Images.button_cancel_down
        Me.Button_Save.BackgroundImageMouseHover = My.Resources.Images.button_cancel
        Me.Button_Save.BackgroundImageMouseUp = My.Resources.Images.button_cancel
        Me.Button_Save.FlatAppearance.BorderSize = 0
        Me.Button_Save.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_Save.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Save.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Save.ForeColor = System.Drawing.Color.Black
        Me.Button_Save.Location = New System.Drawing.Point(601, 525)
        Me.Button_Save.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Save.MyAutoSize = False
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Padding = New System.Windows.Forms.Padding(0, 10, 0, 9)
        Me.Button_Save.Size = New System.Drawing.Size(103, 43)
        Me.Button_Save.TabIndex = 100
        Me.Button_Save.Text = "OK"
        Me.Button_Save.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_UserControl_Codiermodul
        '
        Me.Button_UserControl_Codiermodul.AutoEllipsis = True
        Me.Button_UserControl_Codiermodul.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Codiermodul.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Codiermodul.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Codiermodul.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Codiermodul.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Codiermodul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Codiermodul.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Codiermodul.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Codiermodul.Location = New System.Drawing.Point(0, 393)
        Me.Button_UserControl_Codiermodul.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Codiermodul.Name = "Button_UserControl_Codiermodul"
        Me.Button_UserControl_Codiermodul.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_Codiermodul.TabIndex = 80
        Me.Button_UserControl_Codiermodul.Text = "Codier Modul"
        Me.Button_UserControl_Codiermodul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Codiermodul.UseVisualStyleBackColor = True
        Me.Button_UserControl_Codiermodul.Visible = False
        '
        'Button_UserControl_SoftwareLanguage
        '
        Me.Button_UserControl_SoftwareLanguage.AutoEllipsis = True
        Me.Button_UserControl_SoftwareLanguage.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_SoftwareLanguage.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_SoftwareLanguage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_SoftwareLanguage.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_SoftwareLanguage.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_SoftwareLanguage.Location = New System.Drawing.Point(0, 347)
        Me.Button_UserControl_SoftwareLanguage.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_SoftwareLanguage.Name = "Button_UserControl_SoftwareLanguage"
        Me.Button_UserControl_SoftwareLanguage.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_SoftwareLanguage.TabIndex = 60
        Me.Button_UserControl_SoftwareLanguage.Text = "Language Display Modul"
        Me.Button_UserControl_SoftwareLanguage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_SoftwareLanguage.UseVisualStyleBackColor = True
        Me.Button_UserControl_SoftwareLanguage.Visible = False
        '
        'Button_UserControl_CallTimeOut
        '
        Me.Button_UserControl_CallTimeOut.AutoEllipsis = True
        Me.Button_UserControl_CallTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_CallTimeOut.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_CallTimeOut.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_CallTimeOut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_CallTimeOut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_CallTimeOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_CallTimeOut.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_CallTimeOut.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_CallTimeOut.Location = New System.Drawing.Point(0, 301)
        Me.Button_UserControl_CallTimeOut.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_CallTimeOut.Name = "Button_UserControl_CallTimeOut"
        Me.Button_UserControl_CallTimeOut.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_CallTimeOut.TabIndex = 50
        Me.Button_UserControl_CallTimeOut.Text = "Call Timeout"
        Me.Button_UserControl_CallTimeOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_CallTimeOut.UseVisualStyleBackColor = True
        Me.Button_UserControl_CallTimeOut.Visible = False
        '
        'Button_UserControl_Screensaver
        '
        Me.Button_UserControl_Screensaver.AutoEllipsis = True
        Me.Button_UserControl_Screensaver.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Screensaver.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Screensaver.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Screensaver.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Screensaver.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Screensaver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Screensaver.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Screensaver.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Screensaver.Location = New System.Drawing.Point(0, 255)
        Me.Button_UserControl_Screensaver.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Screensaver.Name = "Button_UserControl_Screensaver"
        Me.Button_UserControl_Screensaver.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_Screensaver.TabIndex = 40
        Me.Button_UserControl_Screensaver.Text = "Screensaver"
        Me.Button_UserControl_Screensaver.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Screensaver.UseVisualStyleBackColor = True
        Me.Button_UserControl_Screensaver.Visible = False
        '
        'Button_UserControl_Skins
        '
        Me.Button_UserControl_Skins.AutoEllipsis = True
        Me.Button_UserControl_Skins.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Skins.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_Skins.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Skins.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Skins.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_Skins.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_Skins.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_Skins.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_Skins.Location = New System.Drawing.Point(0, 209)
        Me.Button_UserControl_Skins.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_Skins.Name = "Button_UserControl_Skins"
        Me.Button_UserControl_Skins.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_Skins.TabIndex = 30
        Me.Button_UserControl_Skins.Text = "Skins"
        Me.Button_UserControl_Skins.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_Skins.UseVisualStyleBackColor = True
        Me.Button_UserControl_Skins.Visible = False
        '
        'Button_UserControl_FontSize
        '
        Me.Button_UserControl_FontSize.AutoEllipsis = True
        Me.Button_UserControl_FontSize.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_FontSize.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_FontSize.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_FontSize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_FontSize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_FontSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_FontSize.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_FontSize.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_FontSize.Location = New System.Drawing.Point(0, 163)
        Me.Button_UserControl_FontSize.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_FontSize.Name = "Button_UserControl_FontSize"
        Me.Button_UserControl_FontSize.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_FontSize.TabIndex = 20
        Me.Button_UserControl_FontSize.Text = "Font Size"
        Me.Button_UserControl_FontSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_FontSize.UseVisualStyleBackColor = True
        Me.Button_UserControl_FontSize.Visible = False
        '
        'Button_UserControl_DisplayMode
        '
        Me.Button_UserControl_DisplayMode.AutoEllipsis = True
        Me.Button_UserControl_DisplayMode.BackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_DisplayMode.FlatAppearance.BorderSize = 0
        Me.Button_UserControl_DisplayMode.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_DisplayMode.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_DisplayMode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_UserControl_DisplayMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UserControl_DisplayMode.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UserControl_DisplayMode.ForeColor = System.Drawing.Color.Black
        Me.Button_UserControl_DisplayMode.Location = New System.Drawing.Point(0, 117)
        Me.Button_UserControl_DisplayMode.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_UserControl_DisplayMode.Name = "Button_UserControl_DisplayMode"
        Me.Button_UserControl_DisplayMode.Size = New System.Drawing.Size(250, 46)
        Me.Button_UserControl_DisplayMode.TabIndex = 10
        Me.Button_UserControl_DisplayMode.Text = "Display Mode"
        Me.Button_UserControl_DisplayMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_UserControl_DisplayMode.UseVisualStyleBackColor = True
        Me.Button_UserControl_DisplayMode.Visible = False
        '
        'UserControl_Menu_Einstellungen1
        '
        Me.UserControl_Menu_Einstellungen1.BackColor = System.Drawing.Color.Transparent
        Me.UserControl_Menu_Einstellungen1.BackgroundImage = CType(resources.GetObject("UserControl_Menu_Einstellungen1.BackgroundImage"), System.Drawing.Image)
        Me.UserControl_Menu_Einstellungen1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControl_Menu_Einstellungen1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_Menu_Einstellungen1.Margin = New System.Windows.Forms.Padding(0)
        Me.UserControl_Menu_Einstellungen1.MinimizeBox = True
        Me.UserControl_Menu_Einstellungen1.Name = "UserControl_Menu_Einstellungen1"
        Me.UserControl_Menu_Einstellungen1.Size = New System.Drawing.Size(855, 31)
        Me.UserControl_Menu_Einstellungen1.TabIndex = 0
        Me.UserControl_Menu_Einstellungen1.TabStop = False
        Me.UserControl_Menu_Einstellungen1.Title = ""
        '
        'Form_Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(855, 625)
        Me.Controls.Add(Me.PanelBackground)
        Me.Controls.Add(Me.UserControl_Menu_Einstellungen1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Einstellungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TransparencyKey = System.Drawing.Color.Cyan
        Me.PanelBackground.ResumeLayout(False)
        Me.Panel_Inhalt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserControl_Menu_Einstellungen1 As UserControl_Menu_Einstellungen
    Friend WithEvents Button_Abbrechen As MyButton
    Friend WithEvents Button_Save As MyButton
    Friend WithEvents PanelBackground As BufferedPanel
    Friend WithEvents Button_UserControl_Skins As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_FontSize As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_DisplayMode As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_ChangePIN As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_CallTimeOut As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_Screensaver As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_Codiermodul As System.Windows.Forms.Button
    Friend WithEvents Button_UserControl_SoftwareLanguage As System.Windows.Forms.Button
    Friend WithEvents Panel_Inhalt As System.Windows.Forms.Panel
    Friend WithEvents Button_UserControl_SoftwareLanguage_1 As System.Windows.Forms.Button
End Class
