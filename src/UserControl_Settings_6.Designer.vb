Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings_6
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
        Me.Panel1 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_SAK_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_SAK_on = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_SAK_off)
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_SAK_on)
        Me.Panel1.Location = New System.Drawing.Point(166, 88)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(101, 22)
        Me.Panel1.TabIndex = 14
        '
        'Rb_EE_KF_SAK_off
        '
        Me.Rb_EE_KF_SAK_off.AutoSize = True
        Me.Rb_EE_KF_SAK_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_SAK_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_SAK_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_SAK_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_SAK_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_SAK_off.Name = "Rb_EE_KF_SAK_off"
        Me.Rb_EE_KF_SAK_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_SAK_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_SAK_off.TabIndex = 20
        Me.Rb_EE_KF_SAK_off.TabStop = True
        Me.Rb_EE_KF_SAK_off.Text = "Off"
        Me.Rb_EE_KF_SAK_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_SAK_on
        '
        Me.Rb_EE_KF_SAK_on.AutoSize = True
        Me.Rb_EE_KF_SAK_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_SAK_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_SAK_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_SAK_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_SAK_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_SAK_on.Name = "Rb_EE_KF_SAK_on"
        Me.Rb_EE_KF_SAK_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_SAK_on.TabIndex = 10
        Me.Rb_EE_KF_SAK_on.TabStop = True
        Me.Rb_EE_KF_SAK_on.Text = "On"
        Me.Rb_EE_KF_SAK_on.UseVisualStyleBackColor = True
        '
        'UserControl_Settings_6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Settings_6"
        Me.Size = New System.Drawing.Size(492, 399)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Rb_EE_KF_SAK_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_SAK_on As System.Windows.Forms.RadioButton
End Class
