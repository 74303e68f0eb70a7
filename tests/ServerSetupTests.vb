Imports vServerLauncher

''' <summary>
''' Drives the server setup window: loading the five server files, browsing for them, enabling its
''' groups, rewriting the files on Finish, the emergency backups, reset, stored settings and the
''' flag strings.
''' </summary>
Public Class ServerSetupTests
    Inherits UiTest

    ''' <summary>
    ''' Kept in the order of the five path boxes in Loaded, which writes one file per name.
    ''' </summary>
    Private Shared ReadOnly Names As String() = {"Sphere.ini", "spheretables.scp", "sphere_serv_triggers.scp", "sphereacct.scp", "SphereService.exe"}
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own temporary folder.
    ''' </summary>
    Private ReadOnly Folder As String = Ui.TempDir()

    Private Function Setup() As ServerSetup
        ' Shows the default form, which UiTest's Dispose drops after each test so the next test
        ' gets a new one.
        Forms.ServerSetup.Show()
        Return Forms.ServerSetup
    End Function

    ' The five files in a folder, the first three with the Settings form's backups (Emergency), then Continue.
    Private Function Loaded() As ServerSetup
        Dim window = Setup()
        Dim boxes = {window.TextBoxSphereIni, window.TextBoxTables, window.TextBoxServTriggers, window.TextBoxAccounts, window.TextBoxSphereService}
        For i = 0 To 4
            boxes(i).Text = Path.Combine(Folder, Names(i))
            ' Each file is first written as five line feeds, so all five paths exist before
            ' Emergency and Continue run.
            File.WriteAllText(boxes(i).Text, vbLf & vbLf & vbLf & vbLf & vbLf)
        Next
        Ui.Click(window, "ButtonEmergency")
        Ui.Click(window, "ButtonContinue")
        Return window
    End Function

    Private Shared Function Groups(window As ServerSetup) As Control()
        ' The five groups that Continue enables and Reset disables.
        Return {window.GroupBoxSphere, window.GroupBoxAdminAcc, window.GroupBoxIniSettings, window.GroupBoxIniSettings2, window.GroupBoxIniSettings3}
    End Function

    <Fact>
    Public Sub Open_ShowsTheStoredPaths_AndTheExternalAddress()
        ' The stored list holds eleven entries; the window shows entry 0 as the ini path, entry 8
        ' as the port and entry 10 as the website.
        Dim stored = vServerLauncher.My.MySettings.Default.TBSetting
        stored.Clear()
        stored.AddRange({"a/Sphere.ini", "b", "c", "d", "e", "uo", "Shard", "10.0.0.1", "2600", "m@x", "w"})
        ' The server becomes the proxy, so the external address is looked up through it; the box
        ' shows the reported loopback address, not the stored entry 7.
        Using New Server()
            Dim window = Setup()
            Assert.Equal("a/Sphere.ini", window.TextBoxSphereIni.Text)
            Assert.Equal(2600D, window.NumericUpDownServPort.Value)
            Assert.Equal("w", window.TextBoxWebsite.Text)
            Assert.Equal("127.0.0.1", window.TextBoxExtIP.Text)
        End Using
        ' Cleared so later tests start with no stored paths.
        stored.Clear()
    End Sub

    <Fact>
    Public Sub BrowseButtons_AndBoxClicks_PickTheFiles_AndTheUOFolder()
        Dim window = Setup()
        ' Each browse button, and a click on each path box, opens a dialog whose pick lands in the
        ' paired box.
        Dim pairs = {("ButtonBrowseIni", window.TextBoxSphereIni), ("ButtonBrowseTables", window.TextBoxTables), ("ButtonBrowseServTriggers", window.TextBoxServTriggers),
                     ("ButtonBrowseAccounts", window.TextBoxAccounts), ("ButtonBrowseSphereService", window.TextBoxSphereService), ("ButtonBrowseUO", window.TextBoxUODirectory),
                     ("TextBoxSphereIni", window.TextBoxSphereIni), ("TextBoxTables", window.TextBoxTables), ("TextBoxServTriggers", window.TextBoxServTriggers),
                     ("TextBoxAccounts", window.TextBoxAccounts), ("TextBoxSphereService", window.TextBoxSphereService), ("TextBoxUODirectory", window.TextBoxUODirectory)}
        For Each pair In pairs
            Dim picked = Path.Combine(Folder, pair.Item1)
            ' The UO box takes a folder from a folder browser, the others a file typed into a file
            ' dialog, so each pick is created first.
            If pair.Item2 Is window.TextBoxUODirectory Then Directory.CreateDirectory(picked) Else File.WriteAllText(picked, "")
            Ui.Picks.Enqueue(picked)
            Ui.Click(window, pair.Item1)
            Assert.Equal(picked, pair.Item2.Text)
        Next
    End Sub

    <Fact>
    Public Sub Continue_WithTheFiveNames_EnablesTheGroupsAndLoadsTheFiles_ElseNothing()
        Dim window = Loaded()
        ' All five groups open, but the combat flag group stays disabled until Customize is
        ' chosen.
        Assert.All(Groups(window), Sub(g) Assert.True(g.Enabled))
        Assert.False(window.GroupBoxCombatFlags.Enabled)
        Assert.Equal("ServName=TestShard", Forms.Settings.Ini.Lines(16))
        ' With the accounts file gone, Continue reports it cannot open the file and disables the
        ' groups again.
        File.Delete(window.TextBoxAccounts.Text)
        Ui.Click(window, "ButtonContinue")
        Assert.StartsWith("Can't open the file", Ui.Messages.Last())
        Assert.All(Groups(window), Sub(g) Assert.False(g.Enabled))
        Ui.Click(window, "ButtonResetSettings")
        ' After Reset, giving only a lower-case sphere.ini path leaves every group disabled.
        window.TextBoxSphereIni.Text = Path.Combine(Folder, "sphere.ini")
        Ui.Click(window, "ButtonContinue")
        Assert.All(Groups(window), Sub(g) Assert.False(g.Enabled))
    End Sub

    <Fact>
    Public Sub CustomizeAndDefault_ToggleTheFlagGroups_AgreeAndDisagree_ToggleFinish()
        Dim window = Loaded()
        ' Each tuple is Customize, Default and the group they switch on and off.
        For Each toggle In {(window.RadioButtonCombatCustomize, window.RadioButtonCombatDefault, window.GroupBoxCombatFlags),
                            (window.RadioButtonMagicCustomize, window.RadioButtonMagicDefault, window.GroupBoxMagicFlags),
                            (window.RadioButtonAICustomize, window.RadioButtonAIDefault, window.GroupBoxAISettings),
                            (window.RadioButtonEFCustomize, window.RadioButtonEFDefault, window.GroupBoxEF),
                            (window.RadioButtonOFCustomize, window.RadioButtonOFDefault, window.GroupBoxOptionFlags)}
            toggle.Item1.Checked = True
            Assert.True(toggle.Item3.Enabled)
            toggle.Item2.Checked = True
            Assert.False(toggle.Item3.Enabled)
        Next
        ' Finish is enabled only while Agree is checked.
        Assert.False(window.ButtonFinish.Enabled)
        window.RadioButtonAgree.Checked = True
        Assert.True(window.ButtonFinish.Enabled)
        window.RadioButtonDisagree.Checked = True
        Assert.False(window.ButtonFinish.Enabled)
    End Sub

    <Fact>
    Public Sub Finish_RewritesTheFourFiles_AndWritesLoginCfg()
        Dim window = Loaded()
        window.TextBoxServName.Text = "MyShard"
        window.TextBoxExtIP.Text = "203.0.113.5"
        window.TextBoxUODirectory.Text = Folder
        window.TextBoxUsername.Text = "boss"
        window.TextBoxPassword.Text = "pw"
        window.RadioButtonFree.Checked = True
        window.DomainUpDownUOExpansion.Text = "Mondain's Legacy"
        window.CheckBoxFeatureT2A.Checked = True
        window.RadioButtonCombatCustomize.Checked = True
        window.CheckBoxFacedCombat.Checked = True
        window.CheckBoxStackArmor.Checked = True
        window.RadioButtonAgree.Checked = True
        Ui.Click(window, "ButtonFinish")
        ' Each assertion pins one zero-based line of the rewritten ini to a value set above; magic
        ' flags were not customized, so their line stays commented out.
        Dim ini = File.ReadAllLines(window.TextBoxSphereIni.Text)
        Assert.Equal("ServName=MyShard", ini(16))
        Assert.Equal("AGREE=1", ini(40))
        Assert.Equal("MulFiles=" & Folder, ini(60))
        Assert.Equal("AccApp=2", ini(100))
        Assert.Equal("AutoResDisp=5", ini(179))
        Assert.Equal("CombatFlags=02|01000", ini(271))
        Assert.Equal("//MagicFlags=0", ini(282))
        Assert.Equal("FeatureT2A = 01|02", ini(526))
        Assert.Equal("MyShard", ini(838))
        Assert.Equal("//203.0.113.5", ini(843))
        ' The tables, triggers and accounts files are rewritten too, the accounts file leading
        ' with the entered user, and Login.cfg is written into the UO folder.
        Assert.Equal("scripts/maps/sphere_map2.scp", File.ReadAllLines(window.TextBoxTables.Text)(33))
        Assert.Equal("SERV.SERVIP 203.0.113.5", File.ReadAllLines(window.TextBoxServTriggers.Text)(36))
        Assert.Equal({"[boss]", "PLEVEL=7", "PASSWORD=pw"}, File.ReadAllLines(window.TextBoxAccounts.Text).Take(3))
        Assert.Contains("LoginServer=127.0.0.1,2593", File.ReadAllLines(Path.Combine(Folder, "Login.cfg")))
        Assert.Equal("Your server is now ready to use. Close this form to save the changes", Ui.Messages.Last())

        ' Files shorter than the lines that Finish looks at are copied as they are.
        For Each box In {window.TextBoxSphereIni, window.TextBoxTables, window.TextBoxServTriggers}
            File.WriteAllText(box.Text, "a" & vbLf & "b")
        Next
        ' Continue reloads the shortened files before Finish runs again.
        Ui.Click(window, "ButtonContinue")
        Ui.Click(window, "ButtonFinish")
        ' The two lines come back with a line break after the last, so ReadAllLines gives a third,
        ' empty line.
        Assert.Equal({"a", "b", ""}, File.ReadAllLines(window.TextBoxServTriggers.Text))
        ' The second Finish also succeeds, giving two ready messages in all.
        Assert.Equal(2, Ui.Messages.Where(Function(m) m.StartsWith("Your server is now ready")).Count())
    End Sub

    <Fact>
    Public Sub Emergency_WritesTheThreeBackups()
        Dim window = Loaded()
        ' Each backup is written with one line break added after its text.
        Assert.Equal(Forms.Settings.IniBackup.Text & Environment.NewLine, File.ReadAllText(window.TextBoxSphereIni.Text))
        Assert.Equal(Forms.Settings.TablesBackup.Text & Environment.NewLine, File.ReadAllText(window.TextBoxTables.Text))
        Assert.Equal(Forms.Settings.ServTriggersBackup.Text & Environment.NewLine, File.ReadAllText(window.TextBoxServTriggers.Text))
        Assert.Equal("Your new files has been generated", Ui.Messages.Last())
    End Sub

    <Fact>
    Public Sub AdvancedSettings_WithNoStoredPath_SaysSo()
        vServerLauncher.My.MySettings.Default.TBSetting.Clear()
        ' With no stored list, Advanced Settings asks for Sphere.ini instead of opening.
        Ui.Click(Setup(), "ButtonAdvancedSettings")
        Assert.StartsWith("You have not specified the file location, please return to the server settings and load Sphere.ini", Ui.Messages.Last())
    End Sub

    <Fact>
    Public Sub Reset_ClearsAndRestoresTheDefaults_AndDisablesTheGroups()
        Dim window = Loaded()
        window.TextBoxServName.Text = "Other"
        ' Reset empties the paths, restores the default name and port 2593, disables the groups
        ' and clears the stored list.
        Ui.Click(window, "ButtonResetSettings")
        Assert.Equal("", window.TextBoxSphereIni.Text)
        Assert.Equal("TestShard", window.TextBoxServName.Text)
        Assert.Equal(2593D, window.NumericUpDownServPort.Value)
        Assert.All(Groups(window), Sub(g) Assert.False(g.Enabled))
        Assert.Empty(vServerLauncher.My.MySettings.Default.TBSetting)
    End Sub

    <Fact>
    Public Sub Closing_StoresTheElevenSettings_WhichComeBackAfterASave()
        Dim window = Setup()
        window.TextBoxSphereIni.Text = "/s/Sphere.ini"
        window.TextBoxWebsite.Text = "site"
        ' Closing writes eleven entries in this order: five paths, the UO folder, name, external
        ' address, port, e-mail and website, boxes left unfilled giving their defaults.
        window.Close()
        Dim stored = vServerLauncher.My.MySettings.Default.TBSetting
        Assert.Equal(11, stored.Count)
        Dim expected = {"/s/Sphere.ini", "", "", "", "", "", "TestShard", "127.0.0.1", "2593", "me@myemail.com", "site"}
        Assert.Equal(expected, stored.Cast(Of String))
        ' Saving, clearing the in-memory list and reloading proves the eleven entries survive in
        ' the settings store.
        vServerLauncher.My.MySettings.Default.Save()
        stored.Clear()
        vServerLauncher.My.MySettings.Default.Reload()
        Assert.Equal(expected, vServerLauncher.My.MySettings.Default.TBSetting.Cast(Of String))
        ' Cleared and saved so the stored list is empty for later runs.
        vServerLauncher.My.MySettings.Default.TBSetting.Clear()
        vServerLauncher.My.MySettings.Default.Save()
    End Sub

    <Fact>
    Public Sub FlagRules_NoneCheckedGives00_SomeCheckedJoinTheirBits()
        Dim window = Setup()
        ' Runs the five Check methods, each of which rebuilds one flag string from the window's
        ' boxes.
        Dim checkAll = Sub()
                           window.CheckCombatFlags()
                           window.CheckMagicFlags()
                           window.CheckNPCAISettings()
                           window.CheckExperimentalFlags()
                           window.CheckOptionFlags()
                       End Sub
        checkAll()
        ' With no box checked, every string is "00".
        Assert.Equal({"00", "00", "00", "00", "00"}, {window.CombatFlags, window.MagicFlags, window.NPCAI, window.Experimental, window.OptionFlags})
        ' Two boxes per group: two combat, two magic, two NPC AI, two experimental and two option
        ' boxes.
        For Each box In {window.CheckBoxCombatNotRotatePlayer, window.CheckBoxTargetedHit, window.CheckBoxPrecast, window.CheckBoxNoFieldsOverWalls, window.CheckBoxPathfinding,
                         window.CheckBoxMoveObstacles, window.CheckBoxNewTriggers, window.CheckBoxEFSpecific, window.CheckBoxCommandSysMsgs, window.CheckBoxOFSpecific}
            box.Checked = True
        Next
        checkAll()
        ' Each checked box adds its value followed by a bar, so two boxes give two parts and a
        ' trailing bar; only the option string's first part is fixed here.
        Assert.Equal("01|02000|", window.CombatFlags)
        Assert.Equal("02|080|", window.MagicFlags)
        Assert.Equal("01|0200|", window.NPCAI)
        Assert.Equal("08|01000000|", window.Experimental)
        Assert.StartsWith("08|", window.OptionFlags)
    End Sub
End Class
