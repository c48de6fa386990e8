<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lblAboutVersionNET = New System.Windows.Forms.Label()
        Me.picFFmpegLogo = New System.Windows.Forms.PictureBox()
        Me.picCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.picFrei0rLogo = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.rtfFFmpegLicense = New System.Windows.Forms.RichTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.rtfFrei0rLicense = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.rtfSoftwareVersionInformation = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.progressbarUpdate = New System.Windows.Forms.ProgressBar()
        Me.btnChangelog = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblUpdateVersion = New System.Windows.Forms.Label()
        Me.lblUpdateStatus = New System.Windows.Forms.Label()
        Me.btnCheckforUpdates = New System.Windows.Forms.Button()
        Me.picNAudioLogo = New System.Windows.Forms.PictureBox()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFFmpegLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFrei0rLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.picNAudioLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = My.Resources.Resources.logo
        Me.picLogo.Location = New System.Drawing.Point(5, 12)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(305, 105)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 14
        Me.picLogo.TabStop = False
        '
        'lblAboutVersionNET
        '
        Me.lblAboutVersionNET.BackColor = System.Drawing.Color.Transparent
        Me.lblAboutVersionNET.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblAboutVersionNET.Location = New System.Drawing.Point(5, 120)
        Me.lblAboutVersionNET.Name = "lblAboutVersionNET"
        Me.lblAboutVersionNET.Size = New System.Drawing.Size(305, 50)
        Me.lblAboutVersionNET.TabIndex = 15
        Me.lblAboutVersionNET.Text = "Version 0.0.0-type" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Microsoft .NET Framework 4.8"
        Me.lblAboutVersionNET.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picFFmpegLogo
        '
        Me.picFFmpegLogo.BackColor = System.Drawing.Color.Transparent
        Me.picFFmpegLogo.Image = My.Resources.Resources.ffmpeg
        Me.picFFmpegLogo.Location = New System.Drawing.Point(5, 208)
        Me.picFFmpegLogo.Name = "picFFmpegLogo"
        Me.picFFmpegLogo.Size = New System.Drawing.Size(305, 51)
        Me.picFFmpegLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFFmpegLogo.TabIndex = 18
        Me.picFFmpegLogo.TabStop = False
        '
        'picCompanyLogo
        '
        Me.picCompanyLogo.BackColor = System.Drawing.Color.Transparent
        Me.picCompanyLogo.Image = My.Resources.Resources.company
        Me.picCompanyLogo.Location = New System.Drawing.Point(5, 173)
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.Size = New System.Drawing.Size(305, 29)
        Me.picCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCompanyLogo.TabIndex = 19
        Me.picCompanyLogo.TabStop = False
        '
        'picFrei0rLogo
        '
        Me.picFrei0rLogo.BackColor = System.Drawing.Color.Transparent
        Me.picFrei0rLogo.Image = My.Resources.Resources.frei0r
        Me.picFrei0rLogo.Location = New System.Drawing.Point(5, 265)
        Me.picFrei0rLogo.Name = "picFrei0rLogo"
        Me.picFrei0rLogo.Size = New System.Drawing.Size(305, 39)
        Me.picFrei0rLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFrei0rLogo.TabIndex = 20
        Me.picFrei0rLogo.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(316, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(456, 356)
        Me.TabControl1.TabIndex = 21
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.rtfFFmpegLicense)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(448, 330)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "FFmpeg License"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'rtfFFmpegLicense
        '
        Me.rtfFFmpegLicense.Location = New System.Drawing.Point(7, 5)
        Me.rtfFFmpegLicense.Name = "rtfFFmpegLicense"
        Me.rtfFFmpegLicense.ReadOnly = True
        Me.rtfFFmpegLicense.ShortcutsEnabled = False
        Me.rtfFFmpegLicense.Size = New System.Drawing.Size(435, 319)
        Me.rtfFFmpegLicense.TabIndex = 0
        Me.rtfFFmpegLicense.Text = resources.GetString("rtfFFmpegLicense.Text")
        Me.rtfFFmpegLicense.WordWrap = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.rtfFrei0rLicense)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(448, 330)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Frei0r License"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'rtfFrei0rLicense
        '
        Me.rtfFrei0rLicense.Location = New System.Drawing.Point(7, 5)
        Me.rtfFrei0rLicense.Name = "rtfFrei0rLicense"
        Me.rtfFrei0rLicense.ReadOnly = True
        Me.rtfFrei0rLicense.ShortcutsEnabled = False
        Me.rtfFrei0rLicense.Size = New System.Drawing.Size(435, 319)
        Me.rtfFrei0rLicense.TabIndex = 1
        Me.rtfFrei0rLicense.Text = resources.GetString("rtfFrei0rLicense.Text")
        Me.rtfFrei0rLicense.WordWrap = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.rtfSoftwareVersionInformation)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(448, 330)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Softwares Version Information"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'rtfSoftwareVersionInformation
        '
        Me.rtfSoftwareVersionInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rtfSoftwareVersionInformation.Location = New System.Drawing.Point(7, 5)
        Me.rtfSoftwareVersionInformation.Name = "rtfSoftwareVersionInformation"
        Me.rtfSoftwareVersionInformation.ReadOnly = True
        Me.rtfSoftwareVersionInformation.ShortcutsEnabled = False
        Me.rtfSoftwareVersionInformation.Size = New System.Drawing.Size(435, 319)
        Me.rtfSoftwareVersionInformation.TabIndex = 2
        Me.rtfSoftwareVersionInformation.Text = resources.GetString("rtfSoftwareVersionInformation.Text")
        Me.rtfSoftwareVersionInformation.WordWrap = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.chkAutoUpdate)
        Me.TabPage4.Controls.Add(Me.progressbarUpdate)
        Me.TabPage4.Controls.Add(Me.btnChangelog)
        Me.TabPage4.Controls.Add(Me.btnUpdate)
        Me.TabPage4.Controls.Add(Me.lblUpdateVersion)
        Me.TabPage4.Controls.Add(Me.lblUpdateStatus)
        Me.TabPage4.Controls.Add(Me.btnCheckforUpdates)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(448, 330)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Updates"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'chkAutoUpdate
        '
        Me.chkAutoUpdate.Location = New System.Drawing.Point(6, 306)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.chkAutoUpdate.Size = New System.Drawing.Size(436, 21)
        Me.chkAutoUpdate.TabIndex = 6
        Me.chkAutoUpdate.Text = "Auto check and download update on startup"
        Me.chkAutoUpdate.UseVisualStyleBackColor = True
        '
        'progressbarUpdate
        '
        Me.progressbarUpdate.Location = New System.Drawing.Point(11, 193)
        Me.progressbarUpdate.Name = "progressbarUpdate"
        Me.progressbarUpdate.Size = New System.Drawing.Size(425, 21)
        Me.progressbarUpdate.TabIndex = 5
        Me.progressbarUpdate.Visible = False
        '
        'btnChangelog
        '
        Me.btnChangelog.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.btnChangelog.Location = New System.Drawing.Point(98, 268)
        Me.btnChangelog.Name = "btnChangelog"
        Me.btnChangelog.Size = New System.Drawing.Size(250, 33)
        Me.btnChangelog.TabIndex = 4
        Me.btnChangelog.Text = "Changelog"
        Me.btnChangelog.UseVisualStyleBackColor = True
        Me.btnChangelog.Visible = False
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.btnUpdate.Location = New System.Drawing.Point(98, 220)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(250, 45)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "Update into newer version"
        Me.btnUpdate.UseVisualStyleBackColor = True
        Me.btnUpdate.Visible = False
        '
        'lblUpdateVersion
        '
        Me.lblUpdateVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateVersion.Location = New System.Drawing.Point(11, 139)
        Me.lblUpdateVersion.Name = "lblUpdateVersion"
        Me.lblUpdateVersion.Size = New System.Drawing.Size(425, 51)
        Me.lblUpdateVersion.TabIndex = 2
        Me.lblUpdateVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUpdateStatus
        '
        Me.lblUpdateStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.lblUpdateStatus.Location = New System.Drawing.Point(11, 68)
        Me.lblUpdateStatus.Name = "lblUpdateStatus"
        Me.lblUpdateStatus.Size = New System.Drawing.Size(425, 68)
        Me.lblUpdateStatus.TabIndex = 1
        Me.lblUpdateStatus.Text = "Click ""Check for newer update"" to verify if newer version exists."
        Me.lblUpdateStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCheckforUpdates
        '
        Me.btnCheckforUpdates.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.btnCheckforUpdates.Location = New System.Drawing.Point(98, 15)
        Me.btnCheckforUpdates.Name = "btnCheckforUpdates"
        Me.btnCheckforUpdates.Size = New System.Drawing.Size(250, 45)
        Me.btnCheckforUpdates.TabIndex = 0
        Me.btnCheckforUpdates.Text = "Check for newer update"
        Me.btnCheckforUpdates.UseVisualStyleBackColor = True
        '
        'picNAudioLogo
        '
        Me.picNAudioLogo.BackColor = System.Drawing.Color.Transparent
        Me.picNAudioLogo.Image = My.Resources.Resources.naudio
        Me.picNAudioLogo.Location = New System.Drawing.Point(5, 310)
        Me.picNAudioLogo.Name = "picNAudioLogo"
        Me.picNAudioLogo.Size = New System.Drawing.Size(305, 44)
        Me.picNAudioLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picNAudioLogo.TabIndex = 22
        Me.picNAudioLogo.TabStop = False
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(778, 373)
        Me.Controls.Add(Me.picNAudioLogo)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.picFrei0rLogo)
        Me.Controls.Add(Me.picCompanyLogo)
        Me.Controls.Add(Me.picFFmpegLogo)
        Me.Controls.Add(Me.lblAboutVersionNET)
        Me.Controls.Add(Me.picLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Realistic VHS Video Converter"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFFmpegLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFrei0rLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.picNAudioLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents lblAboutVersionNET As Label
    Friend WithEvents picFFmpegLogo As PictureBox
    Friend WithEvents picCompanyLogo As PictureBox
    Friend WithEvents picFrei0rLogo As PictureBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents rtfFFmpegLicense As RichTextBox
    Friend WithEvents rtfFrei0rLicense As RichTextBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents rtfSoftwareVersionInformation As RichTextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents lblUpdateStatus As Label
    Friend WithEvents btnCheckforUpdates As Button
    Friend WithEvents lblUpdateVersion As Label
    Friend WithEvents btnChangelog As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents progressbarUpdate As ProgressBar
    Friend WithEvents picNAudioLogo As PictureBox
    Friend WithEvents chkAutoUpdate As CheckBox
End Class
