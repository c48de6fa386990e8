<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateChangelog
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtfChangelog = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtfChangelog
        '
        Me.rtfChangelog.BackColor = System.Drawing.Color.White
        Me.rtfChangelog.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfChangelog.Location = New System.Drawing.Point(12, 12)
        Me.rtfChangelog.Name = "rtfChangelog"
        Me.rtfChangelog.ReadOnly = True
        Me.rtfChangelog.ShortcutsEnabled = False
        Me.rtfChangelog.Size = New System.Drawing.Size(776, 458)
        Me.rtfChangelog.TabIndex = 0
        Me.rtfChangelog.Text = ""
        Me.rtfChangelog.WordWrap = False
        '
        'UpdateChangelog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 482)
        Me.Controls.Add(Me.rtfChangelog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateChangelog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Changelog Update"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rtfChangelog As RichTextBox
End Class
