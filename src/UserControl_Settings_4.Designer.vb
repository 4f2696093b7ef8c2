<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_Settings_4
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
        Me.Tb_EE_KF_PZF = New System.Windows.Forms.TextBox()
        Me.Tb_EE_KF_SZF = New System.Windows.Forms.TextBox()
        Me.Tb_EE_KF_PZB = New System.Windows.Forms.TextBox()
        Me.Tb_EE_KF_SZB = New System.Windows.Forms.TextBox()
        Me.Lb_EE_KF_SZF = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_PZF = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_SZB = New System.Windows.Forms.Label()
        Me.Lb_EE_KF_PZB = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Tb_EE_KF_PZF
        '
        Me.Tb_EE_KF_PZF.Location = New System.Drawing.Point(3, 186)
        Me.Tb_EE_KF_PZF.MaxLength = 4
        Me.Tb_EE_KF_PZF.Name = "Tb_EE_KF_PZF"
        Me.Tb_EE_KF_PZF.Size = New System.Drawing.Size(140, 20)
        Me.Tb_EE_KF_PZF.TabIndex = 44
        '
        'Tb_EE_KF_SZF
        '
        Me.Tb_EE_KF_SZF.Location = New System.Drawing.Point(3, 265)
        Me.Tb_EE_KF_SZF.MaxLength = 4
        Me.Tb_EE_KF_SZF.Name = "Tb_EE_KF_SZF"
        Me.Tb_EE_KF_SZF.Size = New System.Drawing.Size(140, 20)
        Me.Tb_EE_KF_SZF.TabIndex = 45
        '
        'Tb_EE_KF_PZB
        '
        Me.Tb_EE_KF_PZB.Location = New System.Drawing.Point(3, 34)
        Me.Tb_EE_KF_PZB.MaxLength = 4
        Me.Tb_EE_KF_PZB.Name = "Tb_EE_KF_PZB"
        Me.Tb_EE_KF_PZB.Size = New System.Drawing.Size(140, 20)
        Me.Tb_EE_KF_PZB.TabIndex = 42
        '
        'Tb_EE_KF_SZB
        '
        Me.Tb_EE_KF_SZB.Location = New System.Drawing.Point(3, 118)
        Me.Tb_EE_KF_SZB.MaxLength = 4
        Me.Tb_EE_KF_SZB.Name = "Tb_EE_KF_SZB"
        Me.Tb_EE_KF_SZB.Size = New System.Drawing.Size(140, 20)
        Me.Tb_EE_KF_SZB.TabIndex = 43
        '
        'Lb_EE_KF_SZF
        '
        Me.Lb_EE_KF_SZF.AutoSize = True
        Me.Lb_EE_KF_SZF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_SZF.Location = New System.Drawing.Point(3, 236)
        Me.Lb_EE_KF_SZF.Name = "Lb_EE_KF_SZF"
        Me.Lb_EE_KF_SZF.Size = New System.Drawing.Size(70, 15)
        Me.Lb_EE_KF_SZF.TabIndex = 4
        Me.Lb_EE_KF_SZF.Text = "EE_KF_SZF"
        '
        'Lb_EE_KF_PZF
        '
        Me.Lb_EE_KF_PZF.AutoSize = True
        Me.Lb_EE_KF_PZF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_PZF.Location = New System.Drawing.Point(3, 158)
        Me.Lb_EE_KF_PZF.Name = "Lb_EE_KF_PZF"
        Me.Lb_EE_KF_PZF.Size = New System.Drawing.Size(70, 15)
        Me.Lb_EE_KF_PZF.TabIndex = 3
        Me.Lb_EE_KF_PZF.Text = "EE_KF_PZF"
        '
        'Lb_EE_KF_SZB
        '
        Me.Lb_EE_KF_SZB.AutoSize = True
        Me.Lb_EE_KF_SZB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_SZB.Location = New System.Drawing.Point(3, 85)
        Me.Lb_EE_KF_SZB.Name = "Lb_EE_KF_SZB"
        Me.Lb_EE_KF_SZB.Size = New System.Drawing.Size(72, 15)
        Me.Lb_EE_KF_SZB.TabIndex = 5
        Me.Lb_EE_KF_SZB.Text = "EE_KF_SZB"
        '
        'Lb_EE_KF_PZB
        '
        Me.Lb_EE_KF_PZB.AutoSize = True
        Me.Lb_EE_KF_PZB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_EE_KF_PZB.Location = New System.Drawing.Point(3, 0)
        Me.Lb_EE_KF_PZB.Name = "Lb_EE_KF_PZB"
        Me.Lb_EE_KF_PZB.Size = New System.Drawing.Size(72, 15)
        Me.Lb_EE_KF_PZB.TabIndex = 6
        Me.Lb_EE_KF_PZB.Text = "EE_KF_PZB"
        '
        'UserControl_Settings_4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Controls.Add(Me.Tb_EE_KF_PZF)
        Me.Controls.Add(Me.Tb_EE_KF_SZF)
        Me.Controls.Add(Me.Tb_EE_KF_PZB)
        Me.Controls.Add(Me.Tb_EE_KF_SZB)
        Me.Controls.Add(Me.Lb_EE_KF_SZF)
        Me.Controls.Add(Me.Lb_EE_KF_PZF)
        Me.Controls.Add(Me.Lb_EE_KF_SZB)
        Me.Controls.Add(Me.Lb_EE_KF_PZB)
        Me.DoubleBuffered = True
        Me.Name = "UserControl_Settings_4"
        Me.Size = New System.Drawing.Size(492, 399)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tb_EE_KF_PZF As System.Windows.Forms.TextBox
    Friend WithEvents Tb_EE_KF_SZF As System.Windows.Forms.TextBox
    Friend WithEvents Tb_EE_KF_PZB As System.Windows.Forms.TextBox
    Friend WithEvents Tb_EE_KF_SZB As System.Windows.Forms.TextBox
    Friend WithEvents Lb_EE_KF_SZF As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_PZF As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_SZB As System.Windows.Forms.Label
    Friend WithEvents Lb_EE_KF_PZB As System.Windows.Forms.Label

End Class
