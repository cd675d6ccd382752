<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Me.btnOptionsHelp = New System.Windows.Forms.Button()
        Me.btnExitHelp = New System.Windows.Forms.Button()
        Me.lstbxHelp = New System.Windows.Forms.ListBox()
        Me.btnListHelp = New System.Windows.Forms.Button()
        Me.btnQlogHelp = New System.Windows.Forms.Button()
        Me.btnDevLog = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnOptionsHelp
        '
        Me.btnOptionsHelp.Location = New System.Drawing.Point(12, 12)
        Me.btnOptionsHelp.Name = "btnOptionsHelp"
        Me.btnOptionsHelp.Size = New System.Drawing.Size(85, 23)
        Me.btnOptionsHelp.TabIndex = 0
        Me.btnOptionsHelp.Text = "Options Help"
        Me.btnOptionsHelp.UseVisualStyleBackColor = True
        '
        'btnExitHelp
        '
        Me.btnExitHelp.Location = New System.Drawing.Point(12, 323)
        Me.btnExitHelp.Name = "btnExitHelp"
        Me.btnExitHelp.Size = New System.Drawing.Size(85, 23)
        Me.btnExitHelp.TabIndex = 2
        Me.btnExitHelp.Text = "Exit"
        Me.btnExitHelp.UseVisualStyleBackColor = True
        '
        'lstbxHelp
        '
        Me.lstbxHelp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstbxHelp.FormattingEnabled = True
        Me.lstbxHelp.ItemHeight = 15
        Me.lstbxHelp.Location = New System.Drawing.Point(120, 12)
        Me.lstbxHelp.Name = "lstbxHelp"
        Me.lstbxHelp.Size = New System.Drawing.Size(533, 334)
        Me.lstbxHelp.TabIndex = 3
        '
        'btnListHelp
        '
        Me.btnListHelp.Location = New System.Drawing.Point(12, 41)
        Me.btnListHelp.Name = "btnListHelp"
        Me.btnListHelp.Size = New System.Drawing.Size(85, 23)
        Me.btnListHelp.TabIndex = 4
        Me.btnListHelp.Text = "Listing Help"
        Me.btnListHelp.UseVisualStyleBackColor = True
        '
        'btnQlogHelp
        '
        Me.btnQlogHelp.Location = New System.Drawing.Point(12, 70)
        Me.btnQlogHelp.Name = "btnQlogHelp"
        Me.btnQlogHelp.Size = New System.Drawing.Size(85, 23)
        Me.btnQlogHelp.TabIndex = 5
        Me.btnQlogHelp.Text = "Qlog Help"
        Me.btnQlogHelp.UseVisualStyleBackColor = True
        '
        'btnDevLog
        '
        Me.btnDevLog.Location = New System.Drawing.Point(12, 294)
        Me.btnDevLog.Name = "btnDevLog"
        Me.btnDevLog.Size = New System.Drawing.Size(85, 23)
        Me.btnDevLog.TabIndex = 6
        Me.btnDevLog.Text = "Dev Log"
        Me.btnDevLog.UseVisualStyleBackColor = True
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 359)
        Me.Controls.Add(Me.btnDevLog)
        Me.Controls.Add(Me.btnQlogHelp)
        Me.Controls.Add(Me.btnListHelp)
        Me.Controls.Add(Me.lstbxHelp)
        Me.Controls.Add(Me.btnExitHelp)
        Me.Controls.Add(Me.btnOptionsHelp)
        Me.Name = "frmHelp"
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOptionsHelp As System.Windows.Forms.Button
    Friend WithEvents btnExitHelp As System.Windows.Forms.Button
    Friend WithEvents lstbxHelp As System.Windows.Forms.ListBox
    Friend WithEvents btnListHelp As System.Windows.Forms.Button
    Friend WithEvents btnQlogHelp As System.Windows.Forms.Button
    Friend WithEvents btnDevLog As Button
End Class
