''' <summary>
''' Holds the program's user-visible strings as Public Shared fields, so any form or dialog can read
''' the current language's text without creating an instance. The fields start as Nothing and get
''' values only when a Translate routine such as English.Translate assigns them. The translation
''' routine must therefore run before the fields are read, or readers get Nothing. Because the
''' fields are shared and writable, switching language reassigns them in place for the whole
''' process, and a field that a routine does not assign keeps its previous value.
''' </summary>
Public Class Translations

#Region "SplashScreen"

    Public Shared Label_SplashScreenInit As String

    ''' <summary>
    ''' The English value ends with a space, as do Label_LoadResources and Label_LoadLanguages; a
    ''' translation should keep it so the text that follows stays separated.
    ''' </summary>
    Public Shared Label_LoadAssembly As String

    Public Shared Label_LoadResources As String

    Public Shared Label_LoadLanguages As String

    Public Shared Label_SplashScreenInitUI As String

    ''' <summary>
    ''' The same trailing-space rule applies; the English value is "Version ".
    ''' </summary>
    Public Shared Label_Version As String

#End Region

#Region "Main Window"

    Public Shared Label_VideoInput As String

    Public Shared Label_VideoOutput As String

    Public Shared CheckBox_PreviewInput As String

    ''' <summary>
    ''' Holds a suffix with a leading space rather than a full caption.
    ''' </summary>
    Public Shared Caption_Administrator As String

    Public Shared Label_ConstantRateFactor As String

    Public Shared Label_Framerate As String

    Public Shared Label_GrainNoise As String

    Public Shared Label_Saturation As String

    Public Shared Label_ScreenResolution As String

    Public Shared Label_ScreenOffsets As String

    Public Shared Label_ScreenOffsetWidth As String

    Public Shared Label_ScreenOffsetHeight As String

    Public Shared CheckBox_NoiseOverlay As String

    Public Shared CheckBox_Interlacing As String

    Public Shared Label_SmartBlur As String

    Public Shared Label_SmartBlur_Intensity As String

    Public Shared Label_SmartBlur_Filter As String

    Public Shared Label_GaussianBlur As String

    Public Shared Label_Curves As String

    Public Shared Label_CBrightness As String

    ''' <summary>
    ''' This is separate from Label_ChromaRed even though English gives both "Red", so a language
    ''' can word the curve channel and the chroma shift differently.
    ''' </summary>
    Public Shared Label_CRed As String

    Public Shared Label_CGreen As String

    Public Shared Label_CBlue As String

    Public Shared Label_GlitchEffect As String

    ''' <summary>
    ''' Another leading-space suffix, like Caption_Administrator.
    ''' </summary>
    Public Shared Label_UnsupportedWin10 As String

    Public Shared Label_GlitchFrequency As String

    Public Shared Label_GlitchBlockHeight As String

    Public Shared Label_GlitchShiftIntensity As String

    Public Shared Label_ChromaShift As String

    Public Shared Label_ChromaRed As String

    Public Shared Label_ChromaBlue As String

    Public Shared Label_ArtifactVolume As String

    Public Shared Label_VideoVolume As String

    Public Shared Label_LowPass As String

    Public Shared Label_HighPass As String

    Public Shared CheckBox_Mono As String

    Public Shared Label_Artifacts As String

    ''' <summary>
    ''' A prefix with a trailing space in English, meant to be followed by more text;
    ''' ListBoxItem_Overlay below follows the same pattern.
    ''' </summary>
    Public Shared ListBoxItem_Artifact As String

    Public Shared Label_IntroOverlay As String

    Public Shared Label_OutroOverlay As String

    Public Shared Label_Fonts As String

    Public Shared Label_PlayStopFontSize As String

    Public Shared Label_PlayStopOutlineSize As String

    Public Shared Label_OverlayEffects As String

    Public Shared CheckBox_BlueScreen As String

    Public Shared CheckBox_SPOverlay As String

    Public Shared CheckBox_Watermark As String

    ''' <summary>
    ''' A complete entry label, unlike ListBoxItem_Overlay, which is a prefix.
    ''' </summary>
    Public Shared ListBoxItem_NoOverlay As String

    Public Shared ListBoxItem_Overlay As String

    Public Shared ComboBoxItem_VHS_LightBlue As String

    Public Shared ComboBoxItem_VHS_Blue As String

    Public Shared ComboBoxItem_VHS_DarkBlue As String

    Public Shared ComboBoxItem_IconsOnly As String

    Public Shared Tab_VideoSettings As String

    Public Shared Tab_AudioSettings As String

    Public Shared Tab_OverlaySettings As String

    Public Shared Button_PreviewOverlay As String

    Public Shared Button_Browse As String

    Public Shared Button_Default As String

    Public Shared Button_Preview As String

    Public Shared Button_Convert As String

    Public Shared Menu_Presets As String

    Public Shared Menu_Settings As String

    Public Shared Menu_Exit As String

    Public Shared Menu_About As String

    Public Shared Caption_Settings As String

    Public Shared CheckBox_ShowProcessLog As String

    Public Shared CheckBox_ShowReport As String

    Public Shared CheckBox_PlaySoundwhenComplete As String

    Public Shared Label_SoundType As String

    Public Shared Label_CustomSound As String

    Public Shared Button_ImportSound As String

    Public Shared Button_RemoveSound As String

    Public Shared Button_PlaySound As String

    Public Shared GroupBox_SoundSettings As String

    Public Shared GroupBox_SpeedPresets As String

    Public Shared Label_Language As String

    Public Shared Button_Apply As String

    ''' <summary>
    ''' Duplicates the English wording of Label_VideoInput but is kept separate, so the settings
    ''' screen and the main window can differ.
    ''' </summary>
    Public Shared Label_SettingsVideoInput As String

    Public Shared Label_SettingsNoiseEffect As String

    Public Shared Label_SettingsOverlayEffect As String

    Public Shared Label_SettingsVideoOutput As String

    Public Shared ComboBoxItem_Sounds_Pluck As String

    Public Shared ComboBoxItem_Sounds_WindowsSystem As String

    Public Shared ComboBoxItem_Sounds_Custom As String

    Public Shared Caption_Convert As String

    Public Shared Label_Status_PreProcess As String

    Public Shared Label_Status_Noise As String

    Public Shared Label_Status_Overlay As String

    Public Shared Label_Status_PostProcess As String

    Public Shared Label_Status_Complete As String

    Public Shared Label_Status_Failed As String

    Public Shared Button_Cancel As String

    Public Shared Button_Close As String

    Public Shared Button_PlayVideo As String

    ''' <summary>
    ''' Translators must keep the leading space, since the value is written to follow a number.
    ''' </summary>
    Public Shared Label_EstimatedTime As String
    Public Shared Caption_ProcessConsole As String

    Public Shared Menu_SaveFullLog As String

    Public Shared Caption_ErrorReport As String

    Public Shared Menu_SaveErrorLog As String

    Public Shared Menu_ClearErrorLog As String

    Public Shared Caption_About As String

    Public Shared Tab_FFmpegLicense As String

    Public Shared Tab_Frei0rLicense As String

    Public Shared Tab_SoftwareInfo As String

    Public Shared Tab_Updates As String

    Public Shared Button_CheckUpdates As String

    Public Shared Button_Update As String

    Public Shared Button_Changelog As String

    ''' <summary>
    ''' The English text embeds the Button_CheckUpdates caption in quotes. A translation must repeat
    ''' that button's translated caption, or the message names a button that does not exist.
    ''' </summary>
    Public Shared Label_UpdateInit As String

    Public Shared Label_CheckingInternet As String

    Public Shared Label_NoInternet As String

    Public Shared Label_CheckingUpdate As String

    ''' <summary>
    ''' Has the same dependency on the text of Button_Update.
    ''' </summary>
    Public Shared Label_UpdateExist As String

    Public Shared Label_LatestUpdate As String

    ''' <summary>
    ''' The English value ends with a space so text placed after it stays separate.
    ''' </summary>
    Public Shared Label_DownloadUpdate As String

    Public Shared Label_UpdateCanceled As String

    Public Shared Label_UpdateError As String

    Public Shared Button_CancelUpdate As String

    Public Shared CheckBox_AutoUpdate As String

    Public Shared Caption_PresetsManager As String

    Public Shared Button_LoadPreset As String

    Public Shared Button_OverwritePreset As String

    Public Shared Button_SaveNewPreset As String

    Public Shared Button_RemovePreset As String

    Public Shared Label_PresetLoad As String

    Public Shared Label_PresetSave As String

    Public Shared Label_PresetRemove As String

    Public Shared Caption_SaveNewPreset As String

    Public Shared Label_PresetName As String

    Public Shared Button_Save As String

    ''' <summary>
    ''' Display name for the default preset entry; the MSG_CannotRemoveDefaultPreset and
    ''' MSG_CannotSaveDefaultPreset texts refer to that same preset.
    ''' </summary>
    Public Shared ListBoxItem_DefaultPreset As String

    Public Shared MSG_NoInputOutput As String

    ''' <summary>
    ''' Multi-line in English: the lines are joined with vbNewLine, so translations should keep the
    ''' break before the question.
    ''' </summary>
    Public Shared MSG_OverwriteProcess As String

    Public Shared MSG_NoFFmpeg As String

    Public Shared MSG_NoFFplay As String

    ''' <summary>
    ''' The English text tells the user to click OK or Cancel, so translations must name the buttons
    ''' that the message box shows.
    ''' </summary>
    Public Shared MSG_ImportantNotice As String

    Public Shared MSG_SettingsApplied As String

    Public Shared MSG_ConfirmRemovePreset As String

    Public Shared MSG_ConfirmOverwritePreset As String

    ''' <summary>
    ''' A longer form of MSG_ConfirmOverwritePreset that first states the preset already exists.
    ''' </summary>
    Public Shared MSG_ConfirmOverwritePreset2 As String

    Public Shared MSG_CannotRemoveDefaultPreset As String

    Public Shared MSG_CannotSaveDefaultPreset As String

    Public Shared MSG_NotAPreset As String

    ''' <summary>
    ''' Short message-box titles, kept apart from the MSG_ bodies so titles and texts are translated
    ''' separately.
    ''' </summary>
    Public Shared MSGCpt_Error As String

    Public Shared MSGCpt_Warning As String

    Public Shared MSGCpt_Information As String

    Public Shared MSGCpt_ImportantNotice As String

    ''' <summary>
    ''' Dialog titles; the English values name an action (Open, Save, Import) followed by what is
    ''' being chosen.
    ''' </summary>
    Public Shared DlgInput As String

    Public Shared DlgOutput As String

    Public Shared DlgSoundFile As String

    Public Shared DlgSaveLogFile As String

    Public Shared DlgSaveErrorLogFile As String

    ''' <summary>
    ''' These hold only description words; the English values contain no file extension pattern.
    ''' </summary>
    Public Shared DlgFilter_SoundFile As String

    Public Shared DlgFilter_AnyFormats As String

    Public Shared DlgFilter_TextFile As String

    Public Shared FFplay_Caption_Preview As String

    Public Shared FFplay_Caption_OverlayPreview As String

    ''' <summary>
    ''' Grouped with the FFplay_ captions in English.Translate even though it lacks that prefix.
    ''' </summary>
    Public Shared Caption_BlueScreenPreview As String

#End Region

End Class
