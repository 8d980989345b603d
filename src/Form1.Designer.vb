<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Button2 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AltModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CanonBulletModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CartoonBAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IdleSoundModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginSoundDisablerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.M9DisablerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MMXMusicModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RakionSoundModToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIcon1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIcon2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIcon3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIcon4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIcon5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeroIcon6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LeafIconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RogerIconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(29, 45)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(157, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "C:\Redmoon"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(192, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 22)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(95, 364)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Apply"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(271, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltModToolStripMenuItem, Me.CanonBulletModToolStripMenuItem, Me.CartoonBAToolStripMenuItem, Me.IdleSoundModToolStripMenuItem, Me.LoginSoundDisablerToolStripMenuItem, Me.M9DisablerToolStripMenuItem, Me.MMXMusicModToolStripMenuItem, Me.RakionSoundModToolStripMenuItem, Me.HeroIconsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AltModToolStripMenuItem
        '
        Me.AltModToolStripMenuItem.Name = "AltModToolStripMenuItem"
        Me.AltModToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.AltModToolStripMenuItem.Text = "Alt Mod"
        '
        'CanonBulletModToolStripMenuItem
        '
        Me.CanonBulletModToolStripMenuItem.Name = "CanonBulletModToolStripMenuItem"
        Me.CanonBulletModToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CanonBulletModToolStripMenuItem.Text = "Canon Bullet Mod"
        '
        'CartoonBAToolStripMenuItem
        '
        Me.CartoonBAToolStripMenuItem.Name = "CartoonBAToolStripMenuItem"
        Me.CartoonBAToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CartoonBAToolStripMenuItem.Text = "Cartoon BA"
        '
        'IdleSoundModToolStripMenuItem
        '
        Me.IdleSoundModToolStripMenuItem.Name = "IdleSoundModToolStripMenuItem"
        Me.IdleSoundModToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.IdleSoundModToolStripMenuItem.Text = "Idle Sound Mod"
        '
        'LoginSoundDisablerToolStripMenuItem
        '
        Me.LoginSoundDisablerToolStripMenuItem.Name = "LoginSoundDisablerToolStripMenuItem"
        Me.LoginSoundDisablerToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.LoginSoundDisablerToolStripMenuItem.Text = "Login Sound Disabler"
        '
        'M9DisablerToolStripMenuItem
        '
        Me.M9DisablerToolStripMenuItem.Name = "M9DisablerToolStripMenuItem"
        Me.M9DisablerToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.M9DisablerToolStripMenuItem.Text = "M9 Disabler"
        '
        'MMXMusicModToolStripMenuItem
        '
        Me.MMXMusicModToolStripMenuItem.Name = "MMXMusicModToolStripMenuItem"
        Me.MMXMusicModToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.MMXMusicModToolStripMenuItem.Text = "MMX Music Mod"
        '
        'RakionSoundModToolStripMenuItem
        '
        Me.RakionSoundModToolStripMenuItem.Name = "RakionSoundModToolStripMenuItem"
        Me.RakionSoundModToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.RakionSoundModToolStripMenuItem.Text = "Rakion Sound Mod"
        '
        'HeroIconsToolStripMenuItem
        '
        Me.HeroIconsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeroIcon1ToolStripMenuItem, Me.HeroIcon2ToolStripMenuItem, Me.HeroIcon3ToolStripMenuItem, Me.HeroIcon4ToolStripMenuItem, Me.HeroIcon5ToolStripMenuItem, Me.HeroIcon6ToolStripMenuItem, Me.LeafIconToolStripMenuItem, Me.RogerIconToolStripMenuItem})
        Me.HeroIconsToolStripMenuItem.Name = "HeroIconsToolStripMenuItem"
        Me.HeroIconsToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.HeroIconsToolStripMenuItem.Text = "Hero Icons"
        '
        'HeroIcon1ToolStripMenuItem
        '
        Me.HeroIcon1ToolStripMenuItem.Name = "HeroIcon1ToolStripMenuItem"
        Me.HeroIcon1ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HeroIcon1ToolStripMenuItem.Text = "Hero Icon 1"
        '
        'HeroIcon2ToolStripMenuItem
        '
        Me.HeroIcon2ToolStripMenuItem.Name = "HeroIcon2ToolStripMenuItem"
        Me.HeroIcon2ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HeroIcon2ToolStripMenuItem.Text = "Hero Icon 2"
        '
        'HeroIcon3ToolStripMenuItem
        '
        Me.HeroIcon3ToolStripMenuItem.Name = "HeroIcon3ToolStripMenuItem"
        Me.HeroIcon3ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HeroIcon3ToolStripMenuItem.Text = "Hero Icon 3"
        '
        'HeroIcon4ToolStripMenuItem
        '
        Me.HeroIcon4ToolStripMenuItem.Name = "HeroIcon4ToolStripMenuItem"
        Me.HeroIcon4ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HeroIcon4ToolStripMenuItem.Text = "Hero Icon 4"
        '
        'HeroIcon5ToolStripMenuItem
        '
        Me.HeroIcon5ToolStripMenuItem.Name = "HeroIcon5ToolStripMenuItem"
        Me.HeroIcon5ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HeroIcon5ToolStripMenuItem.Text = "Hero Icon 5"
        '
        'HeroIcon6ToolStripMenuItem
        '
        Me.HeroIcon6ToolStripMenuItem.Name = "HeroIcon6ToolStripMenuItem"
        Me.HeroIcon6ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HeroIcon6ToolStripMenuItem.Text = "Hero Icon 6"
        '
        'LeafIconToolStripMenuItem
        '
        Me.LeafIconToolStripMenuItem.Name = "LeafIconToolStripMenuItem"
        Me.LeafIconToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.LeafIconToolStripMenuItem.Text = "Leaf Icon"
        '
        'RogerIconToolStripMenuItem
        '
        Me.RogerIconToolStripMenuItem.Name = "RogerIconToolStripMenuItem"
        Me.RogerIconToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.RogerIconToolStripMenuItem.Text = "Roger Icon"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Choose Directory:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(68, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Mode Selection:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"(Select Mode)", "Full Screen", "Windowed", "Full Screen (Alt Mod)", "Windowed (Alt Mod)"})
        Me.ComboBox1.Location = New System.Drawing.Point(63, 89)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(74, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Modifications:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(77, 136)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Canon Bullet Mod"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(77, 159)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox2.TabIndex = 9
        Me.CheckBox2.Text = "Cartoon BA"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(77, 182)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox3.TabIndex = 10
        Me.CheckBox3.Text = "Idle Sound Mod"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(77, 205)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(127, 17)
        Me.CheckBox4.TabIndex = 11
        Me.CheckBox4.Text = "Login Sound Disabler"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(77, 228)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox5.TabIndex = 12
        Me.CheckBox5.Text = "M9 Disabler"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(77, 251)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox6.TabIndex = 13
        Me.CheckBox6.Text = "MMX Music Mod"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(77, 274)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox7.TabIndex = 14
        Me.CheckBox7.Text = "Rakion Sound Mod"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"(Pick Hero Icon)", "Original Icon", "Hero Icon 1", "Hero Icon 2", "Hero Icon 3", "Hero Icon 4", "Hero Icon 5", "Hero Icon 6", "Leaf Icon", "Roger Icon"})
        Me.ComboBox2.Location = New System.Drawing.Point(77, 297)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(118, 21)
        Me.ComboBox2.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 326)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(195, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Note: Leaving an option unchecked will"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 344)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = " restore mod to default Redmoon settings."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 394)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(279, 421)
        Me.MinimumSize = New System.Drawing.Size(279, 421)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RM Modder"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AltModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanonBulletModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CartoonBAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IdleSoundModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginSoundDisablerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M9DisablerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMXMusicModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RakionSoundModToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIcon1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIcon2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIcon3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIcon4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIcon5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeroIcon6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeafIconToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RogerIconToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
