<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Willkommen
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Willkommen))
		Me.ButtonClose = New System.Windows.Forms.Button()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
		Me.LabelDeviceVersionBootloader = New System.Windows.Forms.Label()
		Me.LabelDeviceVersionSW = New System.Windows.Forms.Label()
		Me.LabelDeviceVersionHW = New System.Windows.Forms.Label()
		Me.LabelConnectedDeviceVersion = New System.Windows.Forms.Label()
		Me.Panel1 = New Telephone_System_Manager.BufferedPanel()
		Me.Label_Version = New System.Windows.Forms.Label()
		Me.Label_ApplicationTitle = New System.Windows.Forms.Label()
		CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
		Me.Panel2.SuspendLayout
		Me.Panel1.SuspendLayout
		Me.SuspendLayout
		'
		'ButtonClose
		'
		Me.ButtonClose.AutoSize = true
		Me.ButtonClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.ButtonClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.ButtonClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.ButtonClose.FlatAppearance.BorderSize = 0
		Me.ButtonClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.ButtonClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ButtonClose.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.ButtonClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(217,Byte),Integer), CType(CType(217,Byte),Integer), CType(CType(217,Byte),Integer))
		Me.ButtonClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ButtonClose.Location = New System.Drawing.Point(354, 9)
		Me.ButtonClose.Margin = New System.Windows.Forms.Padding(0)
		Me.ButtonClose.Name = "ButtonClose"
		Me.ButtonClose.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
		Me.ButtonClose.Size = New System.Drawing.Size(105, 25)
		Me.ButtonClose.TabIndex = 9
		Me.ButtonClose.TabStop = false
		Me.ButtonClose.Text = "close"
		Me.ButtonClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ButtonClose.UseVisualStyleBackColor = false
		Me.ButtonClose.Visible = false
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.PictureBox1.BackgroundImage = My.Resources.Images.Telephone_System_Manager1
		Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(467, 303)
		Me.PictureBox1.TabIndex = 10
		Me.PictureBox1.TabStop = false
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.Panel2.Controls.Add(Me.LabelDeviceVersionBootloader)
		Me.Panel2.Controls.Add(Me.LabelDeviceVersionSW)
		Me.Panel2.Controls.Add(Me.LabelDeviceVersionHW)
		Me.Panel2.Controls.Add(Me.LabelConnectedDeviceVersion)
		Me.Panel2.Location = New System.Drawing.Point(284, 137)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(172, 80)
		Me.Panel2.TabIndex = 11
		Me.Panel2.Visible = false
		'
		'LabelDeviceVersionBootloader
		'
		Me.LabelDeviceVersionBootloader.AutoSize = true
		Me.LabelDeviceVersionBootloader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.LabelDeviceVersionBootloader.ForeColor = System.Drawing.Color.White
		Me.LabelDeviceVersionBootloader.Location = New System.Drawing.Point(12, 60)
		Me.LabelDeviceVersionBootloader.Name = "LabelDeviceVersionBootloader"
		Me.LabelDeviceVersionBootloader.Size = New System.Drawing.Size(100, 14)
		Me.LabelDeviceVersionBootloader.TabIndex = 3
		Me.LabelDeviceVersionBootloader.Text = "Bootloader Version"
		'
		'LabelDeviceVersionSW
		'
		Me.LabelDeviceVersionSW.AutoSize = true
		Me.LabelDeviceVersionSW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.LabelDeviceVersionSW.ForeColor = System.Drawing.Color.White
		Me.LabelDeviceVersionSW.Location = New System.Drawing.Point(12, 42)
		Me.LabelDeviceVersionSW.Name = "LabelDeviceVersionSW"
		Me.LabelDeviceVersionSW.Size = New System.Drawing.Size(94, 14)
		Me.LabelDeviceVersionSW.TabIndex = 2
		Me.LabelDeviceVersionSW.Text = "Software Version"
		'
		'LabelDeviceVersionHW
		'
		Me.LabelDeviceVersionHW.AutoSize = true
		Me.LabelDeviceVersionHW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.LabelDeviceVersionHW.ForeColor = System.Drawing.Color.White
		Me.LabelDeviceVersionHW.Location = New System.Drawing.Point(12, 25)
		Me.LabelDeviceVersionHW.Name = "LabelDeviceVersionHW"
		Me.LabelDeviceVersionHW.Size = New System.Drawing.Size(97, 14)
		Me.LabelDeviceVersionHW.TabIndex = 1
		Me.LabelDeviceVersionHW.Text = "Hardware Version"
		'
		'LabelConnectedDeviceVersion
		'
		Me.LabelConnectedDeviceVersion.AutoSize = true
		Me.LabelConnectedDeviceVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.LabelConnectedDeviceVersion.ForeColor = System.Drawing.Color.White
		Me.LabelConnectedDeviceVersion.Location = New System.Drawing.Point(12, 6)
		Me.LabelConnectedDeviceVersion.Name = "LabelConnectedDeviceVersion"
		Me.LabelConnectedDeviceVersion.Size = New System.Drawing.Size(60, 14)
		Me.LabelConnectedDeviceVersion.TabIndex = 0
		Me.LabelConnectedDeviceVersion.Text = "Devicetyp"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(168,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.Panel1.Controls.Add(Me.Label_Version)
		Me.Panel1.Controls.Add(Me.Label_ApplicationTitle)
		Me.Panel1.Location = New System.Drawing.Point(19, 70)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(180, 49)
		Me.Panel1.TabIndex = 6
		'
		'Label_Version
		'
		Me.Label_Version.AutoSize = true
		Me.Label_Version.BackColor = System.Drawing.Color.Transparent
		Me.Label_Version.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label_Version.ForeColor = System.Drawing.Color.White
		Me.Label_Version.Location = New System.Drawing.Point(0, 24)
		Me.Label_Version.Margin = New System.Windows.Forms.Padding(0)
		Me.Label_Version.Name = "Label_Version"
		Me.Label_Version.Size = New System.Drawing.Size(102, 15)
		Me.Label_Version.TabIndex = 7
		Me.Label_Version.Text = "Version {0}.{1}.{2}"
		'
		'Label_ApplicationTitle
		'
		Me.Label_ApplicationTitle.AutoSize = true
		Me.Label_ApplicationTitle.BackColor = System.Drawing.Color.Transparent
		Me.Label_ApplicationTitle.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label_ApplicationTitle.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label_ApplicationTitle.ForeColor = System.Drawing.Color.White
		Me.Label_ApplicationTitle.Location = New System.Drawing.Point(0, 0)
		Me.Label_ApplicationTitle.Margin = New System.Windows.Forms.Padding(0)
		Me.Label_ApplicationTitle.Name = "Label_ApplicationTitle"
		Me.Label_ApplicationTitle.Size = New System.Drawing.Size(178, 24)
		Me.Label_ApplicationTitle.TabIndex = 6
		Me.Label_ApplicationTitle.Text = "Anwendungstitel"
		Me.Label_ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label_ApplicationTitle.Visible = false
		'
		'Form_Willkommen
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.ClientSize = New System.Drawing.Size(465, 300)
		Me.ControlBox = false
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.ButtonClose)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.PictureBox1)
		Me.DoubleBuffered = true
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "Form_Willkommen"
		Me.ShowInTaskbar = false
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Willkommen"
		Me.TransparencyKey = System.Drawing.Color.Cyan
		CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
		Me.Panel2.ResumeLayout(false)
		Me.Panel2.PerformLayout
		Me.Panel1.ResumeLayout(false)
		Me.Panel1.PerformLayout
		Me.ResumeLayout(false)
		Me.PerformLayout

End Sub
	Friend WithEvents Panel1 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Label_Version As Label
	Friend WithEvents Label_ApplicationTitle As Label
    Friend WithEvents ButtonClose As Button
	Friend WithEvents PictureBox1 As PictureBox
	Friend WithEvents Panel2 As Telephone_System_Manager.BufferedPanel
	Friend WithEvents LabelDeviceVersionSW As System.Windows.Forms.Label
	Friend WithEvents LabelDeviceVersionHW As System.Windows.Forms.Label
	Friend WithEvents LabelConnectedDeviceVersion As System.Windows.Forms.Label
	Friend WithEvents LabelDeviceVersionBootloader As System.Windows.Forms.Label

End Class
