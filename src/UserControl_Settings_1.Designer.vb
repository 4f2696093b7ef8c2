<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings_1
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
        Me.Cb_EE_KF_SZS = New System.Windows.Forms.ComboBox()
        Me.Cb_EE_KF_EVS = New System.Windows.Forms.ComboBox()
        Me.Lb_EE_KF_SAK = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_SZS = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_EVS = New System.Windows.Forms.Label()
        Me.Panel1 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_SAK_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_SAK_on = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.Rb_EE_KF_SKA_off = New System.Windows.Forms.RadioButton()
        Me.Rb_EE_KF_SKA_on = New System.Windows.Forms.RadioButton()
        Me.Lb_EE_KF_SKA = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cb_EE_KF_SZS
        '
        Me.Cb_EE_KF_SZS.AutoCompleteCustomSource.AddRange(New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.Cb_EE_KF_SZS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_EE_KF_SZS.FormattingEnabled = True
        Me.Cb_EE_KF_SZS.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.Cb_EE_KF_SZS.Location = New System.Drawing.Point(6, 240)
        Me.Cb_EE_KF_SZS.Name = "Cb_EE_KF_SZS"
        Me.Cb_EE_KF_SZS.Size = New System.Drawing.Size(101, 21)
        Me.Cb_EE_KF_SZS.TabIndex = 17
        '
        'Cb_EE_KF_EVS
        '
        Me.Cb_EE_KF_EVS.AutoCompleteCustomSource.AddRange(New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.Cb_EE_KF_EVS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_EE_KF_EVS.FormattingEnabled = True
        Me.Cb_EE_KF_EVS.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.Cb_EE_KF_EVS.Location = New System.Drawing.Point(6, 167)
        Me.Cb_EE_KF_EVS.Name = "Cb_EE_KF_EVS"
        Me.Cb_EE_KF_EVS.Size = New System.Drawing.Size(101, 21)
        Me.Cb_EE_KF_EVS.TabIndex = 16
        '
        'Lb_EE_KF_SAK
        '
        Me.Lb_EE_KF_SAK.AutoSize = True
        Me.Lb_EE_KF_SAK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_SAK.Location = New System.Drawing.Point(3, 0)
        Me.Lb_EE_KF_SAK.Name = "Lb_EE_KF_SAK"
        Me.Lb_EE_KF_SAK.Size = New System.Drawing.Size(73, 15)
        Me.Lb_EE_KF_SAK.TabIndex = 0
        Me.Lb_EE_KF_SAK.Text = "EE_KF_SAK"
        '
        'Lb_EE_KF_SZS
        '
        Me.Lb_EE_KF_SZS.AutoSize = True
        Me.Lb_EE_KF_SZS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_SZS.Location = New System.Drawing.Point(6, 209)
        Me.Lb_EE_KF_SZS.Name = "Lb_EE_KF_SZS"
        Me.Lb_EE_KF_SZS.Size = New System.Drawing.Size(72, 15)
        Me.Lb_EE_KF_SZS.TabIndex = 7
        Me.Lb_EE_KF_SZS.Text = "EE_KF_SZS"
        '
        'Lb_EE_KF_EVS
        '
        Me.Lb_EE_KF_EVS.AutoSize = True
        Me.Lb_EE_KF_EVS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_EVS.Location = New System.Drawing.Point(6, 138)
        Me.Lb_EE_KF_EVS.Name = "Lb_EE_KF_EVS"
        Me.Lb_EE_KF_EVS.Size = New System.Drawing.Size(72, 15)
        Me.Lb_EE_KF_EVS.TabIndex = 8
        Me.Lb_EE_KF_EVS.Text = "EE_KF_EVS"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_SAK_off)
        Me.Panel1.Controls.Add(Me.Rb_EE_KF_SAK_on)
        Me.Panel1.Location = New System.Drawing.Point(3, 28)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(101, 22)
        Me.Panel1.TabIndex = 10
        Me.Panel1.TabStop = True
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
        Me.Rb_EE_KF_SAK_off.TabIndex = 13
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
        Me.Rb_EE_KF_SAK_on.TabIndex = 12
        Me.Rb_EE_KF_SAK_on.TabStop = True
        Me.Rb_EE_KF_SAK_on.Text = "On"
        Me.Rb_EE_KF_SAK_on.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.Rb_EE_KF_SKA_off)
        Me.Panel2.Controls.Add(Me.Rb_EE_KF_SKA_on)
        Me.Panel2.Location = New System.Drawing.Point(3, 92)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(101, 22)
        Me.Panel2.TabIndex = 17
        Me.Panel2.TabStop = True
        '
        'Rb_EE_KF_SKA_off
        '
        Me.Rb_EE_KF_SKA_off.AutoSize = True
        Me.Rb_EE_KF_SKA_off.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_SKA_off.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_SKA_off.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_SKA_off.Location = New System.Drawing.Point(41, 0)
        Me.Rb_EE_KF_SKA_off.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_SKA_off.Name = "Rb_EE_KF_SKA_off"
        Me.Rb_EE_KF_SKA_off.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Rb_EE_KF_SKA_off.Size = New System.Drawing.Size(60, 22)
        Me.Rb_EE_KF_SKA_off.TabIndex = 15
        Me.Rb_EE_KF_SKA_off.TabStop = True
        Me.Rb_EE_KF_SKA_off.Text = "Off"
        Me.Rb_EE_KF_SKA_off.UseVisualStyleBackColor = True
        '
        'Rb_EE_KF_SKA_on
        '
        Me.Rb_EE_KF_SKA_on.AutoSize = True
        Me.Rb_EE_KF_SKA_on.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rb_EE_KF_SKA_on.Dock = System.Windows.Forms.DockStyle.Left
        Me.Rb_EE_KF_SKA_on.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Rb_EE_KF_SKA_on.Location = New System.Drawing.Point(0, 0)
        Me.Rb_EE_KF_SKA_on.Margin = New System.Windows.Forms.Padding(0)
        Me.Rb_EE_KF_SKA_on.Name = "Rb_EE_KF_SKA_on"
        Me.Rb_EE_KF_SKA_on.Size = New System.Drawing.Size(41, 22)
        Me.Rb_EE_KF_SKA_on.TabIndex = 14
        Me.Rb_EE_KF_SKA_on.TabStop = True
        Me.Rb_EE_KF_SKA_on.Text = "On"
        Me.Rb_EE_KF_SKA_on.UseVisualStyleBackColor = True
        '
        'Lb_EE_KF_SKA
        '
        Me.Lb_EE_KF_SKA.AutoSize = True
        Me.Lb_EE_KF_SKA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_SKA.Location = New System.Drawing.Point(3, 64)
        Me.Lb_EE_KF_SKA.Name = "Lb_EE_KF_SKA"
        Me.Lb_EE_KF_SKA.Size = New System.Drawing.Size(73, 15)
        Me.Lb_EE_KF_SKA.TabIndex = 16
        Me.Lb_EE_KF_SKA.Text = "EE_KF_SKA"
        '
        'UserControl_Settings_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lb_EE_KF_SKA)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Cb_EE_KF_SZS)
        Me.Controls.Add(Me.Cb_EE_KF_EVS)
        Me.Controls.Add(Me.Lb_EE_KF_SAK)
        Me.Controls.Add(Me.Lb_EE_KF_SZS)
        Me.Controls.Add(Me.Lb_EE_KF_EVS)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Settings_1"
        Me.Size = New System.Drawing.Size(492, 399)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cb_EE_KF_SZS As System.Windows.Forms.ComboBox
    Friend WithEvents Cb_EE_KF_EVS As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_EE_KF_SAK As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_SZS As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_EVS As System.Windows.Forms.Label
    Friend WithEvents Panel1 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Rb_EE_KF_SAK_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_SAK_on As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Rb_EE_KF_SKA_off As System.Windows.Forms.RadioButton
    Friend WithEvents Rb_EE_KF_SKA_on As System.Windows.Forms.RadioButton
    Friend WithEvents Lb_EE_KF_SKA As System.Windows.Forms.Label

End Class
