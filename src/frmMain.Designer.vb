<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tbcTabs = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.grpAI = New System.Windows.Forms.GroupBox
        Me.lblGreenAI = New System.Windows.Forms.Label
        Me.lblYellowAI = New System.Windows.Forms.Label
        Me.lblRedAI = New System.Windows.Forms.Label
        Me.txtGreenAI = New System.Windows.Forms.TextBox
        Me.txtRedAI = New System.Windows.Forms.TextBox
        Me.txtYellowAI = New System.Windows.Forms.TextBox
        Me.grpGeneral = New System.Windows.Forms.GroupBox
        Me.cmbNumberofPlayers = New System.Windows.Forms.ComboBox
        Me.lblNumberofPlayers = New System.Windows.Forms.Label
        Me.txtLevelName = New System.Windows.Forms.TextBox
        Me.lblLevelName = New System.Windows.Forms.Label
        Me.grpFlags = New System.Windows.Forms.GroupBox
        Me.chkNoGuestSpells = New System.Windows.Forms.CheckBox
        Me.chkGod = New System.Windows.Forms.CheckBox
        Me.chkFog = New System.Windows.Forms.CheckBox
        Me.grpAllies = New System.Windows.Forms.GroupBox
        Me.chkGG = New System.Windows.Forms.CheckBox
        Me.chkGY = New System.Windows.Forms.CheckBox
        Me.chkGR = New System.Windows.Forms.CheckBox
        Me.chkGB = New System.Windows.Forms.CheckBox
        Me.chkYG = New System.Windows.Forms.CheckBox
        Me.chkRG = New System.Windows.Forms.CheckBox
        Me.chkBG = New System.Windows.Forms.CheckBox
        Me.lblB2 = New System.Windows.Forms.Label
        Me.chkYY = New System.Windows.Forms.CheckBox
        Me.chkYR = New System.Windows.Forms.CheckBox
        Me.chkRY = New System.Windows.Forms.CheckBox
        Me.chkRR = New System.Windows.Forms.CheckBox
        Me.chkBY = New System.Windows.Forms.CheckBox
        Me.chkBR = New System.Windows.Forms.CheckBox
        Me.chkYB = New System.Windows.Forms.CheckBox
        Me.chkRB = New System.Windows.Forms.CheckBox
        Me.lblG1 = New System.Windows.Forms.Label
        Me.lblY1 = New System.Windows.Forms.Label
        Me.lblG2 = New System.Windows.Forms.Label
        Me.lblY2 = New System.Windows.Forms.Label
        Me.lblR2 = New System.Windows.Forms.Label
        Me.lblR1 = New System.Windows.Forms.Label
        Me.chkBB = New System.Windows.Forms.CheckBox
        Me.lblB1 = New System.Windows.Forms.Label
        Me.tabSpellsHuts = New System.Windows.Forms.TabPage
        Me.grpPreset = New System.Windows.Forms.GroupBox
        Me.btnMPDefault = New System.Windows.Forms.Button
        Me.btnAllOn = New System.Windows.Forms.Button
        Me.btnAllOff = New System.Windows.Forms.Button
        Me.grpBuildings = New System.Windows.Forms.GroupBox
        Me.imgBalloon = New System.Windows.Forms.PictureBox
        Me.imgBoat = New System.Windows.Forms.PictureBox
        Me.imgFirewarrior = New System.Windows.Forms.PictureBox
        Me.imgSpy = New System.Windows.Forms.PictureBox
        Me.imgTemple = New System.Windows.Forms.PictureBox
        Me.imgWarrior = New System.Windows.Forms.PictureBox
        Me.imgTower = New System.Windows.Forms.PictureBox
        Me.imgHut = New System.Windows.Forms.PictureBox
        Me.grpSpells = New System.Windows.Forms.GroupBox
        Me.imgFirestorm = New System.Windows.Forms.PictureBox
        Me.imgAngelofDeath = New System.Windows.Forms.PictureBox
        Me.imgVolcano = New System.Windows.Forms.PictureBox
        Me.imgErode = New System.Windows.Forms.PictureBox
        Me.imgEarthquake = New System.Windows.Forms.PictureBox
        Me.imgFlatten = New System.Windows.Forms.PictureBox
        Me.imgHypnotise = New System.Windows.Forms.PictureBox
        Me.imgTornado = New System.Windows.Forms.PictureBox
        Me.imgSwamp = New System.Windows.Forms.PictureBox
        Me.imgMagicalShield = New System.Windows.Forms.PictureBox
        Me.imgLandbridge = New System.Windows.Forms.PictureBox
        Me.imgLightning = New System.Windows.Forms.PictureBox
        Me.imgGhostArmy = New System.Windows.Forms.PictureBox
        Me.imgSwarm = New System.Windows.Forms.PictureBox
        Me.imgInvisibility = New System.Windows.Forms.PictureBox
        Me.imgConvert = New System.Windows.Forms.PictureBox
        Me.imgBlast = New System.Windows.Forms.PictureBox
        Me.cmbSpells = New System.Windows.Forms.ComboBox
        Me.tabStyle = New System.Windows.Forms.TabPage
        Me.grpTreeStyle = New System.Windows.Forms.GroupBox
        Me.cmbObjectBank = New System.Windows.Forms.ComboBox
        Me.imgObjectBank = New System.Windows.Forms.PictureBox
        Me.grpLandscape = New System.Windows.Forms.GroupBox
        Me.cmbLandscape = New System.Windows.Forms.ComboBox
        Me.imgLandscape = New System.Windows.Forms.PictureBox
        Me.cmbSpellToggle = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.MenuStrip.SuspendLayout()
        Me.tbcTabs.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.grpAI.SuspendLayout()
        Me.grpGeneral.SuspendLayout()
        Me.grpFlags.SuspendLayout()
        Me.grpAllies.SuspendLayout()
        Me.tabSpellsHuts.SuspendLayout()
        Me.grpPreset.SuspendLayout()
        Me.grpBuildings.SuspendLayout()
        CType(Me.imgBalloon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBoat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFirewarrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTemple, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgWarrior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSpells.SuspendLayout()
        CType(Me.imgFirestorm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAngelofDeath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVolcano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgErode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEarthquake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFlatten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHypnotise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTornado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSwamp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMagicalShield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLandbridge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLightning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGhostArmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSwarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgInvisibility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgConvert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBlast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabStyle.SuspendLayout()
        Me.grpTreeStyle.SuspendLayout()
        CType(Me.imgObjectBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLandscape.SuspendLayout()
        CType(Me.imgLandscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(278, 24)
        Me.MenuStrip.TabIndex = 7
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(35, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(148, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(148, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpFileToolStripMenuItem, Me.ToolStripSeparator10, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(40, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'HelpFileToolStripMenuItem
        '
        Me.HelpFileToolStripMenuItem.Image = CType(resources.GetObject("HelpFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HelpFileToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.HelpFileToolStripMenuItem.Name = "HelpFileToolStripMenuItem"
        Me.HelpFileToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HelpFileToolStripMenuItem.Text = "&Help"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(149, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'tbcTabs
        '
        Me.tbcTabs.Controls.Add(Me.tabGeneral)
        Me.tbcTabs.Controls.Add(Me.tabSpellsHuts)
        Me.tbcTabs.Controls.Add(Me.tabStyle)
        Me.tbcTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcTabs.Location = New System.Drawing.Point(0, 24)
        Me.tbcTabs.Name = "tbcTabs"
        Me.tbcTabs.SelectedIndex = 0
        Me.tbcTabs.Size = New System.Drawing.Size(278, 256)
        Me.tbcTabs.TabIndex = 8
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.grpAI)
        Me.tabGeneral.Controls.Add(Me.grpGeneral)
        Me.tabGeneral.Controls.Add(Me.grpFlags)
        Me.tabGeneral.Controls.Add(Me.grpAllies)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(270, 230)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'grpAI
        '
        Me.grpAI.Controls.Add(Me.lblGreenAI)
        Me.grpAI.Controls.Add(Me.lblYellowAI)
        Me.grpAI.Controls.Add(Me.lblRedAI)
        Me.grpAI.Controls.Add(Me.txtGreenAI)
        Me.grpAI.Controls.Add(Me.txtRedAI)
        Me.grpAI.Controls.Add(Me.txtYellowAI)
        Me.grpAI.Location = New System.Drawing.Point(162, 131)
        Me.grpAI.Name = "grpAI"
        Me.grpAI.Size = New System.Drawing.Size(104, 95)
        Me.grpAI.TabIndex = 5
        Me.grpAI.TabStop = False
        Me.grpAI.Text = "AI Scripts"
        '
        'lblGreenAI
        '
        Me.lblGreenAI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreenAI.ForeColor = System.Drawing.Color.Green
        Me.lblGreenAI.Location = New System.Drawing.Point(6, 69)
        Me.lblGreenAI.Name = "lblGreenAI"
        Me.lblGreenAI.Size = New System.Drawing.Size(45, 20)
        Me.lblGreenAI.TabIndex = 10
        Me.lblGreenAI.Text = "Green"
        Me.lblGreenAI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYellowAI
        '
        Me.lblYellowAI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYellowAI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblYellowAI.Location = New System.Drawing.Point(6, 43)
        Me.lblYellowAI.Name = "lblYellowAI"
        Me.lblYellowAI.Size = New System.Drawing.Size(45, 20)
        Me.lblYellowAI.TabIndex = 9
        Me.lblYellowAI.Text = "Yellow"
        Me.lblYellowAI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRedAI
        '
        Me.lblRedAI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRedAI.ForeColor = System.Drawing.Color.Red
        Me.lblRedAI.Location = New System.Drawing.Point(6, 19)
        Me.lblRedAI.Name = "lblRedAI"
        Me.lblRedAI.Size = New System.Drawing.Size(45, 20)
        Me.lblRedAI.TabIndex = 8
        Me.lblRedAI.Text = "Red"
        Me.lblRedAI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGreenAI
        '
        Me.txtGreenAI.Location = New System.Drawing.Point(55, 69)
        Me.txtGreenAI.MaxLength = 3
        Me.txtGreenAI.Name = "txtGreenAI"
        Me.txtGreenAI.Size = New System.Drawing.Size(41, 20)
        Me.txtGreenAI.TabIndex = 2
        Me.txtGreenAI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRedAI
        '
        Me.txtRedAI.Location = New System.Drawing.Point(55, 19)
        Me.txtRedAI.MaxLength = 3
        Me.txtRedAI.Name = "txtRedAI"
        Me.txtRedAI.Size = New System.Drawing.Size(41, 20)
        Me.txtRedAI.TabIndex = 1
        Me.txtRedAI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYellowAI
        '
        Me.txtYellowAI.Location = New System.Drawing.Point(55, 43)
        Me.txtYellowAI.MaxLength = 3
        Me.txtYellowAI.Name = "txtYellowAI"
        Me.txtYellowAI.Size = New System.Drawing.Size(41, 20)
        Me.txtYellowAI.TabIndex = 0
        Me.txtYellowAI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpGeneral
        '
        Me.grpGeneral.Controls.Add(Me.cmbNumberofPlayers)
        Me.grpGeneral.Controls.Add(Me.lblNumberofPlayers)
        Me.grpGeneral.Controls.Add(Me.txtLevelName)
        Me.grpGeneral.Controls.Add(Me.lblLevelName)
        Me.grpGeneral.Location = New System.Drawing.Point(6, 6)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(150, 114)
        Me.grpGeneral.TabIndex = 4
        Me.grpGeneral.TabStop = False
        '
        'cmbNumberofPlayers
        '
        Me.cmbNumberofPlayers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumberofPlayers.FormattingEnabled = True
        Me.cmbNumberofPlayers.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cmbNumberofPlayers.Location = New System.Drawing.Point(9, 75)
        Me.cmbNumberofPlayers.Name = "cmbNumberofPlayers"
        Me.cmbNumberofPlayers.Size = New System.Drawing.Size(135, 21)
        Me.cmbNumberofPlayers.TabIndex = 4
        '
        'lblNumberofPlayers
        '
        Me.lblNumberofPlayers.AutoSize = True
        Me.lblNumberofPlayers.Location = New System.Drawing.Point(6, 59)
        Me.lblNumberofPlayers.Name = "lblNumberofPlayers"
        Me.lblNumberofPlayers.Size = New System.Drawing.Size(93, 13)
        Me.lblNumberofPlayers.TabIndex = 3
        Me.lblNumberofPlayers.Text = "Number of Players"
        '
        'txtLevelName
        '
        Me.txtLevelName.Location = New System.Drawing.Point(7, 31)
        Me.txtLevelName.MaxLength = 32
        Me.txtLevelName.Name = "txtLevelName"
        Me.txtLevelName.Size = New System.Drawing.Size(137, 20)
        Me.txtLevelName.TabIndex = 1
        '
        'lblLevelName
        '
        Me.lblLevelName.AutoSize = True
        Me.lblLevelName.Location = New System.Drawing.Point(4, 15)
        Me.lblLevelName.Name = "lblLevelName"
        Me.lblLevelName.Size = New System.Drawing.Size(64, 13)
        Me.lblLevelName.TabIndex = 2
        Me.lblLevelName.Text = "Level Name"
        '
        'grpFlags
        '
        Me.grpFlags.Controls.Add(Me.chkNoGuestSpells)
        Me.grpFlags.Controls.Add(Me.chkGod)
        Me.grpFlags.Controls.Add(Me.chkFog)
        Me.grpFlags.Location = New System.Drawing.Point(6, 126)
        Me.grpFlags.Name = "grpFlags"
        Me.grpFlags.Size = New System.Drawing.Size(150, 100)
        Me.grpFlags.TabIndex = 3
        Me.grpFlags.TabStop = False
        Me.grpFlags.Text = "Level Flags"
        '
        'chkNoGuestSpells
        '
        Me.chkNoGuestSpells.AutoSize = True
        Me.chkNoGuestSpells.Location = New System.Drawing.Point(6, 54)
        Me.chkNoGuestSpells.Name = "chkNoGuestSpells"
        Me.chkNoGuestSpells.Size = New System.Drawing.Size(102, 17)
        Me.chkNoGuestSpells.TabIndex = 2
        Me.chkNoGuestSpells.Text = "No Guest Spells"
        Me.chkNoGuestSpells.UseVisualStyleBackColor = True
        '
        'chkGod
        '
        Me.chkGod.AutoSize = True
        Me.chkGod.Location = New System.Drawing.Point(6, 36)
        Me.chkGod.Name = "chkGod"
        Me.chkGod.Size = New System.Drawing.Size(76, 17)
        Me.chkGod.TabIndex = 1
        Me.chkGod.Text = "God Mode"
        Me.chkGod.UseVisualStyleBackColor = True
        '
        'chkFog
        '
        Me.chkFog.AutoSize = True
        Me.chkFog.Location = New System.Drawing.Point(6, 18)
        Me.chkFog.Name = "chkFog"
        Me.chkFog.Size = New System.Drawing.Size(79, 17)
        Me.chkFog.TabIndex = 0
        Me.chkFog.Text = "Fog of War"
        Me.chkFog.UseVisualStyleBackColor = True
        '
        'grpAllies
        '
        Me.grpAllies.Controls.Add(Me.chkGG)
        Me.grpAllies.Controls.Add(Me.chkGY)
        Me.grpAllies.Controls.Add(Me.chkGR)
        Me.grpAllies.Controls.Add(Me.chkGB)
        Me.grpAllies.Controls.Add(Me.chkYG)
        Me.grpAllies.Controls.Add(Me.chkRG)
        Me.grpAllies.Controls.Add(Me.chkBG)
        Me.grpAllies.Controls.Add(Me.lblB2)
        Me.grpAllies.Controls.Add(Me.chkYY)
        Me.grpAllies.Controls.Add(Me.chkYR)
        Me.grpAllies.Controls.Add(Me.chkRY)
        Me.grpAllies.Controls.Add(Me.chkRR)
        Me.grpAllies.Controls.Add(Me.chkBY)
        Me.grpAllies.Controls.Add(Me.chkBR)
        Me.grpAllies.Controls.Add(Me.chkYB)
        Me.grpAllies.Controls.Add(Me.chkRB)
        Me.grpAllies.Controls.Add(Me.lblG1)
        Me.grpAllies.Controls.Add(Me.lblY1)
        Me.grpAllies.Controls.Add(Me.lblG2)
        Me.grpAllies.Controls.Add(Me.lblY2)
        Me.grpAllies.Controls.Add(Me.lblR2)
        Me.grpAllies.Controls.Add(Me.lblR1)
        Me.grpAllies.Controls.Add(Me.chkBB)
        Me.grpAllies.Controls.Add(Me.lblB1)
        Me.grpAllies.Location = New System.Drawing.Point(162, 6)
        Me.grpAllies.Name = "grpAllies"
        Me.grpAllies.Size = New System.Drawing.Size(104, 114)
        Me.grpAllies.TabIndex = 0
        Me.grpAllies.TabStop = False
        Me.grpAllies.Text = "Allies"
        '
        'chkGG
        '
        Me.chkGG.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGG.Checked = True
        Me.chkGG.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkGG.Enabled = False
        Me.chkGG.Location = New System.Drawing.Point(78, 88)
        Me.chkGG.Name = "chkGG"
        Me.chkGG.Size = New System.Drawing.Size(18, 18)
        Me.chkGG.TabIndex = 23
        Me.chkGG.UseVisualStyleBackColor = True
        '
        'chkGY
        '
        Me.chkGY.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGY.Location = New System.Drawing.Point(78, 70)
        Me.chkGY.Name = "chkGY"
        Me.chkGY.Size = New System.Drawing.Size(18, 18)
        Me.chkGY.TabIndex = 22
        Me.chkGY.UseVisualStyleBackColor = True
        '
        'chkGR
        '
        Me.chkGR.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGR.Location = New System.Drawing.Point(78, 52)
        Me.chkGR.Name = "chkGR"
        Me.chkGR.Size = New System.Drawing.Size(18, 18)
        Me.chkGR.TabIndex = 21
        Me.chkGR.UseVisualStyleBackColor = True
        '
        'chkGB
        '
        Me.chkGB.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGB.Location = New System.Drawing.Point(78, 34)
        Me.chkGB.Name = "chkGB"
        Me.chkGB.Size = New System.Drawing.Size(18, 18)
        Me.chkGB.TabIndex = 20
        Me.chkGB.UseVisualStyleBackColor = True
        '
        'chkYG
        '
        Me.chkYG.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkYG.Location = New System.Drawing.Point(60, 88)
        Me.chkYG.Name = "chkYG"
        Me.chkYG.Size = New System.Drawing.Size(18, 18)
        Me.chkYG.TabIndex = 19
        Me.chkYG.UseVisualStyleBackColor = True
        '
        'chkRG
        '
        Me.chkRG.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRG.Location = New System.Drawing.Point(42, 88)
        Me.chkRG.Name = "chkRG"
        Me.chkRG.Size = New System.Drawing.Size(18, 18)
        Me.chkRG.TabIndex = 18
        Me.chkRG.UseVisualStyleBackColor = True
        '
        'chkBG
        '
        Me.chkBG.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBG.Location = New System.Drawing.Point(24, 88)
        Me.chkBG.Name = "chkBG"
        Me.chkBG.Size = New System.Drawing.Size(18, 18)
        Me.chkBG.TabIndex = 17
        Me.chkBG.UseVisualStyleBackColor = True
        '
        'lblB2
        '
        Me.lblB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB2.ForeColor = System.Drawing.Color.Blue
        Me.lblB2.Location = New System.Drawing.Point(24, 16)
        Me.lblB2.Name = "lblB2"
        Me.lblB2.Size = New System.Drawing.Size(18, 18)
        Me.lblB2.TabIndex = 16
        Me.lblB2.Text = "B"
        Me.lblB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkYY
        '
        Me.chkYY.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkYY.Checked = True
        Me.chkYY.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkYY.Enabled = False
        Me.chkYY.Location = New System.Drawing.Point(60, 70)
        Me.chkYY.Name = "chkYY"
        Me.chkYY.Size = New System.Drawing.Size(18, 18)
        Me.chkYY.TabIndex = 15
        Me.chkYY.UseVisualStyleBackColor = True
        '
        'chkYR
        '
        Me.chkYR.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkYR.Location = New System.Drawing.Point(60, 52)
        Me.chkYR.Name = "chkYR"
        Me.chkYR.Size = New System.Drawing.Size(18, 18)
        Me.chkYR.TabIndex = 14
        Me.chkYR.UseVisualStyleBackColor = True
        '
        'chkRY
        '
        Me.chkRY.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRY.Location = New System.Drawing.Point(42, 70)
        Me.chkRY.Name = "chkRY"
        Me.chkRY.Size = New System.Drawing.Size(18, 18)
        Me.chkRY.TabIndex = 13
        Me.chkRY.UseVisualStyleBackColor = True
        '
        'chkRR
        '
        Me.chkRR.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRR.Checked = True
        Me.chkRR.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkRR.Enabled = False
        Me.chkRR.Location = New System.Drawing.Point(42, 52)
        Me.chkRR.Name = "chkRR"
        Me.chkRR.Size = New System.Drawing.Size(18, 18)
        Me.chkRR.TabIndex = 12
        Me.chkRR.UseVisualStyleBackColor = True
        '
        'chkBY
        '
        Me.chkBY.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBY.Location = New System.Drawing.Point(24, 70)
        Me.chkBY.Name = "chkBY"
        Me.chkBY.Size = New System.Drawing.Size(18, 18)
        Me.chkBY.TabIndex = 11
        Me.chkBY.UseVisualStyleBackColor = True
        '
        'chkBR
        '
        Me.chkBR.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBR.Location = New System.Drawing.Point(24, 52)
        Me.chkBR.Name = "chkBR"
        Me.chkBR.Size = New System.Drawing.Size(18, 18)
        Me.chkBR.TabIndex = 10
        Me.chkBR.UseVisualStyleBackColor = True
        '
        'chkYB
        '
        Me.chkYB.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkYB.Location = New System.Drawing.Point(60, 34)
        Me.chkYB.Name = "chkYB"
        Me.chkYB.Size = New System.Drawing.Size(18, 18)
        Me.chkYB.TabIndex = 9
        Me.chkYB.UseVisualStyleBackColor = True
        '
        'chkRB
        '
        Me.chkRB.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRB.Location = New System.Drawing.Point(42, 34)
        Me.chkRB.Name = "chkRB"
        Me.chkRB.Size = New System.Drawing.Size(18, 18)
        Me.chkRB.TabIndex = 8
        Me.chkRB.UseVisualStyleBackColor = True
        '
        'lblG1
        '
        Me.lblG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG1.ForeColor = System.Drawing.Color.Green
        Me.lblG1.Location = New System.Drawing.Point(6, 88)
        Me.lblG1.Name = "lblG1"
        Me.lblG1.Size = New System.Drawing.Size(18, 18)
        Me.lblG1.TabIndex = 7
        Me.lblG1.Text = "G"
        Me.lblG1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblY1
        '
        Me.lblY1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblY1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblY1.Location = New System.Drawing.Point(6, 70)
        Me.lblY1.Name = "lblY1"
        Me.lblY1.Size = New System.Drawing.Size(18, 18)
        Me.lblY1.TabIndex = 6
        Me.lblY1.Text = "Y"
        Me.lblY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblG2
        '
        Me.lblG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG2.ForeColor = System.Drawing.Color.Green
        Me.lblG2.Location = New System.Drawing.Point(78, 16)
        Me.lblG2.Name = "lblG2"
        Me.lblG2.Size = New System.Drawing.Size(18, 18)
        Me.lblG2.TabIndex = 5
        Me.lblG2.Text = "G"
        Me.lblG2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblY2
        '
        Me.lblY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblY2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblY2.Location = New System.Drawing.Point(60, 16)
        Me.lblY2.Name = "lblY2"
        Me.lblY2.Size = New System.Drawing.Size(18, 18)
        Me.lblY2.TabIndex = 4
        Me.lblY2.Text = "Y"
        Me.lblY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR2
        '
        Me.lblR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2.ForeColor = System.Drawing.Color.Red
        Me.lblR2.Location = New System.Drawing.Point(42, 16)
        Me.lblR2.Name = "lblR2"
        Me.lblR2.Size = New System.Drawing.Size(18, 18)
        Me.lblR2.TabIndex = 3
        Me.lblR2.Text = "R"
        Me.lblR2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR1
        '
        Me.lblR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR1.ForeColor = System.Drawing.Color.Red
        Me.lblR1.Location = New System.Drawing.Point(6, 52)
        Me.lblR1.Name = "lblR1"
        Me.lblR1.Size = New System.Drawing.Size(18, 18)
        Me.lblR1.TabIndex = 2
        Me.lblR1.Text = "R"
        Me.lblR1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkBB
        '
        Me.chkBB.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBB.Checked = True
        Me.chkBB.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkBB.Enabled = False
        Me.chkBB.Location = New System.Drawing.Point(24, 34)
        Me.chkBB.Name = "chkBB"
        Me.chkBB.Size = New System.Drawing.Size(18, 18)
        Me.chkBB.TabIndex = 1
        Me.chkBB.UseVisualStyleBackColor = True
        '
        'lblB1
        '
        Me.lblB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB1.ForeColor = System.Drawing.Color.Blue
        Me.lblB1.Location = New System.Drawing.Point(6, 34)
        Me.lblB1.Name = "lblB1"
        Me.lblB1.Size = New System.Drawing.Size(18, 18)
        Me.lblB1.TabIndex = 0
        Me.lblB1.Text = "B"
        Me.lblB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabSpellsHuts
        '
        Me.tabSpellsHuts.Controls.Add(Me.grpPreset)
        Me.tabSpellsHuts.Controls.Add(Me.grpBuildings)
        Me.tabSpellsHuts.Controls.Add(Me.grpSpells)
        Me.tabSpellsHuts.Location = New System.Drawing.Point(4, 22)
        Me.tabSpellsHuts.Name = "tabSpellsHuts"
        Me.tabSpellsHuts.Size = New System.Drawing.Size(270, 230)
        Me.tabSpellsHuts.TabIndex = 1
        Me.tabSpellsHuts.Text = "Spells & Huts"
        Me.tabSpellsHuts.UseVisualStyleBackColor = True
        '
        'grpPreset
        '
        Me.grpPreset.Controls.Add(Me.btnMPDefault)
        Me.grpPreset.Controls.Add(Me.btnAllOn)
        Me.grpPreset.Controls.Add(Me.btnAllOff)
        Me.grpPreset.Location = New System.Drawing.Point(129, 251)
        Me.grpPreset.Name = "grpPreset"
        Me.grpPreset.Size = New System.Drawing.Size(106, 91)
        Me.grpPreset.TabIndex = 4
        Me.grpPreset.TabStop = False
        Me.grpPreset.Text = "Preset"
        '
        'btnMPDefault
        '
        Me.btnMPDefault.Location = New System.Drawing.Point(6, 67)
        Me.btnMPDefault.Name = "btnMPDefault"
        Me.btnMPDefault.Size = New System.Drawing.Size(94, 20)
        Me.btnMPDefault.TabIndex = 2
        Me.btnMPDefault.Text = "MP Default"
        Me.btnMPDefault.UseVisualStyleBackColor = True
        '
        'btnAllOn
        '
        Me.btnAllOn.Location = New System.Drawing.Point(6, 43)
        Me.btnAllOn.Name = "btnAllOn"
        Me.btnAllOn.Size = New System.Drawing.Size(94, 20)
        Me.btnAllOn.TabIndex = 1
        Me.btnAllOn.Text = "All On"
        Me.btnAllOn.UseVisualStyleBackColor = True
        '
        'btnAllOff
        '
        Me.btnAllOff.Location = New System.Drawing.Point(6, 19)
        Me.btnAllOff.Name = "btnAllOff"
        Me.btnAllOff.Size = New System.Drawing.Size(94, 20)
        Me.btnAllOff.TabIndex = 0
        Me.btnAllOff.Text = "All Off"
        Me.btnAllOff.UseVisualStyleBackColor = True
        '
        'grpBuildings
        '
        Me.grpBuildings.Controls.Add(Me.imgBalloon)
        Me.grpBuildings.Controls.Add(Me.imgBoat)
        Me.grpBuildings.Controls.Add(Me.imgFirewarrior)
        Me.grpBuildings.Controls.Add(Me.imgSpy)
        Me.grpBuildings.Controls.Add(Me.imgTemple)
        Me.grpBuildings.Controls.Add(Me.imgWarrior)
        Me.grpBuildings.Controls.Add(Me.imgTower)
        Me.grpBuildings.Controls.Add(Me.imgHut)
        Me.grpBuildings.Location = New System.Drawing.Point(129, 6)
        Me.grpBuildings.Name = "grpBuildings"
        Me.grpBuildings.Size = New System.Drawing.Size(106, 239)
        Me.grpBuildings.TabIndex = 3
        Me.grpBuildings.TabStop = False
        Me.grpBuildings.Text = "Buildings"
        '
        'imgBalloon
        '
        Me.imgBalloon.Image = My.Resources.Resources.gballoon
        Me.imgBalloon.Location = New System.Drawing.Point(56, 184)
        Me.imgBalloon.Name = "imgBalloon"
        Me.imgBalloon.Size = New System.Drawing.Size(44, 49)
        Me.imgBalloon.TabIndex = 7
        Me.imgBalloon.TabStop = False
        '
        'imgBoat
        '
        Me.imgBoat.Image = My.Resources.Resources.gboat
        Me.imgBoat.Location = New System.Drawing.Point(6, 184)
        Me.imgBoat.Name = "imgBoat"
        Me.imgBoat.Size = New System.Drawing.Size(44, 49)
        Me.imgBoat.TabIndex = 6
        Me.imgBoat.TabStop = False
        '
        'imgFirewarrior
        '
        Me.imgFirewarrior.Image = My.Resources.Resources.gfirewarrior
        Me.imgFirewarrior.Location = New System.Drawing.Point(56, 129)
        Me.imgFirewarrior.Name = "imgFirewarrior"
        Me.imgFirewarrior.Size = New System.Drawing.Size(44, 49)
        Me.imgFirewarrior.TabIndex = 5
        Me.imgFirewarrior.TabStop = False
        '
        'imgSpy
        '
        Me.imgSpy.Image = My.Resources.Resources.gspy
        Me.imgSpy.Location = New System.Drawing.Point(6, 129)
        Me.imgSpy.Name = "imgSpy"
        Me.imgSpy.Size = New System.Drawing.Size(44, 49)
        Me.imgSpy.TabIndex = 4
        Me.imgSpy.TabStop = False
        '
        'imgTemple
        '
        Me.imgTemple.Image = My.Resources.Resources.gtemple
        Me.imgTemple.Location = New System.Drawing.Point(56, 74)
        Me.imgTemple.Name = "imgTemple"
        Me.imgTemple.Size = New System.Drawing.Size(44, 49)
        Me.imgTemple.TabIndex = 3
        Me.imgTemple.TabStop = False
        '
        'imgWarrior
        '
        Me.imgWarrior.Image = My.Resources.Resources.gwarrior
        Me.imgWarrior.Location = New System.Drawing.Point(6, 74)
        Me.imgWarrior.Name = "imgWarrior"
        Me.imgWarrior.Size = New System.Drawing.Size(44, 49)
        Me.imgWarrior.TabIndex = 2
        Me.imgWarrior.TabStop = False
        '
        'imgTower
        '
        Me.imgTower.Image = My.Resources.Resources.gtower
        Me.imgTower.Location = New System.Drawing.Point(56, 19)
        Me.imgTower.Name = "imgTower"
        Me.imgTower.Size = New System.Drawing.Size(44, 49)
        Me.imgTower.TabIndex = 1
        Me.imgTower.TabStop = False
        '
        'imgHut
        '
        Me.imgHut.Image = My.Resources.Resources.ghut
        Me.imgHut.Location = New System.Drawing.Point(6, 19)
        Me.imgHut.Name = "imgHut"
        Me.imgHut.Size = New System.Drawing.Size(44, 49)
        Me.imgHut.TabIndex = 0
        Me.imgHut.TabStop = False
        '
        'grpSpells
        '
        Me.grpSpells.Controls.Add(Me.imgFirestorm)
        Me.grpSpells.Controls.Add(Me.imgAngelofDeath)
        Me.grpSpells.Controls.Add(Me.imgVolcano)
        Me.grpSpells.Controls.Add(Me.imgErode)
        Me.grpSpells.Controls.Add(Me.imgEarthquake)
        Me.grpSpells.Controls.Add(Me.imgFlatten)
        Me.grpSpells.Controls.Add(Me.imgHypnotise)
        Me.grpSpells.Controls.Add(Me.imgTornado)
        Me.grpSpells.Controls.Add(Me.imgSwamp)
        Me.grpSpells.Controls.Add(Me.imgMagicalShield)
        Me.grpSpells.Controls.Add(Me.imgLandbridge)
        Me.grpSpells.Controls.Add(Me.imgLightning)
        Me.grpSpells.Controls.Add(Me.imgGhostArmy)
        Me.grpSpells.Controls.Add(Me.imgSwarm)
        Me.grpSpells.Controls.Add(Me.imgInvisibility)
        Me.grpSpells.Controls.Add(Me.imgConvert)
        Me.grpSpells.Controls.Add(Me.imgBlast)
        Me.grpSpells.Controls.Add(Me.cmbSpells)
        Me.grpSpells.Location = New System.Drawing.Point(8, 6)
        Me.grpSpells.Name = "grpSpells"
        Me.grpSpells.Size = New System.Drawing.Size(115, 336)
        Me.grpSpells.TabIndex = 2
        Me.grpSpells.TabStop = False
        Me.grpSpells.Text = "Spells"
        '
        'imgFirestorm
        '
        Me.imgFirestorm.Image = My.Resources.Resources.gfirestorm
        Me.imgFirestorm.Location = New System.Drawing.Point(6, 19)
        Me.imgFirestorm.Name = "imgFirestorm"
        Me.imgFirestorm.Size = New System.Drawing.Size(30, 42)
        Me.imgFirestorm.TabIndex = 16
        Me.imgFirestorm.TabStop = False
        '
        'imgAngelofDeath
        '
        Me.imgAngelofDeath.Image = My.Resources.Resources.gangelofdeath
        Me.imgAngelofDeath.Location = New System.Drawing.Point(42, 19)
        Me.imgAngelofDeath.Name = "imgAngelofDeath"
        Me.imgAngelofDeath.Size = New System.Drawing.Size(30, 42)
        Me.imgAngelofDeath.TabIndex = 15
        Me.imgAngelofDeath.TabStop = False
        '
        'imgVolcano
        '
        Me.imgVolcano.Image = My.Resources.Resources.gvolcano
        Me.imgVolcano.Location = New System.Drawing.Point(78, 19)
        Me.imgVolcano.Name = "imgVolcano"
        Me.imgVolcano.Size = New System.Drawing.Size(30, 42)
        Me.imgVolcano.TabIndex = 14
        Me.imgVolcano.TabStop = False
        '
        'imgErode
        '
        Me.imgErode.Image = My.Resources.Resources.gerode
        Me.imgErode.Location = New System.Drawing.Point(78, 67)
        Me.imgErode.Name = "imgErode"
        Me.imgErode.Size = New System.Drawing.Size(30, 42)
        Me.imgErode.TabIndex = 13
        Me.imgErode.TabStop = False
        '
        'imgEarthquake
        '
        Me.imgEarthquake.Image = My.Resources.Resources.gearthquake
        Me.imgEarthquake.Location = New System.Drawing.Point(42, 67)
        Me.imgEarthquake.Name = "imgEarthquake"
        Me.imgEarthquake.Size = New System.Drawing.Size(30, 42)
        Me.imgEarthquake.TabIndex = 12
        Me.imgEarthquake.TabStop = False
        '
        'imgFlatten
        '
        Me.imgFlatten.Image = My.Resources.Resources.gflatten
        Me.imgFlatten.Location = New System.Drawing.Point(6, 67)
        Me.imgFlatten.Name = "imgFlatten"
        Me.imgFlatten.Size = New System.Drawing.Size(30, 42)
        Me.imgFlatten.TabIndex = 11
        Me.imgFlatten.TabStop = False
        '
        'imgHypnotise
        '
        Me.imgHypnotise.Image = My.Resources.Resources.ghypnotise
        Me.imgHypnotise.Location = New System.Drawing.Point(6, 115)
        Me.imgHypnotise.Name = "imgHypnotise"
        Me.imgHypnotise.Size = New System.Drawing.Size(30, 42)
        Me.imgHypnotise.TabIndex = 10
        Me.imgHypnotise.TabStop = False
        '
        'imgTornado
        '
        Me.imgTornado.Image = My.Resources.Resources.gtornado
        Me.imgTornado.Location = New System.Drawing.Point(42, 115)
        Me.imgTornado.Name = "imgTornado"
        Me.imgTornado.Size = New System.Drawing.Size(30, 42)
        Me.imgTornado.TabIndex = 9
        Me.imgTornado.TabStop = False
        '
        'imgSwamp
        '
        Me.imgSwamp.Image = My.Resources.Resources.gswamp
        Me.imgSwamp.Location = New System.Drawing.Point(78, 115)
        Me.imgSwamp.Name = "imgSwamp"
        Me.imgSwamp.Size = New System.Drawing.Size(30, 42)
        Me.imgSwamp.TabIndex = 8
        Me.imgSwamp.TabStop = False
        '
        'imgMagicalShield
        '
        Me.imgMagicalShield.Image = My.Resources.Resources.gmagicalshield
        Me.imgMagicalShield.Location = New System.Drawing.Point(6, 163)
        Me.imgMagicalShield.Name = "imgMagicalShield"
        Me.imgMagicalShield.Size = New System.Drawing.Size(30, 42)
        Me.imgMagicalShield.TabIndex = 7
        Me.imgMagicalShield.TabStop = False
        '
        'imgLandbridge
        '
        Me.imgLandbridge.Image = My.Resources.Resources.glandbridge
        Me.imgLandbridge.Location = New System.Drawing.Point(42, 163)
        Me.imgLandbridge.Name = "imgLandbridge"
        Me.imgLandbridge.Size = New System.Drawing.Size(30, 42)
        Me.imgLandbridge.TabIndex = 6
        Me.imgLandbridge.TabStop = False
        '
        'imgLightning
        '
        Me.imgLightning.Image = My.Resources.Resources.glightning
        Me.imgLightning.Location = New System.Drawing.Point(78, 163)
        Me.imgLightning.Name = "imgLightning"
        Me.imgLightning.Size = New System.Drawing.Size(30, 42)
        Me.imgLightning.TabIndex = 5
        Me.imgLightning.TabStop = False
        '
        'imgGhostArmy
        '
        Me.imgGhostArmy.Image = My.Resources.Resources.gghostarmy
        Me.imgGhostArmy.Location = New System.Drawing.Point(6, 211)
        Me.imgGhostArmy.Name = "imgGhostArmy"
        Me.imgGhostArmy.Size = New System.Drawing.Size(30, 42)
        Me.imgGhostArmy.TabIndex = 4
        Me.imgGhostArmy.TabStop = False
        '
        'imgSwarm
        '
        Me.imgSwarm.Image = My.Resources.Resources.gswarm
        Me.imgSwarm.Location = New System.Drawing.Point(42, 211)
        Me.imgSwarm.Name = "imgSwarm"
        Me.imgSwarm.Size = New System.Drawing.Size(30, 42)
        Me.imgSwarm.TabIndex = 3
        Me.imgSwarm.TabStop = False
        '
        'imgInvisibility
        '
        Me.imgInvisibility.Image = My.Resources.Resources.ginvisibility
        Me.imgInvisibility.Location = New System.Drawing.Point(78, 211)
        Me.imgInvisibility.Name = "imgInvisibility"
        Me.imgInvisibility.Size = New System.Drawing.Size(30, 42)
        Me.imgInvisibility.TabIndex = 2
        Me.imgInvisibility.TabStop = False
        '
        'imgConvert
        '
        Me.imgConvert.Image = My.Resources.Resources.gconvert
        Me.imgConvert.Location = New System.Drawing.Point(78, 259)
        Me.imgConvert.Name = "imgConvert"
        Me.imgConvert.Size = New System.Drawing.Size(30, 42)
        Me.imgConvert.TabIndex = 1
        Me.imgConvert.TabStop = False
        '
        'imgBlast
        '
        Me.imgBlast.Image = My.Resources.Resources.gblast
        Me.imgBlast.Location = New System.Drawing.Point(42, 259)
        Me.imgBlast.Name = "imgBlast"
        Me.imgBlast.Size = New System.Drawing.Size(30, 42)
        Me.imgBlast.TabIndex = 0
        Me.imgBlast.TabStop = False
        '
        'cmbSpells
        '
        Me.cmbSpells.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpells.FormattingEnabled = True
        Me.cmbSpells.Items.AddRange(New Object() {"Available Spells", "Spells not charging"})
        Me.cmbSpells.Location = New System.Drawing.Point(6, 307)
        Me.cmbSpells.Name = "cmbSpells"
        Me.cmbSpells.Size = New System.Drawing.Size(102, 21)
        Me.cmbSpells.TabIndex = 0
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.grpTreeStyle)
        Me.tabStyle.Controls.Add(Me.grpLandscape)
        Me.tabStyle.Location = New System.Drawing.Point(4, 22)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(270, 230)
        Me.tabStyle.TabIndex = 2
        Me.tabStyle.Text = "Style"
        Me.tabStyle.UseVisualStyleBackColor = True
        '
        'grpTreeStyle
        '
        Me.grpTreeStyle.Controls.Add(Me.cmbObjectBank)
        Me.grpTreeStyle.Controls.Add(Me.imgObjectBank)
        Me.grpTreeStyle.Location = New System.Drawing.Point(143, 3)
        Me.grpTreeStyle.Name = "grpTreeStyle"
        Me.grpTreeStyle.Size = New System.Drawing.Size(128, 124)
        Me.grpTreeStyle.TabIndex = 1
        Me.grpTreeStyle.TabStop = False
        Me.grpTreeStyle.Text = "Object Bank"
        '
        'cmbObjectBank
        '
        Me.cmbObjectBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbObjectBank.FormattingEnabled = True
        Me.cmbObjectBank.Items.AddRange(New Object() {"Bank: 0", "Bank: 2", "Bank: 3", "Bank: 4", "Bank: 5", "Bank: 6", "Bank: 7"})
        Me.cmbObjectBank.Location = New System.Drawing.Point(6, 95)
        Me.cmbObjectBank.Name = "cmbObjectBank"
        Me.cmbObjectBank.Size = New System.Drawing.Size(115, 21)
        Me.cmbObjectBank.TabIndex = 3
        '
        'imgObjectBank
        '
        Me.imgObjectBank.Image = My.Resources.Resources.o00
        Me.imgObjectBank.Location = New System.Drawing.Point(6, 19)
        Me.imgObjectBank.Name = "imgObjectBank"
        Me.imgObjectBank.Size = New System.Drawing.Size(115, 70)
        Me.imgObjectBank.TabIndex = 1
        Me.imgObjectBank.TabStop = False
        '
        'grpLandscape
        '
        Me.grpLandscape.Controls.Add(Me.cmbLandscape)
        Me.grpLandscape.Controls.Add(Me.imgLandscape)
        Me.grpLandscape.Location = New System.Drawing.Point(3, 3)
        Me.grpLandscape.Name = "grpLandscape"
        Me.grpLandscape.Size = New System.Drawing.Size(134, 174)
        Me.grpLandscape.TabIndex = 0
        Me.grpLandscape.TabStop = False
        Me.grpLandscape.Text = "Landscape"
        '
        'cmbLandscape
        '
        Me.cmbLandscape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLandscape.FormattingEnabled = True
        Me.cmbLandscape.Items.AddRange(New Object() {"Landscape: 0", "Landscape: 1", "Landscape: 2", "Landscape: 3", "Landscape: 4", "Landscape: 5", "Landscape: 6", "Landscape: 7", "Landscape: 8", "Landscape: 9", "Landscape: A", "Landscape: B", "Landscape: C", "Landscape: D", "Landscape: E", "Landscape: F", "Landscape: G", "Landscape: H", "Landscape: I", "Landscape: J", "Landscape: K", "Landscape: L", "Landscape: M", "Landscape: N", "Landscape: O", "Landscape: P", "Landscape: Q", "Landscape: R", "Landscape: S", "Landscape: T", "Landscape: U", "Landscape: V", "Landscape: W", "Landscape: X", "Landscape: Y", "Landscape: Z"})
        Me.cmbLandscape.Location = New System.Drawing.Point(6, 145)
        Me.cmbLandscape.Name = "cmbLandscape"
        Me.cmbLandscape.Size = New System.Drawing.Size(120, 21)
        Me.cmbLandscape.TabIndex = 2
        '
        'imgLandscape
        '
        Me.imgLandscape.Image = My.Resources.Resources.l0
        Me.imgLandscape.Location = New System.Drawing.Point(6, 19)
        Me.imgLandscape.Name = "imgLandscape"
        Me.imgLandscape.Size = New System.Drawing.Size(120, 120)
        Me.imgLandscape.TabIndex = 0
        Me.imgLandscape.TabStop = False
        '
        'cmbSpellToggle
        '
        Me.cmbSpellToggle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpellToggle.FormattingEnabled = True
        Me.cmbSpellToggle.Items.AddRange(New Object() {"Available Spells", "Spells not charging"})
        Me.cmbSpellToggle.Location = New System.Drawing.Point(6, 358)
        Me.cmbSpellToggle.Name = "cmbSpellToggle"
        Me.cmbSpellToggle.Size = New System.Drawing.Size(154, 21)
        Me.cmbSpellToggle.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.gtower
        Me.PictureBox1.Location = New System.Drawing.Point(56, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(44, 49)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.gtemple
        Me.PictureBox3.Location = New System.Drawing.Point(56, 74)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(44, 49)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.gfirewarrior
        Me.PictureBox5.Location = New System.Drawing.Point(56, 129)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(44, 49)
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.gballoon
        Me.PictureBox7.Location = New System.Drawing.Point(56, 184)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(44, 49)
        Me.PictureBox7.TabIndex = 7
        Me.PictureBox7.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 280)
        Me.Controls.Add(Me.tbcTabs)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Populous Spell Editor - ""Untitled Header"""
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tbcTabs.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.grpAI.ResumeLayout(False)
        Me.grpAI.PerformLayout()
        Me.grpGeneral.ResumeLayout(False)
        Me.grpGeneral.PerformLayout()
        Me.grpFlags.ResumeLayout(False)
        Me.grpFlags.PerformLayout()
        Me.grpAllies.ResumeLayout(False)
        Me.tabSpellsHuts.ResumeLayout(False)
        Me.grpPreset.ResumeLayout(False)
        Me.grpBuildings.ResumeLayout(False)
        CType(Me.imgBalloon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBoat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFirewarrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTemple, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgWarrior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSpells.ResumeLayout(False)
        CType(Me.imgFirestorm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAngelofDeath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVolcano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgErode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEarthquake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFlatten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHypnotise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTornado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSwamp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMagicalShield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLandbridge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLightning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGhostArmy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSwarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgInvisibility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgConvert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBlast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStyle.ResumeLayout(False)
        Me.grpTreeStyle.ResumeLayout(False)
        CType(Me.imgObjectBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLandscape.ResumeLayout(False)
        CType(Me.imgLandscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbcTabs As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabSpellsHuts As System.Windows.Forms.TabPage
    Friend WithEvents tabStyle As System.Windows.Forms.TabPage
    Friend WithEvents grpAllies As System.Windows.Forms.GroupBox
    Friend WithEvents chkBB As System.Windows.Forms.CheckBox
    Friend WithEvents lblB1 As System.Windows.Forms.Label
    Friend WithEvents lblR2 As System.Windows.Forms.Label
    Friend WithEvents lblR1 As System.Windows.Forms.Label
    Friend WithEvents chkGG As System.Windows.Forms.CheckBox
    Friend WithEvents chkGY As System.Windows.Forms.CheckBox
    Friend WithEvents chkGR As System.Windows.Forms.CheckBox
    Friend WithEvents chkGB As System.Windows.Forms.CheckBox
    Friend WithEvents chkYG As System.Windows.Forms.CheckBox
    Friend WithEvents chkRG As System.Windows.Forms.CheckBox
    Friend WithEvents chkBG As System.Windows.Forms.CheckBox
    Friend WithEvents lblB2 As System.Windows.Forms.Label
    Friend WithEvents chkYY As System.Windows.Forms.CheckBox
    Friend WithEvents chkYR As System.Windows.Forms.CheckBox
    Friend WithEvents chkRY As System.Windows.Forms.CheckBox
    Friend WithEvents chkRR As System.Windows.Forms.CheckBox
    Friend WithEvents chkBY As System.Windows.Forms.CheckBox
    Friend WithEvents chkBR As System.Windows.Forms.CheckBox
    Friend WithEvents chkYB As System.Windows.Forms.CheckBox
    Friend WithEvents chkRB As System.Windows.Forms.CheckBox
    Friend WithEvents lblG1 As System.Windows.Forms.Label
    Friend WithEvents lblY1 As System.Windows.Forms.Label
    Friend WithEvents lblG2 As System.Windows.Forms.Label
    Friend WithEvents lblY2 As System.Windows.Forms.Label
    Friend WithEvents txtLevelName As System.Windows.Forms.TextBox
    Friend WithEvents lblLevelName As System.Windows.Forms.Label
    Friend WithEvents grpBuildings As System.Windows.Forms.GroupBox
    Friend WithEvents grpSpells As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpells As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSpellToggle As System.Windows.Forms.ComboBox
    Friend WithEvents grpFlags As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoGuestSpells As System.Windows.Forms.CheckBox
    Friend WithEvents chkGod As System.Windows.Forms.CheckBox
    Friend WithEvents chkFog As System.Windows.Forms.CheckBox
    Friend WithEvents grpGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents grpAI As System.Windows.Forms.GroupBox
    Friend WithEvents cmbNumberofPlayers As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumberofPlayers As System.Windows.Forms.Label
    Friend WithEvents txtYellowAI As System.Windows.Forms.TextBox
    Friend WithEvents lblGreenAI As System.Windows.Forms.Label
    Friend WithEvents lblYellowAI As System.Windows.Forms.Label
    Friend WithEvents lblRedAI As System.Windows.Forms.Label
    Friend WithEvents txtGreenAI As System.Windows.Forms.TextBox
    Friend WithEvents txtRedAI As System.Windows.Forms.TextBox
    Friend WithEvents grpTreeStyle As System.Windows.Forms.GroupBox
    Friend WithEvents grpLandscape As System.Windows.Forms.GroupBox
    Friend WithEvents imgLandscape As System.Windows.Forms.PictureBox
    Friend WithEvents imgObjectBank As System.Windows.Forms.PictureBox
    Friend WithEvents cmbLandscape As System.Windows.Forms.ComboBox
    Friend WithEvents cmbObjectBank As System.Windows.Forms.ComboBox
    Friend WithEvents imgFirestorm As System.Windows.Forms.PictureBox
    Friend WithEvents imgAngelofDeath As System.Windows.Forms.PictureBox
    Friend WithEvents imgVolcano As System.Windows.Forms.PictureBox
    Friend WithEvents imgErode As System.Windows.Forms.PictureBox
    Friend WithEvents imgEarthquake As System.Windows.Forms.PictureBox
    Friend WithEvents imgFlatten As System.Windows.Forms.PictureBox
    Friend WithEvents imgHypnotise As System.Windows.Forms.PictureBox
    Friend WithEvents imgTornado As System.Windows.Forms.PictureBox
    Friend WithEvents imgSwamp As System.Windows.Forms.PictureBox
    Friend WithEvents imgMagicalShield As System.Windows.Forms.PictureBox
    Friend WithEvents imgLandbridge As System.Windows.Forms.PictureBox
    Friend WithEvents imgLightning As System.Windows.Forms.PictureBox
    Friend WithEvents imgGhostArmy As System.Windows.Forms.PictureBox
    Friend WithEvents imgSwarm As System.Windows.Forms.PictureBox
    Friend WithEvents imgInvisibility As System.Windows.Forms.PictureBox
    Friend WithEvents imgConvert As System.Windows.Forms.PictureBox
    Friend WithEvents imgBlast As System.Windows.Forms.PictureBox
    Friend WithEvents imgHut As System.Windows.Forms.PictureBox
    Friend WithEvents imgBalloon As System.Windows.Forms.PictureBox
    Friend WithEvents imgBoat As System.Windows.Forms.PictureBox
    Friend WithEvents imgFirewarrior As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpy As System.Windows.Forms.PictureBox
    Friend WithEvents imgTemple As System.Windows.Forms.PictureBox
    Friend WithEvents imgWarrior As System.Windows.Forms.PictureBox
    Friend WithEvents imgTower As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents grpPreset As System.Windows.Forms.GroupBox
    Friend WithEvents btnMPDefault As System.Windows.Forms.Button
    Friend WithEvents btnAllOn As System.Windows.Forms.Button
    Friend WithEvents btnAllOff As System.Windows.Forms.Button
End Class
