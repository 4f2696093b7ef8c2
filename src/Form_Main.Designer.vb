<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.SaveFileDialogConfig = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialogConfig = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialogFirmware = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBoxProjectChanged = New System.Windows.Forms.PictureBox()
        Me.PictureBoxProjektSendToUSB = New System.Windows.Forms.PictureBox()
        Me.ButtonResize = New Telephone_System_Manager.MyButton()
        Me.ButtonSuitesMinus = New Telephone_System_Manager.MyButton()
        Me.ButtonSuitesPlus = New Telephone_System_Manager.MyButton()
        Me.ButtonPrintSettings = New Telephone_System_Manager.MyButton()
        Me.ButtonPrintSwitching = New Telephone_System_Manager.MyButton()
        Me.ButtonPrintParticipant = New Telephone_System_Manager.MyButton()
        Me.ButtonSave = New Telephone_System_Manager.MyButton()
        Me.ButtonOpen = New Telephone_System_Manager.MyButton()
        Me.ButtonNew = New Telephone_System_Manager.MyButton()
        Me.ButtonWindowFull = New Telephone_System_Manager.MyButton()
        Me.ButtonWindowClose = New Telephone_System_Manager.MyButton()
        Me.ButtonWindowTask = New Telephone_System_Manager.MyButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PanelBody = New Telephone_System_Manager.BufferedPanel()
        Me.PanelContent = New Telephone_System_Manager.BufferedPanel()
        Me.PanelLine4 = New Telephone_System_Manager.BufferedPanel()
        Me.PanelFooter = New Telephone_System_Manager.BufferedPanel()
        Me.LabelConnectionState = New System.Windows.Forms.Label()
        Me.LabelLastChange = New System.Windows.Forms.Label()
        Me.PanelLine3 = New Telephone_System_Manager.BufferedPanel()
        Me.PanelSymbolsLarge = New Telephone_System_Manager.BufferedPanel()
        Me.LabelRowsParticipant = New System.Windows.Forms.Label()
        Me.TextBoxCountSwitchingCommands = New System.Windows.Forms.TextBox()
        Me.TextBoxCountParticipants = New System.Windows.Forms.TextBox()
        Me.PanelLogo = New Telephone_System_Manager.BufferedPanel()
        Me.LabelRowsSwitching = New System.Windows.Forms.Label()
        Me.ButtonTransfer = New Telephone_System_Manager.MyButton()
        Me.ButtonGet = New Telephone_System_Manager.MyButton()
        Me.PanelLine2a = New Telephone_System_Manager.BufferedPanel()
        Me.PanelRegister = New Telephone_System_Manager.BufferedPanel()
        Me.Panel3 = New Telephone_System_Manager.BufferedPanel()
        Me.ButtonGeneralSettings = New Telephone_System_Manager.MyButton()
        Me.ContextMenuStripStation = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPrintParticipant = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrintSwitching = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemPrintSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonMenu = New Telephone_System_Manager.MyButton()
        Me.Panel2 = New Telephone_System_Manager.BufferedPanel()
        Me.ButtonSwitchingCommands = New Telephone_System_Manager.MyButton()
        Me.ContextMenuStripHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonMenuHelp = New Telephone_System_Manager.MyButton()
        Me.Panel1 = New Telephone_System_Manager.BufferedPanel()
        Me.ButtonAssignParticipants = New Telephone_System_Manager.MyButton()
        Me.PanelLine2 = New Telephone_System_Manager.BufferedPanel()
        Me.PanelSymbols = New Telephone_System_Manager.BufferedPanel()
        Me.PanelLine1 = New Telephone_System_Manager.BufferedPanel()
        Me.PanelMenu = New Telephone_System_Manager.BufferedPanel()
        Me.ButtonMenuService = New Telephone_System_Manager.MyButton()
        Me.ContextMenuStripService = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DirectCallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FactoryResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirmwareUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelTitle = New Telephone_System_Manager.BufferedPanel()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PanelWindowIcons = New Telephone_System_Manager.BufferedPanel()
        Me.PanelIcon = New Telephone_System_Manager.BufferedPanel()
        CType(Me.PictureBoxProjectChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxProjektSendToUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBody.SuspendLayout()
        Me.PanelFooter.SuspendLayout()
        Me.PanelSymbolsLarge.SuspendLayout()
        Me.PanelRegister.SuspendLayout()
        Me.ContextMenuStripStation.SuspendLayout()
        Me.ContextMenuStripHelp.SuspendLayout()
        Me.PanelSymbols.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        Me.ContextMenuStripService.SuspendLayout()
        Me.PanelTitle.SuspendLayout()
        Me.PanelWindowIcons.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFileDialogConfig
        '
        Me.SaveFileDialogConfig.DefaultExt = "*.cfg"
        Me.SaveFileDialogConfig.Filter = "Config|*.cfg"
        Me.SaveFileDialogConfig.Title = "Save Configuration"
        '
        'OpenFileDialogConfig
        '
        Me.OpenFileDialogConfig.DefaultExt = "*.cfg"
        Me.OpenFileDialogConfig.FileName = "*.cfg"
        Me.OpenFileDialogConfig.Filter = "Config|*.cfg"
        Me.OpenFileDialogConfig.Title = "Load Configuration"
        '
        'OpenFileDialogFirmware
        '
        Me.OpenFileDialogFirmware.DefaultExt = "*.hex"
        Me.OpenFileDialogFirmware.FileName = "*.hex"
        Me.OpenFileDialogFirmware.Filter = "Firmware|*.hex"
        Me.OpenFileDialogFirmware.Title = "Firware Update"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 100
        '
        'PictureBoxProjectChanged
        '
        Me.PictureBoxProjectChanged.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxProjectChanged.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.led_grau
        Me.PictureBoxProjectChanged.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxProjectChanged.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxProjectChanged.Location = New System.Drawing.Point(709, 0)
        Me.PictureBoxProjectChanged.Name = "PictureBoxProjectChanged"
        Me.PictureBoxProjectChanged.Size = New System.Drawing.Size(25, 26)
        Me.PictureBoxProjectChanged.TabIndex = 4
        Me.PictureBoxProjectChanged.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxProjectChanged, "ProjectChanged")
        Me.PictureBoxProjectChanged.Visible = False
        '
        'PictureBoxProjektSendToUSB
        '
        Me.PictureBoxProjektSendToUSB.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxProjektSendToUSB.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.led_grau
        Me.PictureBoxProjektSendToUSB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxProjektSendToUSB.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxProjektSendToUSB.Location = New System.Drawing.Point(734, 0)
        Me.PictureBoxProjektSendToUSB.Name = "PictureBoxProjektSendToUSB"
        Me.PictureBoxProjektSendToUSB.Size = New System.Drawing.Size(25, 26)
        Me.PictureBoxProjektSendToUSB.TabIndex = 3
        Me.PictureBoxProjektSendToUSB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxProjektSendToUSB, "SendToUSB")
        Me.PictureBoxProjektSendToUSB.Visible = False
        '
        'ButtonResize
        '
        Me.ButtonResize.BackColor = System.Drawing.Color.Transparent
        Me.ButtonResize.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.edge
        Me.ButtonResize.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.edge
        Me.ButtonResize.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.edge
        Me.ButtonResize.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.edge
        Me.ButtonResize.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonResize.FlatAppearance.BorderSize = 0
        Me.ButtonResize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonResize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonResize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonResize.Location = New System.Drawing.Point(999, 0)
        Me.ButtonResize.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonResize.MyAutoSize = False
        Me.ButtonResize.Name = "ButtonResize"
        Me.ButtonResize.Size = New System.Drawing.Size(17, 26)
        Me.ButtonResize.TabIndex = 0
        Me.ButtonResize.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ButtonResize, "Window Resize")
        Me.ButtonResize.UseVisualStyleBackColor = False
        '
        'ButtonSuitesMinus
        '
        Me.ButtonSuitesMinus.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSuitesMinus.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.minus
        Me.ButtonSuitesMinus.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.minus_down
        Me.ButtonSuitesMinus.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.minus
        Me.ButtonSuitesMinus.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.minus
        Me.ButtonSuitesMinus.FlatAppearance.BorderSize = 0
        Me.ButtonSuitesMinus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSuitesMinus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSuitesMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSuitesMinus.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonSuitesMinus.Location = New System.Drawing.Point(18, 50)
        Me.ButtonSuitesMinus.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSuitesMinus.MyAutoSize = False
        Me.ButtonSuitesMinus.Name = "ButtonSuitesMinus"
        Me.ButtonSuitesMinus.Size = New System.Drawing.Size(42, 17)
        Me.ButtonSuitesMinus.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.ButtonSuitesMinus, "Delete Row")
        Me.ButtonSuitesMinus.UseVisualStyleBackColor = True
        '
        'ButtonSuitesPlus
        '
        Me.ButtonSuitesPlus.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSuitesPlus.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.plus
        Me.ButtonSuitesPlus.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.plus_down
        Me.ButtonSuitesPlus.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.plus
        Me.ButtonSuitesPlus.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.plus
        Me.ButtonSuitesPlus.FlatAppearance.BorderSize = 0
        Me.ButtonSuitesPlus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSuitesPlus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSuitesPlus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSuitesPlus.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonSuitesPlus.Location = New System.Drawing.Point(18, 12)
        Me.ButtonSuitesPlus.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSuitesPlus.MyAutoSize = False
        Me.ButtonSuitesPlus.Name = "ButtonSuitesPlus"
        Me.ButtonSuitesPlus.Size = New System.Drawing.Size(42, 17)
        Me.ButtonSuitesPlus.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ButtonSuitesPlus, "Add Row")
        Me.ButtonSuitesPlus.UseVisualStyleBackColor = True
        '
        'ButtonPrintSettings
        '
        Me.ButtonPrintSettings.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSettings.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.print
        Me.ButtonPrintSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonPrintSettings.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.print_hl_down
        Me.ButtonPrintSettings.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.print_hl
        Me.ButtonPrintSettings.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.print
        Me.ButtonPrintSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonPrintSettings.FlatAppearance.BorderSize = 0
        Me.ButtonPrintSettings.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrintSettings.Location = New System.Drawing.Point(210, 0)
        Me.ButtonPrintSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonPrintSettings.MyAutoSize = False
        Me.ButtonPrintSettings.Name = "ButtonPrintSettings"
        Me.ButtonPrintSettings.Size = New System.Drawing.Size(42, 26)
        Me.ButtonPrintSettings.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.ButtonPrintSettings, "Print")
        Me.ButtonPrintSettings.UseVisualStyleBackColor = False
        Me.ButtonPrintSettings.Visible = False
        '
        'ButtonPrintSwitching
        '
        Me.ButtonPrintSwitching.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSwitching.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.print
        Me.ButtonPrintSwitching.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonPrintSwitching.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.print_hl_down
        Me.ButtonPrintSwitching.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.print_hl
        Me.ButtonPrintSwitching.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.print
        Me.ButtonPrintSwitching.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonPrintSwitching.FlatAppearance.BorderSize = 0
        Me.ButtonPrintSwitching.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSwitching.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSwitching.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintSwitching.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrintSwitching.Location = New System.Drawing.Point(168, 0)
        Me.ButtonPrintSwitching.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonPrintSwitching.MyAutoSize = False
        Me.ButtonPrintSwitching.Name = "ButtonPrintSwitching"
        Me.ButtonPrintSwitching.Size = New System.Drawing.Size(42, 26)
        Me.ButtonPrintSwitching.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.ButtonPrintSwitching, "Print")
        Me.ButtonPrintSwitching.UseVisualStyleBackColor = False
        Me.ButtonPrintSwitching.Visible = False
        '
        'ButtonPrintParticipant
        '
        Me.ButtonPrintParticipant.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintParticipant.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.print
        Me.ButtonPrintParticipant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonPrintParticipant.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.print_hl_down
        Me.ButtonPrintParticipant.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.print_hl
        Me.ButtonPrintParticipant.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.print
        Me.ButtonPrintParticipant.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonPrintParticipant.FlatAppearance.BorderSize = 0
        Me.ButtonPrintParticipant.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintParticipant.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintParticipant.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonPrintParticipant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrintParticipant.Location = New System.Drawing.Point(126, 0)
        Me.ButtonPrintParticipant.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonPrintParticipant.MyAutoSize = False
        Me.ButtonPrintParticipant.Name = "ButtonPrintParticipant"
        Me.ButtonPrintParticipant.Size = New System.Drawing.Size(42, 26)
        Me.ButtonPrintParticipant.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.ButtonPrintParticipant, "Print")
        Me.ButtonPrintParticipant.UseVisualStyleBackColor = False
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.save
        Me.ButtonSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonSave.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.save_hl_down
        Me.ButtonSave.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.save_hl
        Me.ButtonSave.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.save
        Me.ButtonSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonSave.FlatAppearance.BorderSize = 0
        Me.ButtonSave.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave.Location = New System.Drawing.Point(84, 0)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSave.MyAutoSize = False
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(42, 26)
        Me.ButtonSave.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.ButtonSave, "Save Project")
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'ButtonOpen
        '
        Me.ButtonOpen.BackColor = System.Drawing.Color.Transparent
        Me.ButtonOpen.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.open_station
        Me.ButtonOpen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonOpen.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.open_station_down
        Me.ButtonOpen.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.open_station_hl
        Me.ButtonOpen.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.open_station
        Me.ButtonOpen.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonOpen.FlatAppearance.BorderSize = 0
        Me.ButtonOpen.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonOpen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonOpen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOpen.Location = New System.Drawing.Point(42, 0)
        Me.ButtonOpen.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonOpen.MyAutoSize = False
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.Size = New System.Drawing.Size(42, 26)
        Me.ButtonOpen.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ButtonOpen, "Open Project")
        Me.ButtonOpen.UseVisualStyleBackColor = False
        '
        'ButtonNew
        '
        Me.ButtonNew.BackColor = System.Drawing.Color.Transparent
        Me.ButtonNew.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.new_station
        Me.ButtonNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonNew.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.new_station_down
        Me.ButtonNew.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.new_station_hl
        Me.ButtonNew.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.new_station
        Me.ButtonNew.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonNew.FlatAppearance.BorderSize = 0
        Me.ButtonNew.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNew.Location = New System.Drawing.Point(0, 0)
        Me.ButtonNew.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonNew.MyAutoSize = False
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(42, 26)
        Me.ButtonNew.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ButtonNew, "New Project")
        Me.ButtonNew.UseVisualStyleBackColor = False
        '
        'ButtonWindowFull
        '
        Me.ButtonWindowFull.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowFull.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.window_full
        Me.ButtonWindowFull.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonWindowFull.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.window_full_down
        Me.ButtonWindowFull.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.window_full
        Me.ButtonWindowFull.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.window_full
        Me.ButtonWindowFull.FlatAppearance.BorderSize = 0
        Me.ButtonWindowFull.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowFull.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowFull.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowFull.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWindowFull.Location = New System.Drawing.Point(28, 0)
        Me.ButtonWindowFull.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonWindowFull.MyAutoSize = False
        Me.ButtonWindowFull.Name = "ButtonWindowFull"
        Me.ButtonWindowFull.Size = New System.Drawing.Size(27, 19)
        Me.ButtonWindowFull.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ButtonWindowFull, "Window Maximized")
        Me.ButtonWindowFull.UseVisualStyleBackColor = True
        '
        'ButtonWindowClose
        '
        Me.ButtonWindowClose.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowClose.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.window_close
        Me.ButtonWindowClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonWindowClose.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.window_close_down
        Me.ButtonWindowClose.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.window_close
        Me.ButtonWindowClose.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.window_close
        Me.ButtonWindowClose.FlatAppearance.BorderSize = 0
        Me.ButtonWindowClose.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWindowClose.Location = New System.Drawing.Point(55, 0)
        Me.ButtonWindowClose.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonWindowClose.MyAutoSize = False
        Me.ButtonWindowClose.Name = "ButtonWindowClose"
        Me.ButtonWindowClose.Size = New System.Drawing.Size(27, 19)
        Me.ButtonWindowClose.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.ButtonWindowClose, "Window Close")
        Me.ButtonWindowClose.UseVisualStyleBackColor = True
        '
        'ButtonWindowTask
        '
        Me.ButtonWindowTask.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowTask.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.window_task
        Me.ButtonWindowTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonWindowTask.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.window_task_down
        Me.ButtonWindowTask.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.window_task
        Me.ButtonWindowTask.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.window_task
        Me.ButtonWindowTask.FlatAppearance.BorderSize = 0
        Me.ButtonWindowTask.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowTask.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonWindowTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonWindowTask.Location = New System.Drawing.Point(0, 0)
        Me.ButtonWindowTask.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonWindowTask.MyAutoSize = False
        Me.ButtonWindowTask.Name = "ButtonWindowTask"
        Me.ButtonWindowTask.Size = New System.Drawing.Size(28, 19)
        Me.ButtonWindowTask.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ButtonWindowTask, "Window Minimized")
        Me.ButtonWindowTask.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PanelBody
        '
        Me.PanelBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelBody.Controls.Add(Me.PanelContent)
        Me.PanelBody.Controls.Add(Me.PanelLine4)
        Me.PanelBody.Controls.Add(Me.PanelFooter)
        Me.PanelBody.Controls.Add(Me.PanelLine3)
        Me.PanelBody.Controls.Add(Me.PanelSymbolsLarge)
        Me.PanelBody.Controls.Add(Me.PanelLine2a)
        Me.PanelBody.Controls.Add(Me.PanelRegister)
        Me.PanelBody.Controls.Add(Me.PanelLine2)
        Me.PanelBody.Controls.Add(Me.PanelSymbols)
        Me.PanelBody.Controls.Add(Me.PanelLine1)
        Me.PanelBody.Controls.Add(Me.PanelMenu)
        Me.PanelBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBody.Location = New System.Drawing.Point(0, 31)
        Me.PanelBody.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBody.Name = "PanelBody"
        Me.PanelBody.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelBody.Size = New System.Drawing.Size(1024, 649)
        Me.PanelBody.TabIndex = 10
        '
        'PanelContent
        '
        Me.PanelContent.BackColor = System.Drawing.Color.White
        Me.PanelContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContent.Location = New System.Drawing.Point(4, 166)
        Me.PanelContent.Name = "PanelContent"
        Me.PanelContent.Size = New System.Drawing.Size(1016, 452)
        Me.PanelContent.TabIndex = 50
        '
        'PanelLine4
        '
        Me.PanelLine4.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelLine4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelLine4.Location = New System.Drawing.Point(4, 618)
        Me.PanelLine4.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLine4.Name = "PanelLine4"
        Me.PanelLine4.Size = New System.Drawing.Size(1016, 1)
        Me.PanelLine4.TabIndex = 0
        '
        'PanelFooter
        '
        Me.PanelFooter.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2
        Me.PanelFooter.Controls.Add(Me.PictureBoxProjectChanged)
        Me.PanelFooter.Controls.Add(Me.PictureBoxProjektSendToUSB)
        Me.PanelFooter.Controls.Add(Me.LabelConnectionState)
        Me.PanelFooter.Controls.Add(Me.LabelLastChange)
        Me.PanelFooter.Controls.Add(Me.ButtonResize)
        Me.PanelFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFooter.Location = New System.Drawing.Point(4, 619)
        Me.PanelFooter.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFooter.Name = "PanelFooter"
        Me.PanelFooter.Size = New System.Drawing.Size(1016, 26)
        Me.PanelFooter.TabIndex = 0
        '
        'LabelConnectionState
        '
        Me.LabelConnectionState.AutoSize = True
        Me.LabelConnectionState.BackColor = System.Drawing.Color.Transparent
        Me.LabelConnectionState.Location = New System.Drawing.Point(8, 7)
        Me.LabelConnectionState.Name = "LabelConnectionState"
        Me.LabelConnectionState.Size = New System.Drawing.Size(76, 13)
        Me.LabelConnectionState.TabIndex = 0
        Me.LabelConnectionState.Text = "not connected"
        '
        'LabelLastChange
        '
        Me.LabelLastChange.AutoEllipsis = True
        Me.LabelLastChange.BackColor = System.Drawing.Color.Transparent
        Me.LabelLastChange.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelLastChange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLastChange.Location = New System.Drawing.Point(759, 0)
        Me.LabelLastChange.Name = "LabelLastChange"
        Me.LabelLastChange.Size = New System.Drawing.Size(240, 26)
        Me.LabelLastChange.TabIndex = 0
        Me.LabelLastChange.Text = "Letzte Änderung am 24.11.2010"
        Me.LabelLastChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelLastChange.Visible = False
        '
        'PanelLine3
        '
        Me.PanelLine3.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelLine3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLine3.Location = New System.Drawing.Point(4, 165)
        Me.PanelLine3.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLine3.Name = "PanelLine3"
        Me.PanelLine3.Size = New System.Drawing.Size(1016, 1)
        Me.PanelLine3.TabIndex = 0
        '
        'PanelSymbolsLarge
        '
        Me.PanelSymbolsLarge.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.PanelSymbolsLarge.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar3
        Me.PanelSymbolsLarge.Controls.Add(Me.LabelRowsParticipant)
        Me.PanelSymbolsLarge.Controls.Add(Me.TextBoxCountSwitchingCommands)
        Me.PanelSymbolsLarge.Controls.Add(Me.TextBoxCountParticipants)
        Me.PanelSymbolsLarge.Controls.Add(Me.ButtonSuitesMinus)
        Me.PanelSymbolsLarge.Controls.Add(Me.ButtonSuitesPlus)
        Me.PanelSymbolsLarge.Controls.Add(Me.PanelLogo)
        Me.PanelSymbolsLarge.Controls.Add(Me.LabelRowsSwitching)
        Me.PanelSymbolsLarge.Controls.Add(Me.ButtonTransfer)
        Me.PanelSymbolsLarge.Controls.Add(Me.ButtonGet)
        Me.PanelSymbolsLarge.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSymbolsLarge.Location = New System.Drawing.Point(4, 85)
        Me.PanelSymbolsLarge.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSymbolsLarge.Name = "PanelSymbolsLarge"
        Me.PanelSymbolsLarge.Size = New System.Drawing.Size(1016, 80)
        Me.PanelSymbolsLarge.TabIndex = 40
        '
        'LabelRowsParticipant
        '
        Me.LabelRowsParticipant.AutoEllipsis = True
        Me.LabelRowsParticipant.BackColor = System.Drawing.Color.Transparent
        Me.LabelRowsParticipant.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRowsParticipant.ForeColor = System.Drawing.Color.Black
        Me.LabelRowsParticipant.Location = New System.Drawing.Point(60, 18)
        Me.LabelRowsParticipant.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRowsParticipant.Name = "LabelRowsParticipant"
        Me.LabelRowsParticipant.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRowsParticipant.Size = New System.Drawing.Size(95, 43)
        Me.LabelRowsParticipant.TabIndex = 0
        Me.LabelRowsParticipant.Text = "Participant"
        Me.LabelRowsParticipant.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxCountSwitchingCommands
        '
        Me.TextBoxCountSwitchingCommands.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCountSwitchingCommands.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCountSwitchingCommands.Location = New System.Drawing.Point(19, 29)
        Me.TextBoxCountSwitchingCommands.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxCountSwitchingCommands.MaxLength = 3
        Me.TextBoxCountSwitchingCommands.Name = "TextBoxCountSwitchingCommands"
        Me.TextBoxCountSwitchingCommands.Size = New System.Drawing.Size(40, 21)
        Me.TextBoxCountSwitchingCommands.TabIndex = 20
        Me.TextBoxCountSwitchingCommands.Text = "0"
        Me.TextBoxCountSwitchingCommands.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxCountParticipants
        '
        Me.TextBoxCountParticipants.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCountParticipants.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCountParticipants.Location = New System.Drawing.Point(19, 29)
        Me.TextBoxCountParticipants.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxCountParticipants.MaxLength = 3
        Me.TextBoxCountParticipants.Name = "TextBoxCountParticipants"
        Me.TextBoxCountParticipants.Size = New System.Drawing.Size(40, 21)
        Me.TextBoxCountParticipants.TabIndex = 21
        Me.TextBoxCountParticipants.Text = "0"
        Me.TextBoxCountParticipants.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelLogo
        '
        Me.PanelLogo.BackColor = System.Drawing.Color.Transparent
        Me.PanelLogo.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.telteren_logo
        Me.PanelLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelLogo.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelLogo.Location = New System.Drawing.Point(835, 0)
        Me.PanelLogo.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLogo.Name = "PanelLogo"
        Me.PanelLogo.Size = New System.Drawing.Size(181, 80)
        Me.PanelLogo.TabIndex = 0
        '
        'LabelRowsSwitching
        '
        Me.LabelRowsSwitching.AutoEllipsis = True
        Me.LabelRowsSwitching.BackColor = System.Drawing.Color.Transparent
        Me.LabelRowsSwitching.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRowsSwitching.ForeColor = System.Drawing.Color.Black
        Me.LabelRowsSwitching.Location = New System.Drawing.Point(60, 18)
        Me.LabelRowsSwitching.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelRowsSwitching.Name = "LabelRowsSwitching"
        Me.LabelRowsSwitching.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRowsSwitching.Size = New System.Drawing.Size(95, 43)
        Me.LabelRowsSwitching.TabIndex = 0
        Me.LabelRowsSwitching.Text = "SwitchingCommands"
        Me.LabelRowsSwitching.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonTransfer
        '
        Me.ButtonTransfer.AutoEllipsis = True
        Me.ButtonTransfer.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTransfer.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.transfer
        Me.ButtonTransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonTransfer.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.transfer_hl
        Me.ButtonTransfer.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.transfer
        Me.ButtonTransfer.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.transfer
        Me.ButtonTransfer.FlatAppearance.BorderSize = 0
        Me.ButtonTransfer.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonTransfer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonTransfer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonTransfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTransfer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTransfer.Location = New System.Drawing.Point(329, 18)
        Me.ButtonTransfer.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonTransfer.MyAutoSize = False
        Me.ButtonTransfer.Name = "ButtonTransfer"
        Me.ButtonTransfer.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ButtonTransfer.Size = New System.Drawing.Size(163, 43)
        Me.ButtonTransfer.TabIndex = 50
        Me.ButtonTransfer.Text = "Transfer Data"
        Me.ButtonTransfer.UseVisualStyleBackColor = False
        '
        'ButtonGet
        '
        Me.ButtonGet.AutoEllipsis = True
        Me.ButtonGet.BackColor = System.Drawing.Color.Transparent
        Me.ButtonGet.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.get_data
        Me.ButtonGet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonGet.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.get_data_hl
        Me.ButtonGet.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.get_data
        Me.ButtonGet.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.get_data
        Me.ButtonGet.FlatAppearance.BorderSize = 0
        Me.ButtonGet.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.ButtonGet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.ButtonGet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.ButtonGet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGet.Location = New System.Drawing.Point(155, 18)
        Me.ButtonGet.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonGet.MyAutoSize = False
        Me.ButtonGet.Name = "ButtonGet"
        Me.ButtonGet.Padding = New System.Windows.Forms.Padding(43, 0, 0, 0)
        Me.ButtonGet.Size = New System.Drawing.Size(148, 43)
        Me.ButtonGet.TabIndex = 40
        Me.ButtonGet.Text = "Get Data"
        Me.ButtonGet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonGet.UseVisualStyleBackColor = False
        '
        'PanelLine2a
        '
        Me.PanelLine2a.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelLine2a.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLine2a.Location = New System.Drawing.Point(4, 84)
        Me.PanelLine2a.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLine2a.Name = "PanelLine2a"
        Me.PanelLine2a.Size = New System.Drawing.Size(1016, 1)
        Me.PanelLine2a.TabIndex = 0
        '
        'PanelRegister
        '
        Me.PanelRegister.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.PanelRegister.Controls.Add(Me.Panel3)
        Me.PanelRegister.Controls.Add(Me.ButtonGeneralSettings)
        Me.PanelRegister.Controls.Add(Me.Panel2)
        Me.PanelRegister.Controls.Add(Me.ButtonSwitchingCommands)
        Me.PanelRegister.Controls.Add(Me.Panel1)
        Me.PanelRegister.Controls.Add(Me.ButtonAssignParticipants)
        Me.PanelRegister.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRegister.Location = New System.Drawing.Point(4, 58)
        Me.PanelRegister.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelRegister.Name = "PanelRegister"
        Me.PanelRegister.Size = New System.Drawing.Size(1016, 26)
        Me.PanelRegister.TabIndex = 30
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(548, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 26)
        Me.Panel3.TabIndex = 0
        '
        'ButtonGeneralSettings
        '
        Me.ButtonGeneralSettings.AutoEllipsis = True
        Me.ButtonGeneralSettings.BackColor = System.Drawing.Color.Transparent
        Me.ButtonGeneralSettings.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonGeneralSettings.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonGeneralSettings.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonGeneralSettings.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonGeneralSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonGeneralSettings.FlatAppearance.BorderSize = 0
        Me.ButtonGeneralSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButtonGeneralSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonGeneralSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGeneralSettings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGeneralSettings.Location = New System.Drawing.Point(366, 0)
        Me.ButtonGeneralSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonGeneralSettings.MyAutoSize = False
        Me.ButtonGeneralSettings.Name = "ButtonGeneralSettings"
        Me.ButtonGeneralSettings.Size = New System.Drawing.Size(182, 26)
        Me.ButtonGeneralSettings.TabIndex = 30
        Me.ButtonGeneralSettings.Tag = Me.ContextMenuStripStation
        Me.ButtonGeneralSettings.Text = "General Settings"
        Me.ButtonGeneralSettings.UseVisualStyleBackColor = False
        '
        'ContextMenuStripStation
        '
        Me.ContextMenuStripStation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator6, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripMenuItemPrintParticipant, Me.ToolStripMenuItemPrintSwitching, Me.ToolStripMenuItemPrintSettings, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.ContextMenuStripStation.Name = "ContextMenuStripStation"
        Me.ContextMenuStripStation.ShowImageMargin = False
        Me.ContextMenuStripStation.ShowItemToolTips = False
        Me.ContextMenuStripStation.Size = New System.Drawing.Size(173, 198)
        Me.ContextMenuStripStation.Tag = Me.ButtonMenu
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.NewToolStripMenuItem.Text = "New"
        Me.NewToolStripMenuItem.ToolTipText = "Einfach mal ein Test"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(169, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripMenuItemPrintParticipant
        '
        Me.ToolStripMenuItemPrintParticipant.Name = "ToolStripMenuItemPrintParticipant"
        Me.ToolStripMenuItemPrintParticipant.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemPrintParticipant.Text = "Print Participant"
        '
        'ToolStripMenuItemPrintSwitching
        '
        Me.ToolStripMenuItemPrintSwitching.Name = "ToolStripMenuItemPrintSwitching"
        Me.ToolStripMenuItemPrintSwitching.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemPrintSwitching.Text = "Print Switching commands"
        '
        'ToolStripMenuItemPrintSettings
        '
        Me.ToolStripMenuItemPrintSettings.Name = "ToolStripMenuItemPrintSettings"
        Me.ToolStripMenuItemPrintSettings.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItemPrintSettings.Text = "Print Settings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ButtonMenu
        '
        Me.ButtonMenu.AutoEllipsis = True
        Me.ButtonMenu.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMenu.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2
        Me.ButtonMenu.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenu.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenu.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonMenu.FlatAppearance.BorderSize = 0
        Me.ButtonMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButtonMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMenu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMenu.Location = New System.Drawing.Point(0, 0)
        Me.ButtonMenu.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonMenu.MyAutoSize = False
        Me.ButtonMenu.Name = "ButtonMenu"
        Me.ButtonMenu.Size = New System.Drawing.Size(120, 26)
        Me.ButtonMenu.TabIndex = 10
        Me.ButtonMenu.Tag = Me.ContextMenuStripStation
        Me.ButtonMenu.Text = "Project"
        Me.ButtonMenu.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(365, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 26)
        Me.Panel2.TabIndex = 0
        '
        'ButtonSwitchingCommands
        '
        Me.ButtonSwitchingCommands.AutoEllipsis = True
        Me.ButtonSwitchingCommands.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSwitchingCommands.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonSwitchingCommands.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonSwitchingCommands.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonSwitchingCommands.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonSwitchingCommands.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonSwitchingCommands.FlatAppearance.BorderSize = 0
        Me.ButtonSwitchingCommands.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButtonSwitchingCommands.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonSwitchingCommands.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSwitchingCommands.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSwitchingCommands.Location = New System.Drawing.Point(183, 0)
        Me.ButtonSwitchingCommands.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSwitchingCommands.MyAutoSize = False
        Me.ButtonSwitchingCommands.Name = "ButtonSwitchingCommands"
        Me.ButtonSwitchingCommands.Size = New System.Drawing.Size(182, 26)
        Me.ButtonSwitchingCommands.TabIndex = 20
        Me.ButtonSwitchingCommands.Tag = Me.ContextMenuStripHelp
        Me.ButtonSwitchingCommands.Text = "Switching Commands"
        Me.ButtonSwitchingCommands.UseVisualStyleBackColor = False
        '
        'ContextMenuStripHelp
        '
        Me.ContextMenuStripHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.ToolStripSeparator4, Me.HelpToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.ContextMenuStripHelp.Name = "ContextMenuStripHelp"
        Me.ContextMenuStripHelp.ShowImageMargin = False
        Me.ContextMenuStripHelp.ShowItemToolTips = False
        Me.ContextMenuStripHelp.Size = New System.Drawing.Size(97, 76)
        Me.ContextMenuStripHelp.Tag = Me.ButtonMenuHelp
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.LanguageToolStripMenuItem.Text = "Language"
        Me.LanguageToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(93, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'ButtonMenuHelp
        '
        Me.ButtonMenuHelp.AutoEllipsis = True
        Me.ButtonMenuHelp.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMenuHelp.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2
        Me.ButtonMenuHelp.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenuHelp.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenuHelp.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenuHelp.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonMenuHelp.FlatAppearance.BorderSize = 0
        Me.ButtonMenuHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButtonMenuHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonMenuHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMenuHelp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMenuHelp.Location = New System.Drawing.Point(240, 0)
        Me.ButtonMenuHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonMenuHelp.MyAutoSize = False
        Me.ButtonMenuHelp.Name = "ButtonMenuHelp"
        Me.ButtonMenuHelp.Size = New System.Drawing.Size(120, 26)
        Me.ButtonMenuHelp.TabIndex = 30
        Me.ButtonMenuHelp.Tag = Me.ContextMenuStripHelp
        Me.ButtonMenuHelp.Text = "Help"
        Me.ButtonMenuHelp.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(182, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 26)
        Me.Panel1.TabIndex = 0
        '
        'ButtonAssignParticipants
        '
        Me.ButtonAssignParticipants.AutoEllipsis = True
        Me.ButtonAssignParticipants.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAssignParticipants.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonAssignParticipants.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonAssignParticipants.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonAssignParticipants.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonAssignParticipants.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonAssignParticipants.FlatAppearance.BorderSize = 0
        Me.ButtonAssignParticipants.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButtonAssignParticipants.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonAssignParticipants.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAssignParticipants.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAssignParticipants.Location = New System.Drawing.Point(0, 0)
        Me.ButtonAssignParticipants.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonAssignParticipants.MyAutoSize = False
        Me.ButtonAssignParticipants.Name = "ButtonAssignParticipants"
        Me.ButtonAssignParticipants.Size = New System.Drawing.Size(182, 26)
        Me.ButtonAssignParticipants.TabIndex = 10
        Me.ButtonAssignParticipants.Tag = Me.ContextMenuStripStation
        Me.ButtonAssignParticipants.Text = "Assign Participants"
        Me.ButtonAssignParticipants.UseVisualStyleBackColor = False
        '
        'PanelLine2
        '
        Me.PanelLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelLine2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLine2.Location = New System.Drawing.Point(4, 57)
        Me.PanelLine2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLine2.Name = "PanelLine2"
        Me.PanelLine2.Size = New System.Drawing.Size(1016, 1)
        Me.PanelLine2.TabIndex = 0
        '
        'PanelSymbols
        '
        Me.PanelSymbols.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelSymbols.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2
        Me.PanelSymbols.Controls.Add(Me.ButtonPrintSettings)
        Me.PanelSymbols.Controls.Add(Me.ButtonPrintSwitching)
        Me.PanelSymbols.Controls.Add(Me.ButtonPrintParticipant)
        Me.PanelSymbols.Controls.Add(Me.ButtonSave)
        Me.PanelSymbols.Controls.Add(Me.ButtonOpen)
        Me.PanelSymbols.Controls.Add(Me.ButtonNew)
        Me.PanelSymbols.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSymbols.Location = New System.Drawing.Point(4, 31)
        Me.PanelSymbols.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSymbols.Name = "PanelSymbols"
        Me.PanelSymbols.Size = New System.Drawing.Size(1016, 26)
        Me.PanelSymbols.TabIndex = 20
        '
        'PanelLine1
        '
        Me.PanelLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelLine1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLine1.Location = New System.Drawing.Point(4, 30)
        Me.PanelLine1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLine1.Name = "PanelLine1"
        Me.PanelLine1.Size = New System.Drawing.Size(1016, 1)
        Me.PanelLine1.TabIndex = 0
        '
        'PanelMenu
        '
        Me.PanelMenu.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2
        Me.PanelMenu.Controls.Add(Me.ButtonMenuHelp)
        Me.PanelMenu.Controls.Add(Me.ButtonMenuService)
        Me.PanelMenu.Controls.Add(Me.ButtonMenu)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMenu.Location = New System.Drawing.Point(4, 4)
        Me.PanelMenu.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(1016, 26)
        Me.PanelMenu.TabIndex = 10
        '
        'ButtonMenuService
        '
        Me.ButtonMenuService.AutoEllipsis = True
        Me.ButtonMenuService.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMenuService.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar2
        Me.ButtonMenuService.BackgroundImageMouseDown = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenuService.BackgroundImageMouseHover = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenuService.BackgroundImageMouseUp = Global.Telephone_System_Manager.My.Resources.Images.bar2_dark
        Me.ButtonMenuService.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonMenuService.FlatAppearance.BorderSize = 0
        Me.ButtonMenuService.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ButtonMenuService.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonMenuService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMenuService.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMenuService.Location = New System.Drawing.Point(120, 0)
        Me.ButtonMenuService.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonMenuService.MyAutoSize = False
        Me.ButtonMenuService.Name = "ButtonMenuService"
        Me.ButtonMenuService.Size = New System.Drawing.Size(120, 26)
        Me.ButtonMenuService.TabIndex = 20
        Me.ButtonMenuService.Tag = Me.ContextMenuStripService
        Me.ButtonMenuService.Text = "Service"
        Me.ButtonMenuService.UseVisualStyleBackColor = False
        '
        'ContextMenuStripService
        '
        Me.ContextMenuStripService.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ToolStripSeparator7, Me.GetToolStripMenuItem, Me.TransferToolStripMenuItem, Me.ToolStripSeparator2, Me.DirectCallToolStripMenuItem, Me.ToolStripSeparator1, Me.FactoryResetToolStripMenuItem, Me.FirmwareUpdateToolStripMenuItem})
        Me.ContextMenuStripService.Name = "ContextMenuStripHelp"
        Me.ContextMenuStripService.ShowImageMargin = False
        Me.ContextMenuStripService.ShowItemToolTips = False
        Me.ContextMenuStripService.Size = New System.Drawing.Size(131, 154)
        Me.ContextMenuStripService.Tag = Me.ButtonMenuService
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SettingsToolStripMenuItem.Text = "SettingsX"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(127, 6)
        '
        'GetToolStripMenuItem
        '
        Me.GetToolStripMenuItem.Name = "GetToolStripMenuItem"
        Me.GetToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.GetToolStripMenuItem.Text = "Get Data"
        '
        'TransferToolStripMenuItem
        '
        Me.TransferToolStripMenuItem.Name = "TransferToolStripMenuItem"
        Me.TransferToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TransferToolStripMenuItem.Text = "Transfer Data"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(127, 6)
        '
        'DirectCallToolStripMenuItem
        '
        Me.DirectCallToolStripMenuItem.Name = "DirectCallToolStripMenuItem"
        Me.DirectCallToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.DirectCallToolStripMenuItem.Text = "Direct Call"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'FactoryResetToolStripMenuItem
        '
        Me.FactoryResetToolStripMenuItem.Name = "FactoryResetToolStripMenuItem"
        Me.FactoryResetToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.FactoryResetToolStripMenuItem.Text = "Factory Reset"
        '
        'FirmwareUpdateToolStripMenuItem
        '
        Me.FirmwareUpdateToolStripMenuItem.Name = "FirmwareUpdateToolStripMenuItem"
        Me.FirmwareUpdateToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.FirmwareUpdateToolStripMenuItem.Text = "Firmware update"
        '
        'PanelTitle
        '
        Me.PanelTitle.BackColor = System.Drawing.Color.Transparent
        Me.PanelTitle.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.bar1
        Me.PanelTitle.Controls.Add(Me.LabelTitle)
        Me.PanelTitle.Controls.Add(Me.PanelWindowIcons)
        Me.PanelTitle.Controls.Add(Me.PanelIcon)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(1024, 31)
        Me.PanelTitle.TabIndex = 100
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoEllipsis = True
        Me.LabelTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(35, 0)
        Me.LabelTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LabelTitle.Size = New System.Drawing.Size(895, 31)
        Me.LabelTitle.TabIndex = 0
        Me.LabelTitle.Text = "Unbenannt - Telephone System Manager"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelWindowIcons
        '
        Me.PanelWindowIcons.BackColor = System.Drawing.Color.Transparent
        Me.PanelWindowIcons.Controls.Add(Me.ButtonWindowFull)
        Me.PanelWindowIcons.Controls.Add(Me.ButtonWindowClose)
        Me.PanelWindowIcons.Controls.Add(Me.ButtonWindowTask)
        Me.PanelWindowIcons.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelWindowIcons.Location = New System.Drawing.Point(930, 0)
        Me.PanelWindowIcons.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelWindowIcons.Name = "PanelWindowIcons"
        Me.PanelWindowIcons.Size = New System.Drawing.Size(94, 31)
        Me.PanelWindowIcons.TabIndex = 100
        '
        'PanelIcon
        '
        Me.PanelIcon.BackgroundImage = Global.Telephone_System_Manager.My.Resources.Images.se_handset_small
        Me.PanelIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelIcon.Location = New System.Drawing.Point(0, 0)
        Me.PanelIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelIcon.Name = "PanelIcon"
        Me.PanelIcon.Size = New System.Drawing.Size(35, 31)
        Me.PanelIcon.TabIndex = 0
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 680)
        Me.Controls.Add(Me.PanelBody)
        Me.Controls.Add(Me.PanelTitle)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 680)
        Me.Name = "Form_Main"
        CType(Me.PictureBoxProjectChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxProjektSendToUSB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBody.ResumeLayout(False)
        Me.PanelFooter.ResumeLayout(False)
        Me.PanelFooter.PerformLayout()
        Me.PanelSymbolsLarge.ResumeLayout(False)
        Me.PanelSymbolsLarge.PerformLayout()
        Me.PanelRegister.ResumeLayout(False)
        Me.ContextMenuStripStation.ResumeLayout(False)
        Me.ContextMenuStripHelp.ResumeLayout(False)
        Me.PanelSymbols.ResumeLayout(False)
        Me.PanelMenu.ResumeLayout(False)
        Me.ContextMenuStripService.ResumeLayout(False)
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelWindowIcons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTitle As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelBody As Telephone_System_Manager.BufferedPanel
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelIcon As Telephone_System_Manager.BufferedPanel
    Friend WithEvents ButtonWindowTask As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonWindowClose As Telephone_System_Manager.MyButton
    Friend WithEvents PanelMenu As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelSymbols As Telephone_System_Manager.BufferedPanel
    Friend WithEvents ButtonNew As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonOpen As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonSave As Telephone_System_Manager.MyButton
    Friend WithEvents PanelLine2 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelLine1 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelSymbolsLarge As Telephone_System_Manager.BufferedPanel
    Friend WithEvents ButtonGet As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonTransfer As Telephone_System_Manager.MyButton
    Friend WithEvents LabelRowsSwitching As System.Windows.Forms.Label
    Friend WithEvents PanelLogo As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelLine3 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelFooter As Telephone_System_Manager.BufferedPanel
    Friend WithEvents ButtonResize As Telephone_System_Manager.MyButton
    Friend WithEvents PanelLine4 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents LabelLastChange As System.Windows.Forms.Label
    Friend WithEvents PanelWindowIcons As Telephone_System_Manager.BufferedPanel
    Friend WithEvents ContextMenuStripHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirmwareUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripStation As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialogConfig As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialogConfig As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LabelConnectionState As System.Windows.Forms.Label
    Friend WithEvents ButtonMenu As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonMenuHelp As Telephone_System_Manager.MyButton
    Friend WithEvents OpenFileDialogFirmware As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PanelLine2a As Telephone_System_Manager.BufferedPanel
    Friend WithEvents PanelRegister As Telephone_System_Manager.BufferedPanel
    Friend WithEvents ButtonSwitchingCommands As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonAssignParticipants As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonGeneralSettings As Telephone_System_Manager.MyButton
    Friend WithEvents PanelContent As Telephone_System_Manager.BufferedPanel
    Friend WithEvents TextBoxCountParticipants As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSuitesMinus As Telephone_System_Manager.MyButton
    Friend WithEvents ButtonSuitesPlus As Telephone_System_Manager.MyButton
    Friend WithEvents Panel3 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Panel2 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents Panel1 As Telephone_System_Manager.BufferedPanel
    Friend WithEvents TextBoxCountSwitchingCommands As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DirectCallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonWindowFull As Telephone_System_Manager.MyButton
    Friend WithEvents PictureBoxProjectChanged As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxProjektSendToUSB As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelRowsParticipant As System.Windows.Forms.Label
    Friend WithEvents ButtonMenuService As Telephone_System_Manager.MyButton
    Friend WithEvents ContextMenuStripService As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FactoryResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonPrintParticipant As Telephone_System_Manager.MyButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPrintParticipant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrintSwitching As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonPrintSwitching As Telephone_System_Manager.MyButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPrintSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonPrintSettings As Telephone_System_Manager.MyButton
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

End Class
