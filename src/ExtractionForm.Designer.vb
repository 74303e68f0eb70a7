<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtractionForm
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
        Me.GroupBoxWinRAR = New System.Windows.Forms.GroupBox()
        Me.ButtonRarExtractExe = New System.Windows.Forms.Button()
        Me.ButtonRarExtractVscp = New System.Windows.Forms.Button()
        Me.ButtonRarExtractScripts = New System.Windows.Forms.Button()
        Me.ButtonRarExtractAxis = New System.Windows.Forms.Button()
        Me.GroupBox7Zip = New System.Windows.Forms.GroupBox()
        Me.Button7ZipExtractExe = New System.Windows.Forms.Button()
        Me.Button7ZipExtractVscp = New System.Windows.Forms.Button()
        Me.Button7ZipExtractScripts = New System.Windows.Forms.Button()
        Me.Button7ZipExtractAxis = New System.Windows.Forms.Button()
        Me.LabelSelectExtractor = New System.Windows.Forms.Label()
        Me.GroupBoxWinRAR.SuspendLayout()
        Me.GroupBox7Zip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxWinRAR
        '
        Me.GroupBoxWinRAR.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxWinRAR.Controls.Add(Me.ButtonRarExtractExe)
        Me.GroupBoxWinRAR.Controls.Add(Me.ButtonRarExtractVscp)
        Me.GroupBoxWinRAR.Controls.Add(Me.ButtonRarExtractScripts)
        Me.GroupBoxWinRAR.Controls.Add(Me.ButtonRarExtractAxis)
        Me.GroupBoxWinRAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxWinRAR.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBoxWinRAR.Location = New System.Drawing.Point(12, 25)
        Me.GroupBoxWinRAR.Name = "GroupBoxWinRAR"
        Me.GroupBoxWinRAR.Size = New System.Drawing.Size(141, 168)
        Me.GroupBoxWinRAR.TabIndex = 5
        Me.GroupBoxWinRAR.TabStop = False
        Me.GroupBoxWinRAR.Text = "Winrar"
        '
        'ButtonRarExtractExe
        '
        Me.ButtonRarExtractExe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRarExtractExe.Location = New System.Drawing.Point(6, 28)
        Me.ButtonRarExtractExe.Name = "ButtonRarExtractExe"
        Me.ButtonRarExtractExe.Size = New System.Drawing.Size(129, 28)
        Me.ButtonRarExtractExe.TabIndex = 0
        Me.ButtonRarExtractExe.Text = "Extract Executable"
        Me.ButtonRarExtractExe.UseVisualStyleBackColor = True
        '
        'ButtonRarExtractVscp
        '
        Me.ButtonRarExtractVscp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRarExtractVscp.Location = New System.Drawing.Point(6, 130)
        Me.ButtonRarExtractVscp.Name = "ButtonRarExtractVscp"
        Me.ButtonRarExtractVscp.Size = New System.Drawing.Size(129, 28)
        Me.ButtonRarExtractVscp.TabIndex = 3
        Me.ButtonRarExtractVscp.Text = "Extract vSCP Tool"
        Me.ButtonRarExtractVscp.UseVisualStyleBackColor = True
        '
        'ButtonRarExtractScripts
        '
        Me.ButtonRarExtractScripts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRarExtractScripts.Location = New System.Drawing.Point(6, 62)
        Me.ButtonRarExtractScripts.Name = "ButtonRarExtractScripts"
        Me.ButtonRarExtractScripts.Size = New System.Drawing.Size(129, 28)
        Me.ButtonRarExtractScripts.TabIndex = 1
        Me.ButtonRarExtractScripts.Text = "Extract Script Files"
        Me.ButtonRarExtractScripts.UseVisualStyleBackColor = True
        '
        'ButtonRarExtractAxis
        '
        Me.ButtonRarExtractAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRarExtractAxis.Location = New System.Drawing.Point(6, 96)
        Me.ButtonRarExtractAxis.Name = "ButtonRarExtractAxis"
        Me.ButtonRarExtractAxis.Size = New System.Drawing.Size(129, 28)
        Me.ButtonRarExtractAxis.TabIndex = 2
        Me.ButtonRarExtractAxis.Text = "Extract Axis Tool"
        Me.ButtonRarExtractAxis.UseVisualStyleBackColor = True
        '
        'GroupBox7Zip
        '
        Me.GroupBox7Zip.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7Zip.Controls.Add(Me.Button7ZipExtractExe)
        Me.GroupBox7Zip.Controls.Add(Me.Button7ZipExtractVscp)
        Me.GroupBox7Zip.Controls.Add(Me.Button7ZipExtractScripts)
        Me.GroupBox7Zip.Controls.Add(Me.Button7ZipExtractAxis)
        Me.GroupBox7Zip.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7Zip.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox7Zip.Location = New System.Drawing.Point(153, 25)
        Me.GroupBox7Zip.Name = "GroupBox7Zip"
        Me.GroupBox7Zip.Size = New System.Drawing.Size(141, 168)
        Me.GroupBox7Zip.TabIndex = 5
        Me.GroupBox7Zip.TabStop = False
        Me.GroupBox7Zip.Text = "7-Zip"
        '
        'Button7ZipExtractExe
        '
        Me.Button7ZipExtractExe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7ZipExtractExe.Location = New System.Drawing.Point(6, 28)
        Me.Button7ZipExtractExe.Name = "Button7ZipExtractExe"
        Me.Button7ZipExtractExe.Size = New System.Drawing.Size(129, 28)
        Me.Button7ZipExtractExe.TabIndex = 0
        Me.Button7ZipExtractExe.Text = "Extract Executable"
        Me.Button7ZipExtractExe.UseVisualStyleBackColor = True
        '
        'Button7ZipExtractVscp
        '
        Me.Button7ZipExtractVscp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7ZipExtractVscp.Location = New System.Drawing.Point(6, 130)
        Me.Button7ZipExtractVscp.Name = "Button7ZipExtractVscp"
        Me.Button7ZipExtractVscp.Size = New System.Drawing.Size(129, 28)
        Me.Button7ZipExtractVscp.TabIndex = 3
        Me.Button7ZipExtractVscp.Text = "Extract vSCP Tool"
        Me.Button7ZipExtractVscp.UseVisualStyleBackColor = True
        '
        'Button7ZipExtractScripts
        '
        Me.Button7ZipExtractScripts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7ZipExtractScripts.Location = New System.Drawing.Point(6, 62)
        Me.Button7ZipExtractScripts.Name = "Button7ZipExtractScripts"
        Me.Button7ZipExtractScripts.Size = New System.Drawing.Size(129, 28)
        Me.Button7ZipExtractScripts.TabIndex = 1
        Me.Button7ZipExtractScripts.Text = "Extract Script Files"
        Me.Button7ZipExtractScripts.UseVisualStyleBackColor = True
        '
        'Button7ZipExtractAxis
        '
        Me.Button7ZipExtractAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7ZipExtractAxis.Location = New System.Drawing.Point(6, 96)
        Me.Button7ZipExtractAxis.Name = "Button7ZipExtractAxis"
        Me.Button7ZipExtractAxis.Size = New System.Drawing.Size(129, 28)
        Me.Button7ZipExtractAxis.TabIndex = 2
        Me.Button7ZipExtractAxis.Text = "Extract Axis Tool"
        Me.Button7ZipExtractAxis.UseVisualStyleBackColor = True
        '
        'LabelSelectExtractor
        '
        Me.LabelSelectExtractor.AutoSize = True
        Me.LabelSelectExtractor.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelectExtractor.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelSelectExtractor.Location = New System.Drawing.Point(9, 9)
        Me.LabelSelectExtractor.Name = "LabelSelectExtractor"
        Me.LabelSelectExtractor.Size = New System.Drawing.Size(166, 13)
        Me.LabelSelectExtractor.TabIndex = 6
        Me.LabelSelectExtractor.Text = "Select your file extractor software:"
        '
        'ExtractionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.LauncherBackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(306, 211)
        Me.Controls.Add(Me.LabelSelectExtractor)
        Me.Controls.Add(Me.GroupBox7Zip)
        Me.Controls.Add(Me.GroupBoxWinRAR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ExtractionForm"
        Me.Text = "ExtractionForm"
        Me.GroupBoxWinRAR.ResumeLayout(False)
        Me.GroupBox7Zip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxWinRAR As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonRarExtractExe As System.Windows.Forms.Button
    Friend WithEvents ButtonRarExtractVscp As System.Windows.Forms.Button
    Friend WithEvents ButtonRarExtractScripts As System.Windows.Forms.Button
    Friend WithEvents ButtonRarExtractAxis As System.Windows.Forms.Button
    Friend WithEvents GroupBox7Zip As System.Windows.Forms.GroupBox
    Friend WithEvents Button7ZipExtractExe As System.Windows.Forms.Button
    Friend WithEvents Button7ZipExtractVscp As System.Windows.Forms.Button
    Friend WithEvents Button7ZipExtractScripts As System.Windows.Forms.Button
    Friend WithEvents Button7ZipExtractAxis As System.Windows.Forms.Button
    Friend WithEvents LabelSelectExtractor As System.Windows.Forms.Label
End Class
