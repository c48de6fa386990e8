<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.trkFPS = New System.Windows.Forms.TrackBar()
        Me.lblFPS = New System.Windows.Forms.Label()
        Me.trkGrain = New System.Windows.Forms.TrackBar()
        Me.lblGrain = New System.Windows.Forms.Label()
        Me.trkSaturation = New System.Windows.Forms.TrackBar()
        Me.lblSaturation = New System.Windows.Forms.Label()
        Me.trkSmartBlurIntensity = New System.Windows.Forms.TrackBar()
        Me.lblSmartBlurIntensity = New System.Windows.Forms.Label()
        Me.trkSmartBlurFilter = New System.Windows.Forms.TrackBar()
        Me.lblSmartBlurFilter = New System.Windows.Forms.Label()
        Me.lblSmartBlur = New System.Windows.Forms.Label()
        Me.lblGBlur = New System.Windows.Forms.Label()
        Me.trkGBlur = New System.Windows.Forms.TrackBar()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblWidthOffset = New System.Windows.Forms.Label()
        Me.lblXOffset = New System.Windows.Forms.Label()
        Me.lblHeightOffset = New System.Windows.Forms.Label()
        Me.lblYOffset = New System.Windows.Forms.Label()
        Me.trkYOffset = New System.Windows.Forms.TrackBar()
        Me.trkXOffset = New System.Windows.Forms.TrackBar()
        Me.lblCBlue = New System.Windows.Forms.Label()
        Me.lblCGreen = New System.Windows.Forms.Label()
        Me.lblCRed = New System.Windows.Forms.Label()
        Me.chkNoiseOverlay = New System.Windows.Forms.CheckBox()
        Me.lblChromaBlue = New System.Windows.Forms.Label()
        Me.trkChromaBlue = New System.Windows.Forms.TrackBar()
        Me.lblChromaRed = New System.Windows.Forms.Label()
        Me.trkChromaRed = New System.Windows.Forms.TrackBar()
        Me.lblChromaShift = New System.Windows.Forms.Label()
        Me.lblGlitchEffect = New System.Windows.Forms.Label()
        Me.cmbScrResolution = New System.Windows.Forms.ComboBox()
        Me.lblGlitchShiftIntensity = New System.Windows.Forms.Label()
        Me.lblGlitchBlockHeight = New System.Windows.Forms.Label()
        Me.lblGlitchFrequency = New System.Windows.Forms.Label()
        Me.trkGlitchShiftIntensity = New System.Windows.Forms.TrackBar()
        Me.trkGlitchBlockHeight = New System.Windows.Forms.TrackBar()
        Me.trkGlitchFrequency = New System.Windows.Forms.TrackBar()
        Me.lblCRF = New System.Windows.Forms.Label()
        Me.trkCRF = New System.Windows.Forms.TrackBar()
        Me.lblScrOffsets = New System.Windows.Forms.Label()
        Me.trkHeightOffset = New System.Windows.Forms.TrackBar()
        Me.trkWidthOffset = New System.Windows.Forms.TrackBar()
        Me.lblScreenResolution = New System.Windows.Forms.Label()
        Me.chkInterlacing = New System.Windows.Forms.CheckBox()
        Me.txtCurveBlue3 = New System.Windows.Forms.TextBox()
        Me.txtCurveBlue2 = New System.Windows.Forms.TextBox()
        Me.txtCurveBlue1 = New System.Windows.Forms.TextBox()
        Me.txtCurveGreen3 = New System.Windows.Forms.TextBox()
        Me.txtCurveGreen2 = New System.Windows.Forms.TextBox()
        Me.txtCurveGreen1 = New System.Windows.Forms.TextBox()
        Me.txtCurveRed3 = New System.Windows.Forms.TextBox()
        Me.txtCurveRed2 = New System.Windows.Forms.TextBox()
        Me.txtCurveRed1 = New System.Windows.Forms.TextBox()
        Me.txtCurveM2 = New System.Windows.Forms.TextBox()
        Me.lblCBrightness = New System.Windows.Forms.Label()
        Me.txtCurveM1 = New System.Windows.Forms.TextBox()
        Me.lblCurves = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.trkHighPass = New System.Windows.Forms.TrackBar()
        Me.lblHighPass = New System.Windows.Forms.Label()
        Me.trkLowPass = New System.Windows.Forms.TrackBar()
        Me.lblLowPass = New System.Windows.Forms.Label()
        Me.lblArtifacts = New System.Windows.Forms.Label()
        Me.lstArtifacts = New System.Windows.Forms.ListBox()
        Me.chkMono = New System.Windows.Forms.CheckBox()
        Me.lblVideoVolume = New System.Windows.Forms.Label()
        Me.trkVideoVolume = New System.Windows.Forms.TrackBar()
        Me.lblArtifactVolume = New System.Windows.Forms.Label()
        Me.trkArtifactVolume = New System.Windows.Forms.TrackBar()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblFont = New System.Windows.Forms.Label()
        Me.cmbFonts = New System.Windows.Forms.ComboBox()
        Me.cmbBlueScreenVariations = New System.Windows.Forms.ComboBox()
        Me.btnPreviewOverlayBlueScreen = New System.Windows.Forms.Button()
        Me.btnPreviewOverlay = New System.Windows.Forms.Button()
        Me.cmbSPOverlay = New System.Windows.Forms.ComboBox()
        Me.lblOverlayEffects = New System.Windows.Forms.Label()
        Me.lstOverlayEffects = New System.Windows.Forms.ListBox()
        Me.chkSPOverlay = New System.Windows.Forms.CheckBox()
        Me.lblPlayStopOverlayOutlineSize = New System.Windows.Forms.Label()
        Me.trkPlayStopOverlayOutlineSize = New System.Windows.Forms.TrackBar()
        Me.lblPlayStopOverlaySize = New System.Windows.Forms.Label()
        Me.trkPlayStopOverlaySize = New System.Windows.Forms.TrackBar()
        Me.chkWatermark = New System.Windows.Forms.CheckBox()
        Me.chkVHSStartup = New System.Windows.Forms.CheckBox()
        Me.lblOutroDuration = New System.Windows.Forms.Label()
        Me.trkOutroDuration = New System.Windows.Forms.TrackBar()
        Me.lblIntroDuration = New System.Windows.Forms.Label()
        Me.trkIntroDuration = New System.Windows.Forms.TrackBar()
        Me.chkPreviewFile = New System.Windows.Forms.CheckBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.lblOutputVideo = New System.Windows.Forms.Label()
        Me.lblInputVideo = New System.Windows.Forms.Label()
        Me.btnBrowseOutput = New System.Windows.Forms.Button()
        Me.txtOutputLocation = New System.Windows.Forms.TextBox()
        Me.txtInputLocation = New System.Windows.Forms.TextBox()
        Me.btnBrowseInput = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PresetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.trkFPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkGrain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSmartBlurIntensity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSmartBlurFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkGBlur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.trkYOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkXOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkChromaBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkChromaRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkGlitchShiftIntensity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkGlitchBlockHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkGlitchFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkCRF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkHeightOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkWidthOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.trkHighPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkLowPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkVideoVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkArtifactVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.trkPlayStopOverlayOutlineSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkPlayStopOverlaySize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkOutroDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkIntroDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'trkFPS
        '
        Me.trkFPS.AutoSize = False
        Me.trkFPS.BackColor = System.Drawing.SystemColors.Control
        Me.trkFPS.Location = New System.Drawing.Point(9, 65)
        Me.trkFPS.Maximum = 60
        Me.trkFPS.Minimum = 24
        Me.trkFPS.Name = "trkFPS"
        Me.trkFPS.Size = New System.Drawing.Size(575, 21)
        Me.trkFPS.TabIndex = 0
        Me.trkFPS.Value = 30
        '
        'lblFPS
        '
        Me.lblFPS.AutoSize = True
        Me.lblFPS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFPS.Location = New System.Drawing.Point(10, 49)
        Me.lblFPS.Name = "lblFPS"
        Me.lblFPS.Size = New System.Drawing.Size(57, 13)
        Me.lblFPS.TabIndex = 1
        Me.lblFPS.Text = "Framerate:"
        '
        'trkGrain
        '
        Me.trkGrain.AutoSize = False
        Me.trkGrain.BackColor = System.Drawing.SystemColors.Control
        Me.trkGrain.Location = New System.Drawing.Point(9, 109)
        Me.trkGrain.Maximum = 500
        Me.trkGrain.Minimum = 30
        Me.trkGrain.Name = "trkGrain"
        Me.trkGrain.Size = New System.Drawing.Size(415, 21)
        Me.trkGrain.TabIndex = 2
        Me.trkGrain.TickFrequency = 10
        Me.trkGrain.Value = 200
        '
        'lblGrain
        '
        Me.lblGrain.AutoSize = True
        Me.lblGrain.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGrain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrain.Location = New System.Drawing.Point(11, 93)
        Me.lblGrain.Name = "lblGrain"
        Me.lblGrain.Size = New System.Drawing.Size(65, 13)
        Me.lblGrain.TabIndex = 3
        Me.lblGrain.Text = "Grain Noise:"
        '
        'trkSaturation
        '
        Me.trkSaturation.AutoSize = False
        Me.trkSaturation.BackColor = System.Drawing.SystemColors.Control
        Me.trkSaturation.Location = New System.Drawing.Point(8, 154)
        Me.trkSaturation.Maximum = 20
        Me.trkSaturation.Name = "trkSaturation"
        Me.trkSaturation.Size = New System.Drawing.Size(576, 21)
        Me.trkSaturation.TabIndex = 4
        Me.trkSaturation.Value = 12
        '
        'lblSaturation
        '
        Me.lblSaturation.AutoSize = True
        Me.lblSaturation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaturation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaturation.Location = New System.Drawing.Point(10, 138)
        Me.lblSaturation.Name = "lblSaturation"
        Me.lblSaturation.Size = New System.Drawing.Size(58, 13)
        Me.lblSaturation.TabIndex = 5
        Me.lblSaturation.Text = "Saturation:"
        '
        'trkSmartBlurIntensity
        '
        Me.trkSmartBlurIntensity.AutoSize = False
        Me.trkSmartBlurIntensity.BackColor = System.Drawing.SystemColors.Control
        Me.trkSmartBlurIntensity.Location = New System.Drawing.Point(9, 258)
        Me.trkSmartBlurIntensity.Maximum = 40
        Me.trkSmartBlurIntensity.Minimum = 1
        Me.trkSmartBlurIntensity.Name = "trkSmartBlurIntensity"
        Me.trkSmartBlurIntensity.Size = New System.Drawing.Size(576, 21)
        Me.trkSmartBlurIntensity.TabIndex = 6
        Me.trkSmartBlurIntensity.Value = 20
        '
        'lblSmartBlurIntensity
        '
        Me.lblSmartBlurIntensity.AutoSize = True
        Me.lblSmartBlurIntensity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSmartBlurIntensity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmartBlurIntensity.Location = New System.Drawing.Point(8, 242)
        Me.lblSmartBlurIntensity.Name = "lblSmartBlurIntensity"
        Me.lblSmartBlurIntensity.Size = New System.Drawing.Size(49, 13)
        Me.lblSmartBlurIntensity.TabIndex = 7
        Me.lblSmartBlurIntensity.Text = "Intensity:"
        '
        'trkSmartBlurFilter
        '
        Me.trkSmartBlurFilter.AutoSize = False
        Me.trkSmartBlurFilter.BackColor = System.Drawing.SystemColors.Control
        Me.trkSmartBlurFilter.Location = New System.Drawing.Point(8, 298)
        Me.trkSmartBlurFilter.Maximum = 1
        Me.trkSmartBlurFilter.Minimum = -1
        Me.trkSmartBlurFilter.Name = "trkSmartBlurFilter"
        Me.trkSmartBlurFilter.Size = New System.Drawing.Size(576, 21)
        Me.trkSmartBlurFilter.TabIndex = 8
        Me.trkSmartBlurFilter.Value = -1
        '
        'lblSmartBlurFilter
        '
        Me.lblSmartBlurFilter.AutoSize = True
        Me.lblSmartBlurFilter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSmartBlurFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmartBlurFilter.Location = New System.Drawing.Point(7, 282)
        Me.lblSmartBlurFilter.Name = "lblSmartBlurFilter"
        Me.lblSmartBlurFilter.Size = New System.Drawing.Size(32, 13)
        Me.lblSmartBlurFilter.TabIndex = 9
        Me.lblSmartBlurFilter.Text = "Filter:"
        '
        'lblSmartBlur
        '
        Me.lblSmartBlur.AutoSize = True
        Me.lblSmartBlur.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSmartBlur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmartBlur.Location = New System.Drawing.Point(8, 227)
        Me.lblSmartBlur.Name = "lblSmartBlur"
        Me.lblSmartBlur.Size = New System.Drawing.Size(75, 15)
        Me.lblSmartBlur.TabIndex = 10
        Me.lblSmartBlur.Text = "Smart Blur"
        '
        'lblGBlur
        '
        Me.lblGBlur.AutoSize = True
        Me.lblGBlur.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGBlur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGBlur.Location = New System.Drawing.Point(8, 322)
        Me.lblGBlur.Name = "lblGBlur"
        Me.lblGBlur.Size = New System.Drawing.Size(75, 13)
        Me.lblGBlur.TabIndex = 11
        Me.lblGBlur.Text = "Gaussian Blur:"
        '
        'trkGBlur
        '
        Me.trkGBlur.AutoSize = False
        Me.trkGBlur.BackColor = System.Drawing.SystemColors.Control
        Me.trkGBlur.Location = New System.Drawing.Point(8, 338)
        Me.trkGBlur.Maximum = 50
        Me.trkGBlur.Minimum = 1
        Me.trkGBlur.Name = "trkGBlur"
        Me.trkGBlur.Size = New System.Drawing.Size(576, 21)
        Me.trkGBlur.TabIndex = 12
        Me.trkGBlur.Value = 25
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(132, 637)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(94, 38)
        Me.btnPreview.TabIndex = 15
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnConvert
        '
        Me.btnConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.Location = New System.Drawing.Point(480, 637)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(124, 38)
        Me.btnConvert.TabIndex = 16
        Me.btnConvert.Text = "Convert"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(597, 555)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lblWidthOffset)
        Me.TabPage1.Controls.Add(Me.lblXOffset)
        Me.TabPage1.Controls.Add(Me.lblHeightOffset)
        Me.TabPage1.Controls.Add(Me.lblYOffset)
        Me.TabPage1.Controls.Add(Me.trkYOffset)
        Me.TabPage1.Controls.Add(Me.trkXOffset)
        Me.TabPage1.Controls.Add(Me.lblCBlue)
        Me.TabPage1.Controls.Add(Me.lblCGreen)
        Me.TabPage1.Controls.Add(Me.lblCRed)
        Me.TabPage1.Controls.Add(Me.chkNoiseOverlay)
        Me.TabPage1.Controls.Add(Me.lblChromaBlue)
        Me.TabPage1.Controls.Add(Me.trkChromaBlue)
        Me.TabPage1.Controls.Add(Me.lblChromaRed)
        Me.TabPage1.Controls.Add(Me.trkChromaRed)
        Me.TabPage1.Controls.Add(Me.lblChromaShift)
        Me.TabPage1.Controls.Add(Me.lblGlitchEffect)
        Me.TabPage1.Controls.Add(Me.cmbScrResolution)
        Me.TabPage1.Controls.Add(Me.lblGlitchShiftIntensity)
        Me.TabPage1.Controls.Add(Me.lblGlitchBlockHeight)
        Me.TabPage1.Controls.Add(Me.lblGlitchFrequency)
        Me.TabPage1.Controls.Add(Me.trkGlitchShiftIntensity)
        Me.TabPage1.Controls.Add(Me.trkGlitchBlockHeight)
        Me.TabPage1.Controls.Add(Me.trkGlitchFrequency)
        Me.TabPage1.Controls.Add(Me.lblCRF)
        Me.TabPage1.Controls.Add(Me.trkCRF)
        Me.TabPage1.Controls.Add(Me.lblScrOffsets)
        Me.TabPage1.Controls.Add(Me.trkHeightOffset)
        Me.TabPage1.Controls.Add(Me.trkWidthOffset)
        Me.TabPage1.Controls.Add(Me.lblScreenResolution)
        Me.TabPage1.Controls.Add(Me.chkInterlacing)
        Me.TabPage1.Controls.Add(Me.txtCurveBlue3)
        Me.TabPage1.Controls.Add(Me.txtCurveBlue2)
        Me.TabPage1.Controls.Add(Me.txtCurveBlue1)
        Me.TabPage1.Controls.Add(Me.txtCurveGreen3)
        Me.TabPage1.Controls.Add(Me.txtCurveGreen2)
        Me.TabPage1.Controls.Add(Me.txtCurveGreen1)
        Me.TabPage1.Controls.Add(Me.txtCurveRed3)
        Me.TabPage1.Controls.Add(Me.txtCurveRed2)
        Me.TabPage1.Controls.Add(Me.txtCurveRed1)
        Me.TabPage1.Controls.Add(Me.txtCurveM2)
        Me.TabPage1.Controls.Add(Me.lblCBrightness)
        Me.TabPage1.Controls.Add(Me.txtCurveM1)
        Me.TabPage1.Controls.Add(Me.lblCurves)
        Me.TabPage1.Controls.Add(Me.lblFPS)
        Me.TabPage1.Controls.Add(Me.trkFPS)
        Me.TabPage1.Controls.Add(Me.trkGrain)
        Me.TabPage1.Controls.Add(Me.lblGrain)
        Me.TabPage1.Controls.Add(Me.trkGBlur)
        Me.TabPage1.Controls.Add(Me.trkSaturation)
        Me.TabPage1.Controls.Add(Me.lblGBlur)
        Me.TabPage1.Controls.Add(Me.lblSaturation)
        Me.TabPage1.Controls.Add(Me.lblSmartBlur)
        Me.TabPage1.Controls.Add(Me.trkSmartBlurIntensity)
        Me.TabPage1.Controls.Add(Me.lblSmartBlurFilter)
        Me.TabPage1.Controls.Add(Me.lblSmartBlurIntensity)
        Me.TabPage1.Controls.Add(Me.trkSmartBlurFilter)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(589, 529)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Video Settings"
        '
        'lblWidthOffset
        '
        Me.lblWidthOffset.Location = New System.Drawing.Point(160, 227)
        Me.lblWidthOffset.Name = "lblWidthOffset"
        Me.lblWidthOffset.Size = New System.Drawing.Size(57, 20)
        Me.lblWidthOffset.TabIndex = 58
        Me.lblWidthOffset.Text = "Width"
        Me.lblWidthOffset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXOffset
        '
        Me.lblXOffset.Location = New System.Drawing.Point(195, 202)
        Me.lblXOffset.Name = "lblXOffset"
        Me.lblXOffset.Size = New System.Drawing.Size(21, 18)
        Me.lblXOffset.TabIndex = 57
        Me.lblXOffset.Text = "X"
        Me.lblXOffset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHeightOffset
        '
        Me.lblHeightOffset.Location = New System.Drawing.Point(399, 229)
        Me.lblHeightOffset.Name = "lblHeightOffset"
        Me.lblHeightOffset.Size = New System.Drawing.Size(59, 13)
        Me.lblHeightOffset.TabIndex = 56
        Me.lblHeightOffset.Text = "Height"
        Me.lblHeightOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYOffset
        '
        Me.lblYOffset.Location = New System.Drawing.Point(399, 201)
        Me.lblYOffset.Name = "lblYOffset"
        Me.lblYOffset.Size = New System.Drawing.Size(26, 18)
        Me.lblYOffset.TabIndex = 55
        Me.lblYOffset.Text = "Y"
        Me.lblYOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trkYOffset
        '
        Me.trkYOffset.AutoSize = False
        Me.trkYOffset.BackColor = System.Drawing.SystemColors.Control
        Me.trkYOffset.Location = New System.Drawing.Point(308, 202)
        Me.trkYOffset.Maximum = 30
        Me.trkYOffset.Name = "trkYOffset"
        Me.trkYOffset.Size = New System.Drawing.Size(85, 20)
        Me.trkYOffset.TabIndex = 54
        Me.trkYOffset.TickFrequency = 3
        '
        'trkXOffset
        '
        Me.trkXOffset.AutoSize = False
        Me.trkXOffset.BackColor = System.Drawing.SystemColors.Control
        Me.trkXOffset.Location = New System.Drawing.Point(222, 202)
        Me.trkXOffset.Maximum = 30
        Me.trkXOffset.Name = "trkXOffset"
        Me.trkXOffset.Size = New System.Drawing.Size(85, 20)
        Me.trkXOffset.TabIndex = 53
        Me.trkXOffset.TickFrequency = 3
        '
        'lblCBlue
        '
        Me.lblCBlue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBlue.Location = New System.Drawing.Point(427, 379)
        Me.lblCBlue.Name = "lblCBlue"
        Me.lblCBlue.Size = New System.Drawing.Size(134, 15)
        Me.lblCBlue.TabIndex = 52
        Me.lblCBlue.Text = "Blue"
        Me.lblCBlue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCGreen
        '
        Me.lblCGreen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCGreen.Location = New System.Drawing.Point(271, 379)
        Me.lblCGreen.Name = "lblCGreen"
        Me.lblCGreen.Size = New System.Drawing.Size(134, 15)
        Me.lblCGreen.TabIndex = 51
        Me.lblCGreen.Text = "Green"
        Me.lblCGreen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCRed
        '
        Me.lblCRed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCRed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRed.Location = New System.Drawing.Point(117, 379)
        Me.lblCRed.Name = "lblCRed"
        Me.lblCRed.Size = New System.Drawing.Size(134, 15)
        Me.lblCRed.TabIndex = 50
        Me.lblCRed.Text = "Red"
        Me.lblCRed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkNoiseOverlay
        '
        Me.chkNoiseOverlay.Checked = True
        Me.chkNoiseOverlay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNoiseOverlay.Location = New System.Drawing.Point(430, 113)
        Me.chkNoiseOverlay.Name = "chkNoiseOverlay"
        Me.chkNoiseOverlay.Size = New System.Drawing.Size(153, 17)
        Me.chkNoiseOverlay.TabIndex = 49
        Me.chkNoiseOverlay.Text = "Noise Overlay"
        Me.chkNoiseOverlay.UseVisualStyleBackColor = True
        '
        'lblChromaBlue
        '
        Me.lblChromaBlue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChromaBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChromaBlue.Location = New System.Drawing.Point(290, 498)
        Me.lblChromaBlue.Name = "lblChromaBlue"
        Me.lblChromaBlue.Size = New System.Drawing.Size(64, 20)
        Me.lblChromaBlue.TabIndex = 48
        Me.lblChromaBlue.Text = "Blue"
        Me.lblChromaBlue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'trkChromaBlue
        '
        Me.trkChromaBlue.AutoSize = False
        Me.trkChromaBlue.BackColor = System.Drawing.SystemColors.Control
        Me.trkChromaBlue.Location = New System.Drawing.Point(360, 499)
        Me.trkChromaBlue.Maximum = 60
        Me.trkChromaBlue.Minimum = -60
        Me.trkChromaBlue.Name = "trkChromaBlue"
        Me.trkChromaBlue.Size = New System.Drawing.Size(160, 19)
        Me.trkChromaBlue.TabIndex = 47
        Me.trkChromaBlue.TickFrequency = 5
        Me.trkChromaBlue.Value = -6
        '
        'lblChromaRed
        '
        Me.lblChromaRed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChromaRed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChromaRed.Location = New System.Drawing.Point(45, 499)
        Me.lblChromaRed.Name = "lblChromaRed"
        Me.lblChromaRed.Size = New System.Drawing.Size(74, 20)
        Me.lblChromaRed.TabIndex = 46
        Me.lblChromaRed.Text = "Red"
        Me.lblChromaRed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'trkChromaRed
        '
        Me.trkChromaRed.AutoSize = False
        Me.trkChromaRed.BackColor = System.Drawing.SystemColors.Control
        Me.trkChromaRed.Location = New System.Drawing.Point(124, 499)
        Me.trkChromaRed.Maximum = 60
        Me.trkChromaRed.Minimum = -60
        Me.trkChromaRed.Name = "trkChromaRed"
        Me.trkChromaRed.Size = New System.Drawing.Size(153, 19)
        Me.trkChromaRed.TabIndex = 45
        Me.trkChromaRed.TickFrequency = 5
        Me.trkChromaRed.Value = -6
        '
        'lblChromaShift
        '
        Me.lblChromaShift.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChromaShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChromaShift.Location = New System.Drawing.Point(12, 479)
        Me.lblChromaShift.Name = "lblChromaShift"
        Me.lblChromaShift.Size = New System.Drawing.Size(250, 18)
        Me.lblChromaShift.TabIndex = 44
        Me.lblChromaShift.Text = "Chroma Shift"
        '
        'lblGlitchEffect
        '
        Me.lblGlitchEffect.AutoSize = True
        Me.lblGlitchEffect.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGlitchEffect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlitchEffect.Location = New System.Drawing.Point(11, 420)
        Me.lblGlitchEffect.Name = "lblGlitchEffect"
        Me.lblGlitchEffect.Size = New System.Drawing.Size(148, 15)
        Me.lblGlitchEffect.TabIndex = 36
        Me.lblGlitchEffect.Text = "Glitch Effect (Glitch0r)"
        '
        'cmbScrResolution
        '
        Me.cmbScrResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScrResolution.FormattingEnabled = True
        Me.cmbScrResolution.Items.AddRange(New Object() {"640x480", "768x576", "800x600", "1280x1024"})
        Me.cmbScrResolution.Location = New System.Drawing.Point(28, 201)
        Me.cmbScrResolution.Name = "cmbScrResolution"
        Me.cmbScrResolution.Size = New System.Drawing.Size(131, 21)
        Me.cmbScrResolution.TabIndex = 43
        '
        'lblGlitchShiftIntensity
        '
        Me.lblGlitchShiftIntensity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGlitchShiftIntensity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlitchShiftIntensity.Location = New System.Drawing.Point(389, 433)
        Me.lblGlitchShiftIntensity.Name = "lblGlitchShiftIntensity"
        Me.lblGlitchShiftIntensity.Size = New System.Drawing.Size(179, 20)
        Me.lblGlitchShiftIntensity.TabIndex = 42
        Me.lblGlitchShiftIntensity.Text = "Shift Intensity"
        Me.lblGlitchShiftIntensity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGlitchBlockHeight
        '
        Me.lblGlitchBlockHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGlitchBlockHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlitchBlockHeight.Location = New System.Drawing.Point(198, 433)
        Me.lblGlitchBlockHeight.Name = "lblGlitchBlockHeight"
        Me.lblGlitchBlockHeight.Size = New System.Drawing.Size(179, 20)
        Me.lblGlitchBlockHeight.TabIndex = 41
        Me.lblGlitchBlockHeight.Text = "Block Height"
        Me.lblGlitchBlockHeight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGlitchFrequency
        '
        Me.lblGlitchFrequency.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGlitchFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlitchFrequency.Location = New System.Drawing.Point(11, 433)
        Me.lblGlitchFrequency.Name = "lblGlitchFrequency"
        Me.lblGlitchFrequency.Size = New System.Drawing.Size(175, 20)
        Me.lblGlitchFrequency.TabIndex = 40
        Me.lblGlitchFrequency.Text = "Frequency"
        Me.lblGlitchFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkGlitchShiftIntensity
        '
        Me.trkGlitchShiftIntensity.AutoSize = False
        Me.trkGlitchShiftIntensity.BackColor = System.Drawing.SystemColors.Control
        Me.trkGlitchShiftIntensity.Location = New System.Drawing.Point(389, 456)
        Me.trkGlitchShiftIntensity.Maximum = 1000
        Me.trkGlitchShiftIntensity.Name = "trkGlitchShiftIntensity"
        Me.trkGlitchShiftIntensity.Size = New System.Drawing.Size(179, 19)
        Me.trkGlitchShiftIntensity.TabIndex = 39
        Me.trkGlitchShiftIntensity.TickFrequency = 20
        '
        'trkGlitchBlockHeight
        '
        Me.trkGlitchBlockHeight.AutoSize = False
        Me.trkGlitchBlockHeight.BackColor = System.Drawing.SystemColors.Control
        Me.trkGlitchBlockHeight.Location = New System.Drawing.Point(198, 456)
        Me.trkGlitchBlockHeight.Maximum = 1000
        Me.trkGlitchBlockHeight.Name = "trkGlitchBlockHeight"
        Me.trkGlitchBlockHeight.Size = New System.Drawing.Size(179, 19)
        Me.trkGlitchBlockHeight.TabIndex = 38
        Me.trkGlitchBlockHeight.TickFrequency = 20
        '
        'trkGlitchFrequency
        '
        Me.trkGlitchFrequency.AutoSize = False
        Me.trkGlitchFrequency.BackColor = System.Drawing.SystemColors.Control
        Me.trkGlitchFrequency.Location = New System.Drawing.Point(12, 456)
        Me.trkGlitchFrequency.Maximum = 1000
        Me.trkGlitchFrequency.Name = "trkGlitchFrequency"
        Me.trkGlitchFrequency.Size = New System.Drawing.Size(174, 19)
        Me.trkGlitchFrequency.TabIndex = 37
        Me.trkGlitchFrequency.TickFrequency = 20
        Me.trkGlitchFrequency.Value = 500
        '
        'lblCRF
        '
        Me.lblCRF.AutoSize = True
        Me.lblCRF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRF.Location = New System.Drawing.Point(9, 5)
        Me.lblCRF.Name = "lblCRF"
        Me.lblCRF.Size = New System.Drawing.Size(111, 13)
        Me.lblCRF.TabIndex = 35
        Me.lblCRF.Text = "Constant Rate Factor:"
        '
        'trkCRF
        '
        Me.trkCRF.AutoSize = False
        Me.trkCRF.BackColor = System.Drawing.SystemColors.Control
        Me.trkCRF.Location = New System.Drawing.Point(8, 21)
        Me.trkCRF.Maximum = 51
        Me.trkCRF.Name = "trkCRF"
        Me.trkCRF.Size = New System.Drawing.Size(575, 21)
        Me.trkCRF.TabIndex = 34
        '
        'lblScrOffsets
        '
        Me.lblScrOffsets.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScrOffsets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScrOffsets.Location = New System.Drawing.Point(171, 182)
        Me.lblScrOffsets.Name = "lblScrOffsets"
        Me.lblScrOffsets.Size = New System.Drawing.Size(271, 17)
        Me.lblScrOffsets.TabIndex = 33
        Me.lblScrOffsets.Text = "Screen Offsets"
        Me.lblScrOffsets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkHeightOffset
        '
        Me.trkHeightOffset.AutoSize = False
        Me.trkHeightOffset.BackColor = System.Drawing.SystemColors.Control
        Me.trkHeightOffset.Location = New System.Drawing.Point(308, 227)
        Me.trkHeightOffset.Maximum = 30
        Me.trkHeightOffset.Name = "trkHeightOffset"
        Me.trkHeightOffset.Size = New System.Drawing.Size(85, 20)
        Me.trkHeightOffset.TabIndex = 32
        Me.trkHeightOffset.TickFrequency = 3
        '
        'trkWidthOffset
        '
        Me.trkWidthOffset.AutoSize = False
        Me.trkWidthOffset.BackColor = System.Drawing.SystemColors.Control
        Me.trkWidthOffset.Location = New System.Drawing.Point(222, 227)
        Me.trkWidthOffset.Maximum = 30
        Me.trkWidthOffset.Name = "trkWidthOffset"
        Me.trkWidthOffset.Size = New System.Drawing.Size(85, 20)
        Me.trkWidthOffset.TabIndex = 31
        Me.trkWidthOffset.TickFrequency = 3
        '
        'lblScreenResolution
        '
        Me.lblScreenResolution.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScreenResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreenResolution.Location = New System.Drawing.Point(28, 184)
        Me.lblScreenResolution.Name = "lblScreenResolution"
        Me.lblScreenResolution.Size = New System.Drawing.Size(131, 13)
        Me.lblScreenResolution.TabIndex = 29
        Me.lblScreenResolution.Text = "Screen Resolution"
        Me.lblScreenResolution.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInterlacing
        '
        Me.chkInterlacing.Checked = True
        Me.chkInterlacing.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInterlacing.Location = New System.Drawing.Point(460, 205)
        Me.chkInterlacing.Name = "chkInterlacing"
        Me.chkInterlacing.Size = New System.Drawing.Size(124, 17)
        Me.chkInterlacing.TabIndex = 26
        Me.chkInterlacing.Text = "Interlacing"
        Me.chkInterlacing.UseVisualStyleBackColor = True
        '
        'txtCurveBlue3
        '
        Me.txtCurveBlue3.Location = New System.Drawing.Point(518, 394)
        Me.txtCurveBlue3.Name = "txtCurveBlue3"
        Me.txtCurveBlue3.Size = New System.Drawing.Size(45, 20)
        Me.txtCurveBlue3.TabIndex = 25
        Me.txtCurveBlue3.Text = "1/1"
        Me.txtCurveBlue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveBlue2
        '
        Me.txtCurveBlue2.Location = New System.Drawing.Point(470, 394)
        Me.txtCurveBlue2.Name = "txtCurveBlue2"
        Me.txtCurveBlue2.Size = New System.Drawing.Size(47, 20)
        Me.txtCurveBlue2.TabIndex = 24
        Me.txtCurveBlue2.Text = "0.5/0.5"
        Me.txtCurveBlue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveBlue1
        '
        Me.txtCurveBlue1.Location = New System.Drawing.Point(425, 394)
        Me.txtCurveBlue1.Name = "txtCurveBlue1"
        Me.txtCurveBlue1.Size = New System.Drawing.Size(44, 20)
        Me.txtCurveBlue1.TabIndex = 23
        Me.txtCurveBlue1.Text = "0/0"
        Me.txtCurveBlue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveGreen3
        '
        Me.txtCurveGreen3.Location = New System.Drawing.Point(360, 394)
        Me.txtCurveGreen3.Name = "txtCurveGreen3"
        Me.txtCurveGreen3.Size = New System.Drawing.Size(45, 20)
        Me.txtCurveGreen3.TabIndex = 22
        Me.txtCurveGreen3.Text = "1/1"
        Me.txtCurveGreen3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveGreen2
        '
        Me.txtCurveGreen2.Location = New System.Drawing.Point(314, 394)
        Me.txtCurveGreen2.Name = "txtCurveGreen2"
        Me.txtCurveGreen2.Size = New System.Drawing.Size(45, 20)
        Me.txtCurveGreen2.TabIndex = 21
        Me.txtCurveGreen2.Text = "0.5/0.5"
        Me.txtCurveGreen2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveGreen1
        '
        Me.txtCurveGreen1.Location = New System.Drawing.Point(269, 394)
        Me.txtCurveGreen1.Name = "txtCurveGreen1"
        Me.txtCurveGreen1.Size = New System.Drawing.Size(44, 20)
        Me.txtCurveGreen1.TabIndex = 20
        Me.txtCurveGreen1.Text = "0/0"
        Me.txtCurveGreen1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveRed3
        '
        Me.txtCurveRed3.Location = New System.Drawing.Point(206, 394)
        Me.txtCurveRed3.Name = "txtCurveRed3"
        Me.txtCurveRed3.Size = New System.Drawing.Size(45, 20)
        Me.txtCurveRed3.TabIndex = 19
        Me.txtCurveRed3.Text = "1/1"
        Me.txtCurveRed3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveRed2
        '
        Me.txtCurveRed2.Location = New System.Drawing.Point(160, 394)
        Me.txtCurveRed2.Name = "txtCurveRed2"
        Me.txtCurveRed2.Size = New System.Drawing.Size(45, 20)
        Me.txtCurveRed2.TabIndex = 18
        Me.txtCurveRed2.Text = "0.5/0.5"
        Me.txtCurveRed2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveRed1
        '
        Me.txtCurveRed1.Location = New System.Drawing.Point(115, 394)
        Me.txtCurveRed1.Name = "txtCurveRed1"
        Me.txtCurveRed1.Size = New System.Drawing.Size(44, 20)
        Me.txtCurveRed1.TabIndex = 17
        Me.txtCurveRed1.Text = "0/0"
        Me.txtCurveRed1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCurveM2
        '
        Me.txtCurveM2.Location = New System.Drawing.Point(57, 394)
        Me.txtCurveM2.Name = "txtCurveM2"
        Me.txtCurveM2.Size = New System.Drawing.Size(45, 20)
        Me.txtCurveM2.TabIndex = 16
        Me.txtCurveM2.Text = "0.9/0.9"
        Me.txtCurveM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCBrightness
        '
        Me.lblCBrightness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCBrightness.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBrightness.Location = New System.Drawing.Point(12, 379)
        Me.lblCBrightness.Name = "lblCBrightness"
        Me.lblCBrightness.Size = New System.Drawing.Size(88, 15)
        Me.lblCBrightness.TabIndex = 15
        Me.lblCBrightness.Text = "Brightness"
        Me.lblCBrightness.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCurveM1
        '
        Me.txtCurveM1.Location = New System.Drawing.Point(12, 394)
        Me.txtCurveM1.Name = "txtCurveM1"
        Me.txtCurveM1.Size = New System.Drawing.Size(44, 20)
        Me.txtCurveM1.TabIndex = 14
        Me.txtCurveM1.Text = "0/0.05"
        Me.txtCurveM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCurves
        '
        Me.lblCurves.AutoSize = True
        Me.lblCurves.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurves.Location = New System.Drawing.Point(10, 363)
        Me.lblCurves.Name = "lblCurves"
        Me.lblCurves.Size = New System.Drawing.Size(50, 15)
        Me.lblCurves.TabIndex = 13
        Me.lblCurves.Text = "Curves"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.trkHighPass)
        Me.TabPage2.Controls.Add(Me.lblHighPass)
        Me.TabPage2.Controls.Add(Me.trkLowPass)
        Me.TabPage2.Controls.Add(Me.lblLowPass)
        Me.TabPage2.Controls.Add(Me.lblArtifacts)
        Me.TabPage2.Controls.Add(Me.lstArtifacts)
        Me.TabPage2.Controls.Add(Me.chkMono)
        Me.TabPage2.Controls.Add(Me.lblVideoVolume)
        Me.TabPage2.Controls.Add(Me.trkVideoVolume)
        Me.TabPage2.Controls.Add(Me.lblArtifactVolume)
        Me.TabPage2.Controls.Add(Me.trkArtifactVolume)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(589, 529)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Audio Settings"
        '
        'trkHighPass
        '
        Me.trkHighPass.AutoSize = False
        Me.trkHighPass.BackColor = System.Drawing.SystemColors.Control
        Me.trkHighPass.Location = New System.Drawing.Point(10, 157)
        Me.trkHighPass.Maximum = 5000
        Me.trkHighPass.Name = "trkHighPass"
        Me.trkHighPass.Size = New System.Drawing.Size(573, 22)
        Me.trkHighPass.TabIndex = 34
        Me.trkHighPass.TickFrequency = 30
        Me.trkHighPass.Value = 175
        '
        'lblHighPass
        '
        Me.lblHighPass.AutoSize = True
        Me.lblHighPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighPass.Location = New System.Drawing.Point(12, 141)
        Me.lblHighPass.Name = "lblHighPass"
        Me.lblHighPass.Size = New System.Drawing.Size(58, 13)
        Me.lblHighPass.TabIndex = 33
        Me.lblHighPass.Text = "High Pass:"
        '
        'trkLowPass
        '
        Me.trkLowPass.AutoSize = False
        Me.trkLowPass.BackColor = System.Drawing.SystemColors.Control
        Me.trkLowPass.Location = New System.Drawing.Point(10, 111)
        Me.trkLowPass.Maximum = 5000
        Me.trkLowPass.Name = "trkLowPass"
        Me.trkLowPass.Size = New System.Drawing.Size(573, 22)
        Me.trkLowPass.TabIndex = 32
        Me.trkLowPass.TickFrequency = 30
        Me.trkLowPass.Value = 2085
        '
        'lblLowPass
        '
        Me.lblLowPass.AutoSize = True
        Me.lblLowPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLowPass.Location = New System.Drawing.Point(14, 95)
        Me.lblLowPass.Name = "lblLowPass"
        Me.lblLowPass.Size = New System.Drawing.Size(56, 13)
        Me.lblLowPass.TabIndex = 31
        Me.lblLowPass.Text = "Low Pass:"
        '
        'lblArtifacts
        '
        Me.lblArtifacts.AutoSize = True
        Me.lblArtifacts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArtifacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtifacts.Location = New System.Drawing.Point(11, 205)
        Me.lblArtifacts.Name = "lblArtifacts"
        Me.lblArtifacts.Size = New System.Drawing.Size(143, 15)
        Me.lblArtifacts.TabIndex = 30
        Me.lblArtifacts.Text = "Artifact Sound Effects"
        '
        'lstArtifacts
        '
        Me.lstArtifacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstArtifacts.FormattingEnabled = True
        Me.lstArtifacts.ItemHeight = 20
        Me.lstArtifacts.Location = New System.Drawing.Point(32, 227)
        Me.lstArtifacts.Name = "lstArtifacts"
        Me.lstArtifacts.Size = New System.Drawing.Size(511, 184)
        Me.lstArtifacts.TabIndex = 28
        '
        'chkMono
        '
        Me.chkMono.AutoSize = True
        Me.chkMono.Location = New System.Drawing.Point(20, 185)
        Me.chkMono.Name = "chkMono"
        Me.chkMono.Size = New System.Drawing.Size(84, 17)
        Me.chkMono.TabIndex = 27
        Me.chkMono.Text = "Mono Track"
        Me.chkMono.UseVisualStyleBackColor = True
        '
        'lblVideoVolume
        '
        Me.lblVideoVolume.AutoSize = True
        Me.lblVideoVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoVolume.Location = New System.Drawing.Point(11, 50)
        Me.lblVideoVolume.Name = "lblVideoVolume"
        Me.lblVideoVolume.Size = New System.Drawing.Size(75, 13)
        Me.lblVideoVolume.TabIndex = 5
        Me.lblVideoVolume.Text = "Video Volume:"
        '
        'trkVideoVolume
        '
        Me.trkVideoVolume.AutoSize = False
        Me.trkVideoVolume.BackColor = System.Drawing.SystemColors.Control
        Me.trkVideoVolume.Location = New System.Drawing.Point(9, 66)
        Me.trkVideoVolume.Maximum = 1000
        Me.trkVideoVolume.Name = "trkVideoVolume"
        Me.trkVideoVolume.Size = New System.Drawing.Size(573, 22)
        Me.trkVideoVolume.TabIndex = 4
        Me.trkVideoVolume.TickFrequency = 15
        Me.trkVideoVolume.Value = 300
        '
        'lblArtifactVolume
        '
        Me.lblArtifactVolume.AutoSize = True
        Me.lblArtifactVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtifactVolume.Location = New System.Drawing.Point(11, 6)
        Me.lblArtifactVolume.Name = "lblArtifactVolume"
        Me.lblArtifactVolume.Size = New System.Drawing.Size(81, 13)
        Me.lblArtifactVolume.TabIndex = 3
        Me.lblArtifactVolume.Text = "Artifact Volume:"
        '
        'trkArtifactVolume
        '
        Me.trkArtifactVolume.AutoSize = False
        Me.trkArtifactVolume.BackColor = System.Drawing.SystemColors.Control
        Me.trkArtifactVolume.Location = New System.Drawing.Point(9, 22)
        Me.trkArtifactVolume.Maximum = 1000
        Me.trkArtifactVolume.Minimum = 1
        Me.trkArtifactVolume.Name = "trkArtifactVolume"
        Me.trkArtifactVolume.Size = New System.Drawing.Size(573, 22)
        Me.trkArtifactVolume.TabIndex = 2
        Me.trkArtifactVolume.TickFrequency = 15
        Me.trkArtifactVolume.Value = 25
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.lblFont)
        Me.TabPage3.Controls.Add(Me.cmbFonts)
        Me.TabPage3.Controls.Add(Me.cmbBlueScreenVariations)
        Me.TabPage3.Controls.Add(Me.btnPreviewOverlayBlueScreen)
        Me.TabPage3.Controls.Add(Me.btnPreviewOverlay)
        Me.TabPage3.Controls.Add(Me.cmbSPOverlay)
        Me.TabPage3.Controls.Add(Me.lblOverlayEffects)
        Me.TabPage3.Controls.Add(Me.lstOverlayEffects)
        Me.TabPage3.Controls.Add(Me.chkSPOverlay)
        Me.TabPage3.Controls.Add(Me.lblPlayStopOverlayOutlineSize)
        Me.TabPage3.Controls.Add(Me.trkPlayStopOverlayOutlineSize)
        Me.TabPage3.Controls.Add(Me.lblPlayStopOverlaySize)
        Me.TabPage3.Controls.Add(Me.trkPlayStopOverlaySize)
        Me.TabPage3.Controls.Add(Me.chkWatermark)
        Me.TabPage3.Controls.Add(Me.chkVHSStartup)
        Me.TabPage3.Controls.Add(Me.lblOutroDuration)
        Me.TabPage3.Controls.Add(Me.trkOutroDuration)
        Me.TabPage3.Controls.Add(Me.lblIntroDuration)
        Me.TabPage3.Controls.Add(Me.trkIntroDuration)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(589, 529)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Overlays/Watermark Settings"
        '
        'lblFont
        '
        Me.lblFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFont.Location = New System.Drawing.Point(380, 126)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(71, 13)
        Me.lblFont.TabIndex = 38
        Me.lblFont.Text = "Font:"
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFonts
        '
        Me.cmbFonts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFonts.FormattingEnabled = True
        Me.cmbFonts.Items.AddRange(New Object() {"VCR OSD Mono", "Teletactile", "Kindly Rewind", "Icons Only"})
        Me.cmbFonts.Location = New System.Drawing.Point(457, 123)
        Me.cmbFonts.Name = "cmbFonts"
        Me.cmbFonts.Size = New System.Drawing.Size(126, 21)
        Me.cmbFonts.TabIndex = 37
        '
        'cmbBlueScreenVariations
        '
        Me.cmbBlueScreenVariations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBlueScreenVariations.FormattingEnabled = True
        Me.cmbBlueScreenVariations.Items.AddRange(New Object() {"Light Blue", "Blue", "Dark Blue"})
        Me.cmbBlueScreenVariations.Location = New System.Drawing.Point(325, 96)
        Me.cmbBlueScreenVariations.Name = "cmbBlueScreenVariations"
        Me.cmbBlueScreenVariations.Size = New System.Drawing.Size(89, 21)
        Me.cmbBlueScreenVariations.TabIndex = 36
        '
        'btnPreviewOverlayBlueScreen
        '
        Me.btnPreviewOverlayBlueScreen.Location = New System.Drawing.Point(416, 96)
        Me.btnPreviewOverlayBlueScreen.Name = "btnPreviewOverlayBlueScreen"
        Me.btnPreviewOverlayBlueScreen.Size = New System.Drawing.Size(167, 21)
        Me.btnPreviewOverlayBlueScreen.TabIndex = 35
        Me.btnPreviewOverlayBlueScreen.Text = "Preview Overlay"
        Me.btnPreviewOverlayBlueScreen.UseVisualStyleBackColor = True
        '
        'btnPreviewOverlay
        '
        Me.btnPreviewOverlay.Location = New System.Drawing.Point(420, 232)
        Me.btnPreviewOverlay.Name = "btnPreviewOverlay"
        Me.btnPreviewOverlay.Size = New System.Drawing.Size(163, 22)
        Me.btnPreviewOverlay.TabIndex = 34
        Me.btnPreviewOverlay.Text = "Preview Overlay"
        Me.btnPreviewOverlay.UseVisualStyleBackColor = True
        '
        'cmbSPOverlay
        '
        Me.cmbSPOverlay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSPOverlay.FormattingEnabled = True
        Me.cmbSPOverlay.Items.AddRange(New Object() {"SP", "LP", "SLP"})
        Me.cmbSPOverlay.Location = New System.Drawing.Point(274, 96)
        Me.cmbSPOverlay.Name = "cmbSPOverlay"
        Me.cmbSPOverlay.Size = New System.Drawing.Size(48, 21)
        Me.cmbSPOverlay.TabIndex = 33
        '
        'lblOverlayEffects
        '
        Me.lblOverlayEffects.AutoSize = True
        Me.lblOverlayEffects.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOverlayEffects.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverlayEffects.Location = New System.Drawing.Point(15, 235)
        Me.lblOverlayEffects.Name = "lblOverlayEffects"
        Me.lblOverlayEffects.Size = New System.Drawing.Size(101, 15)
        Me.lblOverlayEffects.TabIndex = 32
        Me.lblOverlayEffects.Text = "Overlay Effects"
        '
        'lstOverlayEffects
        '
        Me.lstOverlayEffects.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOverlayEffects.FormattingEnabled = True
        Me.lstOverlayEffects.ItemHeight = 20
        Me.lstOverlayEffects.Location = New System.Drawing.Point(36, 260)
        Me.lstOverlayEffects.Name = "lstOverlayEffects"
        Me.lstOverlayEffects.Size = New System.Drawing.Size(516, 164)
        Me.lstOverlayEffects.TabIndex = 31
        '
        'chkSPOverlay
        '
        Me.chkSPOverlay.AutoSize = True
        Me.chkSPOverlay.Checked = True
        Me.chkSPOverlay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSPOverlay.Location = New System.Drawing.Point(180, 100)
        Me.chkSPOverlay.Name = "chkSPOverlay"
        Me.chkSPOverlay.Size = New System.Drawing.Size(79, 17)
        Me.chkSPOverlay.TabIndex = 14
        Me.chkSPOverlay.Text = "SP Overlay"
        Me.chkSPOverlay.UseVisualStyleBackColor = True
        '
        'lblPlayStopOverlayOutlineSize
        '
        Me.lblPlayStopOverlayOutlineSize.AutoSize = True
        Me.lblPlayStopOverlayOutlineSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayStopOverlayOutlineSize.Location = New System.Drawing.Point(15, 182)
        Me.lblPlayStopOverlayOutlineSize.Name = "lblPlayStopOverlayOutlineSize"
        Me.lblPlayStopOverlayOutlineSize.Size = New System.Drawing.Size(155, 13)
        Me.lblPlayStopOverlayOutlineSize.TabIndex = 13
        Me.lblPlayStopOverlayOutlineSize.Text = "Play/Stop Overlay Outline Size:"
        '
        'trkPlayStopOverlayOutlineSize
        '
        Me.trkPlayStopOverlayOutlineSize.AutoSize = False
        Me.trkPlayStopOverlayOutlineSize.BackColor = System.Drawing.SystemColors.Control
        Me.trkPlayStopOverlayOutlineSize.Location = New System.Drawing.Point(14, 198)
        Me.trkPlayStopOverlayOutlineSize.Maximum = 30
        Me.trkPlayStopOverlayOutlineSize.Minimum = 1
        Me.trkPlayStopOverlayOutlineSize.Name = "trkPlayStopOverlayOutlineSize"
        Me.trkPlayStopOverlayOutlineSize.Size = New System.Drawing.Size(569, 23)
        Me.trkPlayStopOverlayOutlineSize.TabIndex = 12
        Me.trkPlayStopOverlayOutlineSize.Value = 10
        '
        'lblPlayStopOverlaySize
        '
        Me.lblPlayStopOverlaySize.AutoSize = True
        Me.lblPlayStopOverlaySize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayStopOverlaySize.Location = New System.Drawing.Point(15, 142)
        Me.lblPlayStopOverlaySize.Name = "lblPlayStopOverlaySize"
        Me.lblPlayStopOverlaySize.Size = New System.Drawing.Size(143, 13)
        Me.lblPlayStopOverlaySize.TabIndex = 11
        Me.lblPlayStopOverlaySize.Text = "Play/Stop Overlay Font Size:"
        '
        'trkPlayStopOverlaySize
        '
        Me.trkPlayStopOverlaySize.AutoSize = False
        Me.trkPlayStopOverlaySize.BackColor = System.Drawing.SystemColors.Control
        Me.trkPlayStopOverlaySize.Location = New System.Drawing.Point(14, 156)
        Me.trkPlayStopOverlaySize.Maximum = 80
        Me.trkPlayStopOverlaySize.Minimum = 35
        Me.trkPlayStopOverlaySize.Name = "trkPlayStopOverlaySize"
        Me.trkPlayStopOverlaySize.Size = New System.Drawing.Size(569, 23)
        Me.trkPlayStopOverlaySize.TabIndex = 10
        Me.trkPlayStopOverlaySize.Value = 50
        '
        'chkWatermark
        '
        Me.chkWatermark.AutoSize = True
        Me.chkWatermark.Checked = True
        Me.chkWatermark.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWatermark.Location = New System.Drawing.Point(14, 122)
        Me.chkWatermark.Name = "chkWatermark"
        Me.chkWatermark.Size = New System.Drawing.Size(78, 17)
        Me.chkWatermark.TabIndex = 9
        Me.chkWatermark.Text = "Watermark"
        Me.chkWatermark.UseVisualStyleBackColor = True
        '
        'chkVHSStartup
        '
        Me.chkVHSStartup.AutoSize = True
        Me.chkVHSStartup.Checked = True
        Me.chkVHSStartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVHSStartup.Location = New System.Drawing.Point(14, 99)
        Me.chkVHSStartup.Name = "chkVHSStartup"
        Me.chkVHSStartup.Size = New System.Drawing.Size(160, 17)
        Me.chkVHSStartup.TabIndex = 8
        Me.chkVHSStartup.Text = "Blue Screen Startup Overlay"
        Me.chkVHSStartup.UseVisualStyleBackColor = True
        '
        'lblOutroDuration
        '
        Me.lblOutroDuration.AutoSize = True
        Me.lblOutroDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutroDuration.Location = New System.Drawing.Point(15, 51)
        Me.lblOutroDuration.Name = "lblOutroDuration"
        Me.lblOutroDuration.Size = New System.Drawing.Size(118, 13)
        Me.lblOutroDuration.TabIndex = 7
        Me.lblOutroDuration.Text = "Outro Overlay Duration:"
        '
        'trkOutroDuration
        '
        Me.trkOutroDuration.AutoSize = False
        Me.trkOutroDuration.BackColor = System.Drawing.SystemColors.Control
        Me.trkOutroDuration.Location = New System.Drawing.Point(11, 67)
        Me.trkOutroDuration.Maximum = 60
        Me.trkOutroDuration.Name = "trkOutroDuration"
        Me.trkOutroDuration.Size = New System.Drawing.Size(572, 23)
        Me.trkOutroDuration.TabIndex = 6
        Me.trkOutroDuration.Value = 10
        '
        'lblIntroDuration
        '
        Me.lblIntroDuration.AutoSize = True
        Me.lblIntroDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntroDuration.Location = New System.Drawing.Point(15, 5)
        Me.lblIntroDuration.Name = "lblIntroDuration"
        Me.lblIntroDuration.Size = New System.Drawing.Size(113, 13)
        Me.lblIntroDuration.TabIndex = 5
        Me.lblIntroDuration.Text = "Intro Overlay Duration:"
        '
        'trkIntroDuration
        '
        Me.trkIntroDuration.AutoSize = False
        Me.trkIntroDuration.BackColor = System.Drawing.SystemColors.Control
        Me.trkIntroDuration.Location = New System.Drawing.Point(11, 21)
        Me.trkIntroDuration.Maximum = 60
        Me.trkIntroDuration.Name = "trkIntroDuration"
        Me.trkIntroDuration.Size = New System.Drawing.Size(572, 23)
        Me.trkIntroDuration.TabIndex = 4
        Me.trkIntroDuration.Value = 10
        '
        'chkPreviewFile
        '
        Me.chkPreviewFile.Location = New System.Drawing.Point(232, 650)
        Me.chkPreviewFile.Name = "chkPreviewFile"
        Me.chkPreviewFile.Size = New System.Drawing.Size(237, 17)
        Me.chkPreviewFile.TabIndex = 27
        Me.chkPreviewFile.Text = "Preview with Video Input"
        Me.chkPreviewFile.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(7, 637)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(124, 38)
        Me.btnReset.TabIndex = 28
        Me.btnReset.Text = "Reset to Default"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'lblOutputVideo
        '
        Me.lblOutputVideo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutputVideo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputVideo.Location = New System.Drawing.Point(6, 616)
        Me.lblOutputVideo.Name = "lblOutputVideo"
        Me.lblOutputVideo.Size = New System.Drawing.Size(98, 13)
        Me.lblOutputVideo.TabIndex = 35
        Me.lblOutputVideo.Text = "Video Output:"
        Me.lblOutputVideo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInputVideo
        '
        Me.lblInputVideo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInputVideo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputVideo.Location = New System.Drawing.Point(8, 588)
        Me.lblInputVideo.Name = "lblInputVideo"
        Me.lblInputVideo.Size = New System.Drawing.Size(96, 13)
        Me.lblInputVideo.TabIndex = 34
        Me.lblInputVideo.Text = "Video Input:"
        Me.lblInputVideo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBrowseOutput
        '
        Me.btnBrowseOutput.Location = New System.Drawing.Point(525, 611)
        Me.btnBrowseOutput.Name = "btnBrowseOutput"
        Me.btnBrowseOutput.Size = New System.Drawing.Size(79, 22)
        Me.btnBrowseOutput.TabIndex = 33
        Me.btnBrowseOutput.Text = "Browse"
        Me.btnBrowseOutput.UseVisualStyleBackColor = True
        '
        'txtOutputLocation
        '
        Me.txtOutputLocation.Location = New System.Drawing.Point(109, 611)
        Me.txtOutputLocation.Name = "txtOutputLocation"
        Me.txtOutputLocation.ReadOnly = True
        Me.txtOutputLocation.Size = New System.Drawing.Size(410, 20)
        Me.txtOutputLocation.TabIndex = 32
        '
        'txtInputLocation
        '
        Me.txtInputLocation.Location = New System.Drawing.Point(109, 585)
        Me.txtInputLocation.Name = "txtInputLocation"
        Me.txtInputLocation.ReadOnly = True
        Me.txtInputLocation.Size = New System.Drawing.Size(410, 20)
        Me.txtInputLocation.TabIndex = 31
        '
        'btnBrowseInput
        '
        Me.btnBrowseInput.Location = New System.Drawing.Point(525, 583)
        Me.btnBrowseInput.Name = "btnBrowseInput"
        Me.btnBrowseInput.Size = New System.Drawing.Size(79, 22)
        Me.btnBrowseInput.TabIndex = 30
        Me.btnBrowseInput.Text = "Browse"
        Me.btnBrowseInput.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PresetsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(611, 24)
        Me.MenuStrip1.TabIndex = 36
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PresetsToolStripMenuItem
        '
        Me.PresetsToolStripMenuItem.Name = "PresetsToolStripMenuItem"
        Me.PresetsToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.PresetsToolStripMenuItem.Text = "Presets"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 679)
        Me.Controls.Add(Me.lblOutputVideo)
        Me.Controls.Add(Me.lblInputVideo)
        Me.Controls.Add(Me.btnBrowseOutput)
        Me.Controls.Add(Me.txtOutputLocation)
        Me.Controls.Add(Me.txtInputLocation)
        Me.Controls.Add(Me.btnBrowseInput)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.chkPreviewFile)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Realistic VHS Video Converter"
        CType(Me.trkFPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkGrain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSmartBlurIntensity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSmartBlurFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkGBlur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.trkYOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkXOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkChromaBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkChromaRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkGlitchShiftIntensity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkGlitchBlockHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkGlitchFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkCRF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkHeightOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkWidthOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.trkHighPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkLowPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkVideoVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkArtifactVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.trkPlayStopOverlayOutlineSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkPlayStopOverlaySize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkOutroDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkIntroDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents trkFPS As System.Windows.Forms.TrackBar
    Friend WithEvents lblFPS As System.Windows.Forms.Label
    Friend WithEvents trkGrain As System.Windows.Forms.TrackBar
    Friend WithEvents lblGrain As System.Windows.Forms.Label
    Friend WithEvents trkSaturation As System.Windows.Forms.TrackBar
    Friend WithEvents lblSaturation As System.Windows.Forms.Label
    Friend WithEvents trkSmartBlurIntensity As System.Windows.Forms.TrackBar
    Friend WithEvents lblSmartBlurIntensity As System.Windows.Forms.Label
    Friend WithEvents trkSmartBlurFilter As System.Windows.Forms.TrackBar
    Friend WithEvents lblSmartBlurFilter As System.Windows.Forms.Label
    Friend WithEvents lblSmartBlur As System.Windows.Forms.Label
    Friend WithEvents lblGBlur As System.Windows.Forms.Label
    Friend WithEvents trkGBlur As System.Windows.Forms.TrackBar
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblVideoVolume As System.Windows.Forms.Label
    Friend WithEvents trkVideoVolume As System.Windows.Forms.TrackBar
    Friend WithEvents lblArtifactVolume As System.Windows.Forms.Label
    Friend WithEvents trkArtifactVolume As System.Windows.Forms.TrackBar
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblIntroDuration As System.Windows.Forms.Label
    Friend WithEvents trkIntroDuration As System.Windows.Forms.TrackBar
    Friend WithEvents lblCurves As System.Windows.Forms.Label
    Friend WithEvents txtCurveM2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCBrightness As System.Windows.Forms.Label
    Friend WithEvents txtCurveM1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveRed2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveRed1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveBlue3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveBlue2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveBlue1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveGreen3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveGreen2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveGreen1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurveRed3 As System.Windows.Forms.TextBox
    Friend WithEvents chkInterlacing As System.Windows.Forms.CheckBox
    Friend WithEvents chkPreviewFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono As System.Windows.Forms.CheckBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents lblOutroDuration As System.Windows.Forms.Label
    Friend WithEvents trkOutroDuration As System.Windows.Forms.TrackBar
    Friend WithEvents chkVHSStartup As System.Windows.Forms.CheckBox
    Friend WithEvents chkWatermark As System.Windows.Forms.CheckBox
    Friend WithEvents lblScreenResolution As System.Windows.Forms.Label
    Friend WithEvents lblOutputVideo As System.Windows.Forms.Label
    Friend WithEvents lblInputVideo As System.Windows.Forms.Label
    Friend WithEvents btnBrowseOutput As System.Windows.Forms.Button
    Friend WithEvents txtOutputLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtInputLocation As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseInput As System.Windows.Forms.Button
    Friend WithEvents lstArtifacts As System.Windows.Forms.ListBox
    Friend WithEvents lblArtifacts As System.Windows.Forms.Label
    Friend WithEvents trkPlayStopOverlaySize As System.Windows.Forms.TrackBar
    Friend WithEvents lblPlayStopOverlaySize As System.Windows.Forms.Label
    Friend WithEvents lblPlayStopOverlayOutlineSize As System.Windows.Forms.Label
    Friend WithEvents trkPlayStopOverlayOutlineSize As System.Windows.Forms.TrackBar
    Friend WithEvents trkWidthOffset As System.Windows.Forms.TrackBar
    Friend WithEvents trkHeightOffset As System.Windows.Forms.TrackBar
    Friend WithEvents lblScrOffsets As System.Windows.Forms.Label
    Friend WithEvents chkSPOverlay As System.Windows.Forms.CheckBox
    Friend WithEvents lblCRF As System.Windows.Forms.Label
    Friend WithEvents trkCRF As System.Windows.Forms.TrackBar
    Friend WithEvents lblOverlayEffects As System.Windows.Forms.Label
    Friend WithEvents lstOverlayEffects As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PresetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trkLowPass As System.Windows.Forms.TrackBar
    Friend WithEvents lblLowPass As System.Windows.Forms.Label
    Friend WithEvents trkHighPass As System.Windows.Forms.TrackBar
    Friend WithEvents lblHighPass As System.Windows.Forms.Label
    Friend WithEvents cmbSPOverlay As System.Windows.Forms.ComboBox
    Friend WithEvents btnPreviewOverlay As System.Windows.Forms.Button
    Friend WithEvents trkGlitchFrequency As System.Windows.Forms.TrackBar
    Friend WithEvents lblGlitchEffect As System.Windows.Forms.Label
    Friend WithEvents trkGlitchShiftIntensity As System.Windows.Forms.TrackBar
    Friend WithEvents trkGlitchBlockHeight As System.Windows.Forms.TrackBar
    Friend WithEvents lblGlitchFrequency As System.Windows.Forms.Label
    Friend WithEvents lblGlitchBlockHeight As System.Windows.Forms.Label
    Friend WithEvents lblGlitchShiftIntensity As System.Windows.Forms.Label
    Friend WithEvents cmbScrResolution As System.Windows.Forms.ComboBox
    Friend WithEvents btnPreviewOverlayBlueScreen As System.Windows.Forms.Button
    Friend WithEvents cmbBlueScreenVariations As System.Windows.Forms.ComboBox
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents cmbFonts As System.Windows.Forms.ComboBox
    Friend WithEvents lblChromaShift As System.Windows.Forms.Label
    Friend WithEvents trkChromaRed As System.Windows.Forms.TrackBar
    Friend WithEvents lblChromaRed As System.Windows.Forms.Label
    Friend WithEvents lblChromaBlue As System.Windows.Forms.Label
    Friend WithEvents trkChromaBlue As System.Windows.Forms.TrackBar
    Friend WithEvents chkNoiseOverlay As System.Windows.Forms.CheckBox
    Friend WithEvents lblCRed As System.Windows.Forms.Label
    Friend WithEvents lblCGreen As System.Windows.Forms.Label
    Friend WithEvents lblCBlue As System.Windows.Forms.Label
    Friend WithEvents trkYOffset As System.Windows.Forms.TrackBar
    Friend WithEvents trkXOffset As System.Windows.Forms.TrackBar
    Friend WithEvents lblWidthOffset As System.Windows.Forms.Label
    Friend WithEvents lblXOffset As System.Windows.Forms.Label
    Friend WithEvents lblHeightOffset As System.Windows.Forms.Label
    Friend WithEvents lblYOffset As System.Windows.Forms.Label

End Class
