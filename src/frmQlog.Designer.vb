<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQlog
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
        Me.lstQlog = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayWarningsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayFatalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstQlog
        '
        Me.lstQlog.BackColor = System.Drawing.SystemColors.Window
        Me.lstQlog.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstQlog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstQlog.FormattingEnabled = True
        Me.lstQlog.HorizontalScrollbar = True
        Me.lstQlog.Location = New System.Drawing.Point(0, 24)
        Me.lstQlog.Name = "lstQlog"
        Me.lstQlog.ScrollAlwaysVisible = True
        Me.lstQlog.Size = New System.Drawing.Size(905, 366)
        Me.lstQlog.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DisplayInfoToolStripMenuItem, Me.DisplayWarningsToolStripMenuItem, Me.DisplayFatalsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(905, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(100, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'DisplayInfoToolStripMenuItem
        '
        Me.DisplayInfoToolStripMenuItem.Name = "DisplayInfoToolStripMenuItem"
        Me.DisplayInfoToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.DisplayInfoToolStripMenuItem.Text = "Display Info"
        '
        'DisplayWarningsToolStripMenuItem
        '
        Me.DisplayWarningsToolStripMenuItem.Name = "DisplayWarningsToolStripMenuItem"
        Me.DisplayWarningsToolStripMenuItem.Size = New System.Drawing.Size(110, 20)
        Me.DisplayWarningsToolStripMenuItem.Text = "Display Warnings"
        '
        'DisplayFatalsToolStripMenuItem
        '
        Me.DisplayFatalsToolStripMenuItem.Name = "DisplayFatalsToolStripMenuItem"
        Me.DisplayFatalsToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.DisplayFatalsToolStripMenuItem.Text = "Display Fatals"
        '
        'frmQlog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(905, 390)
        Me.Controls.Add(Me.lstQlog)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmQlog"
        Me.Text = "QLog Viewer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstQlog As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplayInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplayWarningsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplayFatalsToolStripMenuItem As ToolStripMenuItem
End Class
