<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveNewPreset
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
        Me.txtPresetName = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblPresetName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtPresetName
        '
        Me.txtPresetName.Location = New System.Drawing.Point(113, 16)
        Me.txtPresetName.Name = "txtPresetName"
        Me.txtPresetName.Size = New System.Drawing.Size(305, 20)
        Me.txtPresetName.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(302, 42)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(116, 28)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblPresetName
        '
        Me.lblPresetName.Location = New System.Drawing.Point(12, 19)
        Me.lblPresetName.Name = "lblPresetName"
        Me.lblPresetName.Size = New System.Drawing.Size(102, 13)
        Me.lblPresetName.TabIndex = 2
        Me.lblPresetName.Text = "Preset Name:"
        Me.lblPresetName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaveNewPreset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 80)
        Me.Controls.Add(Me.lblPresetName)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtPresetName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SaveNewPreset"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Save New Preset"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPresetName As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblPresetName As System.Windows.Forms.Label

End Class
