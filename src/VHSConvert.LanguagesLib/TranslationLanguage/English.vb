' Supplies the English text for the program's screens by assigning literal strings to the shared
' fields of Translations. Its one routine, Translate, is reached through
' Languages.InitializeLanguage with index 0. It writes the values in place, so anything reading
' Translations afterwards sees English until those fields are assigned again. The assignments are
' grouped by where the text appears: splash screen, main window tabs and menus, settings,
' conversion status, logs, about and updates, presets, message boxes, file dialogs and preview
' windows.
Namespace TranslationLanguage
     Public Class English

        ''' <summary>
        ''' Returns nothing, so callers read Translations after it runs. Calling it again restores
        ''' the English values it writes, replacing whatever another language had put in those
        ''' fields.
        ''' </summary>
        Public Shared Sub Translate()

            '<SplashScreen>
            Translations.Label_SplashScreenInit = "Initialization..."
            ' The trailing spaces in these three loading labels are part of the value, so anything
            ' placed after them on the splash screen is separated by one space.
            Translations.Label_LoadAssembly = "Initializing assemblies "
            Translations.Label_LoadResources = "Initializing resources "
            Translations.Label_LoadLanguages = "Initializing languages "
            Translations.Label_SplashScreenInitUI = "Initializing interface, please wait..."
            ' Follows the same trailing-space rule as the loading labels above; trimming it would
            ' run the label into whatever text follows it.
            Translations.Label_Version = "Version "
            '</SplashScreen>

            '<MainWindow>
            Translations.Label_VideoInput = "Video Input:"
            ' Label_VideoInput above and this field repeat the wording of Label_SettingsVideoInput
            ' and Label_SettingsVideoOutput below. They stay separate fields so each screen can be
            ' worded differently in another language.
            Translations.Label_VideoOutput = "Video Output:"
            Translations.CheckBox_PreviewInput = "Preview with Video Input"
            ' The leading space marks this as a suffix, meant to follow other text such as a
            ' caption with one space between.
            Translations.Caption_Administrator = " (Administrator)"

            'Video Settings
            Translations.Label_ConstantRateFactor = "Constant Rate Factor"
            Translations.Label_Framerate = "Framerate"
            Translations.Label_GrainNoise = "Grain Noise"
            Translations.Label_Saturation = "Saturation"

            'Screen
            Translations.Label_ScreenResolution = "Screen Resolution"
            Translations.Label_ScreenOffsets = "Screen Offsets"
            Translations.Label_ScreenOffsetWidth = "Width"
            Translations.Label_ScreenOffsetHeight = "Height"
            Translations.CheckBox_NoiseOverlay = "Noise Overlay"
            Translations.CheckBox_Interlacing = "Interlacing"

            'Smart Blur
            Translations.Label_SmartBlur = "Smart Blur"
            Translations.Label_SmartBlur_Intensity = "Intensity"
            Translations.Label_SmartBlur_Filter = "Filter"

            'Gaussian Blur
            Translations.Label_GaussianBlur = "Gaussian Blur"

            'Curves
            Translations.Label_Curves = "Curves"
            Translations.Label_CBrightness = "Brightness"
            ' These colour words repeat ones used for the chroma shift labels below (Red, Blue).
            ' Each control still has its own field, so a translation can differ by context.
            Translations.Label_CRed = "Red"
            Translations.Label_CGreen = "Green"
            Translations.Label_CBlue = "Blue"

            'Glitch Effect
            Translations.Label_GlitchEffect = "Glitch Effect"
            ' The leading space again marks a suffix. The glitch-effect notice in
            ' MSG_ImportantNotice explains the same limitation in longer form.
            Translations.Label_UnsupportedWin10 = " (Unsupported on Windows 10)"
            Translations.Label_GlitchFrequency = "Frequency"
            Translations.Label_GlitchBlockHeight = "Block Height"
            Translations.Label_GlitchShiftIntensity = "Shift Intensity"
            Translations.Label_ChromaShift = "Chroma Shift"
            Translations.Label_ChromaRed = "Red"
            Translations.Label_ChromaBlue = "Blue"

            'Audio Settings
            Translations.Label_ArtifactVolume = "Artifact Volume"
            Translations.Label_VideoVolume = "Video Volume"
            Translations.Label_LowPass = "Low Pass"
            Translations.Label_HighPass = "High Pass"
            Translations.CheckBox_Mono = "Mono Track"
            Translations.Label_Artifacts = "Artifacts Sound Effects"
            ' This is a prefix with a trailing space: if "1" is appended, "Artifact " plus "1"
            ' gives "Artifact 1".
            Translations.ListBoxItem_Artifact = "Artifact "

            'Overlays
            Translations.Label_IntroOverlay = "Intro Overlay Duration"
            Translations.Label_OutroOverlay = "Outro Overlay Duration"
            Translations.Label_Fonts = "Font:"
            Translations.Label_PlayStopFontSize = "Play/Stop Overlay Font Size"
            Translations.Label_PlayStopOutlineSize = "Play/Stop Overlay Outline Size"
            Translations.Label_OverlayEffects = "Overlays Effects"
            Translations.CheckBox_BlueScreen = "Blue Screen Startup Overlay"
            Translations.CheckBox_SPOverlay = "SP Overlay"
            Translations.CheckBox_Watermark = "Watermark"
            ' ListBoxItem_NoOverlay is a complete label, while ListBoxItem_Overlay is a prefix
            ' whose trailing space separates it from text appended after it, as with
            ' ListBoxItem_Artifact.
            Translations.ListBoxItem_NoOverlay = "None"
            Translations.ListBoxItem_Overlay = "Overlay "

            'Colors
            Translations.ComboBoxItem_VHS_LightBlue = "Light Blue"
            ' The three colour choices differ only by their Light or Dark qualifier; a translation
            ' must keep them distinct so the combo box entries can still be told apart.
            Translations.ComboBoxItem_VHS_Blue = "Blue"
            Translations.ComboBoxItem_VHS_DarkBlue = "Dark Blue"

            'Others
            Translations.ComboBoxItem_IconsOnly = "Icons Only"

            'Buttons
            Translations.Tab_VideoSettings = "Video Settings"
            Translations.Tab_AudioSettings = "Audio Settings"
            Translations.Tab_OverlaySettings = "Overlays/Watermarks Settings"
            Translations.Button_PreviewOverlay = "Preview Overlay"
            Translations.Button_Browse = "Browse"
            Translations.Button_Default = "Reset to Default"
            Translations.Button_Preview = "Preview"
            Translations.Button_Convert = "Convert"

            'Menu
            Translations.Menu_Presets = "Presets"
            ' Menu_Settings and Caption_Settings below share the English word but are separate
            ' fields, one for a menu entry and one for a window caption.
            Translations.Menu_Settings = "Settings"
            Translations.Menu_Exit = "Exit"
            Translations.Menu_About = "About"

            'Settings
            Translations.Caption_Settings = "Settings"
            Translations.CheckBox_ShowProcessLog = "Show Processing Log Console"
            Translations.CheckBox_ShowReport = "Show Report if there was an Error"
            Translations.CheckBox_PlaySoundwhenComplete = "Play the Sound when Conversion is Completed"
            Translations.Label_SoundType = "Sound Type:"
            Translations.Label_CustomSound = "Custom Sound:"
            Translations.Button_ImportSound = "Import"
            Translations.Button_RemoveSound = "Remove"
            Translations.Button_PlaySound = "Play"
            Translations.GroupBox_SoundSettings = "Sound Settings"
            Translations.GroupBox_SpeedPresets = "FFmpeg MP4/AVI Codec Speeds Presets"
            Translations.Label_Language = "Language:"
            Translations.Button_Apply = "Apply"

            'Labels
            Translations.Label_SettingsVideoInput = "Video Input:"
            Translations.Label_SettingsNoiseEffect = "Noise Effect:"
            Translations.Label_SettingsOverlayEffect = "Overlay Effect:"
            Translations.Label_SettingsVideoOutput = "Video Output:"
            Translations.ComboBoxItem_Sounds_Pluck = "Pluck"
            Translations.ComboBoxItem_Sounds_WindowsSystem = "Windows System Sound"
            Translations.ComboBoxItem_Sounds_Custom = "Custom Sound"

            'Convert
            Translations.Caption_Convert = "Converting video into realistic VHS..."
            ' The status texts are all in capitals. The four stage texts end in "..." to show a
            ' step in progress, while COMPLETED and FAILED have no ellipsis.
            Translations.Label_Status_PreProcess = "PRE-PROCESSING VIDEO INPUT..."
            Translations.Label_Status_Noise = "APPLYING NOISE EFFECT..."
            Translations.Label_Status_Overlay = "APPLYING OVERLAY EFFECT..."
            Translations.Label_Status_PostProcess = "POST-PROCESSING VIDEO OUTPUT..."
            Translations.Label_Status_Complete = "COMPLETED"
            Translations.Label_Status_Failed = "FAILED"
            Translations.Button_Cancel = "Cancel"
            Translations.Button_Close = "Close"
            Translations.Button_PlayVideo = "Play video"
            ' The value starts with a space and holds no number, so it is meant to follow one:
            ' "42" followed by this value gives "42 seconds estimated".
            Translations.Label_EstimatedTime = " seconds estimated"

            'Process Console
            Translations.Caption_ProcessConsole = "Processing Log Console"
            Translations.Menu_SaveFullLog = "Save Full Log"

            'Report
            Translations.Caption_ErrorReport = "Error Report Log"
            Translations.Menu_SaveErrorLog = "Save Log"
            Translations.Menu_ClearErrorLog = "Clear"

            'About
            Translations.Caption_About = "About"
            Translations.Tab_FFmpegLicense = "FFmpeg License"
            Translations.Tab_Frei0rLicense = "Frei0r License"
            Translations.Tab_SoftwareInfo = "Software Version Information"
            Translations.Tab_Updates = "Updates"
            Translations.Button_CheckUpdates = "Check for newer update"
            Translations.Button_Update = "Update into newer version"
            Translations.Button_Changelog = "Changelog"
            ' In a VB string literal, "" stands for one quote character, so the message shows the
            ' button caption in quotes. It repeats Button_CheckUpdates exactly and must be changed
            ' together with it.
            Translations.Label_UpdateInit = "Click ""Check for newer update"" to verify If newer version exists."
            Translations.Label_CheckingInternet = "Waiting for internet connection..."
            Translations.Label_NoInternet = "No internet has connected."
            Translations.Label_CheckingUpdate = "Checking for newer version..."
            ' This likewise quotes Button_Update, so the two texts must stay identical.
            Translations.Label_UpdateExist = "Newer version has exists. Click ""Update into newer version"" to download and install update."
            Translations.Label_LatestUpdate = "You are using the current latest version."
            ' The trailing space separates this text from anything placed after it.
            Translations.Label_DownloadUpdate = "Downloading update... "
            Translations.Label_UpdateCanceled = "Update canceled by user."
            Translations.Label_UpdateError = "Update failed due an error occurred."
            Translations.Button_CancelUpdate = "Cancel Update"
            Translations.CheckBox_AutoUpdate = "Auto check and download update on startup"

            'Presets Manager
            Translations.Caption_PresetsManager = "Presets Manager"
            Translations.Button_LoadPreset = "Load Preset"
            Translations.Button_OverwritePreset = "Overwrite Preset"
            Translations.Button_SaveNewPreset = "Save New Preset"
            Translations.Button_RemovePreset = "Remove Preset"
            Translations.Label_PresetLoad = "Preset Loaded"
            Translations.Label_PresetSave = "Preset Saved"
            Translations.Label_PresetRemove = "Preset Removed"
            ' Button_SaveNewPreset and Caption_SaveNewPreset carry the same English text but serve
            ' a button and a dialog caption respectively.
            Translations.Caption_SaveNewPreset = "Save New Preset"
            Translations.Label_PresetName = "Preset Name:"
            Translations.Button_Save = "Save"
            Translations.ListBoxItem_DefaultPreset = "Default"
            '</MainWindow>

            '<Show MSG>
            Translations.MSG_NoInputOutput = "The video Input/Output is not specified."
            ' The + operator joins the strings, and vbNewLine inserts a carriage return and line
            ' feed, so the message box shows two lines: the warning, then the question.
            Translations.MSG_OverwriteProcess = "The video output is already exists. Make sure that the file is not be used by another process" + vbNewLine + "Are you sure you want to overwrite?"
            Translations.MSG_NoFFmpeg = "The FFmpeg could not be found." + vbNewLine + "Please reinstall the utility with FFmpeg libraries and try again."
            Translations.MSG_NoFFplay = "The FFplay could not be found." + vbNewLine + "Please reinstall the utility with FFmpeg libraries and try again."
            ' The two vbNewLine values in a row leave a blank line before the instructions.
            ' Because the text names OK and Cancel, the box that shows it must offer those two
            ' buttons.
            Translations.MSG_ImportantNotice = "IMPORTANT NOTICE:" + vbNewLine + "The glitch effect has been disabled due that Frei0r plugin is unsupported on this version of Windows." + vbNewLine + vbNewLine + "- Click OK to continue." + vbNewLine + "- Click Cancel to exit."
            Translations.MSG_SettingsApplied = "Settings applied."
            Translations.MSG_ConfirmRemovePreset = "Are you sure you want to remove this preset?"
            Translations.MSG_ConfirmOverwritePreset = "Are you sure you want to overwrite this preset?"
            ' This asks the same question as MSG_ConfirmOverwritePreset, with an extra first line
            ' saying the preset already exists.
            Translations.MSG_ConfirmOverwritePreset2 = "This preset is already exists." + vbNewLine + "Are you sure you want to overwrite this preset?"
            Translations.MSG_NotAPreset = "An error occurred while trying to open the preset. This is not a preset file."
            Translations.MSG_CannotRemoveDefaultPreset = "This is a default preset and it could not be removed."
            Translations.MSG_CannotSaveDefaultPreset = "You cannot save the default preset."
            ' The MSGCpt_ values are short titles kept apart from the message bodies above, so a
            ' title and its text are translated independently.
            Translations.MSGCpt_Error = "Error"
            Translations.MSGCpt_Warning = "Warning"
            Translations.MSGCpt_Information = "Information"
            Translations.MSGCpt_ImportantNotice = "Important Notice"
            '</Show MSG>

            '<Dialog Browse>
            Translations.DlgInput = "Open Video Input"
            Translations.DlgOutput = "Save Video Output"
            Translations.DlgSoundFile = "Import Sound file"
            Translations.DlgSaveLogFile = "Save Full Log File"
            Translations.DlgSaveErrorLogFile = "Save Report Log"
            ' These filter entries hold only a description such as "Sound File"; no extension
            ' pattern appears in the values.
            Translations.DlgFilter_SoundFile = "Sound File"
            Translations.DlgFilter_AnyFormats = "Any formats"
            Translations.DlgFilter_TextFile = "Text file"
            '</Dialog Browse>

            '<FFplay>
            Translations.FFplay_Caption_Preview = "Preview Mode"
            Translations.FFplay_Caption_OverlayPreview = "Overlay Effect Preview"
            ' This is grouped with the two FFplay_ captions even though its name lacks the FFplay_
            ' prefix.
            Translations.Caption_BlueScreenPreview = "Blue Screen Startup Overlay Preview"
            '</FFplay>

        End Sub

    End Class

End Namespace
