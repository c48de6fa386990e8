' Fills the shared text members of Translations with German strings, grouped by the screen, dialog
' or message that shows them. The class keeps no state of its own. Translate only writes into
' Translations, so after it returns those members hold German text until another language's
' Translate overwrites them. Each assignment replaces the previous value, so whichever Translate
' method ran last decides what the interface shows. A member not assigned here keeps the text it
' held before. Nothing is read back or checked, so calling the method twice gives the same result
' as calling it once.
Namespace TranslationLanguage
''' <summary>
''' Only a shared method is declared, so callers use German.Translate without creating an instance.
''' </summary>
Public Class German
    ''' <summary>
    ''' The assignments run top to bottom, and none reads another member, so their order does not
    ''' matter. Removing a line leaves that member with whatever text an earlier Translate call put
    ''' there.
    ''' </summary>
    Public Shared Sub Translate()

        'SPLASH SCREEN 
        Translations.Label_SplashScreenInit = "Initialisierung..."
        ' This string and the next two end with a space, so any text concatenated directly after
        ' them stays separated from the word. Without the space the two would run together.
        Translations.Label_LoadAssembly = "Initialisieren assemblies "
        Translations.Label_LoadResources = "Ressourcen initialisieren "
        Translations.Label_LoadLanguages = "Initialisieren Sprachen "
        Translations.Label_SplashScreenInitUI = "Schnittstelle initialisieren, bitte warten..."
        ' Ends with a space, so a version number joined after it reads as two words. For example,
        ' "Version " & "2.1" gives "Version 2.1".
        Translations.Label_Version = "Version "

        'MAIN SCREEN
        Translations.Label_VideoInput = "Videoeingang:"
        Translations.Label_VideoOutput = "Videoausgabe:"
        Translations.CheckBox_PreviewInput = "Vorschau mit Videoeingang"
        ' Starts with a space and is wrapped in parentheses, so it can be appended to another
        ' caption. For example, "Einstellungen" & this gives "Einstellungen (Administrator)".
        Translations.Caption_Administrator = " (Administrator)"
        Translations.Label_ConstantRateFactor = "Konstanter Ratenfaktor"
        Translations.Label_Framerate = "Bildrate"
        Translations.Label_GrainNoise = "Kornrauschen"
        Translations.Label_Saturation = "Sättigung"
        Translations.Label_ScreenResolution = "Bildschirmauflösung"
        Translations.Label_ScreenOffsets = "Blendenrücksprunges"
        Translations.Label_ScreenOffsetWidth = "Breite"
        Translations.Label_ScreenOffsetHeight = "Höhe"
        Translations.CheckBox_NoiseOverlay = "Geräuschüberlagerung"
        Translations.CheckBox_Interlacing = "Interlacing"
        Translations.Label_SmartBlur = "Selektiver Weichzeichner"
        Translations.Label_SmartBlur_Intensity = "Intensität"
        Translations.Label_SmartBlur_Filter = "Filter"
        Translations.Label_GaussianBlur = "Gaußscher Weichzeichner"
        Translations.Label_Curves = "Kurven"
        Translations.Label_CBrightness = "Helligkeit"
        Translations.Label_CRed = "Rot"
        Translations.Label_CGreen = "Grün"
        Translations.Label_CBlue = "Blau"
        Translations.Label_GlitchEffect = "Glitch-Effekt"
        ' Begins with a space and is parenthesised so it reads correctly after other text. For
        ' example, "Glitch-Effekt" & this gives "Glitch-Effekt (Nicht unterstützt unter Windows
        ' 10)".
        Translations.Label_UnsupportedWin10 = " (Nicht unterstützt unter Windows 10)"
        Translations.Label_GlitchFrequency = "Frequenz"
        Translations.Label_GlitchBlockHeight = "Blockhöhe"
        Translations.Label_GlitchShiftIntensity = "Intensität der Verschiebung"
        Translations.Label_ChromaShift = "Buntheit"
        ' Has the same words as the curve colour labels above, but it is a separate member, so
        ' either can be reworded without affecting the other.
        Translations.Label_ChromaRed = "Rot"
        Translations.Label_ChromaBlue = "Blau"
        Translations.Label_ArtifactVolume = "Artefaktvolumen"
        Translations.Label_VideoVolume = "Videovolumen"
        Translations.Label_LowPass = "Tiefpass"
        Translations.Label_HighPass = "Hoher Pass"
        Translations.CheckBox_Mono = "Monospur"
        Translations.Label_Artifacts = "Artefakte Soundeffekte"
        ' The trailing space keeps a number joined after it separated. For example, "Artefakte " &
        ' "3" gives "Artefakte 3".
        Translations.ListBoxItem_Artifact = "Artefakte "
        Translations.Label_IntroOverlay = "Dauer des Intro-Überlagerung"
        Translations.Label_OutroOverlay = "Outro Überlagerung Dauer"
        Translations.Label_Fonts = "Schriftart:"
        Translations.Label_PlayStopFontSize = "Play/Stop Überlagerung Schriftgröße"
        Translations.Label_PlayStopOutlineSize = "Play/Stop Überlagerung Umrissgröße"
        Translations.Label_OverlayEffects = "Überlagerungseffekte"
        Translations.CheckBox_BlueScreen = "Blauer Bildschirm Start"
        ' Left as the abbreviation, the same value the Portuguese Translate assigns.
        Translations.CheckBox_SPOverlay = "SP"
        Translations.CheckBox_Watermark = "Wasserzeichen"

        'LIST BOX
        Translations.ListBoxItem_NoOverlay = "Keine"
        ' Ends in a space for the same reason as ListBoxItem_Artifact: an index appended
        ' afterwards stays apart from the word.
        Translations.ListBoxItem_Overlay = "Überlagerung "

        'COMBOBOX
        Translations.ComboBoxItem_VHS_LightBlue = "Hellblau"
        Translations.ComboBoxItem_VHS_Blue = "Blau"
        Translations.ComboBoxItem_VHS_DarkBlue = "Dunkelblau"
        Translations.ComboBoxItem_IconsOnly = "Symbole"

        'TAB CONTROLS
        Translations.Tab_VideoSettings = "Videoeinstellungen"
        Translations.Tab_AudioSettings = "Audio Einstellungen"
        Translations.Tab_OverlaySettings = "Einstellungen für Überlagerungs/Wasserzeichen"

        'BUTTONS
        Translations.Button_PreviewOverlay = "Vorschau Overlay"
        Translations.Button_Browse = "Durchsuchen"
        Translations.Button_Default = "Default zurücksetzen"
        Translations.Button_Preview = "Vorschau"
        Translations.Button_Convert = "Konvertieren"

        'MENU
        Translations.Menu_Presets = "Voreinstellungen"
        Translations.Menu_Settings = "Einstellungen"
        Translations.Menu_Exit = "Beenden"
        Translations.Menu_About = "Über uns"

        'SETTINGS
        Translations.Caption_Settings = "Einstellungen"
        Translations.CheckBox_ShowProcessLog = "Verarbeitungsprotokollkonsole anzeigen"
        Translations.CheckBox_ShowReport = "Bericht anzeigen, wenn es einen Fehler gab"
        Translations.CheckBox_PlaySoundwhenComplete = "Abspielen des Sounds, wenn die Konvertierung abgeschlossen ist"
        Translations.Label_SoundType = "Tonart:"
        Translations.Label_CustomSound = "Custom Sound:"
        Translations.Button_ImportSound = "Importieren"
        Translations.Button_RemoveSound = "Entfernen"
        Translations.Button_PlaySound = "Abspielen"
        Translations.GroupBox_SoundSettings = "Klangeinstellungen"
        ' FFmpeg, MP4, AVI and Codec are kept as names of the tool, the formats and the encoder
        ' rather than translated words.
        Translations.GroupBox_SpeedPresets = "FFmpeg MP4/AVI Codec Geschwindigkeiten Presets"
        Translations.Label_Language = "Sprache:"
        Translations.Button_Apply = "Anwenden"

        'TOOLTIP SETTINGS
        Translations.Label_SettingsVideoInput = "Videoeingang:"
        Translations.Label_SettingsNoiseEffect = "Rauscheffekt:"
        Translations.Label_SettingsOverlayEffect = "Überlagerungseffekt:"
        Translations.Label_SettingsVideoOutput = "Videoausgabe:"

        'SOUNDS COMBOBOX 
        Translations.ComboBoxItem_Sounds_Pluck = "Zupfen"
        Translations.ComboBoxItem_Sounds_WindowsSystem = "Windows-System"
        Translations.ComboBoxItem_Sounds_Custom = "Custom Sound"

        'CONVERT
        Translations.Caption_Convert = "Konvertieren von Video in realistische VHS..."
        ' Status texts for running steps are upper case and end with an ellipsis. The complete and
        ' failed texts have no ellipsis because they report a finished state.
        Translations.Label_Status_PreProcess = "VORVERARBEITUNG VIDEOEINGANG..."
        Translations.Label_Status_Noise = "RAUSCHEFFEKT ANWENDEN..."
        Translations.Label_Status_Overlay = "OVERLAY-EFFEKT ANWENDEN..."
        Translations.Label_Status_PostProcess = "POSTPROCESSING VIDEO OUTPUT..."
        Translations.Label_Status_Complete = "ABGESCHLOSSEN"
        Translations.Label_Status_Failed = "FAILED"
        Translations.Button_Cancel = "Abbrechen"
        Translations.Button_Close = "Schließen"
        Translations.Button_PlayVideo = "Video abspielen"
        ' Begins with a space so a number placed in front reads naturally. For example, "45" &
        ' this gives "45 Sekunden geschätzt".
        Translations.Label_EstimatedTime = " Sekunden geschätzt"

        'CONVERT PROCESS CONSOLE 
        Translations.Caption_ProcessConsole = "Verarbeitungsprotokollkonsole"
        Translations.Menu_SaveFullLog = "Vollständiges Protokoll speichern"

        'CONVERT ERROR REPORT LOG 
        Translations.Caption_ErrorReport = "Fehlerprotokoll"
        Translations.Menu_SaveErrorLog = "Log speichern"
        Translations.Menu_ClearErrorLog = "Löschen"

        'ABOUT CONSOLE 
        Translations.Caption_About = "Über uns"
        Translations.Tab_FFmpegLicense = "FFmpeg-Lizenz"
        Translations.Tab_Frei0rLicense = "Frei0r Lizenz"
        Translations.Tab_SoftwareInfo = "Informationen zur Softwareversion"

        'UPDATES 
        Translations.Tab_Updates = "Aktualisierungen"
        Translations.Button_CheckUpdates = "Auf neuere Aktualisierung prüfen"
        Translations.Button_Update = "Update auf neuere Version"
        Translations.Button_Changelog = "Changelog"
        ' Inside a VB string literal, a doubled quote "" yields one quote character. The user
        ' therefore sees the Button_CheckUpdates label in quotation marks. Keep the quoted words
        ' equal to that label if either one changes.
        Translations.Label_UpdateInit = "Klicken Sie auf ""Auf neuere Aktualisierung prüfen"", um zu überprüfen, ob neuere Version existiert."
        Translations.Label_CheckingInternet = "Warten auf Internetverbindung..."
        Translations.Label_NoInternet = "Es ist kein Internet verbunden."
        Translations.Label_CheckingUpdate = "Überprüfung auf neuere Version..."
        ' The quoted words match the Button_Update text, so the message names the button the user
        ' has to click.
        Translations.Label_UpdateExist = "Neuere Version existiert. Klicken Sie auf ""Update auf neuere Version"", um das Update herunterzuladen und zu installieren."
        Translations.Label_LatestUpdate = "Sie verwenden die aktuelle neueste Version."
        Translations.Label_DownloadUpdate = "Update herunterladen... "
        Translations.Label_UpdateCanceled = "Update vom Benutzer abgebrochen."
        Translations.Label_UpdateError = "Update aufgrund eines Fehlers fehlgeschlagen."
        Translations.Button_CancelUpdate = "Update abbrechen"
        Translations.CheckBox_AutoUpdate = "Update beim Start automatisch prüfen und herunterladen"


        'PRESETS MANAGER
        Translations.Caption_PresetsManager = "Presets Manager"
        Translations.Button_LoadPreset = "Preset laden"
        Translations.Button_OverwritePreset = "Preset überschreiben"
        Translations.Button_SaveNewPreset = "Neues Preset speichern"
        Translations.Button_RemovePreset = "Preset entfernen"
        Translations.Label_PresetLoad = "Preset geladen"
        Translations.Label_PresetSave = "Preset gespeichert"
        Translations.Label_PresetRemove = "Preset entfernt"
        'SAVE NEW PRESET
        Translations.Caption_SaveNewPreset = "Neues Preset speichern"
        Translations.Label_PresetName = "Name der Voreinstellung:"
        Translations.Button_Save = "Speichern"
        Translations.ListBoxItem_DefaultPreset = "Standardwert"


        'MESSAGEBOX MSG
        Translations.MSG_NoInputOutput = "Der Videoeingang/-ausgang ist nicht angegeben."
        ' The & operator joins the parts, and a line ending in & continues on the next line.
        ' vbCrLf inserts a carriage return and line feed, so the question appears on its own line
        ' in the message box.
        Translations.MSG_OverwriteProcess = "Die Videoausgabe ist bereits vorhanden. Stellen Sie sicher, dass die Datei nicht von einem anderen Prozess verwendet wird" & vbCrLf &
                    "Sind Sie sicher, dass Sie überschreiben möchten?"
        Translations.MSG_NoFFmpeg = "Das FFmpeg wird nicht gefunden." & vbCrLf &
                    "Bitte installieren Sie das Dienstprogramm mit FFmpeg-Bibliotheken und versuchen Sie es erneut."
        Translations.MSG_NoFFplay = "Das FFplay wird nicht gefunden." & vbCrLf &
                    "Bitte installieren Sie das Dienstprogramm mit FFmpeg-Bibliotheken und versuchen Sie es erneut."
        ' Two vbCrLf in a row leave an empty line between the explanation and the two choices. The
        ' text names OK and Abbrechen as those choices.
        Translations.MSG_ImportantNotice = "WICHTIGER HINWEIS:" & vbCrLf &
                    "Der Glitch-Effekt wurde deaktiviert, da das Frei0r-Plugin in dieser Version von Windows nicht unterstützt wird." & vbCrLf & vbCrLf &
                    "- Klicken Sie auf OK, um fortzufahren." & vbCrLf &
                    "- Zum Beenden auf Abbrechen klicken."
        Translations.MSG_SettingsApplied = "Einstellungen angewendet."
        Translations.MSG_ConfirmRemovePreset = "Sind Sie sicher, dass Sie diese Vorgabe entfernen möchten?"
        Translations.MSG_ConfirmOverwritePreset = "Sind Sie sicher, dass Sie diese Vorgabe überschreiben möchten?"
        ' A variant of the overwrite question that starts with a line saying the preset already
        ' exists. MSG_ConfirmOverwritePreset above is the version without that line.
        Translations.MSG_ConfirmOverwritePreset2 = "Dieses Preset ist bereits vorhanden." & vbCrLf &
                                                   "Sind Sie sicher, dass Sie dieses Preset überschreiben möchten?"
        Translations.MSG_NotAPreset = "Beim Öffnen des Presets ist ein Fehler aufgetreten. Dies ist keine Preset-Datei."
        Translations.MSG_CannotRemoveDefaultPreset = "Dies ist eine Voreinstellung und konnte nicht entfernt werden."
        Translations.MSG_CannotSaveDefaultPreset = "Sie können die Voreinstellung nicht speichern."

        ' The MSGCpt members are short message box titles kept apart from the MSG bodies above, so
        ' any title can be paired with any body.
        Translations.MSGCpt_Error = "Fehler"
        Translations.MSGCpt_Warning = "Warnung"
        Translations.MSGCpt_Information = "Information"
        Translations.MSGCpt_ImportantNotice = "Wichtiger Hinweis"

        'SAVE FILE DIALOG CAPTIONS - GERMAN
        Translations.DlgInput = "Videoeingang öffnen"
        Translations.DlgOutput = "Videoausgabe speichern"
        Translations.DlgSoundFile = "Importieren von Audiodateien"
        Translations.DlgSaveLogFile = "Vollständige Protokolldatei speichern"
        Translations.DlgSaveErrorLogFile = "Protokoll speichern"

        'SAVE FILE DIALOG FILTERS 
        Translations.DlgFilter_SoundFile = "Sounddatei"
        Translations.DlgFilter_AnyFormats = "Beliebige Formate"
        Translations.DlgFilter_TextFile = "Textdatei"

        'FFPLAY CAPTIONS - GERMAN
        Translations.FFplay_Caption_Preview = "Vorschaumodus"
        Translations.FFplay_Caption_OverlayPreview = "Vorschau des Overlay-Effekts"

        'BLUE SCREEN STARTUP OVERLAY PREVIEW - GERMAN
        Translations.Caption_BlueScreenPreview = "Blauer Bildschirm Start Vorschau"
    End Sub
End Class
End Namespace
