<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PWord1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PWord1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideStatusBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegalStuffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumLength = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PasswordName = New System.Windows.Forms.TextBox()
        Me.FinalPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Enhanced = New System.Windows.Forms.RadioButton()
        Me.Standard = New System.Windows.Forms.RadioButton()
        Me.Generate = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CopyBTN = New System.Windows.Forms.Button()
        Me.SavePW = New System.Windows.Forms.Button()
        Me.ClearAllData = New System.Windows.Forms.Button()
        Me.IsItSaved = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EntropyBits = New System.Windows.Forms.TextBox()
        Me.Restore = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStrip, Me.SettingsToolStrip, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStrip
        '
        Me.FileToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStrip.Name = "FileToolStrip"
        Me.FileToolStrip.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStrip.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStrip
        '
        Me.SettingsToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem, Me.HideStatusBar})
        Me.SettingsToolStrip.Name = "SettingsToolStrip"
        Me.SettingsToolStrip.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStrip.Text = "&Settings"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        Me.ConfigureToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ConfigureToolStripMenuItem.Text = "Configure"
        '
        'HideStatusBar
        '
        Me.HideStatusBar.CheckOnClick = True
        Me.HideStatusBar.Name = "HideStatusBar"
        Me.HideStatusBar.Size = New System.Drawing.Size(154, 22)
        Me.HideStatusBar.Text = "Hide Status Bar"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.LegalStuffToolStripMenuItem, Me.VersionToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'LegalStuffToolStripMenuItem
        '
        Me.LegalStuffToolStripMenuItem.Name = "LegalStuffToolStripMenuItem"
        Me.LegalStuffToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.LegalStuffToolStripMenuItem.Text = "Legal Stuff"
        '
        'VersionToolStripMenuItem
        '
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.VersionToolStripMenuItem.Text = "Version"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.MaximumSize = New System.Drawing.Size(129, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 36)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Password Length Min 8 - Max 127"
        '
        'NumLength
        '
        Me.NumLength.Location = New System.Drawing.Point(144, 40)
        Me.NumLength.Name = "NumLength"
        Me.NumLength.Size = New System.Drawing.Size(48, 26)
        Me.NumLength.TabIndex = 3
        Me.NumLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumLength.WordWrap = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(200, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Password Name"
        '
        'PasswordName
        '
        Me.PasswordName.Location = New System.Drawing.Point(328, 40)
        Me.PasswordName.Name = "PasswordName"
        Me.PasswordName.Size = New System.Drawing.Size(312, 26)
        Me.PasswordName.TabIndex = 1
        Me.PasswordName.WordWrap = False
        '
        'FinalPassword
        '
        Me.FinalPassword.BackColor = System.Drawing.Color.White
        Me.FinalPassword.Location = New System.Drawing.Point(8, 80)
        Me.FinalPassword.Multiline = True
        Me.FinalPassword.Name = "FinalPassword"
        Me.FinalPassword.ReadOnly = True
        Me.FinalPassword.Size = New System.Drawing.Size(632, 80)
        Me.FinalPassword.TabIndex = 4
        Me.FinalPassword.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Enhanced)
        Me.GroupBox1.Controls.Add(Me.Standard)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 128)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Password Type"
        '
        'Enhanced
        '
        Me.Enhanced.AutoSize = True
        Me.Enhanced.Location = New System.Drawing.Point(8, 80)
        Me.Enhanced.Name = "Enhanced"
        Me.Enhanced.Size = New System.Drawing.Size(190, 40)
        Me.Enhanced.TabIndex = 7
        Me.Enhanced.TabStop = True
        Me.Enhanced.Text = "Enhanced Password" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plus: ! @ # $ % ( ) < > ?"
        Me.Enhanced.UseVisualStyleBackColor = True
        '
        'Standard
        '
        Me.Standard.AutoSize = True
        Me.Standard.Location = New System.Drawing.Point(8, 24)
        Me.Standard.Name = "Standard"
        Me.Standard.Size = New System.Drawing.Size(164, 40)
        Me.Standard.TabIndex = 6
        Me.Standard.TabStop = True
        Me.Standard.Text = "Standard Password" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AZ + az +0 to 9"
        Me.Standard.UseVisualStyleBackColor = True
        '
        'Generate
        '
        Me.Generate.Location = New System.Drawing.Point(216, 168)
        Me.Generate.Name = "Generate"
        Me.Generate.Size = New System.Drawing.Size(88, 48)
        Me.Generate.TabIndex = 8
        Me.Generate.Text = "Generate Password"
        Me.Generate.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 304)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(644, 22)
        Me.StatusStrip1.TabIndex = 7
        '
        'StatusLabel1
        '
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'CopyBTN
        '
        Me.CopyBTN.Location = New System.Drawing.Point(440, 168)
        Me.CopyBTN.Name = "CopyBTN"
        Me.CopyBTN.Size = New System.Drawing.Size(88, 48)
        Me.CopyBTN.TabIndex = 10
        Me.CopyBTN.Text = "Copy To Clipboard"
        Me.CopyBTN.UseVisualStyleBackColor = True
        '
        'SavePW
        '
        Me.SavePW.Location = New System.Drawing.Point(328, 168)
        Me.SavePW.Name = "SavePW"
        Me.SavePW.Size = New System.Drawing.Size(88, 48)
        Me.SavePW.TabIndex = 9
        Me.SavePW.Text = "Save Password"
        Me.SavePW.UseVisualStyleBackColor = True
        '
        'ClearAllData
        '
        Me.ClearAllData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearAllData.Location = New System.Drawing.Point(216, 248)
        Me.ClearAllData.Name = "ClearAllData"
        Me.ClearAllData.Size = New System.Drawing.Size(104, 40)
        Me.ClearAllData.TabIndex = 11
        Me.ClearAllData.Text = "Clear Name and Password"
        Me.ClearAllData.UseVisualStyleBackColor = True
        '
        'IsItSaved
        '
        Me.IsItSaved.BackColor = System.Drawing.Color.White
        Me.IsItSaved.Location = New System.Drawing.Point(544, 232)
        Me.IsItSaved.Name = "IsItSaved"
        Me.IsItSaved.ReadOnly = True
        Me.IsItSaved.Size = New System.Drawing.Size(56, 26)
        Me.IsItSaved.TabIndex = 13
        Me.IsItSaved.TabStop = False
        Me.IsItSaved.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(360, 232)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 18)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Is This Password Saved?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(344, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 18)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Entropy ="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(480, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 18)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "bits"
        '
        'EntropyBits
        '
        Me.EntropyBits.BackColor = System.Drawing.Color.White
        Me.EntropyBits.Location = New System.Drawing.Point(416, 272)
        Me.EntropyBits.Name = "EntropyBits"
        Me.EntropyBits.ReadOnly = True
        Me.EntropyBits.Size = New System.Drawing.Size(64, 26)
        Me.EntropyBits.TabIndex = 16
        Me.EntropyBits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Restore
        '
        Me.Restore.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restore.Location = New System.Drawing.Point(568, 176)
        Me.Restore.Name = "Restore"
        Me.Restore.Size = New System.Drawing.Size(64, 40)
        Me.Restore.TabIndex = 17
        Me.Restore.Text = "Restore Default"
        Me.Restore.UseVisualStyleBackColor = True
        '
        'PWord1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 326)
        Me.Controls.Add(Me.Restore)
        Me.Controls.Add(Me.EntropyBits)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.IsItSaved)
        Me.Controls.Add(Me.ClearAllData)
        Me.Controls.Add(Me.SavePW)
        Me.Controls.Add(Me.CopyBTN)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Generate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FinalPassword)
        Me.Controls.Add(Me.PasswordName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumLength)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "PWord1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hex Password Generator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumLength As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PasswordName As System.Windows.Forms.TextBox
    Friend WithEvents FileToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinalPassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Enhanced As System.Windows.Forms.RadioButton
    Friend WithEvents Standard As System.Windows.Forms.RadioButton
    Friend WithEvents Generate As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CopyBTN As System.Windows.Forms.Button
    Friend WithEvents SettingsToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ConfigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideStatusBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePW As System.Windows.Forms.Button
    Friend WithEvents ClearAllData As System.Windows.Forms.Button
    Friend WithEvents IsItSaved As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegalStuffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EntropyBits As System.Windows.Forms.TextBox
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Restore As System.Windows.Forms.Button

End Class
