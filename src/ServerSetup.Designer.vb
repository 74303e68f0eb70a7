Partial Class ServerSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonMinimize = New System.Windows.Forms.PictureBox()
        Me.ButtonClose = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBoxLoadFiles = New System.Windows.Forms.GroupBox()
        Me.LabelSphereIni = New System.Windows.Forms.Label()
        Me.TextBoxSphereIni = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseIni = New System.Windows.Forms.Button()
        Me.LabelSphereTables = New System.Windows.Forms.Label()
        Me.TextBoxTables = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseTables = New System.Windows.Forms.Button()
        Me.LabelServTriggers = New System.Windows.Forms.Label()
        Me.TextBoxServTriggers = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseServTriggers = New System.Windows.Forms.Button()
        Me.LabelAccounts = New System.Windows.Forms.Label()
        Me.TextBoxAccounts = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseAccounts = New System.Windows.Forms.Button()
        Me.LabelSphereService = New System.Windows.Forms.Label()
        Me.TextBoxSphereService = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseSphereService = New System.Windows.Forms.Button()
        Me.ButtonContinue = New System.Windows.Forms.Button()
        Me.CBEditSphereIni = New System.Windows.Forms.CheckBox()
        Me.CBEditSphereTables = New System.Windows.Forms.CheckBox()
        Me.CBEditSphereServTriggers = New System.Windows.Forms.CheckBox()
        Me.CBEditSphereAcct = New System.Windows.Forms.CheckBox()
        Me.LabelRecommendation = New System.Windows.Forms.Label()
        Me.ButtonEmergency = New System.Windows.Forms.Button()
        Me.TextBoxEmergency = New System.Windows.Forms.TextBox()
        Me.ButtonAdvancedSettings = New System.Windows.Forms.Button()
        Me.ButtonResetSettings = New System.Windows.Forms.Button()
        Me.ButtonGenerateAll = New System.Windows.Forms.Button()
        Me.GroupBoxSphere = New System.Windows.Forms.GroupBox()
        Me.LabelServName = New System.Windows.Forms.Label()
        Me.TextBoxServName = New System.Windows.Forms.TextBox()
        Me.LabelServIP = New System.Windows.Forms.Label()
        Me.TextBoxServIP = New System.Windows.Forms.TextBox()
        Me.LabelServPort = New System.Windows.Forms.Label()
        Me.NumericUpDownServPort = New System.Windows.Forms.NumericUpDown()
        Me.LabelExtIP = New System.Windows.Forms.Label()
        Me.TextBoxExtIP = New System.Windows.Forms.TextBox()
        Me.LabelAdminMail = New System.Windows.Forms.Label()
        Me.TextBoxAdminMail = New System.Windows.Forms.TextBox()
        Me.LabelWebsite = New System.Windows.Forms.Label()
        Me.TextBoxWebsite = New System.Windows.Forms.TextBox()
        Me.LabelUODirectory = New System.Windows.Forms.Label()
        Me.TextBoxUODirectory = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseUO = New System.Windows.Forms.Button()
        Me.GroupBoxAdminAcc = New System.Windows.Forms.GroupBox()
        Me.LabelUsername = New System.Windows.Forms.Label()
        Me.TextBoxUsername = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.LabelPrivLevel = New System.Windows.Forms.Label()
        Me.DomainUpDownPrivLevel = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxIniSettings = New System.Windows.Forms.GroupBox()
        Me.LabelUOExpansion = New System.Windows.Forms.Label()
        Me.DomainUpDownUOExpansion = New System.Windows.Forms.DomainUpDown()
        Me.GroupBoxServAccs = New System.Windows.Forms.GroupBox()
        Me.RadioButtonClosed = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFree = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGuestAuto = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGuestTrial = New System.Windows.Forms.RadioButton()
        Me.RadioButtonUnspecified = New System.Windows.Forms.RadioButton()
        Me.GroupBoxFeatures = New System.Windows.Forms.GroupBox()
        Me.CheckBoxFeatureT2A = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureLBR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureAOS = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureSE = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureML = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureKR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureSA = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFeatureExtra = New System.Windows.Forms.CheckBox()
        Me.GroupBoxCombatEnable = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCombatDefault = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCombatCustomize = New System.Windows.Forms.RadioButton()
        Me.GroupBoxCombatFlags = New System.Windows.Forms.GroupBox()
        Me.CheckBoxCombatNotRotatePlayer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFacedCombat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPrehit = New System.Windows.Forms.CheckBox()
        Me.CheckBoxResistances = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSpecialDamage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDClickSelfUnmounts = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHitFromShip = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOSIDamage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxArcheryCanMove = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStayInRange = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStackArmor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTargetedHit = New System.Windows.Forms.CheckBox()
        Me.GroupBoxIniSettings2 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxMagicEnable = New System.Windows.Forms.GroupBox()
        Me.RadioButtonMagicDefault = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMagicCustomize = New System.Windows.Forms.RadioButton()
        Me.GroupBoxMagicFlags = New System.Windows.Forms.GroupBox()
        Me.CheckBoxMagicNotRotatePlayer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPrecast = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIgnoreAR = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCanHarmSelf = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStackStats = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFreezeOnCast = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSummonWalkCheck = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNoFieldsOverWalls = New System.Windows.Forms.CheckBox()
        Me.GroupBoxAIEnable = New System.Windows.Forms.GroupBox()
        Me.RadioButtonAIDefault = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAICustomize = New System.Windows.Forms.RadioButton()
        Me.GroupBoxAISettings = New System.Windows.Forms.GroupBox()
        Me.CheckBoxPathfinding = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFoodSearch = New System.Windows.Forms.CheckBox()
        Me.CheckBoxExtra = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlwaysInt = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIntFoodSearch = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLookForCombatFriends = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVendorTime = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLooting = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoveObstacles = New System.Windows.Forms.CheckBox()
        Me.GroupBoxEFEnable = New System.Windows.Forms.GroupBox()
        Me.RadioButtonEFDefault = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEFCustomize = New System.Windows.Forms.RadioButton()
        Me.GroupBoxEF = New System.Windows.Forms.GroupBox()
        Me.CheckBoxDiagonalWalkCheck = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNewTriggers = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIntrinsicLocals = New System.Windows.Forms.CheckBox()
        Me.CheckBoxItemStrictComparison = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNewPositionChecks = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWalkCheck = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTelnetPacketFilter = New System.Windows.Forms.CheckBox()
        Me.CheckBoxScriptProfiler = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSizeOptimise = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimizeTriggers = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDamageTools = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPetSlots = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPingServer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNPCActTriggers = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCanseeClosedConts = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEFSpecific = New System.Windows.Forms.CheckBox()
        Me.GroupBoxIniSettings3 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxOptionEnable = New System.Windows.Forms.GroupBox()
        Me.RadioButtonOFDefault = New System.Windows.Forms.RadioButton()
        Me.RadioButtonOFCustomize = New System.Windows.Forms.RadioButton()
        Me.GroupBoxOptionFlags = New System.Windows.Forms.GroupBox()
        Me.CheckBoxCommandSysMsgs = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOSIMultiSight = New System.Windows.Forms.CheckBox()
        Me.CheckBoxItemsAutoname = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFileCommands = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNoItemNaming = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNoHouseMuteSpeech = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFloodProtection = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBuffs = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNoPrefix = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDyeType = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDrinkIsFood = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDClickNoTurn = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOFSpecific = New System.Windows.Forms.CheckBox()
        Me.GroupBoxAgreement = New System.Windows.Forms.GroupBox()
        Me.TextBoxAgreement = New System.Windows.Forms.TextBox()
        Me.RadioButtonAgree = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDisagree = New System.Windows.Forms.RadioButton()
        Me.ButtonFinish = New System.Windows.Forms.Button()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ButtonMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownServPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBoxLoadFiles.SuspendLayout()
        Me.GroupBoxSphere.SuspendLayout()
        Me.GroupBoxAdminAcc.SuspendLayout()
        Me.GroupBoxIniSettings.SuspendLayout()
        Me.GroupBoxServAccs.SuspendLayout()
        Me.GroupBoxFeatures.SuspendLayout()
        Me.GroupBoxCombatEnable.SuspendLayout()
        Me.GroupBoxCombatFlags.SuspendLayout()
        Me.GroupBoxIniSettings2.SuspendLayout()
        Me.GroupBoxMagicEnable.SuspendLayout()
        Me.GroupBoxMagicFlags.SuspendLayout()
        Me.GroupBoxAIEnable.SuspendLayout()
        Me.GroupBoxAISettings.SuspendLayout()
        Me.GroupBoxEFEnable.SuspendLayout()
        Me.GroupBoxEF.SuspendLayout()
        Me.GroupBoxIniSettings3.SuspendLayout()
        Me.GroupBoxOptionEnable.SuspendLayout()
        Me.GroupBoxOptionFlags.SuspendLayout()
        Me.GroupBoxAgreement.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonMinimize
        '
        Me.ButtonMinimize.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMinimize.Location = New System.Drawing.Point(646, 6)
        Me.ButtonMinimize.Name = "ButtonMinimize"
        Me.ButtonMinimize.Size = New System.Drawing.Size(17, 16)
        Me.ButtonMinimize.TabIndex = 0
        Me.ButtonMinimize.TabStop = False
        Me.ToolTipInfo.SetToolTip(Me.ButtonMinimize, "Minimize")
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClose.Location = New System.Drawing.Point(671, 6)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(17, 16)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.TabStop = False
        Me.ToolTipInfo.SetToolTip(Me.ButtonClose, "Close")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(10, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(680, 544)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBoxLoadFiles)
        Me.TabPage1.Controls.Add(Me.CBEditSphereIni)
        Me.TabPage1.Controls.Add(Me.CBEditSphereTables)
        Me.TabPage1.Controls.Add(Me.CBEditSphereServTriggers)
        Me.TabPage1.Controls.Add(Me.CBEditSphereAcct)
        Me.TabPage1.Controls.Add(Me.LabelRecommendation)
        Me.TabPage1.Controls.Add(Me.ButtonEmergency)
        Me.TabPage1.Controls.Add(Me.TextBoxEmergency)
        Me.TabPage1.Controls.Add(Me.ButtonAdvancedSettings)
        Me.TabPage1.Controls.Add(Me.ButtonResetSettings)
        Me.TabPage1.Controls.Add(Me.ButtonGenerateAll)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(672, 518)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Files"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxSphere)
        Me.TabPage2.Controls.Add(Me.GroupBoxAdminAcc)
        Me.TabPage2.Controls.Add(Me.GroupBoxIniSettings)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(672, 518)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Server"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBoxIniSettings2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(672, 518)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ini Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBoxIniSettings3)
        Me.TabPage4.Controls.Add(Me.GroupBoxAgreement)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(672, 518)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Option Flags"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBoxLoadFiles
        '
        Me.GroupBoxLoadFiles.Controls.Add(Me.LabelSphereIni)
        Me.GroupBoxLoadFiles.Controls.Add(Me.TextBoxSphereIni)
        Me.GroupBoxLoadFiles.Controls.Add(Me.ButtonBrowseIni)
        Me.GroupBoxLoadFiles.Controls.Add(Me.LabelSphereTables)
        Me.GroupBoxLoadFiles.Controls.Add(Me.TextBoxTables)
        Me.GroupBoxLoadFiles.Controls.Add(Me.ButtonBrowseTables)
        Me.GroupBoxLoadFiles.Controls.Add(Me.LabelServTriggers)
        Me.GroupBoxLoadFiles.Controls.Add(Me.TextBoxServTriggers)
        Me.GroupBoxLoadFiles.Controls.Add(Me.ButtonBrowseServTriggers)
        Me.GroupBoxLoadFiles.Controls.Add(Me.LabelAccounts)
        Me.GroupBoxLoadFiles.Controls.Add(Me.TextBoxAccounts)
        Me.GroupBoxLoadFiles.Controls.Add(Me.ButtonBrowseAccounts)
        Me.GroupBoxLoadFiles.Controls.Add(Me.LabelSphereService)
        Me.GroupBoxLoadFiles.Controls.Add(Me.TextBoxSphereService)
        Me.GroupBoxLoadFiles.Controls.Add(Me.ButtonBrowseSphereService)
        Me.GroupBoxLoadFiles.Controls.Add(Me.ButtonContinue)
        Me.GroupBoxLoadFiles.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxLoadFiles.Name = "GroupBoxLoadFiles"
        Me.GroupBoxLoadFiles.Size = New System.Drawing.Size(660, 210)
        Me.GroupBoxLoadFiles.TabIndex = 0
        Me.GroupBoxLoadFiles.Text = "Load Files"
        '
        'LabelSphereIni
        '
        Me.LabelSphereIni.AutoSize = True
        Me.LabelSphereIni.Location = New System.Drawing.Point(10, 27)
        Me.LabelSphereIni.Name = "LabelSphereIni"
        Me.LabelSphereIni.Size = New System.Drawing.Size(140, 13)
        Me.LabelSphereIni.TabIndex = 0
        Me.LabelSphereIni.Text = "Sphere.ini:"
        '
        'TextBoxSphereIni
        '
        Me.TextBoxSphereIni.Location = New System.Drawing.Point(160, 24)
        Me.TextBoxSphereIni.Name = "TextBoxSphereIni"
        Me.TextBoxSphereIni.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxSphereIni.TabIndex = 1
        '
        'ButtonBrowseIni
        '
        Me.ButtonBrowseIni.Location = New System.Drawing.Point(570, 23)
        Me.ButtonBrowseIni.Name = "ButtonBrowseIni"
        Me.ButtonBrowseIni.Size = New System.Drawing.Size(80, 23)
        Me.ButtonBrowseIni.TabIndex = 2
        Me.ButtonBrowseIni.Text = "Browse..."
        Me.ButtonBrowseIni.UseVisualStyleBackColor = True
        '
        'LabelSphereTables
        '
        Me.LabelSphereTables.AutoSize = True
        Me.LabelSphereTables.Location = New System.Drawing.Point(10, 59)
        Me.LabelSphereTables.Name = "LabelSphereTables"
        Me.LabelSphereTables.Size = New System.Drawing.Size(140, 13)
        Me.LabelSphereTables.TabIndex = 3
        Me.LabelSphereTables.Text = "spheretables.scp:"
        '
        'TextBoxTables
        '
        Me.TextBoxTables.Location = New System.Drawing.Point(160, 56)
        Me.TextBoxTables.Name = "TextBoxTables"
        Me.TextBoxTables.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxTables.TabIndex = 4
        '
        'ButtonBrowseTables
        '
        Me.ButtonBrowseTables.Location = New System.Drawing.Point(570, 55)
        Me.ButtonBrowseTables.Name = "ButtonBrowseTables"
        Me.ButtonBrowseTables.Size = New System.Drawing.Size(80, 23)
        Me.ButtonBrowseTables.TabIndex = 5
        Me.ButtonBrowseTables.Text = "Browse..."
        Me.ButtonBrowseTables.UseVisualStyleBackColor = True
        '
        'LabelServTriggers
        '
        Me.LabelServTriggers.AutoSize = True
        Me.LabelServTriggers.Location = New System.Drawing.Point(10, 91)
        Me.LabelServTriggers.Name = "LabelServTriggers"
        Me.LabelServTriggers.Size = New System.Drawing.Size(140, 13)
        Me.LabelServTriggers.TabIndex = 6
        Me.LabelServTriggers.Text = "sphere_serv_triggers.scp:"
        '
        'TextBoxServTriggers
        '
        Me.TextBoxServTriggers.Location = New System.Drawing.Point(160, 88)
        Me.TextBoxServTriggers.Name = "TextBoxServTriggers"
        Me.TextBoxServTriggers.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxServTriggers.TabIndex = 7
        '
        'ButtonBrowseServTriggers
        '
        Me.ButtonBrowseServTriggers.Location = New System.Drawing.Point(570, 87)
        Me.ButtonBrowseServTriggers.Name = "ButtonBrowseServTriggers"
        Me.ButtonBrowseServTriggers.Size = New System.Drawing.Size(80, 23)
        Me.ButtonBrowseServTriggers.TabIndex = 8
        Me.ButtonBrowseServTriggers.Text = "Browse..."
        Me.ButtonBrowseServTriggers.UseVisualStyleBackColor = True
        '
        'LabelAccounts
        '
        Me.LabelAccounts.AutoSize = True
        Me.LabelAccounts.Location = New System.Drawing.Point(10, 123)
        Me.LabelAccounts.Name = "LabelAccounts"
        Me.LabelAccounts.Size = New System.Drawing.Size(140, 13)
        Me.LabelAccounts.TabIndex = 9
        Me.LabelAccounts.Text = "sphereacct.scp:"
        '
        'TextBoxAccounts
        '
        Me.TextBoxAccounts.Location = New System.Drawing.Point(160, 120)
        Me.TextBoxAccounts.Name = "TextBoxAccounts"
        Me.TextBoxAccounts.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxAccounts.TabIndex = 10
        '
        'ButtonBrowseAccounts
        '
        Me.ButtonBrowseAccounts.Location = New System.Drawing.Point(570, 119)
        Me.ButtonBrowseAccounts.Name = "ButtonBrowseAccounts"
        Me.ButtonBrowseAccounts.Size = New System.Drawing.Size(80, 23)
        Me.ButtonBrowseAccounts.TabIndex = 11
        Me.ButtonBrowseAccounts.Text = "Browse..."
        Me.ButtonBrowseAccounts.UseVisualStyleBackColor = True
        '
        'LabelSphereService
        '
        Me.LabelSphereService.AutoSize = True
        Me.LabelSphereService.Location = New System.Drawing.Point(10, 155)
        Me.LabelSphereService.Name = "LabelSphereService"
        Me.LabelSphereService.Size = New System.Drawing.Size(140, 13)
        Me.LabelSphereService.TabIndex = 12
        Me.LabelSphereService.Text = "SphereService.exe:"
        '
        'TextBoxSphereService
        '
        Me.TextBoxSphereService.Location = New System.Drawing.Point(160, 152)
        Me.TextBoxSphereService.Name = "TextBoxSphereService"
        Me.TextBoxSphereService.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxSphereService.TabIndex = 13
        '
        'ButtonBrowseSphereService
        '
        Me.ButtonBrowseSphereService.Location = New System.Drawing.Point(570, 151)
        Me.ButtonBrowseSphereService.Name = "ButtonBrowseSphereService"
        Me.ButtonBrowseSphereService.Size = New System.Drawing.Size(80, 23)
        Me.ButtonBrowseSphereService.TabIndex = 14
        Me.ButtonBrowseSphereService.Text = "Browse..."
        Me.ButtonBrowseSphereService.UseVisualStyleBackColor = True
        '
        'ButtonContinue
        '
        Me.ButtonContinue.Location = New System.Drawing.Point(570, 180)
        Me.ButtonContinue.Name = "ButtonContinue"
        Me.ButtonContinue.Size = New System.Drawing.Size(80, 23)
        Me.ButtonContinue.TabIndex = 15
        Me.ButtonContinue.Text = "Continue"
        Me.ButtonContinue.UseVisualStyleBackColor = True
        '
        'CBEditSphereIni
        '
        Me.CBEditSphereIni.Checked = True
        Me.CBEditSphereIni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEditSphereIni.Location = New System.Drawing.Point(12, 224)
        Me.CBEditSphereIni.Name = "CBEditSphereIni"
        Me.CBEditSphereIni.Size = New System.Drawing.Size(120, 17)
        Me.CBEditSphereIni.TabIndex = 1
        Me.CBEditSphereIni.Text = "Edit Sphere.ini"
        Me.CBEditSphereIni.UseVisualStyleBackColor = True
        '
        'CBEditSphereTables
        '
        Me.CBEditSphereTables.Checked = True
        Me.CBEditSphereTables.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEditSphereTables.Location = New System.Drawing.Point(142, 224)
        Me.CBEditSphereTables.Name = "CBEditSphereTables"
        Me.CBEditSphereTables.Size = New System.Drawing.Size(150, 17)
        Me.CBEditSphereTables.TabIndex = 2
        Me.CBEditSphereTables.Text = "Edit spheretables.scp"
        Me.CBEditSphereTables.UseVisualStyleBackColor = True
        '
        'CBEditSphereServTriggers
        '
        Me.CBEditSphereServTriggers.Checked = True
        Me.CBEditSphereServTriggers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEditSphereServTriggers.Location = New System.Drawing.Point(302, 224)
        Me.CBEditSphereServTriggers.Name = "CBEditSphereServTriggers"
        Me.CBEditSphereServTriggers.Size = New System.Drawing.Size(190, 17)
        Me.CBEditSphereServTriggers.TabIndex = 3
        Me.CBEditSphereServTriggers.Text = "Edit sphere_serv_triggers.scp"
        Me.CBEditSphereServTriggers.UseVisualStyleBackColor = True
        '
        'CBEditSphereAcct
        '
        Me.CBEditSphereAcct.Checked = True
        Me.CBEditSphereAcct.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEditSphereAcct.Location = New System.Drawing.Point(502, 224)
        Me.CBEditSphereAcct.Name = "CBEditSphereAcct"
        Me.CBEditSphereAcct.Size = New System.Drawing.Size(150, 17)
        Me.CBEditSphereAcct.TabIndex = 4
        Me.CBEditSphereAcct.Text = "Edit sphereacct.scp"
        Me.CBEditSphereAcct.UseVisualStyleBackColor = True
        '
        'LabelRecommendation
        '
        Me.LabelRecommendation.AutoSize = True
        Me.LabelRecommendation.Location = New System.Drawing.Point(12, 254)
        Me.LabelRecommendation.Name = "LabelRecommendation"
        Me.LabelRecommendation.Size = New System.Drawing.Size(640, 13)
        Me.LabelRecommendation.TabIndex = 5
        Me.LabelRecommendation.Text = "Pick the five files of your sphere folder and press Continue, then set the other tabs and press Finish."
        '
        'ButtonEmergency
        '
        Me.ButtonEmergency.Location = New System.Drawing.Point(12, 282)
        Me.ButtonEmergency.Name = "ButtonEmergency"
        Me.ButtonEmergency.Size = New System.Drawing.Size(130, 23)
        Me.ButtonEmergency.TabIndex = 6
        Me.ButtonEmergency.Text = "Emergency"
        Me.ButtonEmergency.UseVisualStyleBackColor = True
        '
        'TextBoxEmergency
        '
        Me.TextBoxEmergency.Location = New System.Drawing.Point(150, 282)
        Me.TextBoxEmergency.Multiline = True
        Me.TextBoxEmergency.Name = "TextBoxEmergency"
        Me.TextBoxEmergency.ReadOnly = True
        Me.TextBoxEmergency.Size = New System.Drawing.Size(510, 60)
        Me.TextBoxEmergency.TabIndex = 7
        Me.TextBoxEmergency.Text = "Emergency writes the original Sphere.ini, spheretables.scp and sphere_serv_triggers.scp over the files loaded above."
        '
        'ButtonAdvancedSettings
        '
        Me.ButtonAdvancedSettings.Location = New System.Drawing.Point(12, 354)
        Me.ButtonAdvancedSettings.Name = "ButtonAdvancedSettings"
        Me.ButtonAdvancedSettings.Size = New System.Drawing.Size(130, 23)
        Me.ButtonAdvancedSettings.TabIndex = 8
        Me.ButtonAdvancedSettings.Text = "Advanced Settings"
        Me.ButtonAdvancedSettings.UseVisualStyleBackColor = True
        '
        'ButtonResetSettings
        '
        Me.ButtonResetSettings.Location = New System.Drawing.Point(150, 354)
        Me.ButtonResetSettings.Name = "ButtonResetSettings"
        Me.ButtonResetSettings.Size = New System.Drawing.Size(130, 23)
        Me.ButtonResetSettings.TabIndex = 9
        Me.ButtonResetSettings.Text = "Reset"
        Me.ButtonResetSettings.UseVisualStyleBackColor = True
        '
        'ButtonGenerateAll
        '
        Me.ButtonGenerateAll.Location = New System.Drawing.Point(288, 354)
        Me.ButtonGenerateAll.Name = "ButtonGenerateAll"
        Me.ButtonGenerateAll.Size = New System.Drawing.Size(130, 23)
        Me.ButtonGenerateAll.TabIndex = 10
        Me.ButtonGenerateAll.Text = "Generate All"
        Me.ButtonGenerateAll.UseVisualStyleBackColor = True
        '
        'GroupBoxSphere
        '
        Me.GroupBoxSphere.Controls.Add(Me.LabelServName)
        Me.GroupBoxSphere.Controls.Add(Me.TextBoxServName)
        Me.GroupBoxSphere.Controls.Add(Me.LabelServIP)
        Me.GroupBoxSphere.Controls.Add(Me.TextBoxServIP)
        Me.GroupBoxSphere.Controls.Add(Me.LabelServPort)
        Me.GroupBoxSphere.Controls.Add(Me.NumericUpDownServPort)
        Me.GroupBoxSphere.Controls.Add(Me.LabelExtIP)
        Me.GroupBoxSphere.Controls.Add(Me.TextBoxExtIP)
        Me.GroupBoxSphere.Controls.Add(Me.LabelAdminMail)
        Me.GroupBoxSphere.Controls.Add(Me.TextBoxAdminMail)
        Me.GroupBoxSphere.Controls.Add(Me.LabelWebsite)
        Me.GroupBoxSphere.Controls.Add(Me.TextBoxWebsite)
        Me.GroupBoxSphere.Controls.Add(Me.LabelUODirectory)
        Me.GroupBoxSphere.Controls.Add(Me.TextBoxUODirectory)
        Me.GroupBoxSphere.Controls.Add(Me.ButtonBrowseUO)
        Me.GroupBoxSphere.Enabled = False
        Me.GroupBoxSphere.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxSphere.Name = "GroupBoxSphere"
        Me.GroupBoxSphere.Size = New System.Drawing.Size(400, 250)
        Me.GroupBoxSphere.TabIndex = 0
        Me.GroupBoxSphere.Text = "Sphere Server"
        '
        'LabelServName
        '
        Me.LabelServName.AutoSize = True
        Me.LabelServName.Location = New System.Drawing.Point(10, 27)
        Me.LabelServName.Name = "LabelServName"
        Me.LabelServName.Size = New System.Drawing.Size(90, 13)
        Me.LabelServName.TabIndex = 0
        Me.LabelServName.Text = "Server name:"
        '
        'TextBoxServName
        '
        Me.TextBoxServName.Location = New System.Drawing.Point(110, 24)
        Me.TextBoxServName.Name = "TextBoxServName"
        Me.TextBoxServName.Size = New System.Drawing.Size(280, 20)
        Me.TextBoxServName.TabIndex = 1
        Me.TextBoxServName.Text = "TestShard"
        '
        'LabelServIP
        '
        Me.LabelServIP.AutoSize = True
        Me.LabelServIP.Location = New System.Drawing.Point(10, 58)
        Me.LabelServIP.Name = "LabelServIP"
        Me.LabelServIP.Size = New System.Drawing.Size(90, 13)
        Me.LabelServIP.TabIndex = 2
        Me.LabelServIP.Text = "Server IP:"
        '
        'TextBoxServIP
        '
        Me.TextBoxServIP.Location = New System.Drawing.Point(110, 55)
        Me.TextBoxServIP.Name = "TextBoxServIP"
        Me.TextBoxServIP.Size = New System.Drawing.Size(280, 20)
        Me.TextBoxServIP.TabIndex = 3
        Me.TextBoxServIP.Text = "127.0.0.1"
        '
        'LabelServPort
        '
        Me.LabelServPort.AutoSize = True
        Me.LabelServPort.Location = New System.Drawing.Point(10, 89)
        Me.LabelServPort.Name = "LabelServPort"
        Me.LabelServPort.Size = New System.Drawing.Size(90, 13)
        Me.LabelServPort.TabIndex = 4
        Me.LabelServPort.Text = "Server port:"
        '
        'NumericUpDownServPort
        '
        Me.NumericUpDownServPort.Location = New System.Drawing.Point(110, 86)
        Me.NumericUpDownServPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownServPort.Name = "NumericUpDownServPort"
        Me.NumericUpDownServPort.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownServPort.TabIndex = 5
        Me.NumericUpDownServPort.Value = New Decimal(New Integer() {2593, 0, 0, 0})
        '
        'LabelExtIP
        '
        Me.LabelExtIP.AutoSize = True
        Me.LabelExtIP.Location = New System.Drawing.Point(10, 120)
        Me.LabelExtIP.Name = "LabelExtIP"
        Me.LabelExtIP.Size = New System.Drawing.Size(90, 13)
        Me.LabelExtIP.TabIndex = 6
        Me.LabelExtIP.Text = "External IP:"
        '
        'TextBoxExtIP
        '
        Me.TextBoxExtIP.Location = New System.Drawing.Point(110, 117)
        Me.TextBoxExtIP.Name = "TextBoxExtIP"
        Me.TextBoxExtIP.Size = New System.Drawing.Size(280, 20)
        Me.TextBoxExtIP.TabIndex = 7
        '
        'LabelAdminMail
        '
        Me.LabelAdminMail.AutoSize = True
        Me.LabelAdminMail.Location = New System.Drawing.Point(10, 151)
        Me.LabelAdminMail.Name = "LabelAdminMail"
        Me.LabelAdminMail.Size = New System.Drawing.Size(90, 13)
        Me.LabelAdminMail.TabIndex = 8
        Me.LabelAdminMail.Text = "Admin e-mail:"
        '
        'TextBoxAdminMail
        '
        Me.TextBoxAdminMail.Location = New System.Drawing.Point(110, 148)
        Me.TextBoxAdminMail.Name = "TextBoxAdminMail"
        Me.TextBoxAdminMail.Size = New System.Drawing.Size(280, 20)
        Me.TextBoxAdminMail.TabIndex = 9
        Me.TextBoxAdminMail.Text = "me@myemail.com"
        '
        'LabelWebsite
        '
        Me.LabelWebsite.AutoSize = True
        Me.LabelWebsite.Location = New System.Drawing.Point(10, 182)
        Me.LabelWebsite.Name = "LabelWebsite"
        Me.LabelWebsite.Size = New System.Drawing.Size(90, 13)
        Me.LabelWebsite.TabIndex = 10
        Me.LabelWebsite.Text = "Website:"
        '
        'TextBoxWebsite
        '
        Me.TextBoxWebsite.Location = New System.Drawing.Point(110, 179)
        Me.TextBoxWebsite.Name = "TextBoxWebsite"
        Me.TextBoxWebsite.Size = New System.Drawing.Size(280, 20)
        Me.TextBoxWebsite.TabIndex = 11
        Me.TextBoxWebsite.Text = "www.mysphereshard.com"
        '
        'LabelUODirectory
        '
        Me.LabelUODirectory.AutoSize = True
        Me.LabelUODirectory.Location = New System.Drawing.Point(10, 213)
        Me.LabelUODirectory.Name = "LabelUODirectory"
        Me.LabelUODirectory.Size = New System.Drawing.Size(90, 13)
        Me.LabelUODirectory.TabIndex = 12
        Me.LabelUODirectory.Text = "UO folder:"
        '
        'TextBoxUODirectory
        '
        Me.TextBoxUODirectory.Location = New System.Drawing.Point(110, 210)
        Me.TextBoxUODirectory.Name = "TextBoxUODirectory"
        Me.TextBoxUODirectory.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxUODirectory.TabIndex = 13
        '
        'ButtonBrowseUO
        '
        Me.ButtonBrowseUO.Location = New System.Drawing.Point(315, 209)
        Me.ButtonBrowseUO.Name = "ButtonBrowseUO"
        Me.ButtonBrowseUO.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBrowseUO.TabIndex = 14
        Me.ButtonBrowseUO.Text = "Browse..."
        Me.ButtonBrowseUO.UseVisualStyleBackColor = True
        '
        'GroupBoxAdminAcc
        '
        Me.GroupBoxAdminAcc.Controls.Add(Me.LabelUsername)
        Me.GroupBoxAdminAcc.Controls.Add(Me.TextBoxUsername)
        Me.GroupBoxAdminAcc.Controls.Add(Me.LabelPassword)
        Me.GroupBoxAdminAcc.Controls.Add(Me.TextBoxPassword)
        Me.GroupBoxAdminAcc.Controls.Add(Me.LabelPrivLevel)
        Me.GroupBoxAdminAcc.Controls.Add(Me.DomainUpDownPrivLevel)
        Me.GroupBoxAdminAcc.Enabled = False
        Me.GroupBoxAdminAcc.Location = New System.Drawing.Point(412, 6)
        Me.GroupBoxAdminAcc.Name = "GroupBoxAdminAcc"
        Me.GroupBoxAdminAcc.Size = New System.Drawing.Size(254, 130)
        Me.GroupBoxAdminAcc.TabIndex = 1
        Me.GroupBoxAdminAcc.Text = "Admin Account"
        '
        'LabelUsername
        '
        Me.LabelUsername.AutoSize = True
        Me.LabelUsername.Location = New System.Drawing.Point(10, 27)
        Me.LabelUsername.Name = "LabelUsername"
        Me.LabelUsername.Size = New System.Drawing.Size(70, 13)
        Me.LabelUsername.TabIndex = 0
        Me.LabelUsername.Text = "User name:"
        '
        'TextBoxUsername
        '
        Me.TextBoxUsername.Location = New System.Drawing.Point(90, 24)
        Me.TextBoxUsername.Name = "TextBoxUsername"
        Me.TextBoxUsername.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxUsername.TabIndex = 1
        Me.TextBoxUsername.Text = "admin"
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(10, 59)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(70, 13)
        Me.LabelPassword.TabIndex = 2
        Me.LabelPassword.Text = "Password:"
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Location = New System.Drawing.Point(90, 56)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxPassword.TabIndex = 3
        '
        'LabelPrivLevel
        '
        Me.LabelPrivLevel.AutoSize = True
        Me.LabelPrivLevel.Location = New System.Drawing.Point(10, 91)
        Me.LabelPrivLevel.Name = "LabelPrivLevel"
        Me.LabelPrivLevel.Size = New System.Drawing.Size(70, 13)
        Me.LabelPrivLevel.TabIndex = 4
        Me.LabelPrivLevel.Text = "PLEVEL:"
        '
        'DomainUpDownPrivLevel
        '
        Me.DomainUpDownPrivLevel.Items.Add("7")
        Me.DomainUpDownPrivLevel.Items.Add("6")
        Me.DomainUpDownPrivLevel.Items.Add("5")
        Me.DomainUpDownPrivLevel.Items.Add("4")
        Me.DomainUpDownPrivLevel.Items.Add("3")
        Me.DomainUpDownPrivLevel.Items.Add("2")
        Me.DomainUpDownPrivLevel.Items.Add("1")
        Me.DomainUpDownPrivLevel.Items.Add("0")
        Me.DomainUpDownPrivLevel.Location = New System.Drawing.Point(90, 88)
        Me.DomainUpDownPrivLevel.Name = "DomainUpDownPrivLevel"
        Me.DomainUpDownPrivLevel.Size = New System.Drawing.Size(60, 20)
        Me.DomainUpDownPrivLevel.TabIndex = 5
        Me.DomainUpDownPrivLevel.Text = "7"
        '
        'GroupBoxIniSettings
        '
        Me.GroupBoxIniSettings.Controls.Add(Me.LabelUOExpansion)
        Me.GroupBoxIniSettings.Controls.Add(Me.DomainUpDownUOExpansion)
        Me.GroupBoxIniSettings.Controls.Add(Me.GroupBoxServAccs)
        Me.GroupBoxIniSettings.Controls.Add(Me.GroupBoxFeatures)
        Me.GroupBoxIniSettings.Controls.Add(Me.GroupBoxCombatEnable)
        Me.GroupBoxIniSettings.Controls.Add(Me.GroupBoxCombatFlags)
        Me.GroupBoxIniSettings.Enabled = False
        Me.GroupBoxIniSettings.Location = New System.Drawing.Point(6, 262)
        Me.GroupBoxIniSettings.Name = "GroupBoxIniSettings"
        Me.GroupBoxIniSettings.Size = New System.Drawing.Size(660, 250)
        Me.GroupBoxIniSettings.TabIndex = 2
        Me.GroupBoxIniSettings.Text = "Sphere.ini Settings"
        '
        'LabelUOExpansion
        '
        Me.LabelUOExpansion.AutoSize = True
        Me.LabelUOExpansion.Location = New System.Drawing.Point(10, 22)
        Me.LabelUOExpansion.Name = "LabelUOExpansion"
        Me.LabelUOExpansion.Size = New System.Drawing.Size(80, 13)
        Me.LabelUOExpansion.TabIndex = 0
        Me.LabelUOExpansion.Text = "UO expansion:"
        '
        'DomainUpDownUOExpansion
        '
        Me.DomainUpDownUOExpansion.Items.Add("Pre-T2A")
        Me.DomainUpDownUOExpansion.Items.Add("The Second Age")
        Me.DomainUpDownUOExpansion.Items.Add("Lord Blackthorn's Revenge")
        Me.DomainUpDownUOExpansion.Items.Add("Age Of Shadows")
        Me.DomainUpDownUOExpansion.Items.Add("Samurai Empire")
        Me.DomainUpDownUOExpansion.Items.Add("Mondain's Legacy")
        Me.DomainUpDownUOExpansion.Items.Add("Kingdom Reborn")
        Me.DomainUpDownUOExpansion.Items.Add("Stygian Abyss")
        Me.DomainUpDownUOExpansion.Items.Add("High Seas")
        Me.DomainUpDownUOExpansion.Location = New System.Drawing.Point(100, 19)
        Me.DomainUpDownUOExpansion.Name = "DomainUpDownUOExpansion"
        Me.DomainUpDownUOExpansion.Size = New System.Drawing.Size(190, 20)
        Me.DomainUpDownUOExpansion.TabIndex = 1
        Me.DomainUpDownUOExpansion.Text = "High Seas"
        '
        'GroupBoxServAccs
        '
        Me.GroupBoxServAccs.Controls.Add(Me.RadioButtonClosed)
        Me.GroupBoxServAccs.Controls.Add(Me.RadioButtonFree)
        Me.GroupBoxServAccs.Controls.Add(Me.RadioButtonGuestAuto)
        Me.GroupBoxServAccs.Controls.Add(Me.RadioButtonGuestTrial)
        Me.GroupBoxServAccs.Controls.Add(Me.RadioButtonUnspecified)
        Me.GroupBoxServAccs.Location = New System.Drawing.Point(10, 46)
        Me.GroupBoxServAccs.Name = "GroupBoxServAccs"
        Me.GroupBoxServAccs.Size = New System.Drawing.Size(150, 196)
        Me.GroupBoxServAccs.TabIndex = 2
        Me.GroupBoxServAccs.Text = "Accounts (AccApp)"
        '
        'RadioButtonClosed
        '
        Me.RadioButtonClosed.Location = New System.Drawing.Point(10, 20)
        Me.RadioButtonClosed.Name = "RadioButtonClosed"
        Me.RadioButtonClosed.Size = New System.Drawing.Size(130, 17)
        Me.RadioButtonClosed.TabIndex = 0
        Me.RadioButtonClosed.Text = "Closed"
        Me.RadioButtonClosed.UseVisualStyleBackColor = True
        '
        'RadioButtonFree
        '
        Me.RadioButtonFree.Location = New System.Drawing.Point(10, 50)
        Me.RadioButtonFree.Name = "RadioButtonFree"
        Me.RadioButtonFree.Size = New System.Drawing.Size(130, 17)
        Me.RadioButtonFree.TabIndex = 1
        Me.RadioButtonFree.Text = "Free"
        Me.RadioButtonFree.UseVisualStyleBackColor = True
        '
        'RadioButtonGuestAuto
        '
        Me.RadioButtonGuestAuto.Location = New System.Drawing.Point(10, 80)
        Me.RadioButtonGuestAuto.Name = "RadioButtonGuestAuto"
        Me.RadioButtonGuestAuto.Size = New System.Drawing.Size(130, 17)
        Me.RadioButtonGuestAuto.TabIndex = 2
        Me.RadioButtonGuestAuto.Text = "Guest auto"
        Me.RadioButtonGuestAuto.UseVisualStyleBackColor = True
        '
        'RadioButtonGuestTrial
        '
        Me.RadioButtonGuestTrial.Location = New System.Drawing.Point(10, 110)
        Me.RadioButtonGuestTrial.Name = "RadioButtonGuestTrial"
        Me.RadioButtonGuestTrial.Size = New System.Drawing.Size(130, 17)
        Me.RadioButtonGuestTrial.TabIndex = 3
        Me.RadioButtonGuestTrial.Text = "Guest trial"
        Me.RadioButtonGuestTrial.UseVisualStyleBackColor = True
        '
        'RadioButtonUnspecified
        '
        Me.RadioButtonUnspecified.Checked = True
        Me.RadioButtonUnspecified.Location = New System.Drawing.Point(10, 140)
        Me.RadioButtonUnspecified.Name = "RadioButtonUnspecified"
        Me.RadioButtonUnspecified.Size = New System.Drawing.Size(130, 17)
        Me.RadioButtonUnspecified.TabIndex = 4
        Me.RadioButtonUnspecified.Text = "Unspecified"
        Me.RadioButtonUnspecified.UseVisualStyleBackColor = True
        '
        'GroupBoxFeatures
        '
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureT2A)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureLBR)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureAOS)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureSE)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureML)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureKR)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureSA)
        Me.GroupBoxFeatures.Controls.Add(Me.CheckBoxFeatureExtra)
        Me.GroupBoxFeatures.Location = New System.Drawing.Point(166, 46)
        Me.GroupBoxFeatures.Name = "GroupBoxFeatures"
        Me.GroupBoxFeatures.Size = New System.Drawing.Size(150, 196)
        Me.GroupBoxFeatures.TabIndex = 3
        Me.GroupBoxFeatures.Text = "Features"
        '
        'CheckBoxFeatureT2A
        '
        Me.CheckBoxFeatureT2A.Location = New System.Drawing.Point(10, 18)
        Me.CheckBoxFeatureT2A.Name = "CheckBoxFeatureT2A"
        Me.CheckBoxFeatureT2A.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureT2A.TabIndex = 0
        Me.CheckBoxFeatureT2A.Text = "FeatureT2A"
        Me.CheckBoxFeatureT2A.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureLBR
        '
        Me.CheckBoxFeatureLBR.Location = New System.Drawing.Point(10, 40)
        Me.CheckBoxFeatureLBR.Name = "CheckBoxFeatureLBR"
        Me.CheckBoxFeatureLBR.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureLBR.TabIndex = 1
        Me.CheckBoxFeatureLBR.Text = "FeatureLBR"
        Me.CheckBoxFeatureLBR.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureAOS
        '
        Me.CheckBoxFeatureAOS.Location = New System.Drawing.Point(10, 62)
        Me.CheckBoxFeatureAOS.Name = "CheckBoxFeatureAOS"
        Me.CheckBoxFeatureAOS.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureAOS.TabIndex = 2
        Me.CheckBoxFeatureAOS.Text = "FeatureAOS"
        Me.CheckBoxFeatureAOS.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureSE
        '
        Me.CheckBoxFeatureSE.Location = New System.Drawing.Point(10, 84)
        Me.CheckBoxFeatureSE.Name = "CheckBoxFeatureSE"
        Me.CheckBoxFeatureSE.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureSE.TabIndex = 3
        Me.CheckBoxFeatureSE.Text = "FeatureSE"
        Me.CheckBoxFeatureSE.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureML
        '
        Me.CheckBoxFeatureML.Location = New System.Drawing.Point(10, 106)
        Me.CheckBoxFeatureML.Name = "CheckBoxFeatureML"
        Me.CheckBoxFeatureML.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureML.TabIndex = 4
        Me.CheckBoxFeatureML.Text = "FeatureML"
        Me.CheckBoxFeatureML.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureKR
        '
        Me.CheckBoxFeatureKR.Location = New System.Drawing.Point(10, 128)
        Me.CheckBoxFeatureKR.Name = "CheckBoxFeatureKR"
        Me.CheckBoxFeatureKR.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureKR.TabIndex = 5
        Me.CheckBoxFeatureKR.Text = "FeatureKR"
        Me.CheckBoxFeatureKR.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureSA
        '
        Me.CheckBoxFeatureSA.Location = New System.Drawing.Point(10, 150)
        Me.CheckBoxFeatureSA.Name = "CheckBoxFeatureSA"
        Me.CheckBoxFeatureSA.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureSA.TabIndex = 6
        Me.CheckBoxFeatureSA.Text = "FeatureSA"
        Me.CheckBoxFeatureSA.UseVisualStyleBackColor = True
        '
        'CheckBoxFeatureExtra
        '
        Me.CheckBoxFeatureExtra.Location = New System.Drawing.Point(10, 172)
        Me.CheckBoxFeatureExtra.Name = "CheckBoxFeatureExtra"
        Me.CheckBoxFeatureExtra.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxFeatureExtra.TabIndex = 7
        Me.CheckBoxFeatureExtra.Text = "FeatureExtra"
        Me.CheckBoxFeatureExtra.UseVisualStyleBackColor = True
        '
        'GroupBoxCombatEnable
        '
        Me.GroupBoxCombatEnable.Controls.Add(Me.RadioButtonCombatDefault)
        Me.GroupBoxCombatEnable.Controls.Add(Me.RadioButtonCombatCustomize)
        Me.GroupBoxCombatEnable.Location = New System.Drawing.Point(322, 14)
        Me.GroupBoxCombatEnable.Name = "GroupBoxCombatEnable"
        Me.GroupBoxCombatEnable.Size = New System.Drawing.Size(330, 40)
        Me.GroupBoxCombatEnable.TabIndex = 4
        Me.GroupBoxCombatEnable.Text = "Combat Flags"
        '
        'RadioButtonCombatDefault
        '
        Me.RadioButtonCombatDefault.Checked = True
        Me.RadioButtonCombatDefault.Location = New System.Drawing.Point(10, 15)
        Me.RadioButtonCombatDefault.Name = "RadioButtonCombatDefault"
        Me.RadioButtonCombatDefault.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonCombatDefault.TabIndex = 0
        Me.RadioButtonCombatDefault.Text = "Default"
        Me.RadioButtonCombatDefault.UseVisualStyleBackColor = True
        '
        'RadioButtonCombatCustomize
        '
        Me.RadioButtonCombatCustomize.Location = New System.Drawing.Point(110, 15)
        Me.RadioButtonCombatCustomize.Name = "RadioButtonCombatCustomize"
        Me.RadioButtonCombatCustomize.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonCombatCustomize.TabIndex = 1
        Me.RadioButtonCombatCustomize.Text = "Customize"
        Me.RadioButtonCombatCustomize.UseVisualStyleBackColor = True
        '
        'GroupBoxCombatFlags
        '
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxCombatNotRotatePlayer)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxFacedCombat)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxPrehit)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxResistances)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxSpecialDamage)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxDClickSelfUnmounts)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxHitFromShip)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxOSIDamage)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxArcheryCanMove)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxStayInRange)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxStackArmor)
        Me.GroupBoxCombatFlags.Controls.Add(Me.CheckBoxTargetedHit)
        Me.GroupBoxCombatFlags.Enabled = False
        Me.GroupBoxCombatFlags.Location = New System.Drawing.Point(322, 56)
        Me.GroupBoxCombatFlags.Name = "GroupBoxCombatFlags"
        Me.GroupBoxCombatFlags.Size = New System.Drawing.Size(330, 162)
        Me.GroupBoxCombatFlags.TabIndex = 5
        Me.GroupBoxCombatFlags.Text = ""
        '
        'CheckBoxCombatNotRotatePlayer
        '
        Me.CheckBoxCombatNotRotatePlayer.Location = New System.Drawing.Point(8, 16)
        Me.CheckBoxCombatNotRotatePlayer.Name = "CheckBoxCombatNotRotatePlayer"
        Me.CheckBoxCombatNotRotatePlayer.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxCombatNotRotatePlayer.TabIndex = 0
        Me.CheckBoxCombatNotRotatePlayer.Text = "NotRotatePlayer"
        Me.CheckBoxCombatNotRotatePlayer.UseVisualStyleBackColor = True
        '
        'CheckBoxFacedCombat
        '
        Me.CheckBoxFacedCombat.Location = New System.Drawing.Point(8, 40)
        Me.CheckBoxFacedCombat.Name = "CheckBoxFacedCombat"
        Me.CheckBoxFacedCombat.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxFacedCombat.TabIndex = 1
        Me.CheckBoxFacedCombat.Text = "FacedCombat"
        Me.CheckBoxFacedCombat.UseVisualStyleBackColor = True
        '
        'CheckBoxPrehit
        '
        Me.CheckBoxPrehit.Location = New System.Drawing.Point(8, 64)
        Me.CheckBoxPrehit.Name = "CheckBoxPrehit"
        Me.CheckBoxPrehit.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxPrehit.TabIndex = 2
        Me.CheckBoxPrehit.Text = "Prehit"
        Me.CheckBoxPrehit.UseVisualStyleBackColor = True
        '
        'CheckBoxResistances
        '
        Me.CheckBoxResistances.Location = New System.Drawing.Point(8, 88)
        Me.CheckBoxResistances.Name = "CheckBoxResistances"
        Me.CheckBoxResistances.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxResistances.TabIndex = 3
        Me.CheckBoxResistances.Text = "Resistances"
        Me.CheckBoxResistances.UseVisualStyleBackColor = True
        '
        'CheckBoxSpecialDamage
        '
        Me.CheckBoxSpecialDamage.Location = New System.Drawing.Point(8, 112)
        Me.CheckBoxSpecialDamage.Name = "CheckBoxSpecialDamage"
        Me.CheckBoxSpecialDamage.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxSpecialDamage.TabIndex = 4
        Me.CheckBoxSpecialDamage.Text = "SpecialDamage"
        Me.CheckBoxSpecialDamage.UseVisualStyleBackColor = True
        '
        'CheckBoxDClickSelfUnmounts
        '
        Me.CheckBoxDClickSelfUnmounts.Location = New System.Drawing.Point(8, 136)
        Me.CheckBoxDClickSelfUnmounts.Name = "CheckBoxDClickSelfUnmounts"
        Me.CheckBoxDClickSelfUnmounts.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxDClickSelfUnmounts.TabIndex = 5
        Me.CheckBoxDClickSelfUnmounts.Text = "DClickSelfUnmounts"
        Me.CheckBoxDClickSelfUnmounts.UseVisualStyleBackColor = True
        '
        'CheckBoxHitFromShip
        '
        Me.CheckBoxHitFromShip.Location = New System.Drawing.Point(168, 16)
        Me.CheckBoxHitFromShip.Name = "CheckBoxHitFromShip"
        Me.CheckBoxHitFromShip.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxHitFromShip.TabIndex = 6
        Me.CheckBoxHitFromShip.Text = "HitFromShip"
        Me.CheckBoxHitFromShip.UseVisualStyleBackColor = True
        '
        'CheckBoxOSIDamage
        '
        Me.CheckBoxOSIDamage.Location = New System.Drawing.Point(168, 40)
        Me.CheckBoxOSIDamage.Name = "CheckBoxOSIDamage"
        Me.CheckBoxOSIDamage.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxOSIDamage.TabIndex = 7
        Me.CheckBoxOSIDamage.Text = "OSIDamageMod"
        Me.CheckBoxOSIDamage.UseVisualStyleBackColor = True
        '
        'CheckBoxArcheryCanMove
        '
        Me.CheckBoxArcheryCanMove.Location = New System.Drawing.Point(168, 64)
        Me.CheckBoxArcheryCanMove.Name = "CheckBoxArcheryCanMove"
        Me.CheckBoxArcheryCanMove.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxArcheryCanMove.TabIndex = 8
        Me.CheckBoxArcheryCanMove.Text = "ArcheryCanMove"
        Me.CheckBoxArcheryCanMove.UseVisualStyleBackColor = True
        '
        'CheckBoxStayInRange
        '
        Me.CheckBoxStayInRange.Location = New System.Drawing.Point(168, 88)
        Me.CheckBoxStayInRange.Name = "CheckBoxStayInRange"
        Me.CheckBoxStayInRange.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxStayInRange.TabIndex = 9
        Me.CheckBoxStayInRange.Text = "StayInRange"
        Me.CheckBoxStayInRange.UseVisualStyleBackColor = True
        '
        'CheckBoxStackArmor
        '
        Me.CheckBoxStackArmor.Location = New System.Drawing.Point(168, 112)
        Me.CheckBoxStackArmor.Name = "CheckBoxStackArmor"
        Me.CheckBoxStackArmor.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxStackArmor.TabIndex = 10
        Me.CheckBoxStackArmor.Text = "StackArmor"
        Me.CheckBoxStackArmor.UseVisualStyleBackColor = True
        '
        'CheckBoxTargetedHit
        '
        Me.CheckBoxTargetedHit.Location = New System.Drawing.Point(168, 136)
        Me.CheckBoxTargetedHit.Name = "CheckBoxTargetedHit"
        Me.CheckBoxTargetedHit.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxTargetedHit.TabIndex = 11
        Me.CheckBoxTargetedHit.Text = "TargetedHit"
        Me.CheckBoxTargetedHit.UseVisualStyleBackColor = True
        '
        'GroupBoxIniSettings2
        '
        Me.GroupBoxIniSettings2.Controls.Add(Me.GroupBoxMagicEnable)
        Me.GroupBoxIniSettings2.Controls.Add(Me.GroupBoxMagicFlags)
        Me.GroupBoxIniSettings2.Controls.Add(Me.GroupBoxAIEnable)
        Me.GroupBoxIniSettings2.Controls.Add(Me.GroupBoxAISettings)
        Me.GroupBoxIniSettings2.Controls.Add(Me.GroupBoxEFEnable)
        Me.GroupBoxIniSettings2.Controls.Add(Me.GroupBoxEF)
        Me.GroupBoxIniSettings2.Enabled = False
        Me.GroupBoxIniSettings2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxIniSettings2.Name = "GroupBoxIniSettings2"
        Me.GroupBoxIniSettings2.Size = New System.Drawing.Size(660, 500)
        Me.GroupBoxIniSettings2.TabIndex = 0
        Me.GroupBoxIniSettings2.Text = "Sphere.ini Settings"
        '
        'GroupBoxMagicEnable
        '
        Me.GroupBoxMagicEnable.Controls.Add(Me.RadioButtonMagicDefault)
        Me.GroupBoxMagicEnable.Controls.Add(Me.RadioButtonMagicCustomize)
        Me.GroupBoxMagicEnable.Location = New System.Drawing.Point(10, 18)
        Me.GroupBoxMagicEnable.Name = "GroupBoxMagicEnable"
        Me.GroupBoxMagicEnable.Size = New System.Drawing.Size(310, 40)
        Me.GroupBoxMagicEnable.TabIndex = 0
        Me.GroupBoxMagicEnable.Text = "Magic Flags"
        '
        'RadioButtonMagicDefault
        '
        Me.RadioButtonMagicDefault.Checked = True
        Me.RadioButtonMagicDefault.Location = New System.Drawing.Point(10, 15)
        Me.RadioButtonMagicDefault.Name = "RadioButtonMagicDefault"
        Me.RadioButtonMagicDefault.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonMagicDefault.TabIndex = 0
        Me.RadioButtonMagicDefault.Text = "Default"
        Me.RadioButtonMagicDefault.UseVisualStyleBackColor = True
        '
        'RadioButtonMagicCustomize
        '
        Me.RadioButtonMagicCustomize.Location = New System.Drawing.Point(110, 15)
        Me.RadioButtonMagicCustomize.Name = "RadioButtonMagicCustomize"
        Me.RadioButtonMagicCustomize.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonMagicCustomize.TabIndex = 1
        Me.RadioButtonMagicCustomize.Text = "Customize"
        Me.RadioButtonMagicCustomize.UseVisualStyleBackColor = True
        '
        'GroupBoxMagicFlags
        '
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxMagicNotRotatePlayer)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxPrecast)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxIgnoreAR)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxCanHarmSelf)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxStackStats)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxFreezeOnCast)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxSummonWalkCheck)
        Me.GroupBoxMagicFlags.Controls.Add(Me.CheckBoxNoFieldsOverWalls)
        Me.GroupBoxMagicFlags.Enabled = False
        Me.GroupBoxMagicFlags.Location = New System.Drawing.Point(10, 60)
        Me.GroupBoxMagicFlags.Name = "GroupBoxMagicFlags"
        Me.GroupBoxMagicFlags.Size = New System.Drawing.Size(310, 114)
        Me.GroupBoxMagicFlags.TabIndex = 1
        Me.GroupBoxMagicFlags.Text = ""
        '
        'CheckBoxMagicNotRotatePlayer
        '
        Me.CheckBoxMagicNotRotatePlayer.Location = New System.Drawing.Point(8, 16)
        Me.CheckBoxMagicNotRotatePlayer.Name = "CheckBoxMagicNotRotatePlayer"
        Me.CheckBoxMagicNotRotatePlayer.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxMagicNotRotatePlayer.TabIndex = 0
        Me.CheckBoxMagicNotRotatePlayer.Text = "NotRotatePlayer"
        Me.CheckBoxMagicNotRotatePlayer.UseVisualStyleBackColor = True
        '
        'CheckBoxPrecast
        '
        Me.CheckBoxPrecast.Location = New System.Drawing.Point(8, 40)
        Me.CheckBoxPrecast.Name = "CheckBoxPrecast"
        Me.CheckBoxPrecast.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxPrecast.TabIndex = 1
        Me.CheckBoxPrecast.Text = "Precast"
        Me.CheckBoxPrecast.UseVisualStyleBackColor = True
        '
        'CheckBoxIgnoreAR
        '
        Me.CheckBoxIgnoreAR.Location = New System.Drawing.Point(8, 64)
        Me.CheckBoxIgnoreAR.Name = "CheckBoxIgnoreAR"
        Me.CheckBoxIgnoreAR.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxIgnoreAR.TabIndex = 2
        Me.CheckBoxIgnoreAR.Text = "IgnoreAR"
        Me.CheckBoxIgnoreAR.UseVisualStyleBackColor = True
        '
        'CheckBoxCanHarmSelf
        '
        Me.CheckBoxCanHarmSelf.Location = New System.Drawing.Point(8, 88)
        Me.CheckBoxCanHarmSelf.Name = "CheckBoxCanHarmSelf"
        Me.CheckBoxCanHarmSelf.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxCanHarmSelf.TabIndex = 3
        Me.CheckBoxCanHarmSelf.Text = "CanHarmSelf"
        Me.CheckBoxCanHarmSelf.UseVisualStyleBackColor = True
        '
        'CheckBoxStackStats
        '
        Me.CheckBoxStackStats.Location = New System.Drawing.Point(158, 16)
        Me.CheckBoxStackStats.Name = "CheckBoxStackStats"
        Me.CheckBoxStackStats.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxStackStats.TabIndex = 4
        Me.CheckBoxStackStats.Text = "StackStats"
        Me.CheckBoxStackStats.UseVisualStyleBackColor = True
        '
        'CheckBoxFreezeOnCast
        '
        Me.CheckBoxFreezeOnCast.Location = New System.Drawing.Point(158, 40)
        Me.CheckBoxFreezeOnCast.Name = "CheckBoxFreezeOnCast"
        Me.CheckBoxFreezeOnCast.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxFreezeOnCast.TabIndex = 5
        Me.CheckBoxFreezeOnCast.Text = "FreezeOnCast"
        Me.CheckBoxFreezeOnCast.UseVisualStyleBackColor = True
        '
        'CheckBoxSummonWalkCheck
        '
        Me.CheckBoxSummonWalkCheck.Location = New System.Drawing.Point(158, 64)
        Me.CheckBoxSummonWalkCheck.Name = "CheckBoxSummonWalkCheck"
        Me.CheckBoxSummonWalkCheck.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxSummonWalkCheck.TabIndex = 6
        Me.CheckBoxSummonWalkCheck.Text = "SummonWalkCheck"
        Me.CheckBoxSummonWalkCheck.UseVisualStyleBackColor = True
        '
        'CheckBoxNoFieldsOverWalls
        '
        Me.CheckBoxNoFieldsOverWalls.Location = New System.Drawing.Point(158, 88)
        Me.CheckBoxNoFieldsOverWalls.Name = "CheckBoxNoFieldsOverWalls"
        Me.CheckBoxNoFieldsOverWalls.Size = New System.Drawing.Size(144, 17)
        Me.CheckBoxNoFieldsOverWalls.TabIndex = 7
        Me.CheckBoxNoFieldsOverWalls.Text = "NoFieldsOverWalls"
        Me.CheckBoxNoFieldsOverWalls.UseVisualStyleBackColor = True
        '
        'GroupBoxAIEnable
        '
        Me.GroupBoxAIEnable.Controls.Add(Me.RadioButtonAIDefault)
        Me.GroupBoxAIEnable.Controls.Add(Me.RadioButtonAICustomize)
        Me.GroupBoxAIEnable.Location = New System.Drawing.Point(338, 18)
        Me.GroupBoxAIEnable.Name = "GroupBoxAIEnable"
        Me.GroupBoxAIEnable.Size = New System.Drawing.Size(312, 40)
        Me.GroupBoxAIEnable.TabIndex = 2
        Me.GroupBoxAIEnable.Text = "NPC AI"
        '
        'RadioButtonAIDefault
        '
        Me.RadioButtonAIDefault.Checked = True
        Me.RadioButtonAIDefault.Location = New System.Drawing.Point(10, 15)
        Me.RadioButtonAIDefault.Name = "RadioButtonAIDefault"
        Me.RadioButtonAIDefault.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonAIDefault.TabIndex = 0
        Me.RadioButtonAIDefault.Text = "Default"
        Me.RadioButtonAIDefault.UseVisualStyleBackColor = True
        '
        'RadioButtonAICustomize
        '
        Me.RadioButtonAICustomize.Location = New System.Drawing.Point(110, 15)
        Me.RadioButtonAICustomize.Name = "RadioButtonAICustomize"
        Me.RadioButtonAICustomize.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonAICustomize.TabIndex = 1
        Me.RadioButtonAICustomize.Text = "Customize"
        Me.RadioButtonAICustomize.UseVisualStyleBackColor = True
        '
        'GroupBoxAISettings
        '
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxPathfinding)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxFoodSearch)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxExtra)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxAlwaysInt)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxIntFoodSearch)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxLookForCombatFriends)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxVendorTime)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxLooting)
        Me.GroupBoxAISettings.Controls.Add(Me.CheckBoxMoveObstacles)
        Me.GroupBoxAISettings.Enabled = False
        Me.GroupBoxAISettings.Location = New System.Drawing.Point(338, 60)
        Me.GroupBoxAISettings.Name = "GroupBoxAISettings"
        Me.GroupBoxAISettings.Size = New System.Drawing.Size(312, 138)
        Me.GroupBoxAISettings.TabIndex = 3
        Me.GroupBoxAISettings.Text = ""
        '
        'CheckBoxPathfinding
        '
        Me.CheckBoxPathfinding.Location = New System.Drawing.Point(8, 16)
        Me.CheckBoxPathfinding.Name = "CheckBoxPathfinding"
        Me.CheckBoxPathfinding.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxPathfinding.TabIndex = 0
        Me.CheckBoxPathfinding.Text = "Pathfinding"
        Me.CheckBoxPathfinding.UseVisualStyleBackColor = True
        '
        'CheckBoxFoodSearch
        '
        Me.CheckBoxFoodSearch.Location = New System.Drawing.Point(8, 40)
        Me.CheckBoxFoodSearch.Name = "CheckBoxFoodSearch"
        Me.CheckBoxFoodSearch.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxFoodSearch.TabIndex = 1
        Me.CheckBoxFoodSearch.Text = "FoodSearch"
        Me.CheckBoxFoodSearch.UseVisualStyleBackColor = True
        '
        'CheckBoxExtra
        '
        Me.CheckBoxExtra.Location = New System.Drawing.Point(8, 64)
        Me.CheckBoxExtra.Name = "CheckBoxExtra"
        Me.CheckBoxExtra.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxExtra.TabIndex = 2
        Me.CheckBoxExtra.Text = "Extra"
        Me.CheckBoxExtra.UseVisualStyleBackColor = True
        '
        'CheckBoxAlwaysInt
        '
        Me.CheckBoxAlwaysInt.Location = New System.Drawing.Point(8, 88)
        Me.CheckBoxAlwaysInt.Name = "CheckBoxAlwaysInt"
        Me.CheckBoxAlwaysInt.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxAlwaysInt.TabIndex = 3
        Me.CheckBoxAlwaysInt.Text = "AlwaysInt"
        Me.CheckBoxAlwaysInt.UseVisualStyleBackColor = True
        '
        'CheckBoxIntFoodSearch
        '
        Me.CheckBoxIntFoodSearch.Location = New System.Drawing.Point(8, 112)
        Me.CheckBoxIntFoodSearch.Name = "CheckBoxIntFoodSearch"
        Me.CheckBoxIntFoodSearch.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxIntFoodSearch.TabIndex = 4
        Me.CheckBoxIntFoodSearch.Text = "IntFoodSearch"
        Me.CheckBoxIntFoodSearch.UseVisualStyleBackColor = True
        '
        'CheckBoxLookForCombatFriends
        '
        Me.CheckBoxLookForCombatFriends.Location = New System.Drawing.Point(159, 16)
        Me.CheckBoxLookForCombatFriends.Name = "CheckBoxLookForCombatFriends"
        Me.CheckBoxLookForCombatFriends.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxLookForCombatFriends.TabIndex = 5
        Me.CheckBoxLookForCombatFriends.Text = "LookForCombatFriends"
        Me.CheckBoxLookForCombatFriends.UseVisualStyleBackColor = True
        '
        'CheckBoxVendorTime
        '
        Me.CheckBoxVendorTime.Location = New System.Drawing.Point(159, 40)
        Me.CheckBoxVendorTime.Name = "CheckBoxVendorTime"
        Me.CheckBoxVendorTime.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxVendorTime.TabIndex = 6
        Me.CheckBoxVendorTime.Text = "VendorTime"
        Me.CheckBoxVendorTime.UseVisualStyleBackColor = True
        '
        'CheckBoxLooting
        '
        Me.CheckBoxLooting.Location = New System.Drawing.Point(159, 64)
        Me.CheckBoxLooting.Name = "CheckBoxLooting"
        Me.CheckBoxLooting.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxLooting.TabIndex = 7
        Me.CheckBoxLooting.Text = "Looting"
        Me.CheckBoxLooting.UseVisualStyleBackColor = True
        '
        'CheckBoxMoveObstacles
        '
        Me.CheckBoxMoveObstacles.Location = New System.Drawing.Point(159, 88)
        Me.CheckBoxMoveObstacles.Name = "CheckBoxMoveObstacles"
        Me.CheckBoxMoveObstacles.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxMoveObstacles.TabIndex = 8
        Me.CheckBoxMoveObstacles.Text = "MoveObstacles"
        Me.CheckBoxMoveObstacles.UseVisualStyleBackColor = True
        '
        'GroupBoxEFEnable
        '
        Me.GroupBoxEFEnable.Controls.Add(Me.RadioButtonEFDefault)
        Me.GroupBoxEFEnable.Controls.Add(Me.RadioButtonEFCustomize)
        Me.GroupBoxEFEnable.Location = New System.Drawing.Point(10, 240)
        Me.GroupBoxEFEnable.Name = "GroupBoxEFEnable"
        Me.GroupBoxEFEnable.Size = New System.Drawing.Size(640, 40)
        Me.GroupBoxEFEnable.TabIndex = 4
        Me.GroupBoxEFEnable.Text = "Experimental Flags"
        '
        'RadioButtonEFDefault
        '
        Me.RadioButtonEFDefault.Checked = True
        Me.RadioButtonEFDefault.Location = New System.Drawing.Point(10, 15)
        Me.RadioButtonEFDefault.Name = "RadioButtonEFDefault"
        Me.RadioButtonEFDefault.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonEFDefault.TabIndex = 0
        Me.RadioButtonEFDefault.Text = "Default"
        Me.RadioButtonEFDefault.UseVisualStyleBackColor = True
        '
        'RadioButtonEFCustomize
        '
        Me.RadioButtonEFCustomize.Location = New System.Drawing.Point(110, 15)
        Me.RadioButtonEFCustomize.Name = "RadioButtonEFCustomize"
        Me.RadioButtonEFCustomize.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonEFCustomize.TabIndex = 1
        Me.RadioButtonEFCustomize.Text = "Customize"
        Me.RadioButtonEFCustomize.UseVisualStyleBackColor = True
        '
        'GroupBoxEF
        '
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxDiagonalWalkCheck)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxNewTriggers)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxIntrinsicLocals)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxItemStrictComparison)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxNewPositionChecks)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxWalkCheck)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxTelnetPacketFilter)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxScriptProfiler)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxSizeOptimise)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxMinimizeTriggers)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxDamageTools)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxPetSlots)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxPingServer)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxNPCActTriggers)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxCanseeClosedConts)
        Me.GroupBoxEF.Controls.Add(Me.CheckBoxEFSpecific)
        Me.GroupBoxEF.Enabled = False
        Me.GroupBoxEF.Location = New System.Drawing.Point(10, 282)
        Me.GroupBoxEF.Name = "GroupBoxEF"
        Me.GroupBoxEF.Size = New System.Drawing.Size(640, 162)
        Me.GroupBoxEF.TabIndex = 5
        Me.GroupBoxEF.Text = ""
        '
        'CheckBoxDiagonalWalkCheck
        '
        Me.CheckBoxDiagonalWalkCheck.Location = New System.Drawing.Point(8, 16)
        Me.CheckBoxDiagonalWalkCheck.Name = "CheckBoxDiagonalWalkCheck"
        Me.CheckBoxDiagonalWalkCheck.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxDiagonalWalkCheck.TabIndex = 0
        Me.CheckBoxDiagonalWalkCheck.Text = "DiagonalWalkCheck"
        Me.CheckBoxDiagonalWalkCheck.UseVisualStyleBackColor = True
        '
        'CheckBoxNewTriggers
        '
        Me.CheckBoxNewTriggers.Location = New System.Drawing.Point(8, 40)
        Me.CheckBoxNewTriggers.Name = "CheckBoxNewTriggers"
        Me.CheckBoxNewTriggers.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxNewTriggers.TabIndex = 1
        Me.CheckBoxNewTriggers.Text = "NewTriggers"
        Me.CheckBoxNewTriggers.UseVisualStyleBackColor = True
        '
        'CheckBoxIntrinsicLocals
        '
        Me.CheckBoxIntrinsicLocals.Location = New System.Drawing.Point(8, 64)
        Me.CheckBoxIntrinsicLocals.Name = "CheckBoxIntrinsicLocals"
        Me.CheckBoxIntrinsicLocals.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxIntrinsicLocals.TabIndex = 2
        Me.CheckBoxIntrinsicLocals.Text = "IntrinsicLocals"
        Me.CheckBoxIntrinsicLocals.UseVisualStyleBackColor = True
        '
        'CheckBoxItemStrictComparison
        '
        Me.CheckBoxItemStrictComparison.Location = New System.Drawing.Point(8, 88)
        Me.CheckBoxItemStrictComparison.Name = "CheckBoxItemStrictComparison"
        Me.CheckBoxItemStrictComparison.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxItemStrictComparison.TabIndex = 3
        Me.CheckBoxItemStrictComparison.Text = "ItemStrictComparison"
        Me.CheckBoxItemStrictComparison.UseVisualStyleBackColor = True
        '
        'CheckBoxNewPositionChecks
        '
        Me.CheckBoxNewPositionChecks.Location = New System.Drawing.Point(8, 112)
        Me.CheckBoxNewPositionChecks.Name = "CheckBoxNewPositionChecks"
        Me.CheckBoxNewPositionChecks.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxNewPositionChecks.TabIndex = 4
        Me.CheckBoxNewPositionChecks.Text = "NewPositionChecks"
        Me.CheckBoxNewPositionChecks.UseVisualStyleBackColor = True
        '
        'CheckBoxWalkCheck
        '
        Me.CheckBoxWalkCheck.Location = New System.Drawing.Point(8, 136)
        Me.CheckBoxWalkCheck.Name = "CheckBoxWalkCheck"
        Me.CheckBoxWalkCheck.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxWalkCheck.TabIndex = 5
        Me.CheckBoxWalkCheck.Text = "WalkCheck"
        Me.CheckBoxWalkCheck.UseVisualStyleBackColor = True
        '
        'CheckBoxTelnetPacketFilter
        '
        Me.CheckBoxTelnetPacketFilter.Location = New System.Drawing.Point(218, 16)
        Me.CheckBoxTelnetPacketFilter.Name = "CheckBoxTelnetPacketFilter"
        Me.CheckBoxTelnetPacketFilter.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxTelnetPacketFilter.TabIndex = 6
        Me.CheckBoxTelnetPacketFilter.Text = "TelnetPacketFilter"
        Me.CheckBoxTelnetPacketFilter.UseVisualStyleBackColor = True
        '
        'CheckBoxScriptProfiler
        '
        Me.CheckBoxScriptProfiler.Location = New System.Drawing.Point(218, 40)
        Me.CheckBoxScriptProfiler.Name = "CheckBoxScriptProfiler"
        Me.CheckBoxScriptProfiler.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxScriptProfiler.TabIndex = 7
        Me.CheckBoxScriptProfiler.Text = "ScriptProfiler"
        Me.CheckBoxScriptProfiler.UseVisualStyleBackColor = True
        '
        'CheckBoxSizeOptimise
        '
        Me.CheckBoxSizeOptimise.Location = New System.Drawing.Point(218, 64)
        Me.CheckBoxSizeOptimise.Name = "CheckBoxSizeOptimise"
        Me.CheckBoxSizeOptimise.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxSizeOptimise.TabIndex = 8
        Me.CheckBoxSizeOptimise.Text = "SizeOptimise"
        Me.CheckBoxSizeOptimise.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimizeTriggers
        '
        Me.CheckBoxMinimizeTriggers.Location = New System.Drawing.Point(218, 88)
        Me.CheckBoxMinimizeTriggers.Name = "CheckBoxMinimizeTriggers"
        Me.CheckBoxMinimizeTriggers.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxMinimizeTriggers.TabIndex = 9
        Me.CheckBoxMinimizeTriggers.Text = "MinimizeTriggers"
        Me.CheckBoxMinimizeTriggers.UseVisualStyleBackColor = True
        '
        'CheckBoxDamageTools
        '
        Me.CheckBoxDamageTools.Location = New System.Drawing.Point(218, 112)
        Me.CheckBoxDamageTools.Name = "CheckBoxDamageTools"
        Me.CheckBoxDamageTools.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxDamageTools.TabIndex = 10
        Me.CheckBoxDamageTools.Text = "DamageTools"
        Me.CheckBoxDamageTools.UseVisualStyleBackColor = True
        '
        'CheckBoxPetSlots
        '
        Me.CheckBoxPetSlots.Location = New System.Drawing.Point(218, 136)
        Me.CheckBoxPetSlots.Name = "CheckBoxPetSlots"
        Me.CheckBoxPetSlots.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxPetSlots.TabIndex = 11
        Me.CheckBoxPetSlots.Text = "PetSlots"
        Me.CheckBoxPetSlots.UseVisualStyleBackColor = True
        '
        'CheckBoxPingServer
        '
        Me.CheckBoxPingServer.Location = New System.Drawing.Point(428, 16)
        Me.CheckBoxPingServer.Name = "CheckBoxPingServer"
        Me.CheckBoxPingServer.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxPingServer.TabIndex = 12
        Me.CheckBoxPingServer.Text = "PingServer"
        Me.CheckBoxPingServer.UseVisualStyleBackColor = True
        '
        'CheckBoxNPCActTriggers
        '
        Me.CheckBoxNPCActTriggers.Location = New System.Drawing.Point(428, 40)
        Me.CheckBoxNPCActTriggers.Name = "CheckBoxNPCActTriggers"
        Me.CheckBoxNPCActTriggers.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxNPCActTriggers.TabIndex = 13
        Me.CheckBoxNPCActTriggers.Text = "NPCActTriggers"
        Me.CheckBoxNPCActTriggers.UseVisualStyleBackColor = True
        '
        'CheckBoxCanseeClosedConts
        '
        Me.CheckBoxCanseeClosedConts.Location = New System.Drawing.Point(428, 64)
        Me.CheckBoxCanseeClosedConts.Name = "CheckBoxCanseeClosedConts"
        Me.CheckBoxCanseeClosedConts.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxCanseeClosedConts.TabIndex = 14
        Me.CheckBoxCanseeClosedConts.Text = "CanSeeInClosedConts"
        Me.CheckBoxCanseeClosedConts.UseVisualStyleBackColor = True
        '
        'CheckBoxEFSpecific
        '
        Me.CheckBoxEFSpecific.Location = New System.Drawing.Point(428, 88)
        Me.CheckBoxEFSpecific.Name = "CheckBoxEFSpecific"
        Me.CheckBoxEFSpecific.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxEFSpecific.TabIndex = 15
        Me.CheckBoxEFSpecific.Text = "Specific"
        Me.CheckBoxEFSpecific.UseVisualStyleBackColor = True
        '
        'GroupBoxIniSettings3
        '
        Me.GroupBoxIniSettings3.Controls.Add(Me.GroupBoxOptionEnable)
        Me.GroupBoxIniSettings3.Controls.Add(Me.GroupBoxOptionFlags)
        Me.GroupBoxIniSettings3.Enabled = False
        Me.GroupBoxIniSettings3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxIniSettings3.Name = "GroupBoxIniSettings3"
        Me.GroupBoxIniSettings3.Size = New System.Drawing.Size(660, 240)
        Me.GroupBoxIniSettings3.TabIndex = 0
        Me.GroupBoxIniSettings3.Text = "Sphere.ini Settings"
        '
        'GroupBoxOptionEnable
        '
        Me.GroupBoxOptionEnable.Controls.Add(Me.RadioButtonOFDefault)
        Me.GroupBoxOptionEnable.Controls.Add(Me.RadioButtonOFCustomize)
        Me.GroupBoxOptionEnable.Location = New System.Drawing.Point(10, 18)
        Me.GroupBoxOptionEnable.Name = "GroupBoxOptionEnable"
        Me.GroupBoxOptionEnable.Size = New System.Drawing.Size(640, 40)
        Me.GroupBoxOptionEnable.TabIndex = 0
        Me.GroupBoxOptionEnable.Text = "Option Flags"
        '
        'RadioButtonOFDefault
        '
        Me.RadioButtonOFDefault.Checked = True
        Me.RadioButtonOFDefault.Location = New System.Drawing.Point(10, 15)
        Me.RadioButtonOFDefault.Name = "RadioButtonOFDefault"
        Me.RadioButtonOFDefault.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonOFDefault.TabIndex = 0
        Me.RadioButtonOFDefault.Text = "Default"
        Me.RadioButtonOFDefault.UseVisualStyleBackColor = True
        '
        'RadioButtonOFCustomize
        '
        Me.RadioButtonOFCustomize.Location = New System.Drawing.Point(110, 15)
        Me.RadioButtonOFCustomize.Name = "RadioButtonOFCustomize"
        Me.RadioButtonOFCustomize.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonOFCustomize.TabIndex = 1
        Me.RadioButtonOFCustomize.Text = "Customize"
        Me.RadioButtonOFCustomize.UseVisualStyleBackColor = True
        '
        'GroupBoxOptionFlags
        '
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxCommandSysMsgs)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxOSIMultiSight)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxItemsAutoname)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxFileCommands)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxNoItemNaming)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxNoHouseMuteSpeech)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxFloodProtection)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxBuffs)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxNoPrefix)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxDyeType)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxDrinkIsFood)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxDClickNoTurn)
        Me.GroupBoxOptionFlags.Controls.Add(Me.CheckBoxOFSpecific)
        Me.GroupBoxOptionFlags.Enabled = False
        Me.GroupBoxOptionFlags.Location = New System.Drawing.Point(10, 60)
        Me.GroupBoxOptionFlags.Name = "GroupBoxOptionFlags"
        Me.GroupBoxOptionFlags.Size = New System.Drawing.Size(640, 138)
        Me.GroupBoxOptionFlags.TabIndex = 1
        Me.GroupBoxOptionFlags.Text = ""
        '
        'CheckBoxCommandSysMsgs
        '
        Me.CheckBoxCommandSysMsgs.Location = New System.Drawing.Point(8, 16)
        Me.CheckBoxCommandSysMsgs.Name = "CheckBoxCommandSysMsgs"
        Me.CheckBoxCommandSysMsgs.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxCommandSysMsgs.TabIndex = 0
        Me.CheckBoxCommandSysMsgs.Text = "CommandSysMsgs"
        Me.CheckBoxCommandSysMsgs.UseVisualStyleBackColor = True
        '
        'CheckBoxOSIMultiSight
        '
        Me.CheckBoxOSIMultiSight.Location = New System.Drawing.Point(8, 40)
        Me.CheckBoxOSIMultiSight.Name = "CheckBoxOSIMultiSight"
        Me.CheckBoxOSIMultiSight.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxOSIMultiSight.TabIndex = 1
        Me.CheckBoxOSIMultiSight.Text = "OSIMultiSight"
        Me.CheckBoxOSIMultiSight.UseVisualStyleBackColor = True
        '
        'CheckBoxItemsAutoname
        '
        Me.CheckBoxItemsAutoname.Location = New System.Drawing.Point(8, 64)
        Me.CheckBoxItemsAutoname.Name = "CheckBoxItemsAutoname"
        Me.CheckBoxItemsAutoname.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxItemsAutoname.TabIndex = 2
        Me.CheckBoxItemsAutoname.Text = "ItemsAutoname"
        Me.CheckBoxItemsAutoname.UseVisualStyleBackColor = True
        '
        'CheckBoxFileCommands
        '
        Me.CheckBoxFileCommands.Location = New System.Drawing.Point(8, 88)
        Me.CheckBoxFileCommands.Name = "CheckBoxFileCommands"
        Me.CheckBoxFileCommands.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxFileCommands.TabIndex = 3
        Me.CheckBoxFileCommands.Text = "FileCommands"
        Me.CheckBoxFileCommands.UseVisualStyleBackColor = True
        '
        'CheckBoxNoItemNaming
        '
        Me.CheckBoxNoItemNaming.Location = New System.Drawing.Point(8, 112)
        Me.CheckBoxNoItemNaming.Name = "CheckBoxNoItemNaming"
        Me.CheckBoxNoItemNaming.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxNoItemNaming.TabIndex = 4
        Me.CheckBoxNoItemNaming.Text = "NoItemNaming"
        Me.CheckBoxNoItemNaming.UseVisualStyleBackColor = True
        '
        'CheckBoxNoHouseMuteSpeech
        '
        Me.CheckBoxNoHouseMuteSpeech.Location = New System.Drawing.Point(218, 16)
        Me.CheckBoxNoHouseMuteSpeech.Name = "CheckBoxNoHouseMuteSpeech"
        Me.CheckBoxNoHouseMuteSpeech.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxNoHouseMuteSpeech.TabIndex = 5
        Me.CheckBoxNoHouseMuteSpeech.Text = "NoHouseMuteSpeech"
        Me.CheckBoxNoHouseMuteSpeech.UseVisualStyleBackColor = True
        '
        'CheckBoxFloodProtection
        '
        Me.CheckBoxFloodProtection.Location = New System.Drawing.Point(218, 40)
        Me.CheckBoxFloodProtection.Name = "CheckBoxFloodProtection"
        Me.CheckBoxFloodProtection.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxFloodProtection.TabIndex = 6
        Me.CheckBoxFloodProtection.Text = "FloodProtection"
        Me.CheckBoxFloodProtection.UseVisualStyleBackColor = True
        '
        'CheckBoxBuffs
        '
        Me.CheckBoxBuffs.Location = New System.Drawing.Point(218, 64)
        Me.CheckBoxBuffs.Name = "CheckBoxBuffs"
        Me.CheckBoxBuffs.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxBuffs.TabIndex = 7
        Me.CheckBoxBuffs.Text = "Buffs"
        Me.CheckBoxBuffs.UseVisualStyleBackColor = True
        '
        'CheckBoxNoPrefix
        '
        Me.CheckBoxNoPrefix.Location = New System.Drawing.Point(218, 88)
        Me.CheckBoxNoPrefix.Name = "CheckBoxNoPrefix"
        Me.CheckBoxNoPrefix.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxNoPrefix.TabIndex = 8
        Me.CheckBoxNoPrefix.Text = "NoPrefix"
        Me.CheckBoxNoPrefix.UseVisualStyleBackColor = True
        '
        'CheckBoxDyeType
        '
        Me.CheckBoxDyeType.Location = New System.Drawing.Point(218, 112)
        Me.CheckBoxDyeType.Name = "CheckBoxDyeType"
        Me.CheckBoxDyeType.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxDyeType.TabIndex = 9
        Me.CheckBoxDyeType.Text = "DyeType"
        Me.CheckBoxDyeType.UseVisualStyleBackColor = True
        '
        'CheckBoxDrinkIsFood
        '
        Me.CheckBoxDrinkIsFood.Location = New System.Drawing.Point(428, 16)
        Me.CheckBoxDrinkIsFood.Name = "CheckBoxDrinkIsFood"
        Me.CheckBoxDrinkIsFood.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxDrinkIsFood.TabIndex = 10
        Me.CheckBoxDrinkIsFood.Text = "DrinkIsFood"
        Me.CheckBoxDrinkIsFood.UseVisualStyleBackColor = True
        '
        'CheckBoxDClickNoTurn
        '
        Me.CheckBoxDClickNoTurn.Location = New System.Drawing.Point(428, 40)
        Me.CheckBoxDClickNoTurn.Name = "CheckBoxDClickNoTurn"
        Me.CheckBoxDClickNoTurn.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxDClickNoTurn.TabIndex = 11
        Me.CheckBoxDClickNoTurn.Text = "DClickNoTurn"
        Me.CheckBoxDClickNoTurn.UseVisualStyleBackColor = True
        '
        'CheckBoxOFSpecific
        '
        Me.CheckBoxOFSpecific.Location = New System.Drawing.Point(428, 64)
        Me.CheckBoxOFSpecific.Name = "CheckBoxOFSpecific"
        Me.CheckBoxOFSpecific.Size = New System.Drawing.Size(204, 17)
        Me.CheckBoxOFSpecific.TabIndex = 12
        Me.CheckBoxOFSpecific.Text = "Specific"
        Me.CheckBoxOFSpecific.UseVisualStyleBackColor = True
        '
        'GroupBoxAgreement
        '
        Me.GroupBoxAgreement.Controls.Add(Me.TextBoxAgreement)
        Me.GroupBoxAgreement.Controls.Add(Me.RadioButtonAgree)
        Me.GroupBoxAgreement.Controls.Add(Me.RadioButtonDisagree)
        Me.GroupBoxAgreement.Controls.Add(Me.ButtonFinish)
        Me.GroupBoxAgreement.Location = New System.Drawing.Point(6, 252)
        Me.GroupBoxAgreement.Name = "GroupBoxAgreement"
        Me.GroupBoxAgreement.Size = New System.Drawing.Size(660, 256)
        Me.GroupBoxAgreement.TabIndex = 1
        Me.GroupBoxAgreement.Text = "Agreement"
        '
        'TextBoxAgreement
        '
        Me.TextBoxAgreement.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxAgreement.Multiline = True
        Me.TextBoxAgreement.Name = "TextBoxAgreement"
        Me.TextBoxAgreement.ReadOnly = True
        Me.TextBoxAgreement.Size = New System.Drawing.Size(640, 160)
        Me.TextBoxAgreement.TabIndex = 0
        Me.TextBoxAgreement.Text = "Finish rewrites Sphere.ini, spheretables.scp, sphere_serv_triggers.scp and sphereacct.scp with the settings of these tabs, and writes Login.cfg into the UO folder. Keep a backup of your files; Emergency restores the original Sphere.ini, spheretables.scp and sphere_serv_triggers.scp."
        '
        'RadioButtonAgree
        '
        Me.RadioButtonAgree.Location = New System.Drawing.Point(10, 192)
        Me.RadioButtonAgree.Name = "RadioButtonAgree"
        Me.RadioButtonAgree.Size = New System.Drawing.Size(80, 17)
        Me.RadioButtonAgree.TabIndex = 1
        Me.RadioButtonAgree.Text = "I agree"
        Me.RadioButtonAgree.UseVisualStyleBackColor = True
        '
        'RadioButtonDisagree
        '
        Me.RadioButtonDisagree.Checked = True
        Me.RadioButtonDisagree.Location = New System.Drawing.Point(100, 192)
        Me.RadioButtonDisagree.Name = "RadioButtonDisagree"
        Me.RadioButtonDisagree.Size = New System.Drawing.Size(100, 17)
        Me.RadioButtonDisagree.TabIndex = 2
        Me.RadioButtonDisagree.Text = "I disagree"
        Me.RadioButtonDisagree.UseVisualStyleBackColor = True
        '
        'ButtonFinish
        '
        Me.ButtonFinish.Enabled = False
        Me.ButtonFinish.Location = New System.Drawing.Point(570, 222)
        Me.ButtonFinish.Name = "ButtonFinish"
        Me.ButtonFinish.Size = New System.Drawing.Size(80, 23)
        Me.ButtonFinish.TabIndex = 3
        Me.ButtonFinish.Text = "Finish"
        Me.ButtonFinish.UseVisualStyleBackColor = True
        '
        'ServerSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.vLauncherCleanGUI
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(700, 580)
        Me.Controls.Add(Me.ButtonMinimize)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ServerSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Server Settings"
        CType(Me.ButtonMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownServPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAgreement.ResumeLayout(False)
        Me.GroupBoxAgreement.PerformLayout()
        Me.GroupBoxOptionFlags.ResumeLayout(False)
        Me.GroupBoxOptionFlags.PerformLayout()
        Me.GroupBoxOptionEnable.ResumeLayout(False)
        Me.GroupBoxOptionEnable.PerformLayout()
        Me.GroupBoxIniSettings3.ResumeLayout(False)
        Me.GroupBoxIniSettings3.PerformLayout()
        Me.GroupBoxEF.ResumeLayout(False)
        Me.GroupBoxEF.PerformLayout()
        Me.GroupBoxEFEnable.ResumeLayout(False)
        Me.GroupBoxEFEnable.PerformLayout()
        Me.GroupBoxAISettings.ResumeLayout(False)
        Me.GroupBoxAISettings.PerformLayout()
        Me.GroupBoxAIEnable.ResumeLayout(False)
        Me.GroupBoxAIEnable.PerformLayout()
        Me.GroupBoxMagicFlags.ResumeLayout(False)
        Me.GroupBoxMagicFlags.PerformLayout()
        Me.GroupBoxMagicEnable.ResumeLayout(False)
        Me.GroupBoxMagicEnable.PerformLayout()
        Me.GroupBoxIniSettings2.ResumeLayout(False)
        Me.GroupBoxIniSettings2.PerformLayout()
        Me.GroupBoxCombatFlags.ResumeLayout(False)
        Me.GroupBoxCombatFlags.PerformLayout()
        Me.GroupBoxCombatEnable.ResumeLayout(False)
        Me.GroupBoxCombatEnable.PerformLayout()
        Me.GroupBoxFeatures.ResumeLayout(False)
        Me.GroupBoxFeatures.PerformLayout()
        Me.GroupBoxServAccs.ResumeLayout(False)
        Me.GroupBoxServAccs.PerformLayout()
        Me.GroupBoxIniSettings.ResumeLayout(False)
        Me.GroupBoxIniSettings.PerformLayout()
        Me.GroupBoxAdminAcc.ResumeLayout(False)
        Me.GroupBoxAdminAcc.PerformLayout()
        Me.GroupBoxSphere.ResumeLayout(False)
        Me.GroupBoxSphere.PerformLayout()
        Me.GroupBoxLoadFiles.ResumeLayout(False)
        Me.GroupBoxLoadFiles.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TextBoxUsername As System.Windows.Forms.TextBox
    Friend WithEvents LabelUsername As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAdminAcc As System.Windows.Forms.GroupBox
    Friend WithEvents LabelPrivLevel As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LabelUOExpansion As System.Windows.Forms.Label
    Friend WithEvents GroupBoxIniSettings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxAgreement As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFinish As System.Windows.Forms.Button
    Friend WithEvents RadioButtonDisagree As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxAgreement As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonAgree As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxFeatures As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxFeatureExtra As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureSA As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureKR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureML As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureSE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureAOS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureLBR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeatureT2A As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxServAccs As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonUnspecified As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGuestTrial As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGuestAuto As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFree As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonClosed As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonBrowseUO As System.Windows.Forms.Button
    Friend WithEvents TextBoxUODirectory As System.Windows.Forms.TextBox
    Friend WithEvents LabelUODirectory As System.Windows.Forms.Label
    Friend WithEvents DomainUpDownUOExpansion As System.Windows.Forms.DomainUpDown
    Friend WithEvents DomainUpDownPrivLevel As System.Windows.Forms.DomainUpDown
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxLoadFiles As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonContinue As System.Windows.Forms.Button
    Friend WithEvents ButtonBrowseAccounts As System.Windows.Forms.Button
    Friend WithEvents TextBoxAccounts As System.Windows.Forms.TextBox
    Friend WithEvents LabelAccounts As System.Windows.Forms.Label
    Friend WithEvents ButtonBrowseServTriggers As System.Windows.Forms.Button
    Friend WithEvents TextBoxServTriggers As System.Windows.Forms.TextBox
    Friend WithEvents LabelServTriggers As System.Windows.Forms.Label
    Friend WithEvents ButtonBrowseTables As System.Windows.Forms.Button
    Friend WithEvents ButtonBrowseIni As System.Windows.Forms.Button
    Friend WithEvents TextBoxTables As System.Windows.Forms.TextBox
    Friend WithEvents LabelSphereTables As System.Windows.Forms.Label
    Friend WithEvents TextBoxSphereIni As System.Windows.Forms.TextBox
    Friend WithEvents LabelSphereIni As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSphere As System.Windows.Forms.GroupBox
    Friend WithEvents LabelWebsite As System.Windows.Forms.Label
    Friend WithEvents TextBoxWebsite As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAdminMail As System.Windows.Forms.TextBox
    Friend WithEvents LabelAdminMail As System.Windows.Forms.Label
    Friend WithEvents TextBoxExtIP As System.Windows.Forms.TextBox
    Friend WithEvents LabelServPort As System.Windows.Forms.Label
    Friend WithEvents LabelExtIP As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownServPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxServIP As System.Windows.Forms.TextBox
    Friend WithEvents LabelServIP As System.Windows.Forms.Label
    Friend WithEvents TextBoxServName As System.Windows.Forms.TextBox
    Friend WithEvents LabelServName As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmergency As System.Windows.Forms.TextBox
    Friend WithEvents ButtonEmergency As System.Windows.Forms.Button
End Class
