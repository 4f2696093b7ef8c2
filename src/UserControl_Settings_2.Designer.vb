<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings_2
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
        Me.Cb_EE_KF_KZT = New System.Windows.Forms.ComboBox()
        Me.Lb_EE_KF_KZT = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_TOF = New System.Windows.Forms.Label()
        Me.Panel1 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_TOF_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_TOF_on = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_TOA_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_TOA_on = New System.Windows.Forms.RadioButton()
        Me.Lb_EE_KF_TOA = New System.Windows.Forms.Label()
        Me.Panel3 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_TOA_NEW_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_TOA_NEW_on = New System.Windows.Forms.RadioButton()
        Me.LB_EE_KF_TOA_NEW = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cb_EE_KF_KZT
        '
        Me.Cb_EE_KF_KZT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_EE_KF_KZT.FormattingEnabled = True
        Me.Cb_EE_KF_KZT.Items.AddRange(New Object() {"*1", "*2", "*3", "*4", "*5", "*6", "*7", "*8", "*9"})
        Me.Cb_EE_KF_KZT.Location = New System.Drawing.Point(3, 128)
        Me.Cb_EE_KF_KZT.Name = "Cb_EE_KF_KZT"
        Me.Cb_EE_KF_KZT.Size = New System.Drawing.Size(140, 21)
        Me.Cb_EE_KF_KZT.TabIndex = 24
        '
        'Lb_EE_KF_KZT
        '
        Me.Lb_EE_KF_KZT.AutoSize = True
        Me.Lb_EE_KF_KZT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_KZT.Location = New System.Drawing.Point(3, 86)
        Me.Lb_EE_KF_KZT.Name = "Lb_EE_KF_KZT"
        Me.Lb_EE_KF_KZT.Size = New System.Drawing.Size(71, 15)
        Me.Lb_EE_KF_KZT.TabIndex = 6
        Me.Lb_EE_KF_KZT.Text = "EE_KF_KZT"
        '
        'Lb_EE_KF_TOF
        '
        Me.Lb_EE_KF_TOF.AutoSize = True
        Me.Lb_EE_KF_TOF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_TOF.Location = New System.Drawing.Point(3, 0)
        Me.Lb_EE_KF_TOF.Name = "Lb_EE_KF_TOF"
        Me.Lb_EE_KF_TOF.Size = New System.Drawing.Size(71, 15)
        Me.Lb_EE_KF_TOF.TabIndex = 7
        Me.Lb_EE_KF_TOF.Text = "EE_KF_TOF"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_TOF_off)
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_TOF_on)
        Me.Panel1.Location = New System.Drawing.Point(3, 35)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(101, 22)
        Me.Panel1.TabIndex = 14
        '
        'Rb_EE_KF_TOF_off
        '
        Me.Rb_EE_KF_TOF_off.AutoSize = True
        Me.Rb_EE_KF_TOF_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_TOF_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_TOF_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_TOF_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_TOF_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_TOF_off.Name = "Rb_EE_KF_TOF_off"
        Me.Rb_EE_KF_TOF_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_TOF_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_TOF_off.TabIndex = 23
        Me.Rb_EE_KF_TOF_off.TabStop = True
        Me.Rb_EE_KF_TOF_off.Text = "Off"
        Me.Rb_EE_KF_TOF_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_TOF_on
        '
        Me.Rb_EE_KF_TOF_on.AutoSize = True
        Me.Rb_EE_KF_TOF_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_TOF_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_TOF_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_TOF_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_TOF_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_TOF_on.Name = "Rb_EE_KF_TOF_on"
        Me.Rb_EE_KF_TOF_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_TOF_on.TabIndex = 22
        Me.Rb_EE_KF_TOF_on.TabStop = True
        Me.Rb_EE_KF_TOF_on.Text = "On"
        Me.Rb_EE_KF_TOF_on.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.Rb_EE_KF_TOA_off)
        Me.Panel2.Controls.Add(Me.Rb_EE_KF_TOA_on)
        Me.Panel2.Location = New System.Drawing.Point(0, 202)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(101, 22)
        Me.Panel2.TabIndex = 26
        '
        'Rb_EE_KF_TOA_off
        '
        Me.Rb_EE_KF_TOA_off.AutoSize = True
        Me.Rb_EE_KF_TOA_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_TOA_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_TOA_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_TOA_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_TOA_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_TOA_off.Name = "Rb_EE_KF_TOA_off"
        Me.Rb_EE_KF_TOA_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_TOA_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_TOA_off.TabIndex = 26
        Me.Rb_EE_KF_TOA_off.TabStop = True
        Me.Rb_EE_KF_TOA_off.Text = "Off"
        Me.Rb_EE_KF_TOA_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_TOA_on
        '
        Me.Rb_EE_KF_TOA_on.AutoSize = True
        Me.Rb_EE_KF_TOA_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_TOA_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_TOA_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_TOA_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_TOA_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_TOA_on.Name = "Rb_EE_KF_TOA_on"
        Me.Rb_EE_KF_TOA_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_TOA_on.TabIndex = 25
        Me.Rb_EE_KF_TOA_on.TabStop = True
        Me.Rb_EE_KF_TOA_on.Text = "On"
        Me.Rb_EE_KF_TOA_on.UseVisualStyleBackColor = True
        '
        'Lb_EE_KF_TOA
        '
        Me.Lb_EE_KF_TOA.AutoSize = True
        Me.Lb_EE_KF_TOA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_TOA.Location = New System.Drawing.Point(3, 170)
        Me.Lb_EE_KF_TOA.Name = "Lb_EE_KF_TOA"
        Me.Lb_EE_KF_TOA.Size = New System.Drawing.Size(73, 15)
        Me.Lb_EE_KF_TOA.TabIndex = 25
        Me.Lb_EE_KF_TOA.Text = "EE_KF_TOA"
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.Controls.Add(Me.Rb_EE_KF_TOA_NEW_off)
        Me.Panel3.Controls.Add(Me.Rb_EE_KF_TOA_NEW_on)
        Me.Panel3.Location = New System.Drawing.Point(0, 277)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(101, 22)
        Me.Panel3.TabIndex = 28
        '
        'Rb_EE_KF_TOA_NEW_off
        '
        Me.Rb_EE_KF_TOA_NEW_off.AutoSize = True
        Me.Rb_EE_KF_TOA_NEW_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_TOA_NEW_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_TOA_NEW_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_TOA_NEW_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_TOA_NEW_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_TOA_NEW_off.Name = "Rb_EE_KF_TOA_NEW_off"
        Me.Rb_EE_KF_TOA_NEW_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_TOA_NEW_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_TOA_NEW_off.TabIndex = 28
        Me.Rb_EE_KF_TOA_NEW_off.TabStop = True
        Me.Rb_EE_KF_TOA_NEW_off.Text = "Off"
        Me.Rb_EE_KF_TOA_NEW_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_TOA_NEW_on
        '
        Me.Rb_EE_KF_TOA_NEW_on.AutoSize = True
        Me.Rb_EE_KF_TOA_NEW_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_TOA_NEW_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_TOA_NEW_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_TOA_NEW_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_TOA_NEW_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_TOA_NEW_on.Name = "Rb_EE_KF_TOA_NEW_on"
        Me.Rb_EE_KF_TOA_NEW_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_TOA_NEW_on.TabIndex = 27
        Me.Rb_EE_KF_TOA_NEW_on.TabStop = True
        Me.Rb_EE_KF_TOA_NEW_on.Text = "On"
        Me.Rb_EE_KF_TOA_NEW_on.UseVisualStyleBackColor = True
        '
        'LB_EE_KF_TOA_NEW
        '
        Me.LB_EE_KF_TOA_NEW.AutoSize = True
        Me.LB_EE_KF_TOA_NEW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_EE_KF_TOA_NEW.Location = New System.Drawing.Point(3, 245)
        Me.LB_EE_KF_TOA_NEW.Name = "LB_EE_KF_TOA_NEW"
        Me.LB_EE_KF_TOA_NEW.Size = New System.Drawing.Size(104, 15)
        Me.LB_EE_KF_TOA_NEW.TabIndex = 27
        Me.LB_EE_KF_TOA_NEW.Text = "EE_KF_TOA_new"
        '
        'UserControl_Settings_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LB_EE_KF_TOA_NEW)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lb_EE_KF_TOA)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Cb_EE_KF_KZT)
        Me.Controls.Add(Me.Lb_EE_KF_KZT)
        Me.Controls.Add(Me.Lb_EE_KF_TOF)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Settings_2"
        Me.Size = New System.Drawing.Size(492, 399)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Cb_EE_KF_KZT As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_EE_KF_KZT As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_TOF As System.Windows.Forms.Label
    Friend WithEvents Panel1 As BufferedPanel
    Friend WithEvents Rb_EE_KF_TOF_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_TOF_on As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As BufferedPanel
    Friend WithEvents Rb_EE_KF_TOA_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_TOA_on As System.Windows.Forms.RadioButton
    Friend WithEvents Lb_EE_KF_TOA As System.Windows.Forms.Label
    Friend WithEvents Panel3 As BufferedPanel
    Friend WithEvents Rb_EE_KF_TOA_NEW_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_TOA_NEW_on As System.Windows.Forms.RadioButton
    Friend WithEvents LB_EE_KF_TOA_NEW As System.Windows.Forms.Label
End Class
