<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PresetsManager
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
        Me.lstPresets = New System.Windows.Forms.ListBox()
        Me.btnLoadPreset = New System.Windows.Forms.Button()
        Me.btnOverwritePreset = New System.Windows.Forms.Button()
        Me.btnSavePreset = New System.Windows.Forms.Button()
        Me.btnRemovePreset = New System.Windows.Forms.Button()
        Me.lblPresetAction = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lstPresets
        '
        Me.lstPresets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPresets.FormattingEnabled = True
        Me.lstPresets.ItemHeight = 20
        Me.lstPresets.Location = New System.Drawing.Point(12, 12)
        Me.lstPresets.Name = "lstPresets"
        Me.lstPresets.Size = New System.Drawing.Size(248, 184)
        Me.lstPresets.TabIndex = 0
        '
        'btnLoadPreset
        '
        Me.btnLoadPreset.Location = New System.Drawing.Point(266, 12)
        Me.btnLoadPreset.Name = "btnLoadPreset"
        Me.btnLoadPreset.Size = New System.Drawing.Size(161, 37)
        Me.btnLoadPreset.TabIndex = 1
        Me.btnLoadPreset.Text = "Load Preset"
        Me.btnLoadPreset.UseVisualStyleBackColor = True
        '
        'btnOverwritePreset
        '
        Me.btnOverwritePreset.Location = New System.Drawing.Point(266, 55)
        Me.btnOverwritePreset.Name = "btnOverwritePreset"
        Me.btnOverwritePreset.Size = New System.Drawing.Size(161, 36)
        Me.btnOverwritePreset.TabIndex = 2
        Me.btnOverwritePreset.Text = "Overwrite Preset"
        Me.btnOverwritePreset.UseVisualStyleBackColor = True
        '
        'btnSavePreset
        '
        Me.btnSavePreset.Location = New System.Drawing.Point(266, 97)
        Me.btnSavePreset.Name = "btnSavePreset"
        Me.btnSavePreset.Size = New System.Drawing.Size(161, 35)
        Me.btnSavePreset.TabIndex = 3
        Me.btnSavePreset.Text = "Save New Preset"
        Me.btnSavePreset.UseVisualStyleBackColor = True
        '
        'btnRemovePreset
        '
        Me.btnRemovePreset.Location = New System.Drawing.Point(266, 138)
        Me.btnRemovePreset.Name = "btnRemovePreset"
        Me.btnRemovePreset.Size = New System.Drawing.Size(161, 29)
        Me.btnRemovePreset.TabIndex = 4
        Me.btnRemovePreset.Text = "Remove Preset"
        Me.btnRemovePreset.UseVisualStyleBackColor = True
        '
        'lblPresetAction
        '
        Me.lblPresetAction.Location = New System.Drawing.Point(266, 170)
        Me.lblPresetAction.Name = "lblPresetAction"
        Me.lblPresetAction.Size = New System.Drawing.Size(159, 26)
        Me.lblPresetAction.TabIndex = 5
        Me.lblPresetAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PresetsManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 207)
        Me.Controls.Add(Me.lblPresetAction)
        Me.Controls.Add(Me.btnRemovePreset)
        Me.Controls.Add(Me.btnSavePreset)
        Me.Controls.Add(Me.btnOverwritePreset)
        Me.Controls.Add(Me.btnLoadPreset)
        Me.Controls.Add(Me.lstPresets)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "PresetsManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Presets Manager"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstPresets As ListBox
    Friend WithEvents btnLoadPreset As Button
    Friend WithEvents btnOverwritePreset As Button
    Friend WithEvents btnSavePreset As Button
    Friend WithEvents btnRemovePreset As Button
    Friend WithEvents lblPresetAction As Label
End Class
