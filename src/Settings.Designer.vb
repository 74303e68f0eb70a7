<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Ini = New System.Windows.Forms.TextBox()
        Me.Accounts = New System.Windows.Forms.TextBox()
        Me.ServTriggers = New System.Windows.Forms.TextBox()
        Me.Tables = New System.Windows.Forms.TextBox()
        Me.IniBackup = New System.Windows.Forms.TextBox()
        Me.TablesBackup = New System.Windows.Forms.TextBox()
        Me.ServTriggersBackup = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Ini
        '
        Me.Ini.Location = New System.Drawing.Point(12, 12)
        Me.Ini.Multiline = True
        Me.Ini.Name = "Ini"
        Me.Ini.Size = New System.Drawing.Size(450, 81)
        Me.Ini.TabIndex = 0
        '
        'Accounts
        '
        Me.Accounts.Location = New System.Drawing.Point(12, 99)
        Me.Accounts.Multiline = True
        Me.Accounts.Name = "Accounts"
        Me.Accounts.Size = New System.Drawing.Size(450, 81)
        Me.Accounts.TabIndex = 1
        '
        'ServTriggers
        '
        Me.ServTriggers.Location = New System.Drawing.Point(12, 186)
        Me.ServTriggers.Multiline = True
        Me.ServTriggers.Name = "ServTriggers"
        Me.ServTriggers.Size = New System.Drawing.Size(450, 81)
        Me.ServTriggers.TabIndex = 2
        '
        'Tables
        '
        Me.Tables.Location = New System.Drawing.Point(12, 273)
        Me.Tables.Multiline = True
        Me.Tables.Name = "Tables"
        Me.Tables.Size = New System.Drawing.Size(450, 81)
        Me.Tables.TabIndex = 3
        '
        'IniBackup
        '
        Me.IniBackup.Location = New System.Drawing.Point(468, 12)
        Me.IniBackup.Multiline = True
        Me.IniBackup.Name = "IniBackup"
        Me.IniBackup.Size = New System.Drawing.Size(229, 81)
        Me.IniBackup.TabIndex = 4
        Me.IniBackup.Text = resources.GetString("IniBackup.Text")
        '
        'TablesBackup
        '
        Me.TablesBackup.Location = New System.Drawing.Point(468, 99)
        Me.TablesBackup.Multiline = True
        Me.TablesBackup.Name = "TablesBackup"
        Me.TablesBackup.Size = New System.Drawing.Size(229, 81)
        Me.TablesBackup.TabIndex = 5
        Me.TablesBackup.Text = resources.GetString("TablesBackup.Text")
        '
        'ServTriggersBackup
        '
        Me.ServTriggersBackup.Location = New System.Drawing.Point(468, 186)
        Me.ServTriggersBackup.Multiline = True
        Me.ServTriggersBackup.Name = "ServTriggersBackup"
        Me.ServTriggersBackup.Size = New System.Drawing.Size(229, 81)
        Me.ServTriggersBackup.TabIndex = 6
        Me.ServTriggersBackup.Text = resources.GetString("ServTriggersBackup.Text")
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 365)
        Me.Controls.Add(Me.ServTriggersBackup)
        Me.Controls.Add(Me.TablesBackup)
        Me.Controls.Add(Me.IniBackup)
        Me.Controls.Add(Me.Tables)
        Me.Controls.Add(Me.ServTriggers)
        Me.Controls.Add(Me.Accounts)
        Me.Controls.Add(Me.Ini)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Settings"
        Me.Text = "Form3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ini As System.Windows.Forms.TextBox
    Friend WithEvents Accounts As System.Windows.Forms.TextBox
    Friend WithEvents ServTriggers As System.Windows.Forms.TextBox
    Friend WithEvents Tables As System.Windows.Forms.TextBox
    Friend WithEvents IniBackup As System.Windows.Forms.TextBox
    Friend WithEvents TablesBackup As System.Windows.Forms.TextBox
    Friend WithEvents ServTriggersBackup As System.Windows.Forms.TextBox
End Class
