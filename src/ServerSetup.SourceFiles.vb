' A borderless setup window that collects the paths and basic details a Sphere shard server needs,
' saves them between runs and loads the chosen script files into the Settings form. On load the
' fields are filled by position from the string collection My.Settings.TBSetting, and on closing
' they are written back in the same order, so indices 0 to 10 must stay aligned between the two
' handlers. The external IP is fetched from a web service during load. Continue checks the chosen
' file names, enables the settings groups and copies the four script files into the Settings
' form's text fields. Emergency writes that form's backup texts over three of the chosen files.
Imports System.IO

Partial Public Class ServerSetup
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Adding the drop-shadow class style to the base parameters makes Windows draw a
            ' shadow around the window, which has no standard frame; this value is read when the
            ' window handle is created.
            Dim cmP As CreateParams = MyBase.CreateParams
            cmP.ClassStyle = cmP.ClassStyle Or CS_DROPSHADOW
            Return cmP
        End Get
    End Property

    Private Sub ServerSetup_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Stores the negated click position in client coordinates, so MouseMove can subtract it
        ' from the screen cursor and keep the grabbed point under the pointer.
        mouse_offset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub ServerSetup_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only a left-button drag moves the form. For example, a press at client (30,10) stores
        ' (-30,-10); with the cursor at screen (500,300), the form's top-left goes to (470,290).
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim mouse_pos As Point
            mouse_pos = Control.MousePosition
            mouse_pos.Offset(mouse_offset.X, mouse_offset.Y)
            Me.Location = mouse_pos
        End If
    End Sub

    Private Function GetMyIP() As Net.IPAddress
        Using wc As New Net.WebClient()
            ' Downloads the service's reply as raw bytes and reads them as ASCII. IPAddress.Parse
            ' throws FormatException unless the reply is exactly an address, and network errors
            ' surface as WebException.
            Return Net.IPAddress.Parse(System.Text.Encoding.ASCII.GetString(wc.DownloadData("http://automation.whatismyip.com/n09230945.asp")))
        End Using
    End Function

    Private Sub ServerSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A short or empty collection makes the first missing index throw. The empty Catch then
        ' stops the loading, so fields before that index keep their saved values and the rest keep
        ' their designer defaults.
        Try
            TextBoxSphereIni.Text = My.Settings.TBSetting(0)
            TextBoxTables.Text = My.Settings.TBSetting(1)
            TextBoxServTriggers.Text = My.Settings.TBSetting(2)
            TextBoxAccounts.Text = My.Settings.TBSetting(3)
            TextBoxSphereService.Text = My.Settings.TBSetting(4)
            TextBoxUODirectory.Text = My.Settings.TBSetting(5)
            TextBoxServName.Text = My.Settings.TBSetting(6)
            TextBoxServIP.Text = My.Settings.TBSetting(7)
            ' The stored string is converted implicitly to the control's Decimal value; text that
            ' is not a number throws here and skips the last two fields.
            NumericUpDownServPort.Value = My.Settings.TBSetting(8)
            TextBoxAdminMail.Text = My.Settings.TBSetting(9)
            TextBoxWebsite.Text = My.Settings.TBSetting(10)
        Catch ex As Exception
        End Try
        If My.Computer.Network.IsAvailable Then
            ' The message box blocks until the user presses OK. Only then does the synchronous
            ' download run, and it freezes the window until the reply arrives or fails.
            MsgBox("vServerLauncher will attempt to get your external IP Address. This action may take a few seconds, press the ok button to proceed.", MsgBoxStyle.Information)
            Using wc As New Net.WebClient()
                Try
                    ' On any failure the text box keeps whatever it held before and only the error
                    ' message is shown.
                    TextBoxExtIP.Text = Net.IPAddress.Parse(System.Text.Encoding.ASCII.GetString(wc.DownloadData("http://automation.whatismyip.com/n09230945.asp"))).ToString()
                Catch ex As Exception
                    MsgBox("Can't get your external IP Address" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
                End Try
            End Using
        Else
            ' With no network available, the service is not contacted and a placeholder address is
            ' shown.
            TextBoxExtIP.Text = "0.0.0.0"
        End If
    End Sub

    Private Sub ServerSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The collection is rebuilt on every close, so the array order below is the index contract
        ' that Load and ButtonAdvancedSettings read. The Decimal port value becomes a string
        ' inside the String array.
        My.Settings.TBSetting.Clear()
        My.Settings.TBSetting.AddRange(New String() {TextBoxSphereIni.Text, TextBoxTables.Text, TextBoxServTriggers.Text, TextBoxAccounts.Text, TextBoxSphereService.Text, TextBoxUODirectory.Text, TextBoxServName.Text, TextBoxServIP.Text, NumericUpDownServPort.Value, TextBoxAdminMail.Text, TextBoxWebsite.Text})
    End Sub

    Private Sub TextBoxSphereIni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSphereIni.Click
        ' Clicking the text box offers the same browse as ButtonBrowseIni. The preset FileName
        ' suggests the expected name, the filter limits the list to .ini files, and Cancel leaves
        ' the text unchanged.
        Dim ofdIniClick As New OpenFileDialog
        ofdIniClick.Title = "Browse..."
        ofdIniClick.FileName = "Sphere.ini"
        ofdIniClick.Filter = "INI Files(*.ini)|*.ini"
        If ofdIniClick.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxSphereIni.Text = ofdIniClick.FileName
        End If
    End Sub

    Private Sub TextBoxTables_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTables.Click
        ' Same pattern as the ini picker, for the tables script. The user can still pick a file of
        ' any name here, but Continue rejects paths that lack the expected name.
        Dim ofdTablesClick As New OpenFileDialog
        ofdTablesClick.Title = "Browse..."
        ofdTablesClick.FileName = "spheretables.scp"
        ofdTablesClick.Filter = "SCP Files(*.scp)|*.scp"
        If ofdTablesClick.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxTables.Text = ofdTablesClick.FileName
        End If
    End Sub

    Private Sub TextBoxServTriggers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxServTriggers.Click
        ' Same pattern, for the server triggers script.
        Dim ofdServTriggersClick As New OpenFileDialog
        ofdServTriggersClick.Title = "Browse..."
        ofdServTriggersClick.FileName = "sphere_serv_triggers.scp"
        ofdServTriggersClick.Filter = "SCP Files(*.scp)|*.scp"
        If ofdServTriggersClick.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxServTriggers.Text = ofdServTriggersClick.FileName
        End If
    End Sub

    Private Sub TextBoxAccounts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAccounts.Click
        ' Same pattern, for the accounts script.
        Dim ofdAccountsClick As New OpenFileDialog
        ofdAccountsClick.Title = "Browse..."
        ofdAccountsClick.FileName = "sphereacct.scp"
        ofdAccountsClick.Filter = "SCP Files(*.scp)|*.scp"
        If ofdAccountsClick.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxAccounts.Text = ofdAccountsClick.FileName
        End If
    End Sub

    Private Sub TextBoxSphereService_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSphereService.Click
        ' Same pattern, for the service executable. Its path is checked by Continue but never
        ' read.
        Dim ofdSphereServiceClick As New OpenFileDialog
        ofdSphereServiceClick.Title = "Browse..."
        ofdSphereServiceClick.FileName = "SphereService.exe"
        ofdSphereServiceClick.Filter = "Sphere Service(*.exe)|*.exe"
        If ofdSphereServiceClick.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxSphereService.Text = ofdSphereServiceClick.FileName
        End If
    End Sub

    Private Sub TextBoxUODirectory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxUODirectory.Click
        ' Cancel leaves the directory text unchanged.
        Dim UODirectPath As New FolderBrowserDialog
        If UODirectPath.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxUODirectory.Text = UODirectPath.SelectedPath
        End If
    End Sub
    ' Controls Box
    Private Sub ButtonClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.MouseEnter
        ' The hover image appears on enter and is removed on leave, so the button is blank unless
        ' the pointer is over it.
        ButtonClose.Image = My.Resources.ExitButton
    End Sub
    Private Sub ButtonClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.MouseLeave
        ButtonClose.Image = Nothing
    End Sub
    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
    Private Sub ButtonMinimize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMinimize.MouseEnter
        ButtonMinimize.Image = My.Resources.MinimizeButton
    End Sub
    Private Sub ButtonMinimize_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMinimize.MouseLeave
        ButtonMinimize.Image = Nothing
    End Sub
    Private Sub ButtonMinimize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMinimize.Click
        ' Minimizes instead of closing, so FormClosing and the settings save do not run.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ButtonBrowseIni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowseIni.Click
        ' Duplicates the text box click handler for the ini path.
        Dim ofdIni As New OpenFileDialog
        ofdIni.Title = "Browse..."
        ofdIni.FileName = "Sphere.ini"
        ofdIni.Filter = "INI Files(*.ini)|*.ini"
        If ofdIni.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxSphereIni.Text = ofdIni.FileName
        End If
    End Sub

    Private Sub ButtonBrowseTables_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowseTables.Click
        Dim ofdTables As New OpenFileDialog
        ofdTables.Title = "Browse..."
        ofdTables.FileName = "spheretables.scp"
        ofdTables.Filter = "SCP Files(*.scp)|*.scp"
        If ofdTables.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxTables.Text = ofdTables.FileName
        End If
    End Sub

    Private Sub ButtonBrowseServTriggers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowseServTriggers.Click
        Dim ofdServTriggers As New OpenFileDialog
        ofdServTriggers.Title = "Browse..."
        ofdServTriggers.FileName = "sphere_serv_triggers.scp"
        ofdServTriggers.Filter = "SCP Files(*.scp)|*.scp"
        If ofdServTriggers.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxServTriggers.Text = ofdServTriggers.FileName
        End If
    End Sub

    Private Sub ButtonBrowseAccounts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowseAccounts.Click
        Dim ofdAccounts As New OpenFileDialog
        ofdAccounts.Title = "Browse..."
        ofdAccounts.FileName = "sphereacct.scp"
        ofdAccounts.Filter = "SCP Files(*.scp)|*.scp"
        If ofdAccounts.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxAccounts.Text = ofdAccounts.FileName
        End If
    End Sub
    Private Sub ButtonBrowseSphereService_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowseSphereService.Click
        Dim ofdSphereService As New OpenFileDialog
        ofdSphereService.Title = "Browse..."
        ofdSphereService.FileName = "SphereService.exe"
        ofdSphereService.Filter = "Sphere Service(*.exe)|*.exe"
        If ofdSphereService.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxSphereService.Text = ofdSphereService.FileName
        End If
    End Sub

    Private Sub ButtonContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonContinue.Click
        ' String.Contains is case-sensitive, so "C:\Shard\Sphere.ini" passes while
        ' "C:\Shard\sphere.ini" does not. If any of the five checks fails, nothing is enabled and
        ' no message is shown. And evaluates every operand without short-circuiting.
        If TextBoxSphereIni.Text.Contains("Sphere.ini") And _
            TextBoxTables.Text.Contains("spheretables.scp") And _
            TextBoxServTriggers.Text.Contains("sphere_serv_triggers.scp") And _
            TextBoxAccounts.Text.Contains("sphereacct.scp") And _
            TextBoxSphereService.Text.Contains("SphereService.exe") Then

            GroupBoxSphere.Enabled = True
            GroupBoxAdminAcc.Enabled = True
            GroupBoxIniSettings.Enabled = True
            ' Each flags group is editable only when its Default radio button is not selected, so
            ' the group's enabled state follows the current radio choice at the time Continue is
            ' pressed.
            If RadioButtonCombatDefault.Checked = True Then
                GroupBoxCombatFlags.Enabled = False
            Else
                GroupBoxCombatFlags.Enabled = True
            End If
            GroupBoxIniSettings2.Enabled = True
            If RadioButtonMagicDefault.Checked = True Then
                GroupBoxMagicFlags.Enabled = False
            Else
                GroupBoxMagicFlags.Enabled = True
            End If
            If RadioButtonAIDefault.Checked = True Then
                GroupBoxAISettings.Enabled = False
            Else
                GroupBoxAISettings.Enabled = True
            End If
            If RadioButtonEFDefault.Checked = True Then
                GroupBoxEF.Enabled = False
            Else
                GroupBoxEF.Enabled = True
            End If
            GroupBoxIniSettings3.Enabled = True
            If RadioButtonOFDefault.Checked = True Then
                GroupBoxOptionFlags.Enabled = False
            Else
                GroupBoxOptionFlags.Enabled = True
            End If

            ' Open Source Files
            ' A missing or locked file shows a message and disables the groups above again.
            Try
                ' The files are read in sequence. An exception part way through leaves the earlier
                ' Settings fields already filled and the later ones unchanged, and the reader that
                ' failed is not closed.
                Dim SphereFileIni As StreamReader = New StreamReader(TextBoxSphereIni.Text)
                Settings.Ini.Text = SphereFileIni.ReadToEnd()
                SphereFileIni.Close()

                ' The tables script feeds the Settings form's Tables text.
                Dim SphereFileTables As StreamReader = New StreamReader(TextBoxTables.Text)
                Settings.Tables.Text = SphereFileTables.ReadToEnd()
                SphereFileTables.Close()

                Dim SphereFileServTriggers As StreamReader = New StreamReader(TextBoxServTriggers.Text)
                Settings.ServTriggers.Text = SphereFileServTriggers.ReadToEnd()
                SphereFileServTriggers.Close()

                ' Only these four files are loaded; the service executable and the client
                ' directory are not opened.
                Dim SphereFileAccounts As StreamReader = New StreamReader(TextBoxAccounts.Text)
                Settings.Accounts.Text = SphereFileAccounts.ReadToEnd()
                SphereFileAccounts.Close()
            Catch ex As Exception
                MsgBox("Can't open the file" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                GroupBoxSphere.Enabled = False
                GroupBoxAdminAcc.Enabled = False
                GroupBoxIniSettings.Enabled = False
                GroupBoxIniSettings2.Enabled = False
                GroupBoxIniSettings3.Enabled = False
            End Try
        End If
    End Sub

    Private Sub ButtonBrowseUO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowseUO.Click
        Dim UODirectPath As New FolderBrowserDialog
        If UODirectPath.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBoxUODirectory.Text = UODirectPath.SelectedPath
        End If
    End Sub

    Private Sub ButtonEmergency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmergency.Click
        ' Save Ini
        Dim SW As StreamWriter = New StreamWriter(TextBoxSphereIni.Text)
        ' Overwrites the ini file with the Settings form's backup text. WriteLine appends a line
        ' break after it, so the file ends with one extra newline.
        SW.WriteLine(Settings.IniBackup.Text)
        SW.Close()
        ' Save Tables
        Dim SW1 As StreamWriter = New StreamWriter(TextBoxTables.Text)
        ' The three writes run in order with no Try, so a failure on a later path throws out of
        ' the handler after the earlier files have already been overwritten. An empty path makes
        ' the StreamWriter constructor throw.
        SW1.WriteLine(Settings.TablesBackup.Text)
        SW1.Close()
        ' Save ServTriggers
        Dim SW2 As StreamWriter = New StreamWriter(TextBoxServTriggers.Text)
        SW2.WriteLine(Settings.ServTriggersBackup.Text)
        SW2.Close()

        ' The accounts file is not written here, only the ini, tables and triggers files.
        MsgBox("Your new files has been generated", MsgBoxStyle.Information, "vServerLauncher 2012")
    End Sub

    Private Sub ButtonAdvancedSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdvancedSettings.Click
        Try
            ' Uses the stored index 0, not the text box, so a path chosen in this session is used
            ' only after the form has closed once and saved it. Process.Start opens the file with
            ' its associated program.
            Process.Start(My.Settings.TBSetting(0))
        Catch ex As Exception
            ' After a reset the collection is empty, so index 0 throws and this message is shown.
            MsgBox("You have not specified the file location, please return to the server settings and load Sphere.ini" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ButtonResetSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetSettings.Click
        ' The collection is filled again from the text boxes when the form closes, so after a
        ' reset the defaults below are what get saved.
        My.Settings.TBSetting.Clear()

        TextBoxSphereIni.Text = ""
        TextBoxTables.Text = ""
        TextBoxServTriggers.Text = ""
        TextBoxAccounts.Text = ""
        TextBoxSphereService.Text = ""
        TextBoxServName.Text = "TestShard"
        TextBoxServIP.Text = "127.0.0.1"
        ' The string is converted implicitly to the control's Decimal value.
        NumericUpDownServPort.Value = "2593"
        TextBoxAdminMail.Text = "me@myemail.com"
        TextBoxWebsite.Text = "www.mysphereshard.com"
        TextBoxUODirectory.Text = ""

        ' Every group is disabled, including the flags groups, so the user must press Continue
        ' again with valid paths before editing.
        GroupBoxSphere.Enabled = False
        GroupBoxAdminAcc.Enabled = False
        GroupBoxIniSettings.Enabled = False
        GroupBoxCombatFlags.Enabled = False
        GroupBoxIniSettings2.Enabled = False
        GroupBoxMagicFlags.Enabled = False
        GroupBoxAISettings.Enabled = False
        GroupBoxEF.Enabled = False
        GroupBoxIniSettings3.Enabled = False
        GroupBoxOptionFlags.Enabled = False
    End Sub
End Class
