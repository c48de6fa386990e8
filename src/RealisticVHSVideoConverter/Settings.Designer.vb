<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.chkPlaySound = New System.Windows.Forms.CheckBox()
        Me.chkProcessLogConsole = New System.Windows.Forms.CheckBox()
        Me.cmbSounds = New System.Windows.Forms.ComboBox()
        Me.lblSoundType = New System.Windows.Forms.Label()
        Me.btnApplySettings = New System.Windows.Forms.Button()
        Me.cmbCustomSounds = New System.Windows.Forms.ComboBox()
        Me.lblCustomSound = New System.Windows.Forms.Label()
        Me.btnImportSound = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.grpCodecs = New System.Windows.Forms.GroupBox()
        Me.lblVideoOutputCodec = New System.Windows.Forms.Label()
        Me.cmbOutputMP4CodecPreset = New System.Windows.Forms.ComboBox()
        Me.lblOverlayEffectCodec = New System.Windows.Forms.Label()
        Me.cmbOverlayMP4CodecPreset = New System.Windows.Forms.ComboBox()
        Me.lblNoiseEffectCodec = New System.Windows.Forms.Label()
        Me.cmbNoiseMP4CodecPreset = New System.Windows.Forms.ComboBox()
        Me.lblVideoInputCodec = New System.Windows.Forms.Label()
        Me.cmbInputMP4CodecPreset = New System.Windows.Forms.ComboBox()
        Me.chkShowReport = New System.Windows.Forms.CheckBox()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.btnRemoveSound = New System.Windows.Forms.Button()
        Me.grpSoundSettings = New System.Windows.Forms.GroupBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpCodecs.SuspendLayout()
        Me.grpSoundSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkPlaySound
        '
        Me.chkPlaySound.AutoSize = True
        Me.chkPlaySound.Checked = True
        Me.chkPlaySound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlaySound.Location = New System.Drawing.Point(10, 57)
        Me.chkPlaySound.Name = "chkPlaySound"
        Me.chkPlaySound.Size = New System.Drawing.Size(246, 17)
        Me.chkPlaySound.TabIndex = 0
        Me.chkPlaySound.Text = "Play the Sound when Conversion is Completed"
        Me.chkPlaySound.UseVisualStyleBackColor = True
        '
        'chkProcessLogConsole
        '
        Me.chkProcessLogConsole.AutoSize = True
        Me.chkProcessLogConsole.Checked = True
        Me.chkProcessLogConsole.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProcessLogConsole.Location = New System.Drawing.Point(10, 12)
        Me.chkProcessLogConsole.Name = "chkProcessLogConsole"
        Me.chkProcessLogConsole.Size = New System.Drawing.Size(170, 17)
        Me.chkProcessLogConsole.TabIndex = 1
        Me.chkProcessLogConsole.Text = "Show Processing Log Console"
        Me.chkProcessLogConsole.UseVisualStyleBackColor = True
        '
        'cmbSounds
        '
        Me.cmbSounds.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSounds.FormattingEnabled = True
        Me.cmbSounds.Items.AddRange(New Object() {"Pluck", "Windows System Sound", "Custom Sound"})
        Me.cmbSounds.Location = New System.Drawing.Point(124, 18)
        Me.cmbSounds.Name = "cmbSounds"
        Me.cmbSounds.Size = New System.Drawing.Size(202, 21)
        Me.cmbSounds.TabIndex = 2
        '
        'lblSoundType
        '
        Me.lblSoundType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoundType.Location = New System.Drawing.Point(6, 22)
        Me.lblSoundType.Name = "lblSoundType"
        Me.lblSoundType.Size = New System.Drawing.Size(115, 13)
        Me.lblSoundType.TabIndex = 3
        Me.lblSoundType.Text = "Sound Type:"
        Me.lblSoundType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnApplySettings
        '
        Me.btnApplySettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplySettings.Location = New System.Drawing.Point(157, 339)
        Me.btnApplySettings.Name = "btnApplySettings"
        Me.btnApplySettings.Size = New System.Drawing.Size(92, 25)
        Me.btnApplySettings.TabIndex = 4
        Me.btnApplySettings.Text = "Apply"
        Me.btnApplySettings.UseVisualStyleBackColor = True
        '
        'cmbCustomSounds
        '
        Me.cmbCustomSounds.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustomSounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCustomSounds.FormattingEnabled = True
        Me.cmbCustomSounds.Location = New System.Drawing.Point(124, 46)
        Me.cmbCustomSounds.Name = "cmbCustomSounds"
        Me.cmbCustomSounds.Size = New System.Drawing.Size(202, 21)
        Me.cmbCustomSounds.TabIndex = 5
        '
        'lblCustomSound
        '
        Me.lblCustomSound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomSound.Location = New System.Drawing.Point(6, 50)
        Me.lblCustomSound.Name = "lblCustomSound"
        Me.lblCustomSound.Size = New System.Drawing.Size(115, 13)
        Me.lblCustomSound.TabIndex = 6
        Me.lblCustomSound.Text = "Custom Sound:"
        Me.lblCustomSound.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnImportSound
        '
        Me.btnImportSound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportSound.Location = New System.Drawing.Point(17, 72)
        Me.btnImportSound.Name = "btnImportSound"
        Me.btnImportSound.Size = New System.Drawing.Size(94, 22)
        Me.btnImportSound.TabIndex = 7
        Me.btnImportSound.Text = "Import"
        Me.btnImportSound.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.Location = New System.Drawing.Point(226, 72)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(95, 22)
        Me.btnPlay.TabIndex = 8
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'grpCodecs
        '
        Me.grpCodecs.Controls.Add(Me.lblVideoOutputCodec)
        Me.grpCodecs.Controls.Add(Me.cmbOutputMP4CodecPreset)
        Me.grpCodecs.Controls.Add(Me.lblOverlayEffectCodec)
        Me.grpCodecs.Controls.Add(Me.cmbOverlayMP4CodecPreset)
        Me.grpCodecs.Controls.Add(Me.lblNoiseEffectCodec)
        Me.grpCodecs.Controls.Add(Me.cmbNoiseMP4CodecPreset)
        Me.grpCodecs.Controls.Add(Me.lblVideoInputCodec)
        Me.grpCodecs.Controls.Add(Me.cmbInputMP4CodecPreset)
        Me.grpCodecs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCodecs.Location = New System.Drawing.Point(5, 186)
        Me.grpCodecs.Name = "grpCodecs"
        Me.grpCodecs.Size = New System.Drawing.Size(342, 118)
        Me.grpCodecs.TabIndex = 9
        Me.grpCodecs.TabStop = False
        Me.grpCodecs.Text = "FFmpeg MP4/AVI Codec Speed Presets"
        '
        'lblVideoOutputCodec
        '
        Me.lblVideoOutputCodec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoOutputCodec.Location = New System.Drawing.Point(179, 65)
        Me.lblVideoOutputCodec.Name = "lblVideoOutputCodec"
        Me.lblVideoOutputCodec.Size = New System.Drawing.Size(131, 13)
        Me.lblVideoOutputCodec.TabIndex = 7
        Me.lblVideoOutputCodec.Text = "Video Output:"
        '
        'cmbOutputMP4CodecPreset
        '
        Me.cmbOutputMP4CodecPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMP4CodecPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOutputMP4CodecPreset.FormattingEnabled = True
        Me.cmbOutputMP4CodecPreset.Items.AddRange(New Object() {"veryslow", "slow", "medium", "fast", "veryfast", "ultrafast"})
        Me.cmbOutputMP4CodecPreset.Location = New System.Drawing.Point(179, 80)
        Me.cmbOutputMP4CodecPreset.Name = "cmbOutputMP4CodecPreset"
        Me.cmbOutputMP4CodecPreset.Size = New System.Drawing.Size(133, 21)
        Me.cmbOutputMP4CodecPreset.TabIndex = 6
        '
        'lblOverlayEffectCodec
        '
        Me.lblOverlayEffectCodec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverlayEffectCodec.Location = New System.Drawing.Point(37, 65)
        Me.lblOverlayEffectCodec.Name = "lblOverlayEffectCodec"
        Me.lblOverlayEffectCodec.Size = New System.Drawing.Size(136, 13)
        Me.lblOverlayEffectCodec.TabIndex = 5
        Me.lblOverlayEffectCodec.Text = "Overlay Effect:"
        '
        'cmbOverlayMP4CodecPreset
        '
        Me.cmbOverlayMP4CodecPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOverlayMP4CodecPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOverlayMP4CodecPreset.FormattingEnabled = True
        Me.cmbOverlayMP4CodecPreset.Items.AddRange(New Object() {"veryslow", "slow", "medium", "fast", "veryfast", "ultrafast"})
        Me.cmbOverlayMP4CodecPreset.Location = New System.Drawing.Point(40, 80)
        Me.cmbOverlayMP4CodecPreset.Name = "cmbOverlayMP4CodecPreset"
        Me.cmbOverlayMP4CodecPreset.Size = New System.Drawing.Size(133, 21)
        Me.cmbOverlayMP4CodecPreset.TabIndex = 4
        '
        'lblNoiseEffectCodec
        '
        Me.lblNoiseEffectCodec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoiseEffectCodec.Location = New System.Drawing.Point(179, 21)
        Me.lblNoiseEffectCodec.Name = "lblNoiseEffectCodec"
        Me.lblNoiseEffectCodec.Size = New System.Drawing.Size(131, 13)
        Me.lblNoiseEffectCodec.TabIndex = 3
        Me.lblNoiseEffectCodec.Text = "Noise Effect:"
        '
        'cmbNoiseMP4CodecPreset
        '
        Me.cmbNoiseMP4CodecPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNoiseMP4CodecPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNoiseMP4CodecPreset.FormattingEnabled = True
        Me.cmbNoiseMP4CodecPreset.Items.AddRange(New Object() {"veryslow", "slow", "medium", "fast", "veryfast", "ultrafast"})
        Me.cmbNoiseMP4CodecPreset.Location = New System.Drawing.Point(179, 36)
        Me.cmbNoiseMP4CodecPreset.Name = "cmbNoiseMP4CodecPreset"
        Me.cmbNoiseMP4CodecPreset.Size = New System.Drawing.Size(133, 21)
        Me.cmbNoiseMP4CodecPreset.TabIndex = 2
        '
        'lblVideoInputCodec
        '
        Me.lblVideoInputCodec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoInputCodec.Location = New System.Drawing.Point(37, 21)
        Me.lblVideoInputCodec.Name = "lblVideoInputCodec"
        Me.lblVideoInputCodec.Size = New System.Drawing.Size(136, 13)
        Me.lblVideoInputCodec.TabIndex = 1
        Me.lblVideoInputCodec.Text = "Video Input:"
        '
        'cmbInputMP4CodecPreset
        '
        Me.cmbInputMP4CodecPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInputMP4CodecPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInputMP4CodecPreset.FormattingEnabled = True
        Me.cmbInputMP4CodecPreset.Items.AddRange(New Object() {"veryslow", "slow", "medium", "fast", "veryfast", "ultrafast"})
        Me.cmbInputMP4CodecPreset.Location = New System.Drawing.Point(40, 36)
        Me.cmbInputMP4CodecPreset.Name = "cmbInputMP4CodecPreset"
        Me.cmbInputMP4CodecPreset.Size = New System.Drawing.Size(133, 21)
        Me.cmbInputMP4CodecPreset.TabIndex = 0
        '
        'chkShowReport
        '
        Me.chkShowReport.AutoSize = True
        Me.chkShowReport.Checked = True
        Me.chkShowReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowReport.Location = New System.Drawing.Point(10, 35)
        Me.chkShowReport.Name = "chkShowReport"
        Me.chkShowReport.Size = New System.Drawing.Size(185, 17)
        Me.chkShowReport.TabIndex = 10
        Me.chkShowReport.Text = "Show Report if there was an Error"
        Me.chkShowReport.UseVisualStyleBackColor = True
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.Location = New System.Drawing.Point(128, 311)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(138, 21)
        Me.cmbLanguage.TabIndex = 11
        '
        'lblLanguage
        '
        Me.lblLanguage.Location = New System.Drawing.Point(20, 315)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(105, 13)
        Me.lblLanguage.TabIndex = 12
        Me.lblLanguage.Text = "Language:"
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRemoveSound
        '
        Me.btnRemoveSound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveSound.Location = New System.Drawing.Point(117, 72)
        Me.btnRemoveSound.Name = "btnRemoveSound"
        Me.btnRemoveSound.Size = New System.Drawing.Size(103, 22)
        Me.btnRemoveSound.TabIndex = 13
        Me.btnRemoveSound.Text = "Remove"
        Me.btnRemoveSound.UseVisualStyleBackColor = True
        '
        'grpSoundSettings
        '
        Me.grpSoundSettings.Controls.Add(Me.btnRemoveSound)
        Me.grpSoundSettings.Controls.Add(Me.btnPlay)
        Me.grpSoundSettings.Controls.Add(Me.btnImportSound)
        Me.grpSoundSettings.Controls.Add(Me.cmbCustomSounds)
        Me.grpSoundSettings.Controls.Add(Me.lblCustomSound)
        Me.grpSoundSettings.Controls.Add(Me.cmbSounds)
        Me.grpSoundSettings.Controls.Add(Me.lblSoundType)
        Me.grpSoundSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSoundSettings.Location = New System.Drawing.Point(6, 78)
        Me.grpSoundSettings.Name = "grpSoundSettings"
        Me.grpSoundSettings.Size = New System.Drawing.Size(341, 102)
        Me.grpSoundSettings.TabIndex = 14
        Me.grpSoundSettings.TabStop = False
        Me.grpSoundSettings.Text = "Sound Settings"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(255, 339)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(92, 25)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 371)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.cmbLanguage)
        Me.Controls.Add(Me.chkShowReport)
        Me.Controls.Add(Me.grpCodecs)
        Me.Controls.Add(Me.btnApplySettings)
        Me.Controls.Add(Me.chkProcessLogConsole)
        Me.Controls.Add(Me.chkPlaySound)
        Me.Controls.Add(Me.grpSoundSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.grpCodecs.ResumeLayout(False)
        Me.grpSoundSettings.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkPlaySound As CheckBox
    Friend WithEvents chkProcessLogConsole As CheckBox
    Friend WithEvents cmbSounds As ComboBox
    Friend WithEvents lblSoundType As Label
    Friend WithEvents btnApplySettings As Button
    Friend WithEvents cmbCustomSounds As ComboBox
    Friend WithEvents lblCustomSound As Label
    Friend WithEvents btnImportSound As Button
    Friend WithEvents btnPlay As Button
    Friend WithEvents grpCodecs As GroupBox
    Friend WithEvents cmbInputMP4CodecPreset As ComboBox
    Friend WithEvents lblOverlayEffectCodec As Label
    Friend WithEvents cmbOverlayMP4CodecPreset As ComboBox
    Friend WithEvents lblNoiseEffectCodec As Label
    Friend WithEvents cmbNoiseMP4CodecPreset As ComboBox
    Friend WithEvents lblVideoInputCodec As Label
    Friend WithEvents lblVideoOutputCodec As Label
    Friend WithEvents cmbOutputMP4CodecPreset As ComboBox
    Friend WithEvents chkShowReport As CheckBox
    Friend WithEvents cmbLanguage As ComboBox
    Friend WithEvents lblLanguage As Label
    Friend WithEvents btnRemoveSound As Button
    Friend WithEvents grpSoundSettings As GroupBox
    Friend WithEvents btnClose As Button
End Class
