' Loads the Italian wording for the program's labels, buttons, menus, status lines, message boxes
' and dialogs into the shared members of Translations. A single shared routine does the work and
' needs no instance, no arguments and no state of its own. Its body is a flat run of assignments
' with no branches, so each call writes the same fixed literals in the same order. Another
' language routine that writes the same members replaces these values, so the routine called last
' decides which text those members hold.
Namespace TranslationLanguage
''' <summary>
''' Has no fields or constructor logic, so the only way to use it is to call the shared Translate
''' routine on the class itself.
''' </summary>
Public Class Italian

    ''' <summary>
    ''' Produces its result only through side effects on Translations: it returns nothing, reads
    ''' nothing and cannot skip a member. Calling it twice in a row leaves the members exactly as
    ''' after one call. Calling it after the Japanese routine fully replaces every member that
    ''' routine set, because both write the same list of members in the same order.
    ''' </summary>
    Public Shared Sub Translate()

        ' These first strings cover the start-up and loading stage. Several of them end in a space
        ' or an ellipsis rather than a full stop.
        Translations.Label_SplashScreenInit = "Inizializzazione..."
        ' The trailing space is part of the value. Text joined directly after it stays separated,
        ' so "Inizializzazione assemblies " & "x" gives "Inizializzazione assemblies x".
        Translations.Label_LoadAssembly = "Inizializzazione assemblies "
        Translations.Label_LoadResources = "Inizializzazione delle risorse "
        Translations.Label_LoadLanguages = "Inizializzazione delle lingue "
        Translations.Label_SplashScreenInitUI = "Interfaccia di inizializzazione, attendere..."
        ' Ends with a space and no "v", unlike the Japanese value. A version number joined after
        ' it reads "Versione 1.0" rather than "Versione v1.0".
        Translations.Label_Version = "Versione "
        Translations.Label_VideoInput = "Ingresso video:"
        Translations.Label_VideoOutput = "Uscita video:"
        Translations.CheckBox_PreviewInput = "Anteprima con ingresso video"
        ' Begins with a space so it can be joined onto the end of an existing caption. For
        ' example, a caption "App" becomes "App (amministratore)".
        Translations.Caption_Administrator = " (amministratore)"
        Translations.Label_ConstantRateFactor = "Fattore di velocità costante"
        Translations.Label_Framerate = "Framerate"
        Translations.Label_GrainNoise = "Rumore del grano"
        Translations.Label_Saturation = "Saturazione"
        Translations.Label_ScreenResolution = "Risoluzione dello schermo"
        Translations.Label_ScreenOffsets = "Offset dello schermo"
        Translations.Label_ScreenOffsetWidth = "Larghezza"
        Translations.Label_ScreenOffsetHeight = "Altezza"
        Translations.CheckBox_NoiseOverlay = "Sovrapposizione del rumore"
        Translations.CheckBox_Interlacing = "Interlacciamento"
        Translations.Label_SmartBlur = "Sfocatura intelligente"
        Translations.Label_SmartBlur_Intensity = "Intensità"
        Translations.Label_SmartBlur_Filter = "Filtro"
        Translations.Label_GaussianBlur = "Sfocatura gaussiana"
        Translations.Label_Curves = "Curve"
        Translations.Label_CBrightness = "Luminosità"
        Translations.Label_CRed = "Rosso"
        Translations.Label_CGreen = "Verde"
        Translations.Label_CBlue = "Blu"
        Translations.Label_GlitchEffect = "Effetto glitch"
        ' Begins with a space and is wrapped in plain parentheses, so appending it to the glitch
        ' label keeps a gap between the label and the note.
        Translations.Label_UnsupportedWin10 = " (Non supportato su Windows 10)"
        Translations.Label_GlitchFrequency = "Frequenza"
        Translations.Label_GlitchBlockHeight = "Altezza blocco"
        Translations.Label_GlitchShiftIntensity = "Intensità di spostamento"
        Translations.Label_ChromaShift = "Chroma"
        ' Rosso and Blu also appear above for the curve channels. Each member gets its own copy of
        ' the literal, so editing one here leaves the other unchanged.
        Translations.Label_ChromaRed = "Rosso"
        Translations.Label_ChromaBlue = "Blu"
        Translations.Label_ArtifactVolume = "Volume dell'artefatto"
        Translations.Label_VideoVolume = "Volume video"
        Translations.Label_LowPass = "Passaggio basso"
        Translations.Label_HighPass = "Passa alto"
        Translations.CheckBox_Mono = "Traccia mono"
        Translations.Label_Artifacts = "Effetti sonori artefatti"
        ' Ends with a space, so a number joined after it gives list entries such as "Artefatti 1".
        ' ListBoxItem_Overlay below follows the same pattern.
        Translations.ListBoxItem_Artifact = "Artefatti "
        Translations.Label_IntroOverlay = "Durata della sovrapposizione intro"
        Translations.Label_OutroOverlay = "Durata overlay outro"
        Translations.Label_Fonts = "Carattere:"
        Translations.Label_PlayStopFontSize = "Dimensione del carattere sovrapposizione Play/Stop"
        Translations.Label_PlayStopOutlineSize = "Dimensione profilo sovrapposizione Play/Stop"
        Translations.Label_OverlayEffects = "Effetti di sovrapposizione"
        Translations.CheckBox_BlueScreen = "Avvio schermo blu"
        Translations.CheckBox_SPOverlay = "SP"
        Translations.CheckBox_Watermark = "Filigrana"
        Translations.ListBoxItem_NoOverlay = "Nessuno"
        Translations.ListBoxItem_Overlay = "Sovrapposizione "
        Translations.ComboBoxItem_VHS_LightBlue = "Azzurro"
        Translations.ComboBoxItem_VHS_Blue = "Blu"
        Translations.ComboBoxItem_VHS_DarkBlue = "Blu Scuro"
        Translations.ComboBoxItem_IconsOnly = "Icone"
        Translations.Tab_VideoSettings = "Impostazioni video"
        Translations.Tab_AudioSettings = "Impostazioni audio"
        Translations.Tab_OverlaySettings = "Impostazioni sovrapposizioni/filigrane"
        Translations.Button_PreviewOverlay = "Anteprima sovrapposizione"
        Translations.Button_Browse = "Sfoglia"
        Translations.Button_Default = "Ripristina impostazione predefinita"
        Translations.Button_Preview = "Anteprima"
        Translations.Button_Convert = "Converti"
        Translations.Menu_Presets = "Preset"
        Translations.Menu_Settings = "Impostazioni"
        Translations.Menu_Exit = "Uscita"
        Translations.Menu_About = "Informazioni su"
        Translations.Caption_Settings = "Impostazioni"
        Translations.CheckBox_ShowProcessLog = "Mostra la console del registro di elaborazione"
        Translations.CheckBox_ShowReport = "Mostra rapporto se c'è stato un errore"
        Translations.CheckBox_PlaySoundwhenComplete = "Riproduci il suono quando la conversione è completata"
        Translations.Label_SoundType = "Tipo di suono:"
        Translations.Label_CustomSound = "Suono personalizzato:"
        Translations.Button_ImportSound = "Importazione"
        Translations.Button_RemoveSound = "Rimuovi"
        Translations.Button_PlaySound = "Gioca"
        Translations.GroupBox_SoundSettings = "Impostazioni audio"
        Translations.GroupBox_SpeedPresets = "Il codec FFmpeg MP4/AVI accelera i preset"
        Translations.Label_Language = "Lingua:"
        Translations.Button_Apply = "Applica"
        Translations.Label_SettingsVideoInput = "Ingresso video:"
        Translations.Label_SettingsNoiseEffect = "Effetto rumore:"
        Translations.Label_SettingsOverlayEffect = "Effetto sovrapposizione:"
        Translations.Label_SettingsVideoOutput = "Uscita video:"
        Translations.ComboBoxItem_Sounds_Pluck = "Pizzica"
        Translations.ComboBoxItem_Sounds_WindowsSystem = "Sistema Windows"
        Translations.ComboBoxItem_Sounds_Custom = "Personalizzato"
        Translations.Caption_Convert = "Conversione di video in VHS realistico..."
        Translations.Label_Status_PreProcess = "INGRESSO VIDEO PRE-ELABORAZIONE..."
        Translations.Label_Status_Noise = "APPLICAZIONE DELL'EFFETTO RUMORE..."
        Translations.Label_Status_Overlay = "APPLICAZIONE DELL'EFFETTO OVERLAY..."
        Translations.Label_Status_PostProcess = "USCITA VIDEO POST-ELABORAZIONE..."
        Translations.Label_Status_Complete = "COMPLETATO"
        Translations.Label_Status_Failed = "FALLITO"
        Translations.Button_Cancel = "Annulla"
        Translations.Button_Close = "Chiudi"
        Translations.Button_PlayVideo = "Riproduci video"
        ' Starts with a space because it is meant to follow a number. For example, 12 & this value
        ' gives "12 secondi stimati". The Japanese value has no leading space.
        Translations.Label_EstimatedTime = " secondi stimati"
        Translations.Caption_ProcessConsole = "Console di log di elaborazione"
        Translations.Menu_SaveFullLog = "Salva registro completo"
        Translations.Caption_ErrorReport = "Rapporto errori"
        Translations.Menu_SaveErrorLog = "Salva registro"
        Translations.Menu_ClearErrorLog = "Chiaro"
        Translations.Caption_About = "Informazioni su"
        Translations.Tab_FFmpegLicense = "Licenza FFmpeg"
        Translations.Tab_Frei0rLicense = "Licenza Frei0r"
        Translations.Tab_SoftwareInfo = "Informazioni sulla versione del software"
        Translations.Tab_Updates = "Aggiornamenti"
        Translations.Button_CheckUpdates = "Controlla se c'è un nuovo aggiornamento"
        Translations.Button_Update = "Aggiorna alla versione più recente"
        Translations.Button_Changelog = "Registro delle modifiche"
        ' In a Visual Basic string literal, a doubled quote stands for one quote character. The
        ' stored text therefore contains the phrase inside ordinary double quotes.
        Translations.Label_UpdateInit = "Fare clic su ""Verifica la presenza di un aggiornamento più recente"" per verificare se esiste una versione più recente."
        Translations.Label_CheckingInternet = "In attesa di connessione internet..."
        Translations.Label_NoInternet = "Nessuna connessione internet."
        Translations.Label_CheckingUpdate = "Controllo per la versione più recente..."
        Translations.Label_UpdateExist = "Esiste una versione più recente. Fare clic su ""Aggiorna alla versione più recente"" per scaricare e installare l'aggiornamento."
        Translations.Label_LatestUpdate = "Stai usando l'ultima versione corrente."
        ' The ellipsis is followed by a space, so anything appended, such as a percentage, is
        ' separated from it.
        Translations.Label_DownloadUpdate = "Scarica aggiornamento... "
        Translations.Label_UpdateCanceled = "Aggiornamento annullato dall'utente."
        Translations.Label_UpdateError = "Aggiornamento non riuscito a causa di un errore."
        Translations.Button_CancelUpdate = "Annulla aggiornamento"
        Translations.CheckBox_AutoUpdate = "Controlla automaticamente e scarica gli aggiornamenti all'avvio"
        Translations.Caption_PresetsManager = "Gestore preset"
        Translations.Button_LoadPreset = "Impostazione predefinita del carico"
        Translations.Button_OverwritePreset = "Sovrascrivi preimpostazione"
        Translations.Button_SaveNewPreset = "Salva nuova preimpostazione"
        Translations.Button_RemovePreset = "Rimuovi preimpostazione"
        Translations.Label_PresetLoad = "Preset caricati"
        Translations.Label_PresetSave = "Preset salvati"
        Translations.Label_PresetRemove = "Preselezione rimossa"
        Translations.Caption_SaveNewPreset = "Salva nuova preimpostazione"
        Translations.Label_PresetName = "Nome preimpostato:"
        Translations.Button_Save = "Salva"
        Translations.ListBoxItem_DefaultPreset = "Predefinito"
        Translations.MSG_NoInputOutput = "L'ingresso/uscita video non è specificato."
        ' Joining with vbNewLine puts a carriage return and line feed between the parts. The
        ' stored message is two lines: first the warning about the existing file, then the
        ' overwrite question.
        Translations.MSG_OverwriteProcess = "L'uscita video è già esistente. Assicurati che il file non sia usato da un altro processo" & vbNewLine & "Sei sicuro di voler sovrascrivere?"
        Translations.MSG_NoFFmpeg = "Impossibile trovare FFmpeg." & vbNewLine & "Reinstalla l'utilità con le librerie FFmpeg e riprova."
        Translations.MSG_NoFFplay = "Impossibile trovare FFplay." & vbNewLine & "Reinstalla l'utilità con le librerie FFmpeg e riprova."
        ' The doubled vbNewLine leaves an empty line between the explanation and the two choices.
        ' The result is five lines: the heading, the explanation, a blank line, the OK line and
        ' the Cancel line.
        Translations.MSG_ImportantNotice = "AVVISO IMPORTANTE:" & vbNewLine & "L'effetto glitch è stato disabilitato a causa del fatto che il plugin Frei0r non è supportato in questa versione di Windows." & vbNewLine & vbNewLine & "- Fare clic su OK per continuare." & vbNewLine & "- Fai clic su Annulla per uscire."
        Translations.MSG_SettingsApplied = "Impostazioni applicate."
        Translations.MSG_ConfirmRemovePreset = "Sei sicuro di voler rimuovere questo preset?"
        Translations.MSG_ConfirmOverwritePreset = "Sei sicuro di voler sovrascrivere questo preset?"
        ' Holds two lines, the notice that the preset exists and then the same question stored in
        ' MSG_ConfirmOverwritePreset. The two members are set separately, so changing one does not
        ' change the other.
        Translations.MSG_ConfirmOverwritePreset2 = "Questo preset esiste già." & vbNewLine & "Sei sicuro di voler sovrascrivere questo preset?"
        Translations.MSG_NotAPreset = "Si è verificato un errore durante il tentativo di aprire la preimpostazione. Questo non è un file preimpostato."
        Translations.MSG_CannotRemoveDefaultPreset = "Questa è una preimpostazione predefinita e non può essere rimossa."
        Translations.MSG_CannotSaveDefaultPreset = "Non è possibile salvare la preimpostazione predefinita."

        ' The MSGCpt_ members hold short single-word or two-word titles, kept apart from the
        ' longer MSG_ bodies above.
        Translations.MSGCpt_Error = "Errore"
        Translations.MSGCpt_Warning = "Avviso"
        Translations.MSGCpt_Information = "Informazione"
        Translations.MSGCpt_ImportantNotice = "Avviso importante"

        ' The Dlg members hold titles for file dialogs. The DlgFilter_ members hold only the
        ' descriptive words for file types, with no extension patterns in the stored text.
        Translations.DlgInput = "Ingresso video aperto"
        Translations.DlgOutput = "Salva uscita video"
        Translations.DlgSoundFile = "Importa file audio"
        Translations.DlgSaveLogFile = "Salva file di registro completo"
        Translations.DlgSaveErrorLogFile = "Salva registro rapporti"
        Translations.DlgFilter_SoundFile = "File audio"
        Translations.DlgFilter_AnyFormats = "Qualsiasi formato"
        Translations.DlgFilter_TextFile = "File di testo"

        ' These are the last assignments in the routine. After this line every member the routine
        ' touches holds its Italian value, and nothing else runs before it returns.
        Translations.FFplay_Caption_Preview = "Modalità anteprima"
        Translations.FFplay_Caption_OverlayPreview = "Anteprima effetto sovrapposizione"
        Translations.Caption_BlueScreenPreview = "Anteprima sovrapposizione schermata blu"

    End Sub

End Class
End Namespace
