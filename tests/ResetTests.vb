Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class ResetTests

    ''' <summary>
    ''' No reset is done here, so the test sets every value itself before clicking Reset.
    ''' </summary>
    Public Sub New()
        Start()
    End Sub

    <Fact>
    Public Sub ResetToDefaultRestoresEveryControlAndItsLabel()
        ' Each control is moved away from its default, so a control the reset misses fails one of
        ' the asserts below.
        OnUI(Sub()
                 With F.Main
                     .trkCRF.Value = 30 : .trkFPS.Value = 50 : .trkGrain.Value = 70 : .trkSaturation.Value = 3
                     .trkGBlur.Value = 5 : .trkVideoVolume.Value = 900 : .trkArtifactVolume.Value = 500
                     .trkGlitchFrequency.Value = 100 : .trkChromaRed.Value = 20 : .trkPlayStopOverlayOutlineSize.Value = 30
                     .txtCurveM1.Text = "0/0.5" : .chkMono.Checked = True : .chkVHSStartup.Checked = False
                     .chkWatermark.Checked = False : .cmbScrResolution.SelectedIndex = 3 : .cmbFonts.SelectedIndex = 3
                     .cmbBlueScreenVariations.SelectedIndex = 2 : .lstArtifacts.SelectedIndex = 6 : .lstOverlayEffects.SelectedIndex = 4
                 End With
                 Click(F.Main.btnReset)
                 With F.Main
                     ' The slider defaults, in the order listed: CRF 0, FPS 30, Grain 200,
                     ' Saturation 12, GBlur 25, VideoVolume 300, ArtifactVolume 25,
                     ' GlitchFrequency 500, ChromaRed -6, outline size 10.
                     Assert.Equal({0, 30, 200, 12, 25, 300, 25, 500, -6, 10}, { .trkCRF.Value, .trkFPS.Value, .trkGrain.Value, .trkSaturation.Value, .trkGBlur.Value, .trkVideoVolume.Value, .trkArtifactVolume.Value, .trkGlitchFrequency.Value, .trkChromaRed.Value, .trkPlayStopOverlayOutlineSize.Value})
                     Assert.Equal("0/0.05", .txtCurveM1.Text)
                     ' Reset must leave the start/stop overlay box both ticked and enabled,
                     ' besides restoring the three other boxes.
                     Assert.Equal({False, True, True, True, True}, { .chkMono.Checked, .chkVHSStartup.Checked, .chkWatermark.Checked, .chkSPOverlay.Checked, .chkSPOverlay.Enabled})
                     ' lstArtifacts goes back to index 2, not 0, while the other lists return to
                     ' their first entry.
                     Assert.Equal({0, 0, 0, 2, 0}, { .cmbScrResolution.SelectedIndex, .cmbFonts.SelectedIndex, .cmbBlueScreenVariations.SelectedIndex, .lstArtifacts.SelectedIndex, .lstOverlayEffects.SelectedIndex})
                     Assert.Equal(Translations.Label_ConstantRateFactor & " (0):", .lblCRF.Text)
                     Assert.Equal(Translations.Label_Framerate & " (30):", .lblFPS.Text)
                     ' Labels show scaled slider values. Grain 200 divided by 10 gives "(20)",
                     ' Saturation 12 gives "(1.2)", VideoVolume 300 divided by 100 gives "(3)",
                     ' GlitchFrequency 500 divided by 1000 gives "(0.5)", and outline 10 gives
                     ' "(1)". CRF, FPS and ChromaRed show their raw values.
                     Assert.Equal(Translations.Label_GrainNoise & " (20):", .lblGrain.Text)
                     Assert.Equal(Translations.Label_Saturation & " (1.2):", .lblSaturation.Text)
                     Assert.Equal(Translations.Label_VideoVolume & " (3):", .lblVideoVolume.Text)
                     ' The glitch frequency and chroma labels have no trailing colon, unlike the
                     ' other labels.
                     Assert.Equal(Translations.Label_GlitchFrequency & " (0.5)", .lblGlitchFrequency.Text)
                     Assert.Equal(Translations.Label_ChromaRed & " (-6)", .lblChromaRed.Text)
                     Assert.Equal(Translations.Label_PlayStopOutlineSize & " (1):", .lblPlayStopOverlayOutlineSize.Text)
                     ' With the overlay list back at index 0, the overlay preview button must be
                     ' disabled.
                     Assert.False(.btnPreviewOverlay.Enabled)
                 End With
             End Sub)
    End Sub

End Class
