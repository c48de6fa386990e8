' Copies localized strings from the imported Translations members onto the visible text of
' controls across the application's windows. It runs once per language choice and rewrites
' captions in a fixed order: splash screen, main window, settings, convert progress, process log,
' error report, about, presets manager, save preset, then the blue screen preview. List boxes are
' emptied, refilled and have their selection restored from indexes kept on the main form. Combo
' boxes instead have existing items overwritten in place.
Imports Realistic_VHS_Video_Converter_Languages_Libraries.Translations

Public Module LanguageTranslation

    ''' <summary>
    ''' Works through the default form instances (Main, Settings, About and so on), so each one
    ''' referenced here is created if it does not exist yet. Every assignment overwrites the current
    ''' text, so calling it again after a language change replaces the old strings rather than
    ''' adding to them.
    ''' </summary>
    Public Sub TranslateLanguagetoControls()

        'Translates all labels, buttons and titles to current language selected.

        SplashScreen.lblInit.Text = Label_SplashScreenInit
        ' The version label is built by concatenating three parts: the translated prefix, then
        ' ProductVer, then VersionType. The same sequence is reused for the main title and the
        ' About window.
        SplashScreen.lblVersion.Text = Label_Version + ProductVer + VersionType

        ' The title is rebuilt from scratch before the administrator check, so repeated calls
        ' never stack the administrator caption twice.
        Main.Text = "Realistic VHS Video Converter - " + Label_Version + ProductVer + VersionType

        If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
            ' Inserting at index Main.Text.Length places Caption_Administrator at the very end of
            ' the title, the same as appending it. This happens only when the current Windows user
            ' belongs to the built-in Administrators role.
            Main.Text = Main.Text.Insert(Main.Text.Length, Caption_Administrator)
        End If

        Main.lblInputVideo.Text = Label_VideoInput
        Main.lblOutputVideo.Text = Label_VideoOutput
        Main.chkPreviewFile.Text = CheckBox_PreviewInput
        Main.lblCRF.Text = Label_ConstantRateFactor
        Main.lblFPS.Text = Label_Framerate
        Main.lblGrain.Text = Label_GrainNoise
        Main.lblSaturation.Text = Label_Saturation
        Main.lblScreenResolution.Text = Label_ScreenResolution
        Main.lblScrOffsets.Text = Label_ScreenOffsets
        Main.lblWidthOffset.Text = Label_ScreenOffsetWidth
        Main.lblHeightOffset.Text = Label_ScreenOffsetHeight
        Main.chkNoiseOverlay.Text = CheckBox_NoiseOverlay
        Main.chkInterlacing.Text = CheckBox_Interlacing
        Main.lblSmartBlur.Text = Label_SmartBlur
        Main.lblSmartBlurIntensity.Text = Label_SmartBlur_Intensity
        Main.lblSmartBlurFilter.Text = Label_SmartBlur_Filter
        Main.lblGBlur.Text = Label_GaussianBlur
        Main.lblCurves.Text = Label_Curves
        Main.lblCBrightness.Text = Label_CBrightness
        Main.lblCRed.Text = Label_CRed
        Main.lblCGreen.Text = Label_CGreen
        Main.lblCBlue.Text = Label_CBlue
        ' This default text is set first so that the OS check below can overwrite it. Reversing
        ' the two steps would lose the unsupported notice.
        Main.lblGlitchEffect.Text = Label_GlitchEffect & " (Glitch0r)"

        ' This is a plain substring test on the OS display name. Any name containing "Windows 10"
        ' gets the unsupported suffix in place of the "(Glitch0r)" text.
        If My.Computer.Info.OSFullName.Contains("Windows 10") Then
            Main.lblGlitchEffect.Text = Label_GlitchEffect & Label_UnsupportedWin10
        End If

        Main.lblGlitchFrequency.Text = Label_GlitchFrequency
        Main.lblGlitchBlockHeight.Text = Label_GlitchBlockHeight
        Main.lblGlitchShiftIntensity.Text = Label_GlitchShiftIntensity
        Main.lblChromaShift.Text = Label_ChromaShift
        Main.lblChromaRed.Text = Label_ChromaRed
        Main.lblChromaBlue.Text = Label_ChromaBlue
        Main.lblArtifactVolume.Text = Label_ArtifactVolume
        Main.lblVideoVolume.Text = Label_VideoVolume
        Main.lblLowPass.Text = Label_LowPass
        Main.lblHighPass.Text = Label_HighPass
        Main.chkMono.Text = CheckBox_Mono
        Main.lblArtifacts.Text = Label_Artifacts

        'Translates all items in List menus

        Dim i As Integer

        ' Clearing first keeps repeated calls from duplicating entries. Because & binds looser
        ' than +, i + 1 is computed before joining, so the eight items read prefix1 through
        ' prefix8, not prefix01.
        Main.lstArtifacts.Items.Clear()
        For i = 0 To 7
            Main.lstArtifacts.Items.Add(ListBoxItem_Artifact & i + 1)
        Next
        ' Clearing drops the selection, so it is restored from the main form's stored index.
        ' ListBox throws ArgumentOutOfRangeException for values below -1 or at or above the item
        ' count, so here only -1 through 7 are accepted.
        Main.lstArtifacts.SelectedIndex = Main.SelectedArtifactIndex

        Main.lblIntroDuration.Text = Label_IntroOverlay
        Main.lblOutroDuration.Text = Label_OutroOverlay
        Main.lblFont.Text = Label_Fonts
        Main.lblPlayStopOverlaySize.Text = Label_PlayStopFontSize
        Main.lblPlayStopOverlayOutlineSize.Text = Label_PlayStopOutlineSize
        Main.lblOverlayEffects.Text = Label_OverlayEffects

        'Translates all check boxes in Overlay tab

        Main.chkVHSStartup.Text = CheckBox_BlueScreen
        Main.chkSPOverlay.Text = CheckBox_SPOverlay
        Main.chkWatermark.Text = CheckBox_Watermark

        'Translates all items in List menus

        Dim ii As Integer

        Main.lstOverlayEffects.Items.Clear()
        ' The "no overlay" entry sits at index 0, and overlays 1 to 7 follow at indexes 1 to 7.
        ' This way SelectedOverlayIndex n maps directly to overlay n, and 0 means none.
        Main.lstOverlayEffects.Items.Add(ListBoxItem_NoOverlay)

        For ii = 1 To 7
            Main.lstOverlayEffects.Items.Add(ListBoxItem_Overlay & ii)
        Next
        Main.lstOverlayEffects.SelectedIndex = Main.SelectedOverlayIndex

        'Translates all items in Combo menus

        Main.cmbBlueScreenVariations.Items(0) = ComboBoxItem_VHS_LightBlue
        Main.cmbBlueScreenVariations.Items(1) = ComboBoxItem_VHS_Blue
        Main.cmbBlueScreenVariations.Items(2) = ComboBoxItem_VHS_DarkBlue
        Main.cmbFonts.Items(3) = ComboBoxItem_IconsOnly

        Main.TabPage1.Text = Tab_VideoSettings
        Main.TabPage2.Text = Tab_AudioSettings
        Main.TabPage3.Text = Tab_OverlaySettings

        'Translates all buttons to current language selected

        Main.btnPreviewOverlay.Text = Button_PreviewOverlay
        ' Both preview buttons share the same translated caption.
        Main.btnPreviewOverlayBlueScreen.Text = Button_PreviewOverlay
        Main.btnBrowseInput.Text = Button_Browse
        Main.btnBrowseOutput.Text = Button_Browse
        Main.btnReset.Text = Button_Default
        Main.btnPreview.Text = Button_Preview
        Main.btnConvert.Text = Button_Convert

        'Translates all items in Menu Strip to current language

        Main.PresetsToolStripMenuItem.Text = Menu_Presets
        Main.SettingsToolStripMenuItem.Text = Menu_Settings
        Main.ExitToolStripMenuItem.Text = Menu_Exit
        Main.AboutToolStripMenuItem.Text = Menu_About


        'Translates all labels in Settings window
        Settings.Text = Caption_Settings
        Settings.chkProcessLogConsole.Text = CheckBox_ShowProcessLog
        Settings.chkShowReport.Text = CheckBox_ShowReport
        Settings.chkPlaySound.Text = CheckBox_PlaySoundwhenComplete
        Settings.lblSoundType.Text = Label_SoundType
        Settings.lblCustomSound.Text = Label_CustomSound

        'Translates buttons in Settings window

        Settings.btnImportSound.Text = Button_ImportSound
        Settings.btnRemoveSound.Text = Button_RemoveSound
        Settings.btnPlay.Text = Button_PlaySound

        'Translates group boxes titles in Settings window

        Settings.grpSoundSettings.Text = GroupBox_SoundSettings
        Settings.grpCodecs.Text = GroupBox_SpeedPresets

        'Translates labels and buttons of Set Language line in Settings window
        Settings.lblLanguage.Text = Label_Language
        Settings.btnApplySettings.Text = Button_Apply
        Settings.btnClose.Text = Button_Close

        'Translates all labels in Speed tab of Settings window
        Settings.lblVideoInputCodec.Text = Label_SettingsVideoInput
        Settings.lblNoiseEffectCodec.Text = Label_SettingsNoiseEffect
        Settings.lblOverlayEffectCodec.Text = Label_SettingsOverlayEffect
        Settings.lblVideoOutputCodec.Text = Label_SettingsVideoOutput

        'Translates all items in Sounds combo menu in Settings window
        Settings.cmbSounds.Items(0) = ComboBoxItem_Sounds_Pluck
        Settings.cmbSounds.Items(1) = ComboBoxItem_Sounds_WindowsSystem
        Settings.cmbSounds.Items(2) = ComboBoxItem_Sounds_Custom

        'Translates Convert dialog window

        ConvertProgress.Text = Caption_Convert
        ConvertProgress.btnPlay.Text = Button_PlayVideo
        ConvertProgress.btnCancelClose.Text = Button_Cancel

        'Translates Process Log window

        ProcessLog.Text = Caption_ProcessConsole
        ProcessLog.SaveFullLogToolStripMenuItem.Text = Menu_SaveFullLog

        'Translates Error Report window

        Error_Report.Text = Caption_ErrorReport
        Error_Report.SaveLogToolStripMenuItem.Text = Menu_SaveErrorLog
        Error_Report.ClearToolStripMenuItem.Text = Menu_ClearErrorLog

        'Translates all tabs and labels in About window

        About.Text = Caption_About + " Realistic VHS Video Converter"
        ' The .NET line is a fixed literal added after a line break, not a value read at run time.
        About.lblAboutVersionNET.Text = Label_Version + ProductVer + VersionType + vbNewLine + "Microsoft .NET Framework 4.8"

        'Translates each tab headers
        About.TabPage1.Text = Tab_FFmpegLicense
        About.TabPage2.Text = Tab_Frei0rLicense
        About.TabPage3.Text = Tab_SoftwareInfo
        About.TabPage4.Text = Tab_Updates

        'Translates Update section of About window
        About.btnCheckforUpdates.Text = Button_CheckUpdates
        About.btnUpdate.Text = Button_Update
        About.btnChangelog.Text = Button_Changelog
        About.lblUpdateStatus.Text = Label_UpdateInit
        About.chkAutoUpdate.Text = CheckBox_AutoUpdate

        'Translates Preset Manager window
        PresetsManager.Text = Caption_PresetsManager
        PresetsManager.btnLoadPreset.Text = Button_LoadPreset
        PresetsManager.btnOverwritePreset.Text = Button_OverwritePreset
        PresetsManager.btnSavePreset.Text = Button_SaveNewPreset
        PresetsManager.btnRemovePreset.Text = Button_RemovePreset

        'Translate Save New Preset window

        SaveNewPreset.Text = Caption_SaveNewPreset
        SaveNewPreset.lblPresetName.Text = Label_PresetName
        SaveNewPreset.btnSave.Text = Button_Save

        ' Only the "Blue Screen Preview" prefix is translated. The application name suffix stays
        ' the same in every language.
        PreviewBlueScreenOverlay.Text = Caption_BlueScreenPreview + " - Realistic VHS Video Converter"

    End Sub

End Module
