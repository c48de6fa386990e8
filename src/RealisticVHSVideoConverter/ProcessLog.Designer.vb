<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcessLog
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
        Me.rtfLog = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SaveFullLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtfLog
        '
        Me.rtfLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfLog.Location = New System.Drawing.Point(0, 24)
        Me.rtfLog.Name = "rtfLog"
        Me.rtfLog.ReadOnly = True
        Me.rtfLog.ShortcutsEnabled = False
        Me.rtfLog.Size = New System.Drawing.Size(776, 469)
        Me.rtfLog.TabIndex = 0
        Me.rtfLog.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveFullLogToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(776, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SaveFullLogToolStripMenuItem
        '
        Me.SaveFullLogToolStripMenuItem.Name = "SaveFullLogToolStripMenuItem"
        Me.SaveFullLogToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.SaveFullLogToolStripMenuItem.Text = "Save Full Log"
        '
        'ProcessLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(776, 493)
        Me.ControlBox = False
        Me.Controls.Add(Me.rtfLog)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ProcessLog"
        Me.ShowIcon = False
        Me.Text = "Processing Log Console"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents rtfLog As RichTextBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SaveFullLogToolStripMenuItem As ToolStripMenuItem
End Class
