<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRaven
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRaven))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReloadCarsTracksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewQlogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnOpenCar = New System.Windows.Forms.Button()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.cboCarChoice = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnOpenTrk = New System.Windows.Forms.Button()
        Me.cboTrackChoice = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnStrtRcr = New System.Windows.Forms.Button()
        Me.picTrack = New System.Windows.Forms.PictureBox()
        Me.picCar = New System.Windows.Forms.PictureBox()
        Me.chkMenuDisplay = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewQlogToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(431, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetLocationToolStripMenuItem, Me.ViewLocationToolStripMenuItem, Me.ToolStripSeparator3, Me.ReloadCarsTracksToolStripMenuItem, Me.ToolStripSeparator2, Me.SaveSettingsToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SetLocationToolStripMenuItem
        '
        Me.SetLocationToolStripMenuItem.Name = "SetLocationToolStripMenuItem"
        Me.SetLocationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.SetLocationToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SetLocationToolStripMenuItem.Text = "Set &Location"
        '
        'ViewLocationToolStripMenuItem
        '
        Me.ViewLocationToolStripMenuItem.Name = "ViewLocationToolStripMenuItem"
        Me.ViewLocationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.ViewLocationToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ViewLocationToolStripMenuItem.Text = "&View Location"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(212, 6)
        '
        'ReloadCarsTracksToolStripMenuItem
        '
        Me.ReloadCarsTracksToolStripMenuItem.Name = "ReloadCarsTracksToolStripMenuItem"
        Me.ReloadCarsTracksToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReloadCarsTracksToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ReloadCarsTracksToolStripMenuItem.Text = "&Reload Cars/Tracks"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(212, 6)
        '
        'SaveSettingsToolStripMenuItem
        '
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        Me.SaveSettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveSettingsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.SaveSettingsToolStripMenuItem.Text = "&Save Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewQlogToolStripMenuItem
        '
        Me.ViewQlogToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem, Me.ClearToolStripMenuItem})
        Me.ViewQlogToolStripMenuItem.Name = "ViewQlogToolStripMenuItem"
        Me.ViewQlogToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ViewQlogToolStripMenuItem.Text = "Qlog"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem, Me.ToolStripSeparator4, Me.AboutMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HelpMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.HelpMenuItem.Text = "Help"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(171, 6)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AboutMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AboutMenuItem.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnOpenCar)
        Me.GroupBox1.Controls.Add(Me.btnOptions)
        Me.GroupBox1.Controls.Add(Me.cboCarChoice)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Car Selection"
        '
        'btnOpenCar
        '
        Me.btnOpenCar.Location = New System.Drawing.Point(119, 65)
        Me.btnOpenCar.Name = "btnOpenCar"
        Me.btnOpenCar.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenCar.TabIndex = 3
        Me.btnOpenCar.Text = "Open Folder"
        Me.btnOpenCar.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.Location = New System.Drawing.Point(10, 65)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(75, 23)
        Me.btnOptions.TabIndex = 2
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'cboCarChoice
        '
        Me.cboCarChoice.FormattingEnabled = True
        Me.cboCarChoice.Location = New System.Drawing.Point(7, 37)
        Me.cboCarChoice.Name = "cboCarChoice"
        Me.cboCarChoice.Size = New System.Drawing.Size(187, 21)
        Me.cboCarChoice.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Car:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnOpenTrk)
        Me.GroupBox2.Controls.Add(Me.cboTrackChoice)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Track Selection"
        '
        'btnOpenTrk
        '
        Me.btnOpenTrk.Location = New System.Drawing.Point(63, 64)
        Me.btnOpenTrk.Name = "btnOpenTrk"
        Me.btnOpenTrk.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenTrk.TabIndex = 2
        Me.btnOpenTrk.Text = "Open Folder"
        Me.btnOpenTrk.UseVisualStyleBackColor = True
        '
        'cboTrackChoice
        '
        Me.cboTrackChoice.FormattingEnabled = True
        Me.cboTrackChoice.Location = New System.Drawing.Point(7, 37)
        Me.cboTrackChoice.Name = "cboTrackChoice"
        Me.cboTrackChoice.Size = New System.Drawing.Size(187, 21)
        Me.cboTrackChoice.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "&Track:"
        '
        'btnStrtRcr
        '
        Me.btnStrtRcr.Location = New System.Drawing.Point(20, 257)
        Me.btnStrtRcr.Name = "btnStrtRcr"
        Me.btnStrtRcr.Size = New System.Drawing.Size(178, 48)
        Me.btnStrtRcr.TabIndex = 5
        Me.btnStrtRcr.Text = "&Start Racer"
        Me.btnStrtRcr.UseVisualStyleBackColor = True
        '
        'picTrack
        '
        Me.picTrack.Image = Global.Raven_2.My.Resources.Resources.raven_no_preview
        Me.picTrack.Location = New System.Drawing.Point(253, 177)
        Me.picTrack.Name = "picTrack"
        Me.picTrack.Size = New System.Drawing.Size(166, 128)
        Me.picTrack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTrack.TabIndex = 4
        Me.picTrack.TabStop = False
        '
        'picCar
        '
        Me.picCar.Image = Global.Raven_2.My.Resources.Resources.raven_no_preview
        Me.picCar.Location = New System.Drawing.Point(253, 43)
        Me.picCar.Name = "picCar"
        Me.picCar.Size = New System.Drawing.Size(166, 128)
        Me.picCar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCar.TabIndex = 3
        Me.picCar.TabStop = False
        '
        'chkMenuDisplay
        '
        Me.chkMenuDisplay.AutoSize = True
        Me.chkMenuDisplay.Location = New System.Drawing.Point(13, 26)
        Me.chkMenuDisplay.Name = "chkMenuDisplay"
        Me.chkMenuDisplay.Size = New System.Drawing.Size(83, 17)
        Me.chkMenuDisplay.TabIndex = 6
        Me.chkMenuDisplay.Text = "Show Menu"
        Me.chkMenuDisplay.UseVisualStyleBackColor = True
        '
        'frmRaven
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 315)
        Me.Controls.Add(Me.chkMenuDisplay)
        Me.Controls.Add(Me.btnStrtRcr)
        Me.Controls.Add(Me.picTrack)
        Me.Controls.Add(Me.picCar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmRaven"
        Me.Text = "Raven 2.0"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOpenCar As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents cboCarChoice As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOpenTrk As System.Windows.Forms.Button
    Friend WithEvents cboTrackChoice As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents picCar As System.Windows.Forms.PictureBox
    Friend WithEvents picTrack As System.Windows.Forms.PictureBox
    Friend WithEvents btnStrtRcr As System.Windows.Forms.Button
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewQlogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReloadCarsTracksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkMenuDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
