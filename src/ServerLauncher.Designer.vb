<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerLauncher
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServerLauncher))
        Me.ButtonExtract = New System.Windows.Forms.Button()
        Me.RadioButtonLinux = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWindows = New System.Windows.Forms.RadioButton()
        Me.LabelFilesToDownload = New System.Windows.Forms.Label()
        Me.TextBoxDownloadList = New System.Windows.Forms.TextBox()
        Me.ButtonStop = New System.Windows.Forms.PictureBox()
        Me.ButtonResume = New System.Windows.Forms.PictureBox()
        Me.ButtonPause = New System.Windows.Forms.PictureBox()
        Me.ButtonStart = New System.Windows.Forms.PictureBox()
        Me.LabelTotalProgress = New System.Windows.Forms.Label()
        Me.ProgressBarTotal = New System.Windows.Forms.ProgressBar()
        Me.label8 = New System.Windows.Forms.Label()
        Me.LabelFileProgress = New System.Windows.Forms.Label()
        Me.ProgressBarFile = New System.Windows.Forms.ProgressBar()
        Me.label5 = New System.Windows.Forms.Label()
        Me.LabelSavingTo = New System.Windows.Forms.Label()
        Me.LabelFileSize = New System.Windows.Forms.Label()
        Me.LabelCalcSizeAndURL = New System.Windows.Forms.Label()
        Me.ButtonMinimize = New System.Windows.Forms.PictureBox()
        Me.ButtonClose = New System.Windows.Forms.PictureBox()
        Me.CheckBoxCalculateTotalProgress = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDeleteWhenCancelled = New System.Windows.Forms.CheckBox()
        Me.LabelFileLocation = New System.Windows.Forms.Label()
        Me.ButtonServerSettings = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonRunSvr = New System.Windows.Forms.Button()
        CType(Me.ButtonStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonResume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonExtract
        '
        Me.ButtonExtract.Enabled = False
        Me.ButtonExtract.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ButtonExtract.Location = New System.Drawing.Point(393, 134)
        Me.ButtonExtract.Name = "ButtonExtract"
        Me.ButtonExtract.Size = New System.Drawing.Size(77, 21)
        Me.ButtonExtract.TabIndex = 26
        Me.ButtonExtract.Text = "Extract Files"
        Me.ButtonExtract.UseVisualStyleBackColor = True
        '
        'RadioButtonLinux
        '
        Me.RadioButtonLinux.AutoSize = True
        Me.RadioButtonLinux.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonLinux.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.RadioButtonLinux.Location = New System.Drawing.Point(246, 137)
        Me.RadioButtonLinux.Name = "RadioButtonLinux"
        Me.RadioButtonLinux.Size = New System.Drawing.Size(50, 17)
        Me.RadioButtonLinux.TabIndex = 24
        Me.RadioButtonLinux.Text = "Linux"
        Me.RadioButtonLinux.UseVisualStyleBackColor = False
        '
        'RadioButtonWindows
        '
        Me.RadioButtonWindows.AutoSize = True
        Me.RadioButtonWindows.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonWindows.Checked = True
        Me.RadioButtonWindows.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.RadioButtonWindows.Location = New System.Drawing.Point(171, 137)
        Me.RadioButtonWindows.Name = "RadioButtonWindows"
        Me.RadioButtonWindows.Size = New System.Drawing.Size(69, 17)
        Me.RadioButtonWindows.TabIndex = 23
        Me.RadioButtonWindows.TabStop = True
        Me.RadioButtonWindows.Text = "Windows"
        Me.RadioButtonWindows.UseVisualStyleBackColor = False
        '
        'LabelFilesToDownload
        '
        Me.LabelFilesToDownload.AutoSize = True
        Me.LabelFilesToDownload.BackColor = System.Drawing.Color.Transparent
        Me.LabelFilesToDownload.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.LabelFilesToDownload.Location = New System.Drawing.Point(73, 139)
        Me.LabelFilesToDownload.Name = "LabelFilesToDownload"
        Me.LabelFilesToDownload.Size = New System.Drawing.Size(92, 13)
        Me.LabelFilesToDownload.TabIndex = 22
        Me.LabelFilesToDownload.Text = "Files to download:"
        '
        'TextBoxDownloadList
        '
        Me.TextBoxDownloadList.BackColor = System.Drawing.Color.Lavender
        Me.TextBoxDownloadList.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBoxDownloadList.Location = New System.Drawing.Point(73, 158)
        Me.TextBoxDownloadList.Multiline = True
        Me.TextBoxDownloadList.Name = "TextBoxDownloadList"
        Me.TextBoxDownloadList.ReadOnly = True
        Me.TextBoxDownloadList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxDownloadList.Size = New System.Drawing.Size(491, 40)
        Me.TextBoxDownloadList.TabIndex = 21
        Me.TextBoxDownloadList.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ButtonStop
        '
        Me.ButtonStop.BackColor = System.Drawing.Color.Transparent
        Me.ButtonStop.Image = My.Resources.StopButtonDisabled
        Me.ButtonStop.Location = New System.Drawing.Point(452, 413)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(120, 44)
        Me.ButtonStop.TabIndex = 39
        Me.ButtonStop.TabStop = False
        '
        'ButtonResume
        '
        Me.ButtonResume.BackColor = System.Drawing.Color.Transparent
        Me.ButtonResume.Image = My.Resources.ResumeButtonDisabled
        Me.ButtonResume.Location = New System.Drawing.Point(324, 413)
        Me.ButtonResume.Name = "ButtonResume"
        Me.ButtonResume.Size = New System.Drawing.Size(120, 44)
        Me.ButtonResume.TabIndex = 38
        Me.ButtonResume.TabStop = False
        '
        'ButtonPause
        '
        Me.ButtonPause.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPause.Image = My.Resources.PauseButtonDisabled
        Me.ButtonPause.Location = New System.Drawing.Point(196, 413)
        Me.ButtonPause.Name = "ButtonPause"
        Me.ButtonPause.Size = New System.Drawing.Size(120, 44)
        Me.ButtonPause.TabIndex = 37
        Me.ButtonPause.TabStop = False
        '
        'ButtonStart
        '
        Me.ButtonStart.BackColor = System.Drawing.Color.Transparent
        Me.ButtonStart.Location = New System.Drawing.Point(68, 413)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(120, 44)
        Me.ButtonStart.TabIndex = 36
        Me.ButtonStart.TabStop = False
        '
        'LabelTotalProgress
        '
        Me.LabelTotalProgress.AutoSize = True
        Me.LabelTotalProgress.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalProgress.ForeColor = System.Drawing.Color.Green
        Me.LabelTotalProgress.Location = New System.Drawing.Point(74, 389)
        Me.LabelTotalProgress.Name = "LabelTotalProgress"
        Me.LabelTotalProgress.Size = New System.Drawing.Size(10, 13)
        Me.LabelTotalProgress.TabIndex = 35
        Me.LabelTotalProgress.Text = "-"
        '
        'ProgressBarTotal
        '
        Me.ProgressBarTotal.Location = New System.Drawing.Point(74, 364)
        Me.ProgressBarTotal.Name = "ProgressBarTotal"
        Me.ProgressBarTotal.Size = New System.Drawing.Size(491, 22)
        Me.ProgressBarTotal.TabIndex = 34
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.BackColor = System.Drawing.Color.Transparent
        Me.label8.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.label8.Location = New System.Drawing.Point(74, 348)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(75, 13)
        Me.label8.TabIndex = 33
        Me.label8.Text = "Total Progress"
        '
        'LabelFileProgress
        '
        Me.LabelFileProgress.AutoSize = True
        Me.LabelFileProgress.BackColor = System.Drawing.Color.Transparent
        Me.LabelFileProgress.ForeColor = System.Drawing.Color.Green
        Me.LabelFileProgress.Location = New System.Drawing.Point(74, 326)
        Me.LabelFileProgress.Name = "LabelFileProgress"
        Me.LabelFileProgress.Size = New System.Drawing.Size(10, 13)
        Me.LabelFileProgress.TabIndex = 32
        Me.LabelFileProgress.Text = "-"
        '
        'ProgressBarFile
        '
        Me.ProgressBarFile.Location = New System.Drawing.Point(74, 301)
        Me.ProgressBarFile.Name = "ProgressBarFile"
        Me.ProgressBarFile.Size = New System.Drawing.Size(491, 22)
        Me.ProgressBarFile.TabIndex = 31
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.BackColor = System.Drawing.Color.Transparent
        Me.label5.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.label5.Location = New System.Drawing.Point(74, 285)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(67, 13)
        Me.label5.TabIndex = 30
        Me.label5.Text = "File Progress"
        '
        'LabelSavingTo
        '
        Me.LabelSavingTo.AutoSize = True
        Me.LabelSavingTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelSavingTo.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.LabelSavingTo.Location = New System.Drawing.Point(74, 259)
        Me.LabelSavingTo.Name = "LabelSavingTo"
        Me.LabelSavingTo.Size = New System.Drawing.Size(10, 13)
        Me.LabelSavingTo.TabIndex = 29
        Me.LabelSavingTo.Text = "-"
        '
        'LabelFileSize
        '
        Me.LabelFileSize.AutoSize = True
        Me.LabelFileSize.BackColor = System.Drawing.Color.Transparent
        Me.LabelFileSize.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.LabelFileSize.Location = New System.Drawing.Point(74, 242)
        Me.LabelFileSize.Name = "LabelFileSize"
        Me.LabelFileSize.Size = New System.Drawing.Size(10, 13)
        Me.LabelFileSize.TabIndex = 28
        Me.LabelFileSize.Text = "-"
        '
        'LabelCalcSizeAndURL
        '
        Me.LabelCalcSizeAndURL.AutoSize = True
        Me.LabelCalcSizeAndURL.BackColor = System.Drawing.Color.Transparent
        Me.LabelCalcSizeAndURL.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.LabelCalcSizeAndURL.Location = New System.Drawing.Point(74, 225)
        Me.LabelCalcSizeAndURL.Name = "LabelCalcSizeAndURL"
        Me.LabelCalcSizeAndURL.Size = New System.Drawing.Size(10, 13)
        Me.LabelCalcSizeAndURL.TabIndex = 27
        Me.LabelCalcSizeAndURL.Text = "-"
        '
        'ButtonMinimize
        '
        Me.ButtonMinimize.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMinimize.Location = New System.Drawing.Point(586, 10)
        Me.ButtonMinimize.Name = "ButtonMinimize"
        Me.ButtonMinimize.Size = New System.Drawing.Size(17, 16)
        Me.ButtonMinimize.TabIndex = 41
        Me.ButtonMinimize.TabStop = False
        Me.ToolTipInfo.SetToolTip(Me.ButtonMinimize, "Minimize to Tray")
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClose.Location = New System.Drawing.Point(611, 10)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(17, 16)
        Me.ButtonClose.TabIndex = 40
        Me.ButtonClose.TabStop = False
        Me.ToolTipInfo.SetToolTip(Me.ButtonClose, "Exit application")
        '
        'CheckBoxCalculateTotalProgress
        '
        Me.CheckBoxCalculateTotalProgress.AutoSize = True
        Me.CheckBoxCalculateTotalProgress.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxCalculateTotalProgress.Checked = True
        Me.CheckBoxCalculateTotalProgress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxCalculateTotalProgress.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.CheckBoxCalculateTotalProgress.Location = New System.Drawing.Point(73, 201)
        Me.CheckBoxCalculateTotalProgress.Name = "CheckBoxCalculateTotalProgress"
        Me.CheckBoxCalculateTotalProgress.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxCalculateTotalProgress.TabIndex = 42
        Me.CheckBoxCalculateTotalProgress.Text = "Calculate the total progress"
        Me.CheckBoxCalculateTotalProgress.UseVisualStyleBackColor = False
        '
        'CheckBoxDeleteWhenCancelled
        '
        Me.CheckBoxDeleteWhenCancelled.AutoSize = True
        Me.CheckBoxDeleteWhenCancelled.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteWhenCancelled.Checked = True
        Me.CheckBoxDeleteWhenCancelled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteWhenCancelled.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.CheckBoxDeleteWhenCancelled.Location = New System.Drawing.Point(233, 201)
        Me.CheckBoxDeleteWhenCancelled.Name = "CheckBoxDeleteWhenCancelled"
        Me.CheckBoxDeleteWhenCancelled.Size = New System.Drawing.Size(235, 17)
        Me.CheckBoxDeleteWhenCancelled.TabIndex = 43
        Me.CheckBoxDeleteWhenCancelled.Text = "Delete complete downloads when cancelled"
        Me.CheckBoxDeleteWhenCancelled.UseVisualStyleBackColor = False
        '
        'LabelFileLocation
        '
        Me.LabelFileLocation.AutoSize = True
        Me.LabelFileLocation.BackColor = System.Drawing.Color.Transparent
        Me.LabelFileLocation.Location = New System.Drawing.Point(74, 460)
        Me.LabelFileLocation.Name = "LabelFileLocation"
        Me.LabelFileLocation.Size = New System.Drawing.Size(10, 13)
        Me.LabelFileLocation.TabIndex = 44
        Me.LabelFileLocation.Text = "-"
        Me.LabelFileLocation.Visible = False
        '
        'ButtonServerSettings
        '
        Me.ButtonServerSettings.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ButtonServerSettings.Location = New System.Drawing.Point(471, 134)
        Me.ButtonServerSettings.Name = "ButtonServerSettings"
        Me.ButtonServerSettings.Size = New System.Drawing.Size(93, 21)
        Me.ButtonServerSettings.TabIndex = 46
        Me.ButtonServerSettings.Text = "Server Settings"
        Me.ButtonServerSettings.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(501, 202)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Version: 1.1"
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipInfo.ToolTipTitle = "Information"
        '
        'ButtonRunSvr
        '
        Me.ButtonRunSvr.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ButtonRunSvr.Location = New System.Drawing.Point(315, 134)
        Me.ButtonRunSvr.Name = "ButtonRunSvr"
        Me.ButtonRunSvr.Size = New System.Drawing.Size(77, 21)
        Me.ButtonRunSvr.TabIndex = 49
        Me.ButtonRunSvr.Text = "Run Svr"
        Me.ButtonRunSvr.UseVisualStyleBackColor = True
        '
        'ServerLauncher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.vLauncherGUI
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(640, 475)
        Me.Controls.Add(Me.ButtonRunSvr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonServerSettings)
        Me.Controls.Add(Me.LabelFileLocation)
        Me.Controls.Add(Me.CheckBoxDeleteWhenCancelled)
        Me.Controls.Add(Me.CheckBoxCalculateTotalProgress)
        Me.Controls.Add(Me.ButtonMinimize)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.ButtonResume)
        Me.Controls.Add(Me.ButtonPause)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.LabelTotalProgress)
        Me.Controls.Add(Me.ProgressBarTotal)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.LabelFileProgress)
        Me.Controls.Add(Me.ProgressBarFile)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.LabelSavingTo)
        Me.Controls.Add(Me.LabelFileSize)
        Me.Controls.Add(Me.LabelCalcSizeAndURL)
        Me.Controls.Add(Me.ButtonExtract)
        Me.Controls.Add(Me.RadioButtonLinux)
        Me.Controls.Add(Me.RadioButtonWindows)
        Me.Controls.Add(Me.LabelFilesToDownload)
        Me.Controls.Add(Me.TextBoxDownloadList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ServerLauncher"
        Me.Text = "Server Launcher"
        CType(Me.ButtonStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonResume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents ButtonExtract As System.Windows.Forms.Button
    Private WithEvents RadioButtonLinux As System.Windows.Forms.RadioButton
    Private WithEvents RadioButtonWindows As System.Windows.Forms.RadioButton
    Private WithEvents LabelFilesToDownload As System.Windows.Forms.Label
    Private WithEvents TextBoxDownloadList As System.Windows.Forms.TextBox
    Private WithEvents ButtonStop As System.Windows.Forms.PictureBox
    Private WithEvents ButtonResume As System.Windows.Forms.PictureBox
    Private WithEvents ButtonPause As System.Windows.Forms.PictureBox
    Private WithEvents ButtonStart As System.Windows.Forms.PictureBox
    Private WithEvents LabelTotalProgress As System.Windows.Forms.Label
    Private WithEvents ProgressBarTotal As System.Windows.Forms.ProgressBar
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents LabelFileProgress As System.Windows.Forms.Label
    Private WithEvents ProgressBarFile As System.Windows.Forms.ProgressBar
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents LabelSavingTo As System.Windows.Forms.Label
    Private WithEvents LabelFileSize As System.Windows.Forms.Label
    Private WithEvents LabelCalcSizeAndURL As System.Windows.Forms.Label
    Private WithEvents ButtonMinimize As System.Windows.Forms.PictureBox
    Private WithEvents ButtonClose As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxCalculateTotalProgress As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteWhenCancelled As System.Windows.Forms.CheckBox
    Friend WithEvents LabelFileLocation As System.Windows.Forms.Label
    Friend WithEvents ButtonServerSettings As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Private WithEvents ButtonRunSvr As System.Windows.Forms.Button
End Class
