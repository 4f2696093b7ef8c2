Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings_8
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <DebuggerNonUserCode()> _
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
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox_PIN_Current = New System.Windows.Forms.TextBox()
        Me.TextBox_PIN_Repeat = New System.Windows.Forms.TextBox()
        Me.TextBox_PIN_New = New System.Windows.Forms.TextBox()
        Me.Label_Pin_Current = New System.Windows.Forms.Label()
        Me.Label_Pin_Repeat = New System.Windows.Forms.Label()
        Me.Label_Pin_New = New System.Windows.Forms.Label()
        Me.Button_Change = New Telephone_System_Manager.MyButton()
        Me.SuspendLayout()
        '
        'TextBox_PIN_Current
        '
        Me.TextBox_PIN_Current.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_PIN_Current.Location = New System.Drawing.Point(6, 19)
        Me.TextBox_PIN_Current.MaxLength = 4
        Me.TextBox_PIN_Current.Name = "TextBox_PIN_Current"
        Me.TextBox_PIN_Current.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PIN_Current.Size = New System.Drawing.Size(209, 22)
        Me.TextBox_PIN_Current.TabIndex = 82
        '
        'TextBox_PIN_Repeat
        '
        Me.TextBox_PIN_Repeat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_PIN_Repeat.Location = New System.Drawing.Point(6, 131)
        Me.TextBox_PIN_Repeat.MaxLength = 4
        Me.TextBox_PIN_Repeat.Name = "TextBox_PIN_Repeat"
        Me.TextBox_PIN_Repeat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PIN_Repeat.Size = New System.Drawing.Size(209, 22)
        Me.TextBox_PIN_Repeat.TabIndex = 84
        '
        'TextBox_PIN_New
        '
        Me.TextBox_PIN_New.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_PIN_New.Location = New System.Drawing.Point(6, 75)
        Me.TextBox_PIN_New.MaxLength = 4
        Me.TextBox_PIN_New.Name = "TextBox_PIN_New"
        Me.TextBox_PIN_New.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PIN_New.Size = New System.Drawing.Size(209, 22)
        Me.TextBox_PIN_New.TabIndex = 83
        '
        'Label_Pin_Current
        '
        Me.Label_Pin_Current.AutoEllipsis = True
        Me.Label_Pin_Current.AutoSize = True
        Me.Label_Pin_Current.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label_Pin_Current.Location = New System.Drawing.Point(3, 0)
        Me.Label_Pin_Current.Name = "Label_Pin_Current"
        Me.Label_Pin_Current.Size = New System.Drawing.Size(81, 16)
        Me.Label_Pin_Current.TabIndex = 27
        Me.Label_Pin_Current.Text = "Current PIN"
        '
        'Label_Pin_Repeat
        '
        Me.Label_Pin_Repeat.AutoEllipsis = True
        Me.Label_Pin_Repeat.AutoSize = True
        Me.Label_Pin_Repeat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label_Pin_Repeat.Location = New System.Drawing.Point(3, 112)
        Me.Label_Pin_Repeat.Name = "Label_Pin_Repeat"
        Me.Label_Pin_Repeat.Size = New System.Drawing.Size(79, 16)
        Me.Label_Pin_Repeat.TabIndex = 28
        Me.Label_Pin_Repeat.Text = "Repeat PIN"
        '
        'Label_Pin_New
        '
        Me.Label_Pin_New.AutoEllipsis = True
        Me.Label_Pin_New.AutoSize = True
        Me.Label_Pin_New.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label_Pin_New.Location = New System.Drawing.Point(3, 56)
        Me.Label_Pin_New.Name = "Label_Pin_New"
        Me.Label_Pin_New.Size = New System.Drawing.Size(62, 16)
        Me.Label_Pin_New.TabIndex = 29
        Me.Label_Pin_New.Text = "New PIN"
        '
        'Button_Change
        '
        Me.Button_Change.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Change.AutoEllipsis = True
        Me.Button_Change.BackColor = System.Drawing.Color.Transparent
        Me.Button_Change.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.button_cancel
        Me.Button_Change.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.button_cancel_down
        Me.Button_Change.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.button_cancel
        Me.Button_Change.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.button_cancel
        Me.Button_Change.FlatAppearance.BorderSize = 0
        Me.Button_Change.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Button_Change.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button_Change.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button_Change.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Change.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Change.ForeColor = System.Drawing.Color.Black
        Me.Button_Change.Location = New System.Drawing.Point(53, 183)
        Me.Button_Change.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Change.MyAutoSize = False
        Me.Button_Change.Name = "Button_Change"
        Me.Button_Change.Padding = New System.Windows.Forms.Padding(0, 10, 0, 9)
        Me.Button_Change.Size = New System.Drawing.Size(103, 43)
        Me.Button_Change.TabIndex = 85
        Me.Button_Change.Text = "Change"
        Me.Button_Change.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Change.UseVisualStyleBackColor = True
        '
        'UserControl_Settings_8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Button_Change)
        Me.Controls.Add(Me.TextBox_PIN_Current)
        Me.Controls.Add(Me.TextBox_PIN_Repeat)
        Me.Controls.Add(Me.TextBox_PIN_New)
        Me.Controls.Add(Me.Label_Pin_Current)
        Me.Controls.Add(Me.Label_Pin_Repeat)
        Me.Controls.Add(Me.Label_Pin_New)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Settings_8"
        Me.Size = New System.Drawing.Size(492, 399)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_PIN_Current As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PIN_Repeat As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PIN_New As System.Windows.Forms.TextBox
    Friend WithEvents Label_Pin_Current As System.Windows.Forms.Label
    Friend WithEvents Label_Pin_Repeat As System.Windows.Forms.Label
    Friend WithEvents Label_Pin_New As System.Windows.Forms.Label
    Friend WithEvents Button_Change As Telephone_System_Manager.MyButton

End Class
