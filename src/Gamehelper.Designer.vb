Partial Class Gamehelper
    Inherits MaterialSkin.Controls.MaterialForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gamehelper))
        Me.TABBER = New MaterialSkin.Controls.MaterialTabControl()
        Me.Homepage = New System.Windows.Forms.TabPage()
        Me.LabelVersionNumber = New MaterialSkin.Controls.MaterialLabel()
        Me.LabelFolderWarning = New System.Windows.Forms.Label()
        Me.MaterialCard2 = New MaterialSkin.Controls.MaterialCard()
        Me.TextMissionRootLocation = New MaterialSkin.Controls.MaterialTextBox()
        Me.ButtonBrowseSaveSource = New MaterialSkin.Controls.MaterialButton()
        Me.MaterialLabel1 = New MaterialSkin.Controls.MaterialLabel()
        Me.PicLOGO = New System.Windows.Forms.PictureBox()
        Me.MaterialCard8 = New MaterialSkin.Controls.MaterialCard()
        Me.ButtonExitApp = New MaterialSkin.Controls.MaterialButton()
        Me.ButtonStartMonitoring = New MaterialSkin.Controls.MaterialButton()
        Me.GammaAdjust = New MaterialSkin.Controls.MaterialSwitch()
        Me.PicLOGOmaxi = New System.Windows.Forms.PictureBox()
        Me.Restorerpage = New System.Windows.Forms.TabPage()
        Me.ThumbsBox = New System.Windows.Forms.PictureBox()
        Me.SwitchRemain = New MaterialSkin.Controls.MaterialSwitch()
        Me.MaterialLabel3 = New MaterialSkin.Controls.MaterialLabel()
        Me.ThumbsListViewer = New System.Windows.Forms.ListView()
        Me.labeltime = New MaterialSkin.Controls.MaterialLabel()
        Me.Settingspage = New System.Windows.Forms.TabPage()
        Me.MaterialCard7 = New MaterialSkin.Controls.MaterialCard()
        Me.RadioDESC = New MaterialSkin.Controls.MaterialRadioButton()
        Me.RadioASC = New MaterialSkin.Controls.MaterialRadioButton()
        Me.MaterialCard6 = New MaterialSkin.Controls.MaterialCard()
        Me.MaterialLabel5 = New MaterialSkin.Controls.MaterialLabel()
        Me.ButtonDeleteBackups = New MaterialSkin.Controls.MaterialButton()
        Me.MaterialCard5 = New MaterialSkin.Controls.MaterialCard()
        Me.SwitchDullMode = New MaterialSkin.Controls.MaterialSwitch()
        Me.CheckRestoreSound = New MaterialSkin.Controls.MaterialSwitch()
        Me.SwitchDarkMode = New MaterialSkin.Controls.MaterialSwitch()
        Me.MaterialCard4 = New MaterialSkin.Controls.MaterialCard()
        Me.ComboBoxMaxSaves = New MaterialSkin.Controls.MaterialComboBox()
        Me.ComboSavePeriod = New MaterialSkin.Controls.MaterialComboBox()
        Me.CheckRCTRL = New MaterialSkin.Controls.MaterialSwitch()
        Me.CheckBoxLimitMaxSaves = New MaterialSkin.Controls.MaterialSwitch()
        Me.RadioButtonTimed = New MaterialSkin.Controls.MaterialRadioButton()
        Me.RadioButtonOnDemand = New MaterialSkin.Controls.MaterialRadioButton()
        Me.MaterialCard3 = New MaterialSkin.Controls.MaterialCard()
        Me.VolBar = New MaterialSkin.Controls.MaterialSlider()
        Me.BrowseSoundPath = New MaterialSkin.Controls.MaterialButton()
        Me.MySoundpath = New MaterialSkin.Controls.MaterialTextBox()
        Me.TestWinNotifySound = New MaterialSkin.Controls.MaterialButton()
        Me.RadioButtonWINSOUND = New MaterialSkin.Controls.MaterialRadioButton()
        Me.RadioButtonUSERSOUND = New MaterialSkin.Controls.MaterialRadioButton()
        Me.RadioButtonNOSOUND = New MaterialSkin.Controls.MaterialRadioButton()
        Me.IconsList = New System.Windows.Forms.ImageList(Me.components)
        Me.MaterialCard1 = New MaterialSkin.Controls.MaterialCard()
        Me.TextMySavePath = New MaterialSkin.Controls.MaterialTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonBrowseSaveDestination = New MaterialSkin.Controls.MaterialButton()
        Me.UserFolderLOCK = New MaterialSkin.Controls.MaterialSwitch()
        Me.Infopage = New System.Windows.Forms.TabPage()
        Me.HelpText = New System.Windows.Forms.RichTextBox()
        Me.ButtonChangeLog = New MaterialSkin.Controls.MaterialButton()
        Me.ButtonAbout = New MaterialSkin.Controls.MaterialButton()
        Me.ButtonSettingsOptions = New MaterialSkin.Controls.MaterialButton()
        Me.ButtonAutoSaveNotes = New MaterialSkin.Controls.MaterialButton()
        Me.ButtonGuide = New MaterialSkin.Controls.MaterialButton()
        Me.MaterialLabel6 = New MaterialSkin.Controls.MaterialLabel()
        Me.TimerWobble = New System.Windows.Forms.Timer(Me.components)
        Me.Timerpinch = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTickval = New System.Windows.Forms.Timer(Me.components)
        Me.TimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.Splash = New System.Windows.Forms.Timer(Me.components)
        Me.TABBER.SuspendLayout()
        Me.Homepage.SuspendLayout()
        Me.MaterialCard2.SuspendLayout()
        CType(Me.PicLOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MaterialCard8.SuspendLayout()
        CType(Me.PicLOGOmaxi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Restorerpage.SuspendLayout()
        CType(Me.ThumbsBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Settingspage.SuspendLayout()
        Me.MaterialCard7.SuspendLayout()
        Me.MaterialCard6.SuspendLayout()
        Me.MaterialCard5.SuspendLayout()
        Me.MaterialCard4.SuspendLayout()
        Me.MaterialCard3.SuspendLayout()
        Me.MaterialCard1.SuspendLayout()
        Me.Infopage.SuspendLayout()
        Me.SuspendLayout()
        '
        'TABBER
        '
        Me.TABBER.Controls.Add(Me.Homepage)
        Me.TABBER.Controls.Add(Me.Restorerpage)
        Me.TABBER.Controls.Add(Me.Settingspage)
        Me.TABBER.Controls.Add(Me.Infopage)
        Me.TABBER.Depth = 0
        Me.TABBER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TABBER.ImageList = Me.IconsList
        Me.TABBER.Location = New System.Drawing.Point(0, 24)
        Me.TABBER.MouseState = MaterialSkin.MouseState.HOVER
        Me.TABBER.Multiline = True
        Me.TABBER.Name = "TABBER"
        Me.TABBER.SelectedIndex = 0
        Me.TABBER.Size = New System.Drawing.Size(1198, 664)
        Me.TABBER.TabIndex = 27
        '
        'Homepage
        '
        Me.Homepage.BackColor = System.Drawing.Color.Transparent
        Me.Homepage.Controls.Add(Me.LabelVersionNumber)
        Me.Homepage.Controls.Add(Me.LabelFolderWarning)
        Me.Homepage.Controls.Add(Me.MaterialCard2)
        Me.Homepage.Controls.Add(Me.MaterialLabel1)
        Me.Homepage.Controls.Add(Me.PicLOGO)
        Me.Homepage.Controls.Add(Me.MaterialCard8)
        Me.Homepage.Controls.Add(Me.PicLOGOmaxi)
        Me.Homepage.ImageKey = "tbICON.png"
        Me.Homepage.Location = New System.Drawing.Point(4, 39)
        Me.Homepage.Name = "Homepage"
        Me.Homepage.Padding = New System.Windows.Forms.Padding(3)
        Me.Homepage.Size = New System.Drawing.Size(1170, 621)
        Me.Homepage.TabIndex = 0
        Me.Homepage.Text = "Start"
        '
        'LabelVersionNumber
        '
        Me.LabelVersionNumber.Depth = 0
        Me.LabelVersionNumber.Font = New System.Drawing.Font("Roboto", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.LabelVersionNumber.FontType = MaterialSkin.MaterialSkinManager.fontType.Subtitle1
        Me.LabelVersionNumber.Location = New System.Drawing.Point(81, 118)
        Me.LabelVersionNumber.MouseState = MaterialSkin.MouseState.HOVER
        Me.LabelVersionNumber.Name = "LabelVersionNumber"
        Me.LabelVersionNumber.Size = New System.Drawing.Size(636, 19)
        Me.LabelVersionNumber.TabIndex = 49
        '
        'LabelFolderWarning
        '
        Me.LabelFolderWarning.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelFolderWarning.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelFolderWarning.ForeColor = System.Drawing.Color.DarkOrange
        Me.LabelFolderWarning.Location = New System.Drawing.Point(84, 526)
        Me.LabelFolderWarning.Name = "LabelFolderWarning"
        Me.LabelFolderWarning.Size = New System.Drawing.Size(1000, 23)
        Me.LabelFolderWarning.TabIndex = 45
        Me.LabelFolderWarning.Text = "Before you can activate save monitoring, set both your game folder (this page), a" &
    "nd your save backups folder (Settings page)"
        Me.LabelFolderWarning.Visible = False
        '
        'MaterialCard2
        '
        Me.MaterialCard2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard2.Controls.Add(Me.TextMissionRootLocation)
        Me.MaterialCard2.Controls.Add(Me.ButtonBrowseSaveSource)
        Me.MaterialCard2.Depth = 0
        Me.MaterialCard2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard2.Location = New System.Drawing.Point(83, 190)
        Me.MaterialCard2.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard2.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard2.Name = "MaterialCard2"
        Me.MaterialCard2.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard2.Size = New System.Drawing.Size(970, 125)
        Me.MaterialCard2.TabIndex = 43
        '
        'TextMissionRootLocation
        '
        Me.TextMissionRootLocation.AnimateReadOnly = False
        Me.TextMissionRootLocation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextMissionRootLocation.Depth = 0
        Me.TextMissionRootLocation.Font = New System.Drawing.Font("Roboto", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.TextMissionRootLocation.Hint = "Select the fan mission folder..."
        Me.TextMissionRootLocation.LeadingIcon = Nothing
        Me.TextMissionRootLocation.Location = New System.Drawing.Point(184, 38)
        Me.TextMissionRootLocation.Margin = New System.Windows.Forms.Padding(2)
        Me.TextMissionRootLocation.MaxLength = 250
        Me.TextMissionRootLocation.MouseState = MaterialSkin.MouseState.OUT
        Me.TextMissionRootLocation.Multiline = False
        Me.TextMissionRootLocation.Name = "TextMissionRootLocation"
        Me.TextMissionRootLocation.Size = New System.Drawing.Size(753, 50)
        Me.TextMissionRootLocation.TabIndex = 35
        Me.TextMissionRootLocation.Text = ""
        Me.TextMissionRootLocation.TrailingIcon = Nothing
        '
        'ButtonBrowseSaveSource
        '
        Me.ButtonBrowseSaveSource.AutoSize = False
        Me.ButtonBrowseSaveSource.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonBrowseSaveSource.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonBrowseSaveSource.Depth = 0
        Me.ButtonBrowseSaveSource.HighEmphasis = True
        Me.ButtonBrowseSaveSource.Icon = Nothing
        Me.ButtonBrowseSaveSource.Location = New System.Drawing.Point(30, 38)
        Me.ButtonBrowseSaveSource.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ButtonBrowseSaveSource.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonBrowseSaveSource.Name = "ButtonBrowseSaveSource"
        Me.ButtonBrowseSaveSource.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonBrowseSaveSource.Size = New System.Drawing.Size(131, 50)
        Me.ButtonBrowseSaveSource.TabIndex = 32
        Me.ButtonBrowseSaveSource.Text = "Browse"
        Me.ButtonBrowseSaveSource.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonBrowseSaveSource.UseAccentColor = True
        Me.ButtonBrowseSaveSource.UseVisualStyleBackColor = True
        '
        'MaterialLabel1
        '
        Me.MaterialLabel1.AutoSize = True
        Me.MaterialLabel1.Depth = 0
        Me.MaterialLabel1.Font = New System.Drawing.Font("Roboto", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.MaterialLabel1.FontType = MaterialSkin.MaterialSkinManager.fontType.H3
        Me.MaterialLabel1.Location = New System.Drawing.Point(153, 48)
        Me.MaterialLabel1.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialLabel1.Name = "MaterialLabel1"
        Me.MaterialLabel1.Size = New System.Drawing.Size(267, 58)
        Me.MaterialLabel1.TabIndex = 39
        Me.MaterialLabel1.Text = "Thief Buddy "
        '
        'PicLOGO
        '
        Me.PicLOGO.Image = CType(resources.GetObject("PicLOGO.Image"), System.Drawing.Image)
        Me.PicLOGO.Location = New System.Drawing.Point(78, 45)
        Me.PicLOGO.Name = "PicLOGO"
        Me.PicLOGO.Size = New System.Drawing.Size(69, 65)
        Me.PicLOGO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicLOGO.TabIndex = 36
        Me.PicLOGO.TabStop = False
        '
        'MaterialCard8
        '
        Me.MaterialCard8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard8.Controls.Add(Me.ButtonExitApp)
        Me.MaterialCard8.Controls.Add(Me.ButtonStartMonitoring)
        Me.MaterialCard8.Controls.Add(Me.GammaAdjust)
        Me.MaterialCard8.Depth = 0
        Me.MaterialCard8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard8.Location = New System.Drawing.Point(82, 343)
        Me.MaterialCard8.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard8.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard8.Name = "MaterialCard8"
        Me.MaterialCard8.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard8.Size = New System.Drawing.Size(970, 159)
        Me.MaterialCard8.TabIndex = 46
        '
        'ButtonExitApp
        '
        Me.ButtonExitApp.AutoSize = False
        Me.ButtonExitApp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonExitApp.CharacterCasing = MaterialSkin.Controls.MaterialButton.CharacterCasingEnum.Normal
        Me.ButtonExitApp.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonExitApp.Depth = 0
        Me.ButtonExitApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonExitApp.HighEmphasis = True
        Me.ButtonExitApp.Icon = Nothing
        Me.ButtonExitApp.Location = New System.Drawing.Point(556, 31)
        Me.ButtonExitApp.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonExitApp.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonExitApp.Name = "ButtonExitApp"
        Me.ButtonExitApp.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonExitApp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonExitApp.Size = New System.Drawing.Size(382, 71)
        Me.ButtonExitApp.TabIndex = 38
        Me.ButtonExitApp.Text = "EXIT"
        Me.ButtonExitApp.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonExitApp.UseAccentColor = True
        Me.ButtonExitApp.UseCompatibleTextRendering = True
        Me.ButtonExitApp.UseVisualStyleBackColor = True
        '
        'ButtonStartMonitoring
        '
        Me.ButtonStartMonitoring.AutoSize = False
        Me.ButtonStartMonitoring.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonStartMonitoring.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonStartMonitoring.Depth = 0
        Me.ButtonStartMonitoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.ButtonStartMonitoring.HighEmphasis = True
        Me.ButtonStartMonitoring.Icon = My.Resources.Resources.icons8_services_100
        Me.ButtonStartMonitoring.ImageKey = "(none)"
        Me.ButtonStartMonitoring.Location = New System.Drawing.Point(34, 31)
        Me.ButtonStartMonitoring.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonStartMonitoring.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonStartMonitoring.Name = "ButtonStartMonitoring"
        Me.ButtonStartMonitoring.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonStartMonitoring.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonStartMonitoring.Size = New System.Drawing.Size(492, 71)
        Me.ButtonStartMonitoring.TabIndex = 28
        Me.ButtonStartMonitoring.Text = "START / STOP QUICKSAVE BACKUP MONITOR"
        Me.ButtonStartMonitoring.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonStartMonitoring.UseAccentColor = True
        Me.ButtonStartMonitoring.UseCompatibleTextRendering = True
        Me.ButtonStartMonitoring.UseVisualStyleBackColor = True
        '
        'GammaAdjust
        '
        Me.GammaAdjust.AutoSize = True
        Me.GammaAdjust.Depth = 0
        Me.GammaAdjust.Location = New System.Drawing.Point(35, 110)
        Me.GammaAdjust.Margin = New System.Windows.Forms.Padding(0)
        Me.GammaAdjust.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.GammaAdjust.MouseState = MaterialSkin.MouseState.HOVER
        Me.GammaAdjust.Name = "GammaAdjust"
        Me.GammaAdjust.Ripple = True
        Me.GammaAdjust.Size = New System.Drawing.Size(252, 37)
        Me.GammaAdjust.TabIndex = 44
        Me.GammaAdjust.Text = "Higher gamma screenshots"
        Me.GammaAdjust.UseVisualStyleBackColor = True
        '
        'PicLOGOmaxi
        '
        Me.PicLOGOmaxi.BackColor = System.Drawing.Color.Transparent
        Me.PicLOGOmaxi.Image = CType(resources.GetObject("PicLOGOmaxi.Image"), System.Drawing.Image)
        Me.PicLOGOmaxi.Location = New System.Drawing.Point(499, -53)
        Me.PicLOGOmaxi.Name = "PicLOGOmaxi"
        Me.PicLOGOmaxi.Size = New System.Drawing.Size(910, 555)
        Me.PicLOGOmaxi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicLOGOmaxi.TabIndex = 48
        Me.PicLOGOmaxi.TabStop = False
        '
        'Restorerpage
        '
        Me.Restorerpage.Controls.Add(Me.ThumbsBox)
        Me.Restorerpage.Controls.Add(Me.SwitchRemain)
        Me.Restorerpage.Controls.Add(Me.MaterialLabel3)
        Me.Restorerpage.Controls.Add(Me.ThumbsListViewer)
        Me.Restorerpage.Controls.Add(Me.labeltime)
        Me.Restorerpage.ImageKey = "icons8-time-machine-100-2.png"
        Me.Restorerpage.Location = New System.Drawing.Point(4, 39)
        Me.Restorerpage.Name = "Restorerpage"
        Me.Restorerpage.Padding = New System.Windows.Forms.Padding(3)
        Me.Restorerpage.Size = New System.Drawing.Size(1190, 621)
        Me.Restorerpage.TabIndex = 1
        Me.Restorerpage.Text = "Restorer"
        Me.Restorerpage.UseVisualStyleBackColor = True
        '
        'ThumbsBox
        '
        Me.ThumbsBox.Location = New System.Drawing.Point(84, 30)
        Me.ThumbsBox.Name = "ThumbsBox"
        Me.ThumbsBox.Size = New System.Drawing.Size(954, 546)
        Me.ThumbsBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ThumbsBox.TabIndex = 2
        Me.ThumbsBox.TabStop = False
        Me.ThumbsBox.Visible = False
        '
        'SwitchRemain
        '
        Me.SwitchRemain.Appearance = System.Windows.Forms.Appearance.Button
        Me.SwitchRemain.AutoSize = True
        Me.SwitchRemain.Depth = 0
        Me.SwitchRemain.Location = New System.Drawing.Point(78, 579)
        Me.SwitchRemain.Margin = New System.Windows.Forms.Padding(0)
        Me.SwitchRemain.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.SwitchRemain.MouseState = MaterialSkin.MouseState.HOVER
        Me.SwitchRemain.Name = "SwitchRemain"
        Me.SwitchRemain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SwitchRemain.Ripple = True
        Me.SwitchRemain.Size = New System.Drawing.Size(213, 37)
        Me.SwitchRemain.TabIndex = 12
        Me.SwitchRemain.Text = "Stay here after restore"
        Me.SwitchRemain.UseVisualStyleBackColor = True
        '
        'MaterialLabel3
        '
        Me.MaterialLabel3.AutoSize = True
        Me.MaterialLabel3.Depth = 0
        Me.MaterialLabel3.Font = New System.Drawing.Font("Roboto", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MaterialLabel3.FontType = MaterialSkin.MaterialSkinManager.fontType.Subtitle1
        Me.MaterialLabel3.Location = New System.Drawing.Point(294, 588)
        Me.MaterialLabel3.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialLabel3.Name = "MaterialLabel3"
        Me.MaterialLabel3.Size = New System.Drawing.Size(750, 19)
        Me.MaterialLabel3.TabIndex = 3
        Me.MaterialLabel3.Text = "  |  Double click thumb to preview  |  Double click preview to restore file  |  Righ" &
    "t click preview to return to list"
        '
        'ThumbsListViewer
        '
        Me.ThumbsListViewer.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.ThumbsListViewer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ThumbsListViewer.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ThumbsListViewer.LabelWrap = False
        Me.ThumbsListViewer.Location = New System.Drawing.Point(84, 30)
        Me.ThumbsListViewer.MultiSelect = False
        Me.ThumbsListViewer.Name = "ThumbsListViewer"
        Me.ThumbsListViewer.ShowGroups = False
        Me.ThumbsListViewer.Size = New System.Drawing.Size(954, 546)
        Me.ThumbsListViewer.TabIndex = 9
        Me.ThumbsListViewer.UseCompatibleStateImageBehavior = False
        '
        'labeltime
        '
        Me.labeltime.Depth = 0
        Me.labeltime.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.labeltime.FontType = MaterialSkin.MaterialSkinManager.fontType.H5
        Me.labeltime.HighEmphasis = True
        Me.labeltime.Location = New System.Drawing.Point(20, 3)
        Me.labeltime.MouseState = MaterialSkin.MouseState.HOVER
        Me.labeltime.Name = "labeltime"
        Me.labeltime.Size = New System.Drawing.Size(289, 65)
        Me.labeltime.TabIndex = 11
        Me.labeltime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labeltime.UseAccent = True
        '
        'Settingspage
        '
        Me.Settingspage.Controls.Add(Me.MaterialCard7)
        Me.Settingspage.Controls.Add(Me.MaterialCard6)
        Me.Settingspage.Controls.Add(Me.MaterialCard5)
        Me.Settingspage.Controls.Add(Me.MaterialCard4)
        Me.Settingspage.Controls.Add(Me.MaterialCard3)
        Me.Settingspage.Controls.Add(Me.MaterialCard1)
        Me.Settingspage.ImageKey = "icons8-services-100.png"
        Me.Settingspage.Location = New System.Drawing.Point(4, 39)
        Me.Settingspage.Name = "Settingspage"
        Me.Settingspage.Size = New System.Drawing.Size(1170, 621)
        Me.Settingspage.TabIndex = 2
        Me.Settingspage.Text = "Settings"
        Me.Settingspage.UseVisualStyleBackColor = True
        '
        'MaterialCard7
        '
        Me.MaterialCard7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard7.Controls.Add(Me.RadioDESC)
        Me.MaterialCard7.Controls.Add(Me.RadioASC)
        Me.MaterialCard7.Depth = 0
        Me.MaterialCard7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard7.Location = New System.Drawing.Point(637, 474)
        Me.MaterialCard7.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard7.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard7.Name = "MaterialCard7"
        Me.MaterialCard7.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard7.Size = New System.Drawing.Size(415, 100)
        Me.MaterialCard7.TabIndex = 51
        '
        'RadioDESC
        '
        Me.RadioDESC.AutoSize = True
        Me.RadioDESC.Depth = 0
        Me.RadioDESC.Location = New System.Drawing.Point(9, 55)
        Me.RadioDESC.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioDESC.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioDESC.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioDESC.Name = "RadioDESC"
        Me.RadioDESC.Ripple = True
        Me.RadioDESC.Size = New System.Drawing.Size(286, 37)
        Me.RadioDESC.TabIndex = 1
        Me.RadioDESC.TabStop = True
        Me.RadioDESC.Text = "Restorer Sort Order (by newest first)"
        Me.RadioDESC.UseVisualStyleBackColor = True
        '
        'RadioASC
        '
        Me.RadioASC.AutoSize = True
        Me.RadioASC.Depth = 0
        Me.RadioASC.Location = New System.Drawing.Point(9, 10)
        Me.RadioASC.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioASC.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioASC.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioASC.Name = "RadioASC"
        Me.RadioASC.Ripple = True
        Me.RadioASC.Size = New System.Drawing.Size(279, 37)
        Me.RadioASC.TabIndex = 0
        Me.RadioASC.TabStop = True
        Me.RadioASC.Text = "Restorer Sort Order (by oldest first)"
        Me.RadioASC.UseVisualStyleBackColor = True
        '
        'MaterialCard6
        '
        Me.MaterialCard6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard6.Controls.Add(Me.MaterialLabel5)
        Me.MaterialCard6.Controls.Add(Me.ButtonDeleteBackups)
        Me.MaterialCard6.Depth = 0
        Me.MaterialCard6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard6.Location = New System.Drawing.Point(81, 474)
        Me.MaterialCard6.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard6.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard6.Name = "MaterialCard6"
        Me.MaterialCard6.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard6.Size = New System.Drawing.Size(528, 100)
        Me.MaterialCard6.TabIndex = 50
        '
        'MaterialLabel5
        '
        Me.MaterialLabel5.AutoSize = True
        Me.MaterialLabel5.Depth = 0
        Me.MaterialLabel5.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MaterialLabel5.FontType = MaterialSkin.MaterialSkinManager.fontType.Button
        Me.MaterialLabel5.Location = New System.Drawing.Point(216, 43)
        Me.MaterialLabel5.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialLabel5.Name = "MaterialLabel5"
        Me.MaterialLabel5.Size = New System.Drawing.Size(288, 17)
        Me.MaterialLabel5.TabIndex = 1
        Me.MaterialLabel5.Text = "(Deletes backups for chosen FM to recycle bin)"
        '
        'ButtonDeleteBackups
        '
        Me.ButtonDeleteBackups.AutoSize = False
        Me.ButtonDeleteBackups.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonDeleteBackups.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonDeleteBackups.Depth = 0
        Me.ButtonDeleteBackups.HighEmphasis = True
        Me.ButtonDeleteBackups.Icon = Nothing
        Me.ButtonDeleteBackups.Location = New System.Drawing.Point(17, 25)
        Me.ButtonDeleteBackups.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonDeleteBackups.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonDeleteBackups.Name = "ButtonDeleteBackups"
        Me.ButtonDeleteBackups.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonDeleteBackups.Size = New System.Drawing.Size(191, 50)
        Me.ButtonDeleteBackups.TabIndex = 0
        Me.ButtonDeleteBackups.Text = "Clean FM backups"
        Me.ButtonDeleteBackups.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonDeleteBackups.UseAccentColor = True
        Me.ButtonDeleteBackups.UseVisualStyleBackColor = True
        '
        'MaterialCard5
        '
        Me.MaterialCard5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard5.Controls.Add(Me.SwitchDullMode)
        Me.MaterialCard5.Controls.Add(Me.CheckRestoreSound)
        Me.MaterialCard5.Controls.Add(Me.SwitchDarkMode)
        Me.MaterialCard5.Depth = 0
        Me.MaterialCard5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard5.Location = New System.Drawing.Point(832, 45)
        Me.MaterialCard5.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard5.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard5.Name = "MaterialCard5"
        Me.MaterialCard5.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard5.Size = New System.Drawing.Size(220, 125)
        Me.MaterialCard5.TabIndex = 49
        '
        'SwitchDullMode
        '
        Me.SwitchDullMode.AutoSize = True
        Me.SwitchDullMode.Depth = 0
        Me.SwitchDullMode.Location = New System.Drawing.Point(14, 49)
        Me.SwitchDullMode.Margin = New System.Windows.Forms.Padding(0)
        Me.SwitchDullMode.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.SwitchDullMode.MouseState = MaterialSkin.MouseState.HOVER
        Me.SwitchDullMode.Name = "SwitchDullMode"
        Me.SwitchDullMode.Ripple = True
        Me.SwitchDullMode.Size = New System.Drawing.Size(143, 37)
        Me.SwitchDullMode.TabIndex = 44
        Me.SwitchDullMode.Text = "Extra muted"
        Me.SwitchDullMode.UseVisualStyleBackColor = True
        '
        'CheckRestoreSound
        '
        Me.CheckRestoreSound.AutoSize = True
        Me.CheckRestoreSound.Checked = True
        Me.CheckRestoreSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckRestoreSound.Depth = 0
        Me.CheckRestoreSound.Location = New System.Drawing.Point(14, 88)
        Me.CheckRestoreSound.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckRestoreSound.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.CheckRestoreSound.MouseState = MaterialSkin.MouseState.HOVER
        Me.CheckRestoreSound.Name = "CheckRestoreSound"
        Me.CheckRestoreSound.Ripple = True
        Me.CheckRestoreSound.Size = New System.Drawing.Size(159, 37)
        Me.CheckRestoreSound.TabIndex = 43
        Me.CheckRestoreSound.Text = "Restore sound"
        Me.CheckRestoreSound.UseVisualStyleBackColor = True
        '
        'SwitchDarkMode
        '
        Me.SwitchDarkMode.AutoSize = True
        Me.SwitchDarkMode.Checked = True
        Me.SwitchDarkMode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SwitchDarkMode.Depth = 0
        Me.SwitchDarkMode.Location = New System.Drawing.Point(14, 12)
        Me.SwitchDarkMode.Margin = New System.Windows.Forms.Padding(0)
        Me.SwitchDarkMode.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.SwitchDarkMode.MouseState = MaterialSkin.MouseState.HOVER
        Me.SwitchDarkMode.Name = "SwitchDarkMode"
        Me.SwitchDarkMode.Ripple = True
        Me.SwitchDarkMode.Size = New System.Drawing.Size(135, 37)
        Me.SwitchDarkMode.TabIndex = 42
        Me.SwitchDarkMode.Text = "Dark mode"
        Me.SwitchDarkMode.UseVisualStyleBackColor = True
        '
        'MaterialCard4
        '
        Me.MaterialCard4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard4.Controls.Add(Me.ComboBoxMaxSaves)
        Me.MaterialCard4.Controls.Add(Me.ComboSavePeriod)
        Me.MaterialCard4.Controls.Add(Me.CheckRCTRL)
        Me.MaterialCard4.Controls.Add(Me.CheckBoxLimitMaxSaves)
        Me.MaterialCard4.Controls.Add(Me.RadioButtonTimed)
        Me.MaterialCard4.Controls.Add(Me.RadioButtonOnDemand)
        Me.MaterialCard4.Depth = 0
        Me.MaterialCard4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard4.Location = New System.Drawing.Point(637, 198)
        Me.MaterialCard4.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard4.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard4.Name = "MaterialCard4"
        Me.MaterialCard4.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard4.Size = New System.Drawing.Size(415, 248)
        Me.MaterialCard4.TabIndex = 48
        '
        'ComboBoxMaxSaves
        '
        Me.ComboBoxMaxSaves.AutoResize = False
        Me.ComboBoxMaxSaves.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxMaxSaves.Depth = 0
        Me.ComboBoxMaxSaves.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ComboBoxMaxSaves.DropDownHeight = 118
        Me.ComboBoxMaxSaves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMaxSaves.DropDownWidth = 121
        Me.ComboBoxMaxSaves.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.ComboBoxMaxSaves.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboBoxMaxSaves.FormattingEnabled = True
        Me.ComboBoxMaxSaves.IntegralHeight = False
        Me.ComboBoxMaxSaves.ItemHeight = 29
        Me.ComboBoxMaxSaves.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "30", "50"})
        Me.ComboBoxMaxSaves.Location = New System.Drawing.Point(279, 189)
        Me.ComboBoxMaxSaves.MaxDropDownItems = 4
        Me.ComboBoxMaxSaves.MouseState = MaterialSkin.MouseState.OUT
        Me.ComboBoxMaxSaves.Name = "ComboBoxMaxSaves"
        Me.ComboBoxMaxSaves.Size = New System.Drawing.Size(109, 35)
        Me.ComboBoxMaxSaves.StartIndex = 0
        Me.ComboBoxMaxSaves.TabIndex = 8
        Me.ComboBoxMaxSaves.UseTallSize = False
        '
        'ComboSavePeriod
        '
        Me.ComboSavePeriod.AutoResize = False
        Me.ComboSavePeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboSavePeriod.Depth = 0
        Me.ComboSavePeriod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ComboSavePeriod.DropDownHeight = 118
        Me.ComboSavePeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSavePeriod.DropDownWidth = 121
        Me.ComboSavePeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.ComboSavePeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboSavePeriod.FormattingEnabled = True
        Me.ComboSavePeriod.IntegralHeight = False
        Me.ComboSavePeriod.ItemHeight = 29
        Me.ComboSavePeriod.Items.AddRange(New Object() {"15 secs (testmode)", "1 minute", "2 minutes", "3 minutes", "5 minutes", "10 minutes", "15 minutes", "20 minutes", "30 minutes"})
        Me.ComboSavePeriod.Location = New System.Drawing.Point(184, 56)
        Me.ComboSavePeriod.MaxDropDownItems = 4
        Me.ComboSavePeriod.MouseState = MaterialSkin.MouseState.OUT
        Me.ComboSavePeriod.Name = "ComboSavePeriod"
        Me.ComboSavePeriod.Size = New System.Drawing.Size(204, 35)
        Me.ComboSavePeriod.StartIndex = 0
        Me.ComboSavePeriod.TabIndex = 7
        Me.ComboSavePeriod.UseTallSize = False
        '
        'CheckRCTRL
        '
        Me.CheckRCTRL.AutoSize = True
        Me.CheckRCTRL.Depth = 0
        Me.CheckRCTRL.Location = New System.Drawing.Point(11, 100)
        Me.CheckRCTRL.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckRCTRL.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.CheckRCTRL.MouseState = MaterialSkin.MouseState.HOVER
        Me.CheckRCTRL.Name = "CheckRCTRL"
        Me.CheckRCTRL.Ripple = True
        Me.CheckRCTRL.Size = New System.Drawing.Size(381, 37)
        Me.CheckRCTRL.TabIndex = 5
        Me.CheckRCTRL.Text = "Use RCtrl for Qsave bind (see Autosave notes)"
        Me.CheckRCTRL.UseMnemonic = False
        Me.CheckRCTRL.UseVisualStyleBackColor = True
        '
        'CheckBoxLimitMaxSaves
        '
        Me.CheckBoxLimitMaxSaves.AutoSize = True
        Me.CheckBoxLimitMaxSaves.Depth = 0
        Me.CheckBoxLimitMaxSaves.Location = New System.Drawing.Point(11, 189)
        Me.CheckBoxLimitMaxSaves.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBoxLimitMaxSaves.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.CheckBoxLimitMaxSaves.MouseState = MaterialSkin.MouseState.HOVER
        Me.CheckBoxLimitMaxSaves.Name = "CheckBoxLimitMaxSaves"
        Me.CheckBoxLimitMaxSaves.Ripple = True
        Me.CheckBoxLimitMaxSaves.Size = New System.Drawing.Size(253, 37)
        Me.CheckBoxLimitMaxSaves.TabIndex = 3
        Me.CheckBoxLimitMaxSaves.Text = "Limit max no. of saves to ..."
        Me.CheckBoxLimitMaxSaves.UseVisualStyleBackColor = True
        '
        'RadioButtonTimed
        '
        Me.RadioButtonTimed.AutoSize = True
        Me.RadioButtonTimed.Depth = 0
        Me.RadioButtonTimed.Location = New System.Drawing.Point(9, 55)
        Me.RadioButtonTimed.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTimed.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioButtonTimed.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioButtonTimed.Name = "RadioButtonTimed"
        Me.RadioButtonTimed.Ripple = True
        Me.RadioButtonTimed.Size = New System.Drawing.Size(158, 37)
        Me.RadioButtonTimed.TabIndex = 1
        Me.RadioButtonTimed.TabStop = True
        Me.RadioButtonTimed.Text = "Autosave every ..."
        Me.RadioButtonTimed.UseVisualStyleBackColor = True
        '
        'RadioButtonOnDemand
        '
        Me.RadioButtonOnDemand.AutoSize = True
        Me.RadioButtonOnDemand.Depth = 0
        Me.RadioButtonOnDemand.Location = New System.Drawing.Point(9, 10)
        Me.RadioButtonOnDemand.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonOnDemand.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioButtonOnDemand.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioButtonOnDemand.Name = "RadioButtonOnDemand"
        Me.RadioButtonOnDemand.Ripple = True
        Me.RadioButtonOnDemand.Size = New System.Drawing.Size(227, 37)
        Me.RadioButtonOnDemand.TabIndex = 0
        Me.RadioButtonOnDemand.TabStop = True
        Me.RadioButtonOnDemand.Text = "On-demand saves (default)"
        Me.RadioButtonOnDemand.UseVisualStyleBackColor = True
        '
        'MaterialCard3
        '
        Me.MaterialCard3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard3.Controls.Add(Me.VolBar)
        Me.MaterialCard3.Controls.Add(Me.BrowseSoundPath)
        Me.MaterialCard3.Controls.Add(Me.MySoundpath)
        Me.MaterialCard3.Controls.Add(Me.TestWinNotifySound)
        Me.MaterialCard3.Controls.Add(Me.RadioButtonWINSOUND)
        Me.MaterialCard3.Controls.Add(Me.RadioButtonUSERSOUND)
        Me.MaterialCard3.Controls.Add(Me.RadioButtonNOSOUND)
        Me.MaterialCard3.Depth = 0
        Me.MaterialCard3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard3.Location = New System.Drawing.Point(81, 198)
        Me.MaterialCard3.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard3.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard3.Name = "MaterialCard3"
        Me.MaterialCard3.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard3.Size = New System.Drawing.Size(528, 248)
        Me.MaterialCard3.TabIndex = 47
        '
        'VolBar
        '
        Me.VolBar.Depth = 0
        Me.VolBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VolBar.Location = New System.Drawing.Point(18, 189)
        Me.VolBar.MouseState = MaterialSkin.MouseState.HOVER
        Me.VolBar.Name = "VolBar"
        Me.VolBar.RangeMin = 1
        Me.VolBar.Size = New System.Drawing.Size(468, 40)
        Me.VolBar.TabIndex = 51
        Me.VolBar.Text = "Set volume"
        Me.VolBar.UseAccentColor = True
        Me.VolBar.ValueMax = 100
        '
        'BrowseSoundPath
        '
        Me.BrowseSoundPath.AutoSize = False
        Me.BrowseSoundPath.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BrowseSoundPath.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.BrowseSoundPath.Depth = 0
        Me.BrowseSoundPath.HighEmphasis = True
        Me.BrowseSoundPath.Icon = Nothing
        Me.BrowseSoundPath.Location = New System.Drawing.Point(18, 145)
        Me.BrowseSoundPath.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.BrowseSoundPath.MouseState = MaterialSkin.MouseState.HOVER
        Me.BrowseSoundPath.Name = "BrowseSoundPath"
        Me.BrowseSoundPath.NoAccentTextColor = System.Drawing.Color.Empty
        Me.BrowseSoundPath.Size = New System.Drawing.Size(85, 37)
        Me.BrowseSoundPath.TabIndex = 49
        Me.BrowseSoundPath.Text = "Browse"
        Me.BrowseSoundPath.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.BrowseSoundPath.UseAccentColor = True
        Me.BrowseSoundPath.UseVisualStyleBackColor = True
        '
        'MySoundpath
        '
        Me.MySoundpath.AnimateReadOnly = False
        Me.MySoundpath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MySoundpath.Depth = 0
        Me.MySoundpath.Font = New System.Drawing.Font("Roboto", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MySoundpath.Hint = "Locate a suitable mp3, ogg, or wav..."
        Me.MySoundpath.LeadingIcon = Nothing
        Me.MySoundpath.Location = New System.Drawing.Point(119, 146)
        Me.MySoundpath.MaxLength = 250
        Me.MySoundpath.MouseState = MaterialSkin.MouseState.OUT
        Me.MySoundpath.Multiline = False
        Me.MySoundpath.Name = "MySoundpath"
        Me.MySoundpath.Size = New System.Drawing.Size(367, 36)
        Me.MySoundpath.TabIndex = 48
        Me.MySoundpath.Text = ""
        Me.MySoundpath.TrailingIcon = Nothing
        Me.MySoundpath.UseTallSize = False
        '
        'TestWinNotifySound
        '
        Me.TestWinNotifySound.AutoSize = False
        Me.TestWinNotifySound.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TestWinNotifySound.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.TestWinNotifySound.Depth = 0
        Me.TestWinNotifySound.HighEmphasis = True
        Me.TestWinNotifySound.Icon = Nothing
        Me.TestWinNotifySound.Location = New System.Drawing.Point(277, 56)
        Me.TestWinNotifySound.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TestWinNotifySound.MouseState = MaterialSkin.MouseState.HOVER
        Me.TestWinNotifySound.Name = "TestWinNotifySound"
        Me.TestWinNotifySound.NoAccentTextColor = System.Drawing.Color.Empty
        Me.TestWinNotifySound.Size = New System.Drawing.Size(75, 36)
        Me.TestWinNotifySound.TabIndex = 47
        Me.TestWinNotifySound.Text = "Test"
        Me.TestWinNotifySound.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.TestWinNotifySound.UseAccentColor = True
        Me.TestWinNotifySound.UseVisualStyleBackColor = True
        '
        'RadioButtonWINSOUND
        '
        Me.RadioButtonWINSOUND.AutoSize = True
        Me.RadioButtonWINSOUND.Depth = 0
        Me.RadioButtonWINSOUND.Location = New System.Drawing.Point(14, 55)
        Me.RadioButtonWINSOUND.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonWINSOUND.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioButtonWINSOUND.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioButtonWINSOUND.Name = "RadioButtonWINSOUND"
        Me.RadioButtonWINSOUND.Ripple = True
        Me.RadioButtonWINSOUND.Size = New System.Drawing.Size(250, 37)
        Me.RadioButtonWINSOUND.TabIndex = 45
        Me.RadioButtonWINSOUND.TabStop = True
        Me.RadioButtonWINSOUND.Text = "Windows notification (default)"
        Me.RadioButtonWINSOUND.UseMnemonic = False
        Me.RadioButtonWINSOUND.UseVisualStyleBackColor = False
        '
        'RadioButtonUSERSOUND
        '
        Me.RadioButtonUSERSOUND.AutoSize = True
        Me.RadioButtonUSERSOUND.Depth = 0
        Me.RadioButtonUSERSOUND.Location = New System.Drawing.Point(14, 100)
        Me.RadioButtonUSERSOUND.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonUSERSOUND.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioButtonUSERSOUND.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioButtonUSERSOUND.Name = "RadioButtonUSERSOUND"
        Me.RadioButtonUSERSOUND.Ripple = True
        Me.RadioButtonUSERSOUND.Size = New System.Drawing.Size(116, 37)
        Me.RadioButtonUSERSOUND.TabIndex = 46
        Me.RadioButtonUSERSOUND.TabStop = True
        Me.RadioButtonUSERSOUND.Text = "User choice"
        Me.RadioButtonUSERSOUND.UseVisualStyleBackColor = True
        '
        'RadioButtonNOSOUND
        '
        Me.RadioButtonNOSOUND.AutoSize = True
        Me.RadioButtonNOSOUND.Depth = 0
        Me.RadioButtonNOSOUND.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonNOSOUND.ImageKey = "icons8-mute-100.png"
        Me.RadioButtonNOSOUND.ImageList = Me.IconsList
        Me.RadioButtonNOSOUND.Location = New System.Drawing.Point(14, 10)
        Me.RadioButtonNOSOUND.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonNOSOUND.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.RadioButtonNOSOUND.MouseState = MaterialSkin.MouseState.HOVER
        Me.RadioButtonNOSOUND.Name = "RadioButtonNOSOUND"
        Me.RadioButtonNOSOUND.Ripple = True
        Me.RadioButtonNOSOUND.Size = New System.Drawing.Size(140, 37)
        Me.RadioButtonNOSOUND.TabIndex = 44
        Me.RadioButtonNOSOUND.TabStop = True
        Me.RadioButtonNOSOUND.Text = "No save sound"
        Me.RadioButtonNOSOUND.UseMnemonic = False
        Me.RadioButtonNOSOUND.UseVisualStyleBackColor = False
        '
        'IconsList
        '
        Me.IconsList.ImageStream = CType(resources.GetObject("IconsList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconsList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconsList.Images.SetKeyName(0, "settings-icon-14959.png")
        Me.IconsList.Images.SetKeyName(1, "restore-icon-12270.png")
        Me.IconsList.Images.SetKeyName(2, "icons8-grid-view-100.png")
        Me.IconsList.Images.SetKeyName(3, "icons8-home-page-100.png")
        Me.IconsList.Images.SetKeyName(4, "icons8-mute-100.png")
        Me.IconsList.Images.SetKeyName(5, "icons8-notification-100.png")
        Me.IconsList.Images.SetKeyName(6, "icons8-notification-100-2.png")
        Me.IconsList.Images.SetKeyName(7, "icons8-services-100.png")
        Me.IconsList.Images.SetKeyName(8, "icons8-settings-100.png")
        Me.IconsList.Images.SetKeyName(9, "icons8-sound-speaker-100.png")
        Me.IconsList.Images.SetKeyName(10, "icons8-support-100.png")
        Me.IconsList.Images.SetKeyName(11, "icons8-time-machine-100-2.png")
        Me.IconsList.Images.SetKeyName(12, "icons8-volume-level-100.png")
        Me.IconsList.Images.SetKeyName(13, "icons8-user-manual-96.png")
        Me.IconsList.Images.SetKeyName(14, "tbICON.png")
        '
        'MaterialCard1
        '
        Me.MaterialCard1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MaterialCard1.Controls.Add(Me.TextMySavePath)
        Me.MaterialCard1.Controls.Add(Me.Label1)
        Me.MaterialCard1.Controls.Add(Me.ButtonBrowseSaveDestination)
        Me.MaterialCard1.Controls.Add(Me.UserFolderLOCK)
        Me.MaterialCard1.Depth = 0
        Me.MaterialCard1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialCard1.Location = New System.Drawing.Point(81, 45)
        Me.MaterialCard1.Margin = New System.Windows.Forms.Padding(14)
        Me.MaterialCard1.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialCard1.Name = "MaterialCard1"
        Me.MaterialCard1.Padding = New System.Windows.Forms.Padding(14)
        Me.MaterialCard1.Size = New System.Drawing.Size(723, 125)
        Me.MaterialCard1.TabIndex = 43
        '
        'TextMySavePath
        '
        Me.TextMySavePath.AnimateReadOnly = False
        Me.TextMySavePath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextMySavePath.Depth = 0
        Me.TextMySavePath.Font = New System.Drawing.Font("Roboto", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.TextMySavePath.Hint = "Select a backups folder..."
        Me.TextMySavePath.LeadingIcon = Nothing
        Me.TextMySavePath.Location = New System.Drawing.Point(142, 19)
        Me.TextMySavePath.MaxLength = 250
        Me.TextMySavePath.MouseState = MaterialSkin.MouseState.OUT
        Me.TextMySavePath.Multiline = False
        Me.TextMySavePath.Name = "TextMySavePath"
        Me.TextMySavePath.Size = New System.Drawing.Size(545, 50)
        Me.TextMySavePath.TabIndex = 42
        Me.TextMySavePath.Text = ""
        Me.TextMySavePath.TrailingIcon = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Microsoft YaHei UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label1.Location = New System.Drawing.Point(209, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 17)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "* default path set"
        Me.Label1.Visible = False
        '
        'ButtonBrowseSaveDestination
        '
        Me.ButtonBrowseSaveDestination.AutoSize = False
        Me.ButtonBrowseSaveDestination.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonBrowseSaveDestination.BackgroundImage = CType(resources.GetObject("ButtonBrowseSaveDestination.BackgroundImage"), System.Drawing.Image)
        Me.ButtonBrowseSaveDestination.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonBrowseSaveDestination.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonBrowseSaveDestination.Depth = 0
        Me.ButtonBrowseSaveDestination.HighEmphasis = True
        Me.ButtonBrowseSaveDestination.Icon = Nothing
        Me.ButtonBrowseSaveDestination.Image = CType(resources.GetObject("ButtonBrowseSaveDestination.Image"), System.Drawing.Image)
        Me.ButtonBrowseSaveDestination.Location = New System.Drawing.Point(18, 19)
        Me.ButtonBrowseSaveDestination.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ButtonBrowseSaveDestination.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonBrowseSaveDestination.Name = "ButtonBrowseSaveDestination"
        Me.ButtonBrowseSaveDestination.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonBrowseSaveDestination.Size = New System.Drawing.Size(109, 50)
        Me.ButtonBrowseSaveDestination.TabIndex = 38
        Me.ButtonBrowseSaveDestination.Text = "Browse"
        Me.ButtonBrowseSaveDestination.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonBrowseSaveDestination.UseAccentColor = True
        Me.ButtonBrowseSaveDestination.UseCompatibleTextRendering = True
        Me.ButtonBrowseSaveDestination.UseVisualStyleBackColor = True
        '
        'UserFolderLOCK
        '
        Me.UserFolderLOCK.AutoSize = True
        Me.UserFolderLOCK.Depth = 0
        Me.UserFolderLOCK.Location = New System.Drawing.Point(354, 74)
        Me.UserFolderLOCK.Margin = New System.Windows.Forms.Padding(0)
        Me.UserFolderLOCK.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.UserFolderLOCK.MouseState = MaterialSkin.MouseState.HOVER
        Me.UserFolderLOCK.Name = "UserFolderLOCK"
        Me.UserFolderLOCK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserFolderLOCK.Ripple = True
        Me.UserFolderLOCK.Size = New System.Drawing.Size(328, 37)
        Me.UserFolderLOCK.TabIndex = 40
        Me.UserFolderLOCK.Text = "Disable changes to my backups folder"
        Me.UserFolderLOCK.UseVisualStyleBackColor = True
        '
        'Infopage
        '
        Me.Infopage.Controls.Add(Me.HelpText)
        Me.Infopage.Controls.Add(Me.ButtonChangeLog)
        Me.Infopage.Controls.Add(Me.ButtonAbout)
        Me.Infopage.Controls.Add(Me.ButtonSettingsOptions)
        Me.Infopage.Controls.Add(Me.ButtonAutoSaveNotes)
        Me.Infopage.Controls.Add(Me.ButtonGuide)
        Me.Infopage.Controls.Add(Me.MaterialLabel6)
        Me.Infopage.ImageKey = "icons8-user-manual-96.png"
        Me.Infopage.Location = New System.Drawing.Point(4, 39)
        Me.Infopage.Name = "Infopage"
        Me.Infopage.Size = New System.Drawing.Size(1170, 621)
        Me.Infopage.TabIndex = 3
        Me.Infopage.Text = "Notes"
        Me.Infopage.UseVisualStyleBackColor = True
        '
        'HelpText
        '
        Me.HelpText.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.HelpText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HelpText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpText.ForeColor = System.Drawing.Color.White
        Me.HelpText.Location = New System.Drawing.Point(294, 50)
        Me.HelpText.Name = "HelpText"
        Me.HelpText.ReadOnly = True
        Me.HelpText.Size = New System.Drawing.Size(756, 519)
        Me.HelpText.TabIndex = 3
        Me.HelpText.Text = "Please choose a topic..."
        Me.HelpText.ZoomFactor = 1.25!
        '
        'ButtonChangeLog
        '
        Me.ButtonChangeLog.AutoSize = False
        Me.ButtonChangeLog.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonChangeLog.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonChangeLog.Depth = 0
        Me.ButtonChangeLog.HighEmphasis = True
        Me.ButtonChangeLog.Icon = Nothing
        Me.ButtonChangeLog.Location = New System.Drawing.Point(84, 260)
        Me.ButtonChangeLog.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonChangeLog.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonChangeLog.Name = "ButtonChangeLog"
        Me.ButtonChangeLog.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonChangeLog.Size = New System.Drawing.Size(180, 36)
        Me.ButtonChangeLog.TabIndex = 2
        Me.ButtonChangeLog.Text = "Change log"
        Me.ButtonChangeLog.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonChangeLog.UseAccentColor = True
        Me.ButtonChangeLog.UseVisualStyleBackColor = True
        '
        'ButtonAbout
        '
        Me.ButtonAbout.AutoSize = False
        Me.ButtonAbout.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonAbout.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonAbout.Depth = 0
        Me.ButtonAbout.HighEmphasis = True
        Me.ButtonAbout.Icon = Nothing
        Me.ButtonAbout.Location = New System.Drawing.Point(84, 330)
        Me.ButtonAbout.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonAbout.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonAbout.Name = "ButtonAbout"
        Me.ButtonAbout.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonAbout.Size = New System.Drawing.Size(180, 36)
        Me.ButtonAbout.TabIndex = 2
        Me.ButtonAbout.Text = "About"
        Me.ButtonAbout.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonAbout.UseAccentColor = True
        Me.ButtonAbout.UseVisualStyleBackColor = True
        '
        'ButtonSettingsOptions
        '
        Me.ButtonSettingsOptions.AutoSize = False
        Me.ButtonSettingsOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonSettingsOptions.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonSettingsOptions.Depth = 0
        Me.ButtonSettingsOptions.HighEmphasis = True
        Me.ButtonSettingsOptions.Icon = Nothing
        Me.ButtonSettingsOptions.Location = New System.Drawing.Point(84, 190)
        Me.ButtonSettingsOptions.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonSettingsOptions.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonSettingsOptions.Name = "ButtonSettingsOptions"
        Me.ButtonSettingsOptions.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonSettingsOptions.Size = New System.Drawing.Size(180, 36)
        Me.ButtonSettingsOptions.TabIndex = 2
        Me.ButtonSettingsOptions.Text = "Settings options"
        Me.ButtonSettingsOptions.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonSettingsOptions.UseAccentColor = True
        Me.ButtonSettingsOptions.UseVisualStyleBackColor = True
        '
        'ButtonAutoSaveNotes
        '
        Me.ButtonAutoSaveNotes.AutoSize = False
        Me.ButtonAutoSaveNotes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonAutoSaveNotes.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonAutoSaveNotes.Depth = 0
        Me.ButtonAutoSaveNotes.HighEmphasis = True
        Me.ButtonAutoSaveNotes.Icon = Nothing
        Me.ButtonAutoSaveNotes.Location = New System.Drawing.Point(84, 120)
        Me.ButtonAutoSaveNotes.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonAutoSaveNotes.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonAutoSaveNotes.Name = "ButtonAutoSaveNotes"
        Me.ButtonAutoSaveNotes.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonAutoSaveNotes.Size = New System.Drawing.Size(180, 36)
        Me.ButtonAutoSaveNotes.TabIndex = 2
        Me.ButtonAutoSaveNotes.Text = "Auto save notes"
        Me.ButtonAutoSaveNotes.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonAutoSaveNotes.UseAccentColor = True
        Me.ButtonAutoSaveNotes.UseVisualStyleBackColor = True
        '
        'ButtonGuide
        '
        Me.ButtonGuide.AutoSize = False
        Me.ButtonGuide.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonGuide.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.ButtonGuide.Depth = 0
        Me.ButtonGuide.HighEmphasis = True
        Me.ButtonGuide.Icon = Nothing
        Me.ButtonGuide.Location = New System.Drawing.Point(84, 50)
        Me.ButtonGuide.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.ButtonGuide.MouseState = MaterialSkin.MouseState.HOVER
        Me.ButtonGuide.Name = "ButtonGuide"
        Me.ButtonGuide.NoAccentTextColor = System.Drawing.Color.Empty
        Me.ButtonGuide.Size = New System.Drawing.Size(180, 36)
        Me.ButtonGuide.TabIndex = 2
        Me.ButtonGuide.Text = "User guide"
        Me.ButtonGuide.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.ButtonGuide.UseAccentColor = True
        Me.ButtonGuide.UseVisualStyleBackColor = True
        '
        'MaterialLabel6
        '
        Me.MaterialLabel6.AutoSize = True
        Me.MaterialLabel6.Depth = 0
        Me.MaterialLabel6.Font = New System.Drawing.Font("Roboto", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MaterialLabel6.Location = New System.Drawing.Point(291, 582)
        Me.MaterialLabel6.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialLabel6.Name = "MaterialLabel6"
        Me.MaterialLabel6.Size = New System.Drawing.Size(290, 19)
        Me.MaterialLabel6.TabIndex = 1
        Me.MaterialLabel6.Text = "Use Ctrl && mouse scroll to zoom in / out"
        '
        'TimerWobble
        '
        Me.TimerWobble.Interval = 2000
        '
        'Timerpinch
        '
        Me.Timerpinch.Interval = 70
        '
        'TimerTickval
        '
        Me.TimerTickval.Interval = 1000
        '
        'TimerClose
        '
        Me.TimerClose.Interval = 400
        '
        'Splash
        '
        Me.Splash.Interval = 1000
        '
        'Gamehelper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(1200, 690)
        Me.Controls.Add(Me.TABBER)
        Me.DrawerAutoShow = True
        Me.DrawerBackgroundWithAccent = True
        Me.DrawerIndicatorWidth = 3
        Me.DrawerShowIconsWhenHidden = True
        Me.DrawerTabControl = Me.TABBER
        Me.DrawerWidth = 140
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "Gamehelper"
        Me.Padding = New System.Windows.Forms.Padding(0, 24, 2, 2)
        Me.Sizable = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thief Buddy"
        Me.TABBER.ResumeLayout(False)
        Me.Homepage.ResumeLayout(False)
        Me.Homepage.PerformLayout()
        Me.MaterialCard2.ResumeLayout(False)
        CType(Me.PicLOGO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MaterialCard8.ResumeLayout(False)
        Me.MaterialCard8.PerformLayout()
        CType(Me.PicLOGOmaxi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Restorerpage.ResumeLayout(False)
        Me.Restorerpage.PerformLayout()
        CType(Me.ThumbsBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Settingspage.ResumeLayout(False)
        Me.MaterialCard7.ResumeLayout(False)
        Me.MaterialCard7.PerformLayout()
        Me.MaterialCard6.ResumeLayout(False)
        Me.MaterialCard6.PerformLayout()
        Me.MaterialCard5.ResumeLayout(False)
        Me.MaterialCard5.PerformLayout()
        Me.MaterialCard4.ResumeLayout(False)
        Me.MaterialCard4.PerformLayout()
        Me.MaterialCard3.ResumeLayout(False)
        Me.MaterialCard3.PerformLayout()
        Me.MaterialCard1.ResumeLayout(False)
        Me.MaterialCard1.PerformLayout()
        Me.Infopage.ResumeLayout(False)
        Me.Infopage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
