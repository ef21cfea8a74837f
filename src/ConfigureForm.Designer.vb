<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigureForm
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
        Me.SelectFolderHere = New System.Windows.Forms.Button
        Me.WhereItsGoing = New System.Windows.Forms.TextBox
        Me.SaveItAll = New System.Windows.Forms.Button
        Me.SelectPWLocation = New System.Windows.Forms.GroupBox
        Me.SelectPWType = New System.Windows.Forms.GroupBox
        Me.EnhancedPW = New System.Windows.Forms.RadioButton
        Me.StandardPW = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.HowMany = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectPWLocation.SuspendLayout()
        Me.SelectPWType.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SelectFolderHere
        '
        Me.SelectFolderHere.Location = New System.Drawing.Point(8, 24)
        Me.SelectFolderHere.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectFolderHere.Name = "SelectFolderHere"
        Me.SelectFolderHere.Size = New System.Drawing.Size(464, 39)
        Me.SelectFolderHere.TabIndex = 0
        Me.SelectFolderHere.Text = "Click Here To Select The Folder You Want To Hold Your Passwords!"
        Me.SelectFolderHere.UseVisualStyleBackColor = True
        '
        'WhereItsGoing
        '
        Me.WhereItsGoing.Location = New System.Drawing.Point(8, 64)
        Me.WhereItsGoing.Name = "WhereItsGoing"
        Me.WhereItsGoing.Size = New System.Drawing.Size(464, 22)
        Me.WhereItsGoing.TabIndex = 1
        '
        'SaveItAll
        '
        Me.SaveItAll.Location = New System.Drawing.Point(184, 168)
        Me.SaveItAll.Name = "SaveItAll"
        Me.SaveItAll.Size = New System.Drawing.Size(112, 48)
        Me.SaveItAll.TabIndex = 2
        Me.SaveItAll.Text = "Save Changed Startup Data"
        Me.SaveItAll.UseVisualStyleBackColor = True
        '
        'SelectPWLocation
        '
        Me.SelectPWLocation.Controls.Add(Me.WhereItsGoing)
        Me.SelectPWLocation.Controls.Add(Me.SelectFolderHere)
        Me.SelectPWLocation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectPWLocation.Location = New System.Drawing.Point(8, 32)
        Me.SelectPWLocation.Name = "SelectPWLocation"
        Me.SelectPWLocation.Size = New System.Drawing.Size(480, 96)
        Me.SelectPWLocation.TabIndex = 3
        Me.SelectPWLocation.TabStop = False
        Me.SelectPWLocation.Text = "Select Drive and Folder Location"
        '
        'SelectPWType
        '
        Me.SelectPWType.Controls.Add(Me.EnhancedPW)
        Me.SelectPWType.Controls.Add(Me.StandardPW)
        Me.SelectPWType.Location = New System.Drawing.Point(312, 128)
        Me.SelectPWType.Name = "SelectPWType"
        Me.SelectPWType.Size = New System.Drawing.Size(168, 96)
        Me.SelectPWType.TabIndex = 4
        Me.SelectPWType.TabStop = False
        Me.SelectPWType.Text = "Select Password Type"
        '
        'EnhancedPW
        '
        Me.EnhancedPW.AutoSize = True
        Me.EnhancedPW.Location = New System.Drawing.Point(8, 56)
        Me.EnhancedPW.Name = "EnhancedPW"
        Me.EnhancedPW.Size = New System.Drawing.Size(152, 20)
        Me.EnhancedPW.TabIndex = 1
        Me.EnhancedPW.TabStop = True
        Me.EnhancedPW.Text = "Enhanced Passwords"
        Me.EnhancedPW.UseVisualStyleBackColor = True
        '
        'StandardPW
        '
        Me.StandardPW.AutoSize = True
        Me.StandardPW.Location = New System.Drawing.Point(8, 24)
        Me.StandardPW.Name = "StandardPW"
        Me.StandardPW.Size = New System.Drawing.Size(146, 20)
        Me.StandardPW.TabIndex = 0
        Me.StandardPW.TabStop = True
        Me.StandardPW.Text = "Standard Passwords"
        Me.StandardPW.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.HowMany)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 56)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Number Of Characters"
        '
        'HowMany
        '
        Me.HowMany.Location = New System.Drawing.Point(48, 24)
        Me.HowMany.Name = "HowMany"
        Me.HowMany.Size = New System.Drawing.Size(48, 22)
        Me.HowMany.TabIndex = 0
        Me.HowMany.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(493, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'ConfigureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 224)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SelectPWType)
        Me.Controls.Add(Me.SelectPWLocation)
        Me.Controls.Add(Me.SaveItAll)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "ConfigureForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configure Save Data"
        Me.SelectPWLocation.ResumeLayout(False)
        Me.SelectPWLocation.PerformLayout()
        Me.SelectPWType.ResumeLayout(False)
        Me.SelectPWType.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SelectFolderHere As System.Windows.Forms.Button
    Friend WithEvents WhereItsGoing As System.Windows.Forms.TextBox
    Friend WithEvents SaveItAll As System.Windows.Forms.Button
    Friend WithEvents SelectPWLocation As System.Windows.Forms.GroupBox
    Friend WithEvents SelectPWType As System.Windows.Forms.GroupBox
    Friend WithEvents EnhancedPW As System.Windows.Forms.RadioButton
    Friend WithEvents StandardPW As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HowMany As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
