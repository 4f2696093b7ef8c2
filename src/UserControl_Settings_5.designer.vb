<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings_5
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
        Me.Tb_EE_KF_MBZ = New System.Windows.Forms.TextBox()
        Me.Tb_EE_KF_MRZ = New System.Windows.Forms.TextBox()
        Me.Lb_EE_KF_MBZ = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_MRZ = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_NAE = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_MHS = New System.Windows.Forms.Label()
        Me.Cb_EE_KF_VOT = New System.Windows.Forms.ComboBox()
        Me.Cb_EE_KF_VOD = New System.Windows.Forms.ComboBox()
        Me.Lb_EE_KF_VOT = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_VOD = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_AOT = New System.Windows.Forms.Label()
        Me.Panel1 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_MHS_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_MHS_on = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_NAE_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_NAE_on = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_AOT_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_AOT_on = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tb_EE_KF_MBZ
        '
        Me.Tb_EE_KF_MBZ.Location = New System.Drawing.Point(3, 164)
        Me.Tb_EE_KF_MBZ.Name = "Tb_EE_KF_MBZ"
        Me.Tb_EE_KF_MBZ.Size = New System.Drawing.Size(140, 20)
        Me.Tb_EE_KF_MBZ.TabIndex = 59
        '
        'Tb_EE_KF_MRZ
        '
        Me.Tb_EE_KF_MRZ.Location = New System.Drawing.Point(3, 114)
        Me.Tb_EE_KF_MRZ.Name = "Tb_EE_KF_MRZ"
        Me.Tb_EE_KF_MRZ.Size = New System.Drawing.Size(140, 20)
        Me.Tb_EE_KF_MRZ.TabIndex = 58
        '
        'Lb_EE_KF_MBZ
        '
        Me.Lb_EE_KF_MBZ.AutoSize = True
        Me.Lb_EE_KF_MBZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_MBZ.Location = New System.Drawing.Point(3, 146)
        Me.Lb_EE_KF_MBZ.Name = "Lb_EE_KF_MBZ"
        Me.Lb_EE_KF_MBZ.Size = New System.Drawing.Size(74, 15)
        Me.Lb_EE_KF_MBZ.TabIndex = 11
        Me.Lb_EE_KF_MBZ.Text = "EE_KF_MBZ"
        '
        'Lb_EE_KF_MRZ
        '
        Me.Lb_EE_KF_MRZ.AutoSize = True
        Me.Lb_EE_KF_MRZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_MRZ.Location = New System.Drawing.Point(3, 96)
        Me.Lb_EE_KF_MRZ.Name = "Lb_EE_KF_MRZ"
        Me.Lb_EE_KF_MRZ.Size = New System.Drawing.Size(74, 15)
        Me.Lb_EE_KF_MRZ.TabIndex = 12
        Me.Lb_EE_KF_MRZ.Text = "EE_KF_MRZ"
        '
        'Lb_EE_KF_NAE
        '
        Me.Lb_EE_KF_NAE.AutoSize = True
        Me.Lb_EE_KF_NAE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_NAE.Location = New System.Drawing.Point(3, 47)
        Me.Lb_EE_KF_NAE.Name = "Lb_EE_KF_NAE"
        Me.Lb_EE_KF_NAE.Size = New System.Drawing.Size(72, 15)
        Me.Lb_EE_KF_NAE.TabIndex = 7
        Me.Lb_EE_KF_NAE.Text = "EE_KF_NAE"
        '
        'Lb_EE_KF_MHS
        '
        Me.Lb_EE_KF_MHS.AutoSize = True
        Me.Lb_EE_KF_MHS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_MHS.Location = New System.Drawing.Point(3, 0)
        Me.Lb_EE_KF_MHS.Name = "Lb_EE_KF_MHS"
        Me.Lb_EE_KF_MHS.Size = New System.Drawing.Size(75, 15)
        Me.Lb_EE_KF_MHS.TabIndex = 10
        Me.Lb_EE_KF_MHS.Text = "EE_KF_MHS"
        '
        'Cb_EE_KF_VOT
        '
        Me.Cb_EE_KF_VOT.AutoCompleteCustomSource.AddRange(New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Cb_EE_KF_VOT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_EE_KF_VOT.FormattingEnabled = True
        Me.Cb_EE_KF_VOT.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Cb_EE_KF_VOT.Location = New System.Drawing.Point(3, 321)
        Me.Cb_EE_KF_VOT.Name = "Cb_EE_KF_VOT"
        Me.Cb_EE_KF_VOT.Size = New System.Drawing.Size(140, 21)
        Me.Cb_EE_KF_VOT.TabIndex = 64
        '
        'Cb_EE_KF_VOD
        '
        Me.Cb_EE_KF_VOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_EE_KF_VOD.FormattingEnabled = True
        Me.Cb_EE_KF_VOD.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Cb_EE_KF_VOD.Location = New System.Drawing.Point(3, 270)
        Me.Cb_EE_KF_VOD.Name = "Cb_EE_KF_VOD"
        Me.Cb_EE_KF_VOD.Size = New System.Drawing.Size(140, 21)
        Me.Cb_EE_KF_VOD.TabIndex = 63
        '
        'Lb_EE_KF_VOT
        '
        Me.Lb_EE_KF_VOT.AutoSize = True
        Me.Lb_EE_KF_VOT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_VOT.Location = New System.Drawing.Point(3, 303)
        Me.Lb_EE_KF_VOT.Name = "Lb_EE_KF_VOT"
        Me.Lb_EE_KF_VOT.Size = New System.Drawing.Size(73, 15)
        Me.Lb_EE_KF_VOT.TabIndex = 9
        Me.Lb_EE_KF_VOT.Text = "EE_KF_VOT"
        '
        'Lb_EE_KF_VOD
        '
        Me.Lb_EE_KF_VOD.AutoSize = True
        Me.Lb_EE_KF_VOD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_VOD.Location = New System.Drawing.Point(3, 248)
        Me.Lb_EE_KF_VOD.Name = "Lb_EE_KF_VOD"
        Me.Lb_EE_KF_VOD.Size = New System.Drawing.Size(74, 15)
        Me.Lb_EE_KF_VOD.TabIndex = 8
        Me.Lb_EE_KF_VOD.Text = "EE_KF_VOD"
        '
        'Lb_EE_KF_AOT
        '
        Me.Lb_EE_KF_AOT.AutoSize = True
        Me.Lb_EE_KF_AOT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_AOT.Location = New System.Drawing.Point(3, 197)
        Me.Lb_EE_KF_AOT.Name = "Lb_EE_KF_AOT"
        Me.Lb_EE_KF_AOT.Size = New System.Drawing.Size(73, 15)
        Me.Lb_EE_KF_AOT.TabIndex = 19
        Me.Lb_EE_KF_AOT.Text = "EE_KF_AOT"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_MHS_off)
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_MHS_on)
        Me.Panel1.Location = New System.Drawing.Point(3, 15)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(101, 22)
        Me.Panel1.TabIndex = 52
        '
        'Rb_EE_KF_MHS_off
        '
        Me.Rb_EE_KF_MHS_off.AutoSize = True
        Me.Rb_EE_KF_MHS_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_MHS_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_MHS_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_MHS_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_MHS_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_MHS_off.Name = "Rb_EE_KF_MHS_off"
        Me.Rb_EE_KF_MHS_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_MHS_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_MHS_off.TabIndex = 54
        Me.Rb_EE_KF_MHS_off.TabStop = True
        Me.Rb_EE_KF_MHS_off.Text = "Off"
        Me.Rb_EE_KF_MHS_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_MHS_on
        '
        Me.Rb_EE_KF_MHS_on.AutoSize = True
        Me.Rb_EE_KF_MHS_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_MHS_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_MHS_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_MHS_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_MHS_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_MHS_on.Name = "Rb_EE_KF_MHS_on"
        Me.Rb_EE_KF_MHS_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_MHS_on.TabIndex = 53
        Me.Rb_EE_KF_MHS_on.TabStop = True
        Me.Rb_EE_KF_MHS_on.Text = "On"
        Me.Rb_EE_KF_MHS_on.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.Rb_EE_KF_NAE_off)
        Me.Panel2.Controls.Add(Me.Rb_EE_KF_NAE_on)
        Me.Panel2.Location = New System.Drawing.Point(3, 62)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(101, 22)
        Me.Panel2.TabIndex = 55
        '
        'Rb_EE_KF_NAE_off
        '
        Me.Rb_EE_KF_NAE_off.AutoSize = True
        Me.Rb_EE_KF_NAE_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_NAE_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_NAE_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_NAE_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_NAE_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_NAE_off.Name = "Rb_EE_KF_NAE_off"
        Me.Rb_EE_KF_NAE_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_NAE_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_NAE_off.TabIndex = 57
        Me.Rb_EE_KF_NAE_off.TabStop = True
        Me.Rb_EE_KF_NAE_off.Text = "Off"
        Me.Rb_EE_KF_NAE_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_NAE_on
        '
        Me.Rb_EE_KF_NAE_on.AutoSize = True
        Me.Rb_EE_KF_NAE_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_NAE_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_NAE_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_NAE_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_NAE_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_NAE_on.Name = "Rb_EE_KF_NAE_on"
        Me.Rb_EE_KF_NAE_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_NAE_on.TabIndex = 56
        Me.Rb_EE_KF_NAE_on.TabStop = True
        Me.Rb_EE_KF_NAE_on.Text = "On"
        Me.Rb_EE_KF_NAE_on.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.Controls.Add(Me.Rb_EE_KF_AOT_off)
        Me.Panel3.Controls.Add(Me.Rb_EE_KF_AOT_on)
        Me.Panel3.Location = New System.Drawing.Point(3, 215)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(101, 22)
        Me.Panel3.TabIndex = 60
        '
        'Rb_EE_KF_AOT_off
        '
        Me.Rb_EE_KF_AOT_off.AutoSize = True
        Me.Rb_EE_KF_AOT_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_AOT_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_AOT_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_AOT_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_AOT_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_AOT_off.Name = "Rb_EE_KF_AOT_off"
        Me.Rb_EE_KF_AOT_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_AOT_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_AOT_off.TabIndex = 62
        Me.Rb_EE_KF_AOT_off.TabStop = True
        Me.Rb_EE_KF_AOT_off.Text = "Off"
        Me.Rb_EE_KF_AOT_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_AOT_on
        '
        Me.Rb_EE_KF_AOT_on.AutoSize = True
        Me.Rb_EE_KF_AOT_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_AOT_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_AOT_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_AOT_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_AOT_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_AOT_on.Name = "Rb_EE_KF_AOT_on"
        Me.Rb_EE_KF_AOT_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_AOT_on.TabIndex = 61
        Me.Rb_EE_KF_AOT_on.TabStop = True
        Me.Rb_EE_KF_AOT_on.Text = "On"
        Me.Rb_EE_KF_AOT_on.UseVisualStyleBackColor = True
        '
        'UserControl_Settings_5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lb_EE_KF_AOT)
        Me.Controls.Add(Me.Tb_EE_KF_MBZ)
        Me.Controls.Add(Me.Tb_EE_KF_MRZ)
        Me.Controls.Add(Me.Lb_EE_KF_MBZ)
        Me.Controls.Add(Me.Lb_EE_KF_MRZ)
        Me.Controls.Add(Me.Lb_EE_KF_NAE)
        Me.Controls.Add(Me.Lb_EE_KF_MHS)
        Me.Controls.Add(Me.Cb_EE_KF_VOT)
        Me.Controls.Add(Me.Cb_EE_KF_VOD)
        Me.Controls.Add(Me.Lb_EE_KF_VOT)
        Me.Controls.Add(Me.Lb_EE_KF_VOD)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Settings_5"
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
    Friend WithEvents Tb_EE_KF_MBZ As System.Windows.Forms.TextBox
    Friend WithEvents Tb_EE_KF_MRZ As System.Windows.Forms.TextBox
    Friend WithEvents Lb_EE_KF_MBZ As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_MRZ As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_NAE As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_MHS As System.Windows.Forms.Label
    Friend WithEvents Cb_EE_KF_VOT As System.Windows.Forms.ComboBox
    Friend WithEvents Cb_EE_KF_VOD As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_EE_KF_VOT As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_VOD As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_AOT As System.Windows.Forms.Label
    Friend WithEvents Panel1 As BufferedPanel
    Friend WithEvents Rb_EE_KF_MHS_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_MHS_on As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As BufferedPanel
    Friend WithEvents Rb_EE_KF_NAE_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_NAE_on As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As BufferedPanel
    Friend WithEvents Rb_EE_KF_AOT_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_AOT_on As System.Windows.Forms.RadioButton

End Class
