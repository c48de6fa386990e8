Public Class Main
    ''' <summary>
    ''' Mirrors lstArtifacts.SelectedIndex; updated only by its SelectedIndexChanged handler.
    ''' </summary>
    Public SelectedArtifactIndex As Integer
    ''' <summary>
    ''' Mirrors lstOverlayEffects.SelectedIndex; 0 means no overlay clip.
    ''' </summary>
    Public SelectedOverlayIndex As Integer

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Try
            ' An open blue-screen preview is closed before any conversion starts.
            If PreviewBlueScreenOverlay.BSOverlayOpenMode Then PreviewBlueScreenOverlay.Close()
            ' Reads the dialogs' FileName, which is set only through the Browse buttons. The
            ' read-only text boxes only display it. Length 0 means nothing was chosen.
            If InputVideoFileDialog.FileName.Length > 0 And OutputVideoFileDialog.FileName.Length > 0 Then
                ' ffmpeg.exe is expected beside the application executable, not on PATH.
                If Not My.Computer.FileSystem.FileExists(Application.StartupPath + "\ffmpeg.exe") Then
                    MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_NoFFmpeg, MsgBoxStyle.Critical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
                    Exit Sub
                End If
                Call ConvertToVHS(InputVideoFileDialog.FileName, OutputVideoFileDialog.FileName)
            Else
                MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_NoInputOutput, MsgBoxStyle.Exclamation, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Warning)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
            ' The report is written only when the Settings form's checkbox is ticked; the message
            ' box always appears.
            If Settings.chkShowReport.Checked = True Then Error_Report.WriteReport(ex.ToString)
        End Try
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            If PreviewBlueScreenOverlay.BSOverlayOpenMode Then PreviewBlueScreenOverlay.Close()
            ' Only ffplay.exe is required for previewing.
            If Not My.Computer.FileSystem.FileExists(Application.StartupPath + "\ffplay.exe") Then
                MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_NoFFplay, MsgBoxStyle.Critical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
                Exit Sub
            End If
            Call Preview()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
            If Settings.chkShowReport.Checked = True Then Error_Report.WriteReport(ex.ToString)
        End Try
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Call ResetDefault()
    End Sub

    ''' <summary>
    ''' Values match the designer defaults. Ranges: CRF 0 to 51, FPS 24 to 60, smart blur filter -1
    ''' to 1, chroma shifts -60 to 60, low and high pass 0 to 5000.
    ''' </summary>
    Public Sub ResetDefault()
        Me.trkCRF.Value = 0
        Me.trkFPS.Value = 30
        Me.trkGrain.Value = 200
        Me.trkSaturation.Value = 12
        Me.trkSmartBlurIntensity.Value = 20
        Me.trkSmartBlurFilter.Value = -1
        Me.trkGBlur.Value = 25
        Me.txtCurveM1.Text = "0/0.05"
        Me.txtCurveM2.Text = "0.9/0.9"
        Me.txtCurveRed1.Text = "0/0"
        Me.txtCurveRed2.Text = "0.5/0.5"
        Me.txtCurveRed3.Text = "1/1"
        Me.txtCurveGreen1.Text = "0/0"
        Me.txtCurveGreen2.Text = "0.5/0.5"
        Me.txtCurveGreen3.Text = "1/1"
        Me.txtCurveBlue1.Text = "0/0"
        Me.txtCurveBlue2.Text = "0.5/0.5"
        Me.txtCurveBlue3.Text = "1/1"
        Me.trkChromaRed.Value = -6
        Me.trkChromaBlue.Value = -6
        Me.trkVideoVolume.Value = 300
        Me.trkArtifactVolume.Value = 25
        Me.trkLowPass.Value = 2085
        Me.trkHighPass.Value = 175
        Me.chkMono.Checked = False
        Me.trkIntroDuration.Value = 10
        Me.trkOutroDuration.Value = 10
        Me.trkPlayStopOverlaySize.Value = 50
        Me.trkPlayStopOverlayOutlineSize.Value = 10
        Me.chkVHSStartup.Checked = True
        Me.chkWatermark.Checked = True
        Me.chkSPOverlay.Checked = True
        Me.cmbScrResolution.SelectedIndex = 0
        Me.trkWidthOffset.Value = 0
        Me.trkHeightOffset.Value = 0
        Me.cmbSPOverlay.SelectedIndex = 0
        Me.trkGlitchFrequency.Value = 500
        Me.trkGlitchBlockHeight.Value = 0
        Me.trkGlitchShiftIntensity.Value = 0
        ' lstArtifacts gets no items in the designer. Index 2 needs at least three items to be
        ' present by now, or setting SelectedIndex throws.
        Me.lstArtifacts.SelectedIndex = 2
        Me.lstOverlayEffects.SelectedIndex = 0
        Me.cmbBlueScreenVariations.SelectedIndex = 0
        PreviewBlueScreenOverlay.picBlueScreenPreview.Refresh()
        ' Changing the font index raises cmbFonts_SelectedIndexChanged, which re-enables
        ' chkSPOverlay unless the index is 3. If the index is already 0, no event fires.
        Me.cmbFonts.SelectedIndex = 0
        ' Setting TrackBar.Value in code does not raise Scroll, so the labels would keep their old
        ' numbers without this call.
        Call RefreshControls()
    End Sub

    ''' <summary>
    ''' Rewrites every slider label from its Value with the same scaling the Scroll handlers use.
    ''' Examples: grain 200 shows 20, saturation 12 shows 1.2, video volume 300 shows 3, glitch
    ''' frequency 500 shows 0.5. CStr follows the current culture, so the decimal separator may be a
    ''' comma.
    ''' </summary>
    Public Sub RefreshControls()
        Me.lblCRF.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ConstantRateFactor + " (" + CStr(Me.trkCRF.Value) + "):"
        Me.lblFPS.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Framerate + " (" + CStr(Me.trkFPS.Value) + "):"
        Me.lblGrain.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GrainNoise + " (" + CStr(Me.trkGrain.Value / 10) + "):"
        Me.lblSaturation.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Saturation + " (" + CStr(Me.trkSaturation.Value / 10) + "):"
        Me.lblSmartBlurIntensity.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_SmartBlur_Intensity + " (" + CStr(Me.trkSmartBlurIntensity.Value / 10) + "):"
        Me.lblSmartBlurFilter.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_SmartBlur_Filter + " (" + CStr(Me.trkSmartBlurFilter.Value) + "):"
        Me.lblGBlur.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GaussianBlur + " (" + CStr(Me.trkGBlur.Value / 10) + "):"
        Me.lblArtifactVolume.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ArtifactVolume + " (" + CStr(Me.trkArtifactVolume.Value / 100) + "):"
        Me.lblVideoVolume.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_VideoVolume + " (" + CStr(Me.trkVideoVolume.Value / 100) + "):"
        Me.lblLowPass.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_LowPass + " (" + CStr(Me.trkLowPass.Value) + "):"
        Me.lblHighPass.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_HighPass + " (" + CStr(Me.trkHighPass.Value) + "):"
        Me.lblIntroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_IntroOverlay + " (" + CStr(Me.trkIntroDuration.Value) + "):"
        Me.lblOutroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_OutroOverlay + " (" + CStr(Me.trkOutroDuration.Value) + "):"
        Me.lblPlayStopOverlaySize.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PlayStopFontSize + " (" + CStr(Me.trkPlayStopOverlaySize.Value) + "):"
        Me.lblPlayStopOverlayOutlineSize.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PlayStopOutlineSize + " (" + CStr(Me.trkPlayStopOverlayOutlineSize.Value / 10) + "):"
        Me.lblGlitchFrequency.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchFrequency + " (" + CStr(Me.trkGlitchFrequency.Value / 1000) + ")"
        Me.lblGlitchBlockHeight.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchBlockHeight + " (" + CStr(Me.trkGlitchBlockHeight.Value / 1000) + ")"
        Me.lblGlitchShiftIntensity.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchShiftIntensity + " (" + CStr(Me.trkGlitchShiftIntensity.Value / 1000) + ")"
        Me.lblChromaRed.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ChromaRed + " (" + CStr(Me.trkChromaRed.Value) + ")"
        Me.lblChromaBlue.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ChromaBlue + " (" + CStr(Me.trkChromaBlue.Value) + ")"
    End Sub

    ''' <summary>
    ''' Repeats the label text of RefreshControls, so a format change must be made in both places
    ''' and in the matching Scroll handler. The SelectedIndex assignments below raise their change
    ''' handlers, which set the stored indexes, toggle the overlay preview button and call
    ''' ResetFont.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblCRF.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ConstantRateFactor + " (" + CStr(Me.trkCRF.Value) + "):"
        Me.lblFPS.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Framerate + " (" + CStr(Me.trkFPS.Value) + "):"
        Me.lblGrain.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GrainNoise + " (" + CStr(Me.trkGrain.Value / 10) + "):"
        Me.lblSaturation.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Saturation + " (" + CStr(Me.trkSaturation.Value / 10) + "):"
        Me.lblSmartBlurIntensity.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_SmartBlur_Intensity + " (" + CStr(Me.trkSmartBlurIntensity.Value / 10) + "):"
        Me.lblSmartBlurFilter.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_SmartBlur_Filter + " (" + CStr(Me.trkSmartBlurFilter.Value) + "):"
        Me.lblGBlur.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GaussianBlur + " (" + CStr(Me.trkGBlur.Value / 10) + "):"
        Me.lblArtifactVolume.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ArtifactVolume + " (" + CStr(Me.trkArtifactVolume.Value / 100) + "):"
        Me.lblVideoVolume.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_VideoVolume + " (" + CStr(Me.trkVideoVolume.Value / 100) + "):"
        Me.lblLowPass.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_LowPass + " (" + CStr(Me.trkLowPass.Value) + "):"
        Me.lblHighPass.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_HighPass + " (" + CStr(Me.trkHighPass.Value) + "):"
        Me.lblIntroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_IntroOverlay + " (" + CStr(Me.trkIntroDuration.Value) + "):"
        Me.lblOutroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_OutroOverlay + " (" + CStr(Me.trkOutroDuration.Value) + "):"
        Me.lblPlayStopOverlaySize.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PlayStopFontSize + " (" + CStr(Me.trkPlayStopOverlaySize.Value) + "):"
        Me.lblPlayStopOverlayOutlineSize.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PlayStopOutlineSize + " (" + CStr(Me.trkPlayStopOverlayOutlineSize.Value / 10) + "):"
        Me.lblGlitchFrequency.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchFrequency + " (" + CStr(Me.trkGlitchFrequency.Value / 1000) + ")"
        Me.lblGlitchBlockHeight.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchBlockHeight + " (" + CStr(Me.trkGlitchBlockHeight.Value / 1000) + ")"
        Me.lblGlitchShiftIntensity.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchShiftIntensity + " (" + CStr(Me.trkGlitchShiftIntensity.Value / 1000) + ")"
        Me.lblChromaRed.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ChromaRed + " (" + CStr(Me.trkChromaRed.Value) + ")"
        Me.lblChromaBlue.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ChromaBlue + " (" + CStr(Me.trkChromaBlue.Value) + ")"
        Me.lstArtifacts.SelectedIndex = 2
        Me.lstOverlayEffects.SelectedIndex = 0
        Me.cmbSPOverlay.SelectedIndex = 0
        Me.cmbScrResolution.SelectedIndex = 0
        Me.cmbBlueScreenVariations.SelectedIndex = 0
        Me.cmbFonts.SelectedIndex = 0
    End Sub

    Private Sub trkFPS_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkFPS.Scroll
        Me.lblFPS.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Framerate + " (" + CStr(Me.trkFPS.Value) + "):"
    End Sub

    Private Sub trkGrain_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkGrain.Scroll
        Me.lblGrain.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GrainNoise + " (" + CStr(Me.trkGrain.Value / 10) + "):"
    End Sub

    Private Sub trkSaturation_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSaturation.Scroll
        Me.lblSaturation.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Saturation + " (" + CStr(Me.trkSaturation.Value / 10) + "):"
    End Sub

    Private Sub trkSmartBlurIntensity_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSmartBlurIntensity.Scroll
        Me.lblSmartBlurIntensity.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_SmartBlur_Intensity + " (" + CStr(Me.trkSmartBlurIntensity.Value / 10) + "):"
    End Sub

    Private Sub trkSmartBlurFilter_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSmartBlurFilter.Scroll
        Me.lblSmartBlurFilter.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_SmartBlur_Filter + " (" + CStr(Me.trkSmartBlurFilter.Value) + "):"
    End Sub

    Private Sub trkGBlur_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkGBlur.Scroll
        Me.lblGBlur.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GaussianBlur + " (" + CStr(Me.trkGBlur.Value / 10) + "):"
    End Sub

    Private Sub trkArtifactVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkArtifactVolume.Scroll
        Me.lblArtifactVolume.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ArtifactVolume + " (" + CStr(Me.trkArtifactVolume.Value / 100) + "):"
    End Sub

    Private Sub trkVideoVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkVideoVolume.Scroll
        Me.lblVideoVolume.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_VideoVolume + " (" + CStr(Me.trkVideoVolume.Value / 100) + "):"
    End Sub

    Private Sub trkIntroDuration_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkIntroDuration.Scroll
        Me.lblIntroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_IntroOverlay + " (" + CStr(Me.trkIntroDuration.Value) + "):"
    End Sub

    Private Sub trkOutroDuration_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkOutroDuration.Scroll
        Me.lblOutroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_OutroOverlay + " (" + CStr(Me.trkOutroDuration.Value) + "):"
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub chkVHSStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVHSStartup.CheckedChanged
        Me.lblIntroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_IntroOverlay + " (" + CStr(Me.trkIntroDuration.Value) + "):"
        Me.lblOutroDuration.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_OutroOverlay + " (" + CStr(Me.trkOutroDuration.Value) + "):"
        ' These controls are usable only while the blue-screen startup overlay is checked.
        Me.trkPlayStopOverlaySize.Enabled = Me.chkVHSStartup.Checked
        Me.trkPlayStopOverlayOutlineSize.Enabled = Me.chkVHSStartup.Checked
        Me.chkSPOverlay.Enabled = Me.chkVHSStartup.Checked
        Me.btnPreviewOverlayBlueScreen.Enabled = Me.chkVHSStartup.Checked
        Me.cmbFonts.Enabled = Me.chkVHSStartup.Checked
        ' And binds tighter than Or, so this reads A Or (A And B) and the branch runs exactly when
        ' chkSPOverlay is disabled. When it is enabled but unchecked, neither branch runs and both
        ' combos keep their current Enabled state.
        If Me.chkSPOverlay.Enabled = False Or Me.chkSPOverlay.Enabled = False And Me.chkSPOverlay.Checked = False Then
            Me.cmbSPOverlay.Enabled = False
            Me.cmbBlueScreenVariations.Enabled = False
        ElseIf Me.chkSPOverlay.Enabled = True And Me.chkSPOverlay.Checked Then
            Me.cmbSPOverlay.Enabled = True
            Me.cmbBlueScreenVariations.Enabled = True
        End If
        ' Unchecking the startup overlay also closes its preview window.
        If Me.chkVHSStartup.Checked = False Then
            PreviewBlueScreenOverlay.Close()
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    Private Sub btnBrowseInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseInput.Click
        If PreviewBlueScreenOverlay.BSOverlayOpenMode Then PreviewBlueScreenOverlay.Close()
        InputVideoFileDialog.Title = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.DlgInput
        ' The first entry, combining all four extensions, is FilterIndex 1.
        InputVideoFileDialog.Filter = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.DlgFilter_AnyFormats + "|*.mp4;*.avi;*.mov;*.wmv|MP4|*.mp4|AVI|*.avi|MOV|*.mov|WMV|*.wmv"
        If InputVideoFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtInputLocation.Text = InputVideoFileDialog.FileName
        End If
    End Sub

    Private Sub btnBrowseOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseOutput.Click
        If PreviewBlueScreenOverlay.BSOverlayOpenMode Then PreviewBlueScreenOverlay.Close()
        OutputVideoFileDialog.Title = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.DlgOutput
        OutputVideoFileDialog.Filter = "AVI|*.avi|MP4|*.mp4"
        ' With the prompt off, choosing an existing file is not confirmed here.
        OutputVideoFileDialog.OverwritePrompt = False
        Dim MyResult As DialogResult = OutputVideoFileDialog.ShowDialog
        If MyResult = Windows.Forms.DialogResult.OK Then
            ' A name already ending in .avi or .mp4, in any case, gets no extension appended.
            If Not OutputVideoFileDialog.FileName.EndsWith(".avi", StringComparison.OrdinalIgnoreCase) And Not OutputVideoFileDialog.FileName.EndsWith(".mp4", StringComparison.OrdinalIgnoreCase) Then
                ' FilterIndex is 1-based and follows the filter order above: 1 is AVI, 2 is MP4.
                If OutputVideoFileDialog.FilterIndex = 1 Then
                    ' Inserting at Length appends the extension.
                    OutputVideoFileDialog.FileName = OutputVideoFileDialog.FileName.Insert(OutputVideoFileDialog.FileName.Length, ".avi")
                ElseIf OutputVideoFileDialog.FilterIndex = 2 Then
                    OutputVideoFileDialog.FileName = OutputVideoFileDialog.FileName.Insert(OutputVideoFileDialog.FileName.Length, ".mp4")
                End If
            End If
            ' Display only; conversion reads OutputVideoFileDialog.FileName.
            Me.txtOutputLocation.Text = OutputVideoFileDialog.FileName
        End If
    End Sub

    Private Sub trkPlayStopOverlaySize_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkPlayStopOverlaySize.Scroll
        Me.lblPlayStopOverlaySize.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PlayStopFontSize + " (" + CStr(Me.trkPlayStopOverlaySize.Value) + "):"
        ' The font size changes the preview text, so the font is rebuilt and the preview redrawn.
        ' The outline slider below does neither.
        Call ResetFont()
        PreviewBlueScreenOverlay.picBlueScreenPreview.Refresh()
        PreviewBlueScreenOverlay.BringToFront()
    End Sub

    Private Sub trkPlayStopOverlayOutlineSize_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkPlayStopOverlayOutlineSize.Scroll
        Me.lblPlayStopOverlayOutlineSize.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PlayStopOutlineSize + " (" + CStr(Me.trkPlayStopOverlayOutlineSize.Value / 10) + "):"
    End Sub

    Private Sub trkCRF_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkCRF.Scroll
        Me.lblCRF.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ConstantRateFactor + " (" + CStr(Me.trkCRF.Value) + "):"
    End Sub

    Private Sub PlaySoundWhenConversionIsCompleteToolStripMenuItem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        PlaySoundWhenComplete = Settings.chkPlaySound.Checked
    End Sub

    Private Sub chkSPOverlay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSPOverlay.CheckedChanged
        If Me.chkSPOverlay.Checked = True Then
            Me.cmbSPOverlay.Enabled = True
        Else
            Me.cmbSPOverlay.Enabled = False
        End If
        PreviewBlueScreenOverlay.picBlueScreenPreview.Refresh()
        PreviewBlueScreenOverlay.BringToFront()
    End Sub

    Private Sub btnPreviewOverlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewOverlay.Click
        If PreviewBlueScreenOverlay.BSOverlayOpenMode Then PreviewBlueScreenOverlay.Close()
        If Not My.Computer.FileSystem.FileExists(Application.StartupPath + "\ffplay.exe") Then
            MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_NoFFplay, MsgBoxStyle.Critical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
        Else
            ' Does nothing if the folder already exists.
            My.Computer.FileSystem.CreateDirectory(TempPath)
            ' Index 1 to 7 maps to overlay1 to overlay7. Index 0 writes nothing, but the button is
            ' disabled at index 0. False means any earlier overlay.mp4 is overwritten.
            If Me.lstOverlayEffects.SelectedIndex = 1 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay1, False)
            ElseIf Me.lstOverlayEffects.SelectedIndex = 2 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay2, False)
            ElseIf Me.lstOverlayEffects.SelectedIndex = 3 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay3, False)
            ElseIf Me.lstOverlayEffects.SelectedIndex = 4 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay4, False)
            ElseIf Me.lstOverlayEffects.SelectedIndex = 5 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay5, False)
            ElseIf Me.lstOverlayEffects.SelectedIndex = 6 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay6, False)
            ElseIf Me.lstOverlayEffects.SelectedIndex = 7 Then
                My.Computer.FileSystem.WriteAllBytes(TempPath + "overlay.mp4", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.overlay7, False)
            End If
            Dim MyProcess As New ProcessStartInfo
            ' CreateNoWindow takes effect only when UseShellExecute is False.
            MyProcess.CreateNoWindow = True
            MyProcess.UseShellExecute = False
            MyProcess.FileName = Application.StartupPath + "\ffplay.exe"
            ' ffplay gets the bare name and inherits TempPath as its directory, as the other players do.
            ChDir(TempPath)
            ' The file name and the filter list are quoted, so paths with spaces survive. The
            ' resolution text "640x480" becomes "scale=640:480", and setdar=4/3 forces a 4:3 display
            ' whatever the clip's own aspect. -autoexit closes the window when the clip ends.
            MyProcess.Arguments = "-i ""overlay.mp4""" + _
                "  -vf ""scale=" + Me.cmbScrResolution.Text.Replace("x", ":") + _
                ", setdar=4/3"" -autoexit -x 800 -y 600 -window_title """ + Realistic_VHS_Video_Converter_Languages_Libraries.Translations.FFplay_Caption_OverlayPreview + " - Realistic VHS Video Converter"""
            ' WaitForExit blocks the UI thread until the player window closes. The temp folder can
            ' only be deleted after that, because the player holds overlay.mp4 open until it
            ' exits.
            Process.Start(MyProcess).WaitForExit()
            ' Leaves TempPath and removes the whole folder, not only overlay.mp4.
            CleanTempFiles()
        End If
    End Sub

    Private Sub lstOverlayEffects_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOverlayEffects.SelectedIndexChanged
        SelectedOverlayIndex = Me.lstOverlayEffects.SelectedIndex
        ' Index 0 has no clip to preview.
        If Me.lstOverlayEffects.SelectedIndex = 0 Then
            Me.btnPreviewOverlay.Enabled = False
        Else
            Me.btnPreviewOverlay.Enabled = True
        End If
    End Sub

    Private Sub trkGlitchFrequency_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkGlitchFrequency.Scroll
        Me.lblGlitchFrequency.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchFrequency + " (" + CStr(Me.trkGlitchFrequency.Value / 1000) + ")"
    End Sub

    Private Sub trkGlitchBlockHeight_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkGlitchBlockHeight.Scroll
        Me.lblGlitchBlockHeight.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchBlockHeight + " (" + CStr(Me.trkGlitchBlockHeight.Value / 1000) + ")"
    End Sub

    Private Sub trkGlitchShiftIntensity_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkGlitchShiftIntensity.Scroll
        Me.lblGlitchShiftIntensity.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_GlitchShiftIntensity + " (" + CStr(Me.trkGlitchShiftIntensity.Value / 1000) + ")"
    End Sub

    Private Sub trkLowPass_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkLowPass.Scroll
        Me.lblLowPass.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_LowPass + " (" + CStr(Me.trkLowPass.Value) + "):"
    End Sub

    Private Sub trkHighPass_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkHighPass.Scroll
        Me.lblHighPass.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_HighPass + " (" + CStr(Me.trkHighPass.Value) + "):"
    End Sub

    Private Sub PresetsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PresetsToolStripMenuItem.Click
        PresetsManager.ShowDialog()
    End Sub

    Private Sub btnPreviewOverlayBlueScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewOverlayBlueScreen.Click
        ' Show is skipped while the preview is already open.
        If PreviewBlueScreenOverlay.BSOverlayOpenMode = False Then PreviewBlueScreenOverlay.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Settings.ShowDialog()
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs before the temp folder is deleted, since files still held open by a running process
        ' would make the deletion fail.
        KillFFmpegProcesses()
        ' Failures here are swallowed so that closing always proceeds.
        Try
            If My.Computer.FileSystem.DirectoryExists(TempPath) Then
                My.Computer.FileSystem.DeleteDirectory(TempPath, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        Catch ex As Exception
        End Try
        PreviewBlueScreenOverlay.Close()
        ' Must run before the End below, which stops the process at once and raises no further
        ' form events.
        Call Frei0rPlugins(True)
        End
    End Sub

    Private Sub cmbSPOverlay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSPOverlay.SelectedIndexChanged
        Call ResetFont()
        PreviewBlueScreenOverlay.picBlueScreenPreview.Refresh()
        PreviewBlueScreenOverlay.BringToFront()
    End Sub

    ''' <summary>
    ''' Minimizing hides an open blue-screen preview and restoring shows it again. Maximized needs
    ''' no case because MaximizeBox is False.
    ''' </summary>
    Private Sub Main_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If Me.WindowState = FormWindowState.Minimized Then
            If PreviewBlueScreenOverlay.BSOverlayOpenMode Then
                PreviewBlueScreenOverlay.Hide()
            End If
        ElseIf Me.WindowState = FormWindowState.Normal Then
            If PreviewBlueScreenOverlay.BSOverlayOpenMode Then
                PreviewBlueScreenOverlay.Show()
            End If
        End If
    End Sub

    Private Sub cmbBlueScreenVariations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBlueScreenVariations.SelectedIndexChanged
        PreviewBlueScreenOverlay.picBlueScreenPreview.Refresh()
    End Sub

    Private Sub cmbFonts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFonts.SelectedIndexChanged
        ' Index 3 is "Icons Only". Unchecking chkSPOverlay here also raises its CheckedChanged,
        ' which disables cmbSPOverlay.
        If Me.cmbFonts.SelectedIndex = 3 Then
            Me.chkSPOverlay.Enabled = False
            Me.chkSPOverlay.Checked = False
        Else
            Me.chkSPOverlay.Enabled = True
        End If
        Call ResetFont()
        PreviewBlueScreenOverlay.picBlueScreenPreview.Refresh()
    End Sub

    Private Sub trkChromaRed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkChromaRed.Scroll
        Me.lblChromaRed.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ChromaRed + " (" + CStr(Me.trkChromaRed.Value) + ")"
    End Sub

    Private Sub trkChromaBlue_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkChromaBlue.Scroll
        Me.lblChromaBlue.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_ChromaBlue + " (" + CStr(Me.trkChromaBlue.Value) + ")"
    End Sub

    Private Sub lstArtifacts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstArtifacts.SelectedIndexChanged
        Me.SelectedArtifactIndex = Me.lstArtifacts.SelectedIndex
    End Sub
End Class
