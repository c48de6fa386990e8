' Supplies Spanish and French interface text. Each language class writes string values into the
' shared members of Translations, screen by screen: splash screen, main window, the video, audio
' and overlay tabs, menus, settings, conversion progress, logs, the about and update panel,
' presets, message boxes, file dialogs and preview captions. Neither class keeps any state of its
' own. The only effect of Spanish.Translate or French.Translate is to overwrite those shared
' values, so whichever ran last sets the language, and a member it does not assign keeps its
' earlier value. Code reading Translations sees a language only after the matching Translate call
' has finished.
Namespace TranslationLanguage
''' <summary>
''' Has no fields and is never instantiated here; its single shared routine is called through the
''' class name, as Spanish.Translate().
''' </summary>
Public Class Spanish

    ''' <summary>
    ''' Assigns every Spanish string in one straight pass with no branching, so running it twice
    ''' gives the same result. Running it after French.Translate replaces each French value it
    ''' assigns. There are no checks or error paths, only plain string assignments.
    ''' </summary>
    Public Shared Sub Translate()
		'SplashScreen
		Translations.Label_SplashScreenInit = "Inicialización..."
		' The trailing spaces on this line and the next two are part of the literal. Any text
		' joined onto the end at run time stays one space apart from the last word; trimming them
		' would run the words together.
		Translations.Label_LoadAssembly = "Inicializando assemblies "
		Translations.Label_LoadResources = "Inicializando recursos "
		Translations.Label_LoadLanguages = "Inicializando idiomas "
		Translations.Label_SplashScreenInitUI = "Inicializando interfaz, por favor espere..."
		' Ends in a space like the splash labels above, so any text joined after it stays
		' separated from the word.
		Translations.Label_Version = "Versión "

		'Main
		Translations.Label_VideoInput = "Entrada de vídeo:"
		Translations.Label_VideoOutput = "Salida de vídeo:"
		Translations.CheckBox_PreviewInput = "Vista previa con entrada de vídeo"
		' Starts with a space instead of ending with one, so it reads correctly when appended to
		' the end of another caption. For example, a title followed by this value gives "Title
		' (Administrador)".
		Translations.Caption_Administrator = " (Administrador)"

		'Image Settings
		Translations.Label_ConstantRateFactor = "Factor de tasa constante"
		Translations.Label_Framerate = "Tasa de fotogramas"
		Translations.Label_GrainNoise = "Ruido de grano"
		Translations.Label_Saturation = "Saturación"
		Translations.Label_ScreenResolution = "Resolución de pantalla"
		Translations.Label_ScreenOffsets = "Desplazamientos de pantalla"
		Translations.Label_ScreenOffsetWidth = "Ancho"
		Translations.Label_ScreenOffsetHeight = "Altura"
		Translations.CheckBox_NoiseOverlay = "Superposición de ruido"
		Translations.CheckBox_Interlacing = "Entrelazado"
		Translations.Label_SmartBlur = "Desenfoque inteligente"
		Translations.Label_SmartBlur_Intensity = "Intensidad"
		Translations.Label_SmartBlur_Filter = "Filtro"
		Translations.Label_GaussianBlur = "Desenfoque gaussiano"
		Translations.Label_Curves = "Curvas"
		Translations.Label_CBrightness = "Brillo"
		Translations.Label_CRed = "Rojo"
		Translations.Label_CGreen = "Verde"
		Translations.Label_CBlue = "Azul"
		Translations.Label_GlitchEffect = "Efecto de fallo"
		' Like the administrator caption, this begins with a space so it can be appended directly
		' after another label. Joined to Label_GlitchEffect, it would read "Efecto de fallo (Sin
		' soporte en Windows 10)".
		Translations.Label_UnsupportedWin10 = " (Sin soporte en Windows 10)"
		Translations.Label_GlitchFrequency = "Frecuencia"
		Translations.Label_GlitchBlockHeight = "Altura del bloque"
		Translations.Label_GlitchShiftIntensity = "Intensidad del cambio"
		Translations.Label_ChromaShift = "Cambio de croma"
		' Label_ChromaRed and Label_ChromaBlue hold the same words as Label_CRed and Label_CBlue.
		' They are separate members, so editing one pair leaves the other unchanged.
		Translations.Label_ChromaRed = "Rojo"
		Translations.Label_ChromaBlue = "Azul"

		'Audio Settings
		Translations.Label_ArtifactVolume = "Volumen de artefacto"
		Translations.Label_VideoVolume = "Volumen de vídeo"
		Translations.Label_LowPass = "Pase bajo"
		Translations.Label_HighPass = "Pase alto"
		Translations.CheckBox_Mono = "Pista mono"
		Translations.Label_Artifacts = "Efectos de sonido de artefactos"
		' Ends in a space, as ListBoxItem_Overlay below does, so a suffix joined to it stays
		' apart. For example, "Artefacto " plus "1" gives "Artefacto 1".
		Translations.ListBoxItem_Artifact = "Artefacto "

		'Overlay Settings
		Translations.Label_IntroOverlay = "Duración de la superposición de introducción"
		Translations.Label_OutroOverlay = "Duración de la superposición de Outro"
		Translations.Label_Fonts = "Fuente:"
		Translations.Label_PlayStopFontSize = "Tamaño de fuente de superposición de Play/Stop"
		Translations.Label_PlayStopOutlineSize = "Play/Stop el tamaño del esquema de superposición"
		Translations.Label_OverlayEffects = "Efectos superpuestos"
		Translations.CheckBox_BlueScreen = "Inicio de pantalla azul"
		' "SP" reads the same in both languages but is still assigned, so switching language
		' always writes this member rather than leaving an earlier value in place.
		Translations.CheckBox_SPOverlay = "SP"
		Translations.CheckBox_Watermark = "Filigrana"
		Translations.ListBoxItem_NoOverlay = "Ninguna"
		Translations.ListBoxItem_Overlay = "Superposición "

		'Combo Box Items
		Translations.ComboBoxItem_VHS_LightBlue = "Azul Claro"
		Translations.ComboBoxItem_VHS_Blue = "Azul"
		Translations.ComboBoxItem_VHS_DarkBlue = "Azul Oscuro"
		Translations.ComboBoxItem_IconsOnly = "Iconos"

		'Tabs
		Translations.Tab_VideoSettings = "Ajustes de vídeo"
		Translations.Tab_AudioSettings = "Configuración de audio"
		Translations.Tab_OverlaySettings = "Ajustes de Superposiciones/Filigranas"

		'Buttons
		Translations.Button_PreviewOverlay = "Superposición de vista previa"
		Translations.Button_Browse = "Navegar"
		Translations.Button_Default = "Restablecer predeterminado"
		Translations.Button_Preview = "Vista previa"
		Translations.Button_Convert = "Convertir"

		'Menu
		Translations.Menu_Presets = "Ajustes preestablecidos"
		Translations.Menu_Settings = "Ajustes"
		Translations.Menu_Exit = "Salida"
		Translations.Menu_About = "Acerca de"

		'Settings
		Translations.Caption_Settings = "Ajustes"
		Translations.CheckBox_ShowProcessLog = "Mostrar consola de registro de procesamiento"
		Translations.CheckBox_ShowReport = "Mostrar informe si hubo un error"
		Translations.CheckBox_PlaySoundwhenComplete = "Reproducir el sonido cuando se completa la conversión"
		Translations.Label_SoundType = "Tipo de sonido:"
		Translations.Label_CustomSound = "Sonido personalizado:"
		Translations.Button_ImportSound = "Importar"
		Translations.Button_RemoveSound = "Eliminar"
		Translations.Button_PlaySound = "Jugar"
		Translations.GroupBox_SoundSettings = "Configuración de sonido"
		' The names FFmpeg, MP4 and AVI stay untranslated inside the localized sentence in both
		' languages.
		Translations.GroupBox_SpeedPresets = "Ajustes preestablecidos de velocidades de códec FFmpeg MP4/AVI"
		Translations.Label_Language = "Idioma:"
		Translations.Button_Apply = "Aplicar"
		Translations.Label_SettingsVideoInput = "Entrada de vídeo:"
		Translations.Label_SettingsNoiseEffect = "Efecto de ruido:"
		Translations.Label_SettingsOverlayEffect = "Efecto de superposición:"
		Translations.Label_SettingsVideoOutput = "Salida de vídeo:"
		Translations.ComboBoxItem_Sounds_Pluck = "Arranca"
		Translations.ComboBoxItem_Sounds_WindowsSystem = "Sistemas Windows"
		Translations.ComboBoxItem_Sounds_Custom = "Personalizado"

		'Convert
		Translations.Caption_Convert = "Convertir vídeo en VHS realistas..."
		Translations.Label_Status_PreProcess = "ENTRADA DE VÍDEO PRE-PROCESAMIENTO..."
		Translations.Label_Status_Noise = "APLICACIÓN DEL EFECTO RUIDO..."
		Translations.Label_Status_Overlay = "APLICACIÓN DEL EFECTO DE SUPERPOSICIÓN..."
		Translations.Label_Status_PostProcess = "SALIDA DE VÍDEO POST-PROCESAMIENTO..."
		Translations.Label_Status_Complete = "COMPLETADO"
		Translations.Label_Status_Failed = "FALLÓ"
		Translations.Button_Cancel = "Cancelar"
		Translations.Button_Close = "Cerrar"
		Translations.Button_PlayVideo = "Reproducir vídeo"
		' Begins with a space so a number placed before it stays apart. For example, "42" joined
		' with this value reads "42 segundos estimados".
		Translations.Label_EstimatedTime = " segundos estimados"

		'Process Console
		Translations.Caption_ProcessConsole = "Consola de registro de procesamiento"

		'Report
		Translations.Menu_SaveFullLog = "Guardar registro completo"
		Translations.Caption_ErrorReport = "Registro de informe de errores"
		Translations.Menu_SaveErrorLog = "Guardar registro"
		Translations.Menu_ClearErrorLog = "Borrar"

		'About
		Translations.Caption_About = "Acerca de"
		Translations.Tab_FFmpegLicense = "Licencia FFmpeg"
		Translations.Tab_Frei0rLicense = "Licencia Frei0r"
		Translations.Tab_SoftwareInfo = "Información de versiones de software"
		Translations.Tab_Updates = "Actualizaciones"
		Translations.Button_CheckUpdates = "Buscar actualizaciones más nueva"
		Translations.Button_Update = "Actualizar a una versión más nueva"
		Translations.Button_Changelog = "Registro de cambios"
		' Inside a VB string literal, two double quotes produce one quote character, so the stored
		' text shows the button name in quotes. The quoted name repeats Button_CheckUpdates word
		' for word; if that button text changes, this sentence must be edited to match.
		Translations.Label_UpdateInit = "Haga clic en ""Buscar actualizaciones más nueva"" para verificar si existe una versión más reciente."
		Translations.Label_CheckingInternet = "Esperando la conexión a Internet..."
		Translations.Label_NoInternet = "No hay conexión a Internet."
		Translations.Label_CheckingUpdate = "Buscando una nueva versión..."
		' The quoted phrase likewise repeats the text of Button_Update exactly, so the two must be
		' kept in step.
		Translations.Label_UpdateExist = "Existe una versión más nueva. Haga clic en ""Actualizar a una versión más nueva"" para descargar e instalar la actualización."
		Translations.Label_LatestUpdate = "Está utilizando la última versión actual."
		' The trailing space keeps any text appended after this label, such as progress, separated
		' from it.
		Translations.Label_DownloadUpdate = "Descarga de actualización... "
		Translations.Label_UpdateCanceled = "Actualización cancelada por el usuario."
		Translations.Label_UpdateError = "La actualización falló debido a un error."
		Translations.Button_CancelUpdate = "Cancelar actualización"
		Translations.CheckBox_AutoUpdate = "Verificación automática y descarga de actualización al inicio"

		'Presets Manager
		Translations.Caption_PresetsManager = "Administrador de ajustes preestablecidos"
		Translations.Button_LoadPreset = "Preajuste de carga"
		Translations.Button_OverwritePreset = "Sobrescribir preajuste"
		Translations.Button_SaveNewPreset = "Guardar nuevo preset"
		Translations.Button_RemovePreset = "Quitar preajuste"
		Translations.Label_PresetLoad = "Preajuste cargado"
		Translations.Label_PresetSave = "Preset guardado"
		Translations.Label_PresetRemove = "Preset eliminado"

		'New Preset
		Translations.Caption_SaveNewPreset = "Guardar nuevo preset"
		Translations.Label_PresetName = "Nombre predefinido:"
		Translations.Button_Save = "Guardar"
		Translations.ListBoxItem_DefaultPreset = "Por defecto"

		'Messages
		Translations.MSG_NoInputOutput = "No se especifica la entrada/salida del vídeo."
		' The & operators join the pieces into one string at assignment time. vbNewLine inserts
		' the platform line break, so the warning and the question end up on separate lines of a
		' single stored value.
		Translations.MSG_OverwriteProcess = "La salida de vídeo ya existe. Asegúrese de que el archivo no sea utilizado por otro proceso" & vbNewLine & "¿Está seguro de que desea sobrescribir?"
		Translations.MSG_NoFFmpeg = "El FFmpeg no se encuentra." & vbNewLine & "Por favor vuelva a instalar la utilidad con las bibliotecas FFmpeg e inténtelo de nuevo."
		Translations.MSG_NoFFplay = "No se encuentra FFplay." & vbNewLine & "Por favor, vuelva a instalar la utilidad con las bibliotecas FFmpeg e inténtelo de nuevo."
		' Two vbNewLine in a row leave a blank line before the two instruction lines. Those lines
		' name OK and Cancelar; Cancelar matches the Button_Cancel text set above, so changing
		' either one may warrant changing the other.
		Translations.MSG_ImportantNotice = "AVISO IMPORTANTE:" & vbNewLine & "El efecto de fallo ha sido desactivado debido a que el plugin Frei0r no es compatible con esta versión de Windows." & vbNewLine & vbNewLine & "- Haga clic en OK para continuar." & vbNewLine & "- Haga clic en Cancelar para salir."
		Translations.MSG_SettingsApplied = "Configuración aplicada."
		Translations.MSG_ConfirmRemovePreset = "¿Está seguro de que desea eliminar este preset?"
		Translations.MSG_ConfirmOverwritePreset = "¿Está seguro de que desea sobrescribir este preset?"
		Translations.MSG_ConfirmOverwritePreset2 = "Este preset ya existe." & vbNewLine & "¿Está seguro de que desea sobrescribir este preset?"
		Translations.MSG_NotAPreset = "Se produjo un error al intentar abrir el preset. Este no es un archivo preestablecido."
		Translations.MSG_CannotRemoveDefaultPreset = "Este es un valor predeterminado y no se pudo quitar."
		Translations.MSG_CannotSaveDefaultPreset = "No puede guardar el valor predeterminado."

		'Message Captions
		Translations.MSGCpt_Error = "Error"
		Translations.MSGCpt_Warning = "Advertencia"
		Translations.MSGCpt_Information = "Información"
		Translations.MSGCpt_ImportantNotice = "Aviso importante"

		'Dialog Box
		Translations.DlgInput = "Abrir entrada de vídeo"
		Translations.DlgOutput = "Guardar salida de vídeo"
		Translations.DlgSoundFile = "Importar archivo de sonido"
		Translations.DlgSaveLogFile = "Guardar archivo de registro completo"
		Translations.DlgSaveErrorLogFile = "Guardar registro de informes"

		'Filter
		Translations.DlgFilter_SoundFile = "Archivo de sonido"
		Translations.DlgFilter_AnyFormats = "Cualquier formato"
		Translations.DlgFilter_TextFile = "Archivo de texto"

		'FFplay
		Translations.FFplay_Caption_Preview = "Modo de vista previa"
		Translations.FFplay_Caption_OverlayPreview = "Vista previa del efecto de superposición"
		' Caption_BlueScreenPreview sits with the FFplay captions but has no FFplay_ prefix, and
		' it must be assigned under exactly that member name.
		Translations.Caption_BlueScreenPreview = "Vista previa de inicio de pantalla azul"

	End Sub
End Class

''' <summary>
''' Same shape as the Spanish class: no fields, and one shared routine called as French.Translate().
''' </summary>
Public Class French
    ''' <summary>
    ''' Writes French values into the same shared Translations class, overwriting whatever the
    ''' Spanish routine or an earlier call stored. Any member this routine does not assign keeps the
    ''' previous language's text.
    ''' </summary>
    Public Shared Sub Translate()
		'SplashScreen
		Translations.Label_SplashScreenInit = "Initialisation..."
		' Apostrophes, as in d'assemblies, need no escaping inside a VB string; only a double
		' quote does. The trailing space serves the same joining purpose as in the Spanish labels.
		Translations.Label_LoadAssembly = "Initialisation d'assemblies "
		Translations.Label_LoadResources = "Initialisation de ressources "
		Translations.Label_LoadLanguages = "Initialisation de langues "
		Translations.Label_SplashScreenInitUI = "Initialisation du l'interface, veuillez patienter..."
		Translations.Label_Version = "Version "

		'Main
		Translations.Label_VideoInput = "Entrée vidéo:"
		Translations.Label_VideoOutput = "Sortie vidéo:"
		Translations.CheckBox_PreviewInput = "Aperçu avec l'entrée vidéo"
		' The leading space lets this suffix be appended straight after another caption, as with
		' the Spanish version.
		Translations.Caption_Administrator = " (Administrateur)"

		'Image Settings
		Translations.Label_ConstantRateFactor = "Facteur de taux constant"
		Translations.Label_Framerate = "Fréquence d'images"
		Translations.Label_GrainNoise = "Bruit du grain"
		Translations.Label_Saturation = "Saturation"
		Translations.Label_ScreenResolution = "Résolution d'écran"
		Translations.Label_ScreenOffsets = "Décalages d'écran"
		Translations.Label_ScreenOffsetWidth = "Largeur"
		Translations.Label_ScreenOffsetHeight = "Hauteur"
		Translations.CheckBox_NoiseOverlay = "Superposition de bruit"
		Translations.CheckBox_Interlacing = "Entrelacement"
		Translations.Label_SmartBlur = "Flou artistique"
		Translations.Label_SmartBlur_Intensity = "Intensité"
		Translations.Label_SmartBlur_Filter = "Filtre"
		Translations.Label_GaussianBlur = "Flou gaussien"
		Translations.Label_Curves = "Courbes de couleurs"
		Translations.Label_CBrightness = "Luminosité"
		Translations.Label_CRed = "Rouge"
		Translations.Label_CGreen = "Vert"
		Translations.Label_CBlue = "Bleu"
		Translations.Label_GlitchEffect = "Effet statique"
		' Begins with a space so it can follow another label directly. Joined to
		' Label_GlitchEffect, it would read "Effet statique (No supporté sur Windows 10)".
		Translations.Label_UnsupportedWin10 = " (No supporté sur Windows 10)"
		Translations.Label_GlitchFrequency = "Fréquence"
		Translations.Label_GlitchBlockHeight = "Hauteur du bloc"
		Translations.Label_GlitchShiftIntensity = "Intensité du changement"
		Translations.Label_ChromaShift = "Chrominance"
		Translations.Label_ChromaRed = "Rouge"
		Translations.Label_ChromaBlue = "Bleu"

		'Audio Settings
		Translations.Label_ArtifactVolume = "Volume d'artefact"
		Translations.Label_VideoVolume = "Volume du vidéo"
		Translations.Label_LowPass = "Passe-bas"
		Translations.Label_HighPass = "Passe-haut"
		Translations.CheckBox_Mono = "Piste mono"
		Translations.Label_Artifacts = "Effets sonores d'artefacts"
		' The trailing space keeps an appended suffix apart, so "Artefact " plus "2" gives
		' "Artefact 2".
		Translations.ListBoxItem_Artifact = "Artefact "

		'Overlay Settings
		Translations.Label_IntroOverlay = "Durée superposition d'intro"
		Translations.Label_OutroOverlay = "Durée superposition sortie"
		Translations.Label_Fonts = "Police:"
		Translations.Label_PlayStopFontSize = "Taille du police"
		Translations.Label_PlayStopOutlineSize = "Taille du contour"
		Translations.Label_OverlayEffects = "Effets de superpositions"
		Translations.CheckBox_BlueScreen = "Démarrage d'écran bleu"
		Translations.CheckBox_SPOverlay = "SP"
		Translations.CheckBox_Watermark = "Filigrane"
		Translations.ListBoxItem_NoOverlay = "Aucune"
		Translations.ListBoxItem_Overlay = "Superposition "

		'Combo Box Items
		Translations.ComboBoxItem_VHS_LightBlue = "Bleu Clair"
		Translations.ComboBoxItem_VHS_Blue = "Bleu"
		Translations.ComboBoxItem_VHS_DarkBlue = "Bleu Foncé"
		Translations.ComboBoxItem_IconsOnly = "Icônes"

		'Tabs
		Translations.Tab_VideoSettings = "Paramètres vidéo"
		Translations.Tab_AudioSettings = "Paramètres audio"
		Translations.Tab_OverlaySettings = "Paramètres filigranes/superpositions"

		'Buttons
		Translations.Button_PreviewOverlay = "Aperçu superposition"
		Translations.Button_Browse = "Parcourir"
		Translations.Button_Default = "Restaurer par défaut"
		Translations.Button_Preview = "Aperçu"
		Translations.Button_Convert = "Convertir"

		'Menu
		Translations.Menu_Presets = "Préréglages"
		Translations.Menu_Settings = "Paramètres"
		Translations.Menu_Exit = "Sortir"
		Translations.Menu_About = "À propos"

		'Settings
		Translations.Caption_Settings = "Paramètres"
		Translations.CheckBox_ShowProcessLog = "Afficher le console du journal de traitement"
		Translations.CheckBox_ShowReport = "Afficher le rapport si une erreur s'est produite"
		Translations.CheckBox_PlaySoundwhenComplete = "Emet le son après le processus terminé"
		Translations.Label_SoundType = "Type sonore:"
		Translations.Label_CustomSound = "Sonore personalisé:"
		Translations.Button_ImportSound = "Importer"
		Translations.Button_RemoveSound = "Retirer"
		Translations.Button_PlaySound = "Lecture"
		Translations.GroupBox_SoundSettings = "Paramètres sonore"
		Translations.GroupBox_SpeedPresets = "Préréglages de vitesse du codec FFmpeg MP4/AVI"
		Translations.Label_Language = "Langue:"
		Translations.Button_Apply = "Appliquer"
		Translations.Label_SettingsVideoInput = "Entrée vidéo:"
		Translations.Label_SettingsNoiseEffect = "Effet de bruit:"
		Translations.Label_SettingsOverlayEffect = "Effet superposition:"
		Translations.Label_SettingsVideoOutput = "Sortie vidéo:"
		Translations.ComboBoxItem_Sounds_Pluck = "Pincage"
		Translations.ComboBoxItem_Sounds_WindowsSystem = "Système Windows"
		Translations.ComboBoxItem_Sounds_Custom = "Personalisé"

		'Convert
		Translations.Caption_Convert = "Conversion du vidéo en VHS réaliste..."
		Translations.Label_Status_PreProcess = "PRÉ-TRAITEMENT D'ENTRÉE VIDÉO..."
		Translations.Label_Status_Noise = "APPLIQUER L'EFFET DE BRUIT..."
		Translations.Label_Status_Overlay = "APPLIQUER L'EFFET DE SUPERPOSITION..."
		Translations.Label_Status_PostProcess = "POST-TRAITEMENT DU SORTIE VIDÉO..."
		Translations.Label_Status_Complete = "TERMINÉ"
		Translations.Label_Status_Failed = "ÉCHEC"
		Translations.Button_Cancel = "Annuler"
		Translations.Button_Close = "Fermer"
		' This holds the same word as Button_PlaySound, but the two are distinct members, so
		' either can be reworded alone.
		Translations.Button_PlayVideo = "Lecture"
		' The leading space separates a number placed in front. For example, "12" joined with this
		' value gives "12 secondes estimée".
		Translations.Label_EstimatedTime = " secondes estimée"

		'Process Console
		Translations.Caption_ProcessConsole = "Console du journal de traitement"

		'Report
		Translations.Menu_SaveFullLog = "Enregistrer le journal"
		Translations.Caption_ErrorReport = "Journal du rapport d'erreur"
		Translations.Menu_SaveErrorLog = "Enregistrer le journal"
		Translations.Menu_ClearErrorLog = "Effacer"

		'About
		Translations.Caption_About = "À propos de"
		Translations.Tab_FFmpegLicense = "Licence FFmpeg"
		Translations.Tab_Frei0rLicense = "Licence Frei0r"
		Translations.Tab_SoftwareInfo = "Information du version de logiciels"
		Translations.Tab_Updates = "Mises à jour"
		Translations.Button_CheckUpdates = "Vérifier les mises à jour"
		Translations.Button_Update = "Démarrer la mise à jour"
		Translations.Button_Changelog = "Liste de changements"
		' The doubled quotes yield literal quote marks around a phrase that matches
		' Button_CheckUpdates, "Vérifier les mises à jour". Keep the two identical when editing.
		Translations.Label_UpdateInit = "Cliquez sur ""Vérifier les mises à jour"" pour vérifier si la nouvelle mise a jour existe."
		Translations.Label_CheckingInternet = "En attente du connexion à internet..."
		Translations.Label_NoInternet = "Aucune connexion à internet."
		Translations.Label_CheckingUpdate = "Vérification du mise à jour..."
		' The quoted phrase repeats Button_Update, "Démarrer la mise à jour", and must follow any
		' change to that member.
		Translations.Label_UpdateExist = "Vous avez une nouvelle mise à jour. Cliquez sur ""Démarrer la mise à jour"" pour télécharger et installer."
		Translations.Label_LatestUpdate = "Vous utilisez la version récente."
		' The trailing space keeps text appended after this label separated from it.
		Translations.Label_DownloadUpdate = "Téléchargement... "
		Translations.Label_UpdateCanceled = "Mise à jour annulée par l'utilisateur."
		Translations.Label_UpdateError = "Échec du mise à jour car une erreur s'est produite."
		Translations.Button_CancelUpdate = "Annuler la mise à jour"
		Translations.CheckBox_AutoUpdate = "Verifier et télécharger la mise à jour automatiquement au démarrage"

		'Presets Manager
		Translations.Caption_PresetsManager = "Gestionnaire de préréglages"
		Translations.Button_LoadPreset = "Charger le préréglage"
		Translations.Button_OverwritePreset = "Écraser le préréglage"
		Translations.Button_SaveNewPreset = "Enregistrer le nouveau préréglage"
		Translations.Button_RemovePreset = "Supprimer le préréglage"
		Translations.Label_PresetLoad = "Préréglage chargé"
		Translations.Label_PresetSave = "Préréglage enregistré"
		Translations.Label_PresetRemove = "Préréglage supprimé"

		'New Preset
		Translations.Caption_SaveNewPreset = "Enregistrer le nouveau préréglage"
		Translations.Label_PresetName = "Nom du préréglage:"
		Translations.Button_Save = "Enregistrer"
		Translations.ListBoxItem_DefaultPreset = "Défaut"

		'Messages
		Translations.MSG_NoInputOutput = "Aucune vidéo d'entrée/sortie n'a été spécifiée."
		' vbNewLine splits the stored message into a statement line and a question line; the &
		' operators build it as one string.
		Translations.MSG_OverwriteProcess = "La sortie vidéo existe déjà. Assurez-vous que le fichier n'est pas utilisé par un autre processus." & vbNewLine & "Êtes-vous sûr de vouloir l'écraser?"
		Translations.MSG_NoFFmpeg = "Le ficher FFmpeg n'a pas été trouvé." & vbNewLine & "Veuillez réinstaller avec la bibliothèque du FFmpeg et réessayer."
		Translations.MSG_NoFFplay = "Le ficher FFplay n'a pas été trouvé." & vbNewLine & "Veuillez réinstaller avec la bibliothèque du FFmpeg et réessayer."
		' A double vbNewLine leaves a blank line before the instructions. The instructions mention
		' OK and Annuler, and Annuler matches the Button_Cancel value set above.
		Translations.MSG_ImportantNotice = "AVIS IMPORTANT:" & vbNewLine & "L'effet statique a été désactivé car le plug-in Frei0r n'est pas supporté sur cette version de Windows." & vbNewLine & vbNewLine & "- Cliquez OK pour continuer." & vbNewLine & "- Cliquez Annuler pour sortir."
		Translations.MSG_SettingsApplied = "Paramètres appliqué."
		Translations.MSG_ConfirmRemovePreset = "Êtes-vous sûr de vouloir supprimer ce préréglage?"
		Translations.MSG_ConfirmOverwritePreset = "Êtes-vous sûr de vouloir écraser ce préréglage?"
		Translations.MSG_ConfirmOverwritePreset2 = "Ce préréglage existe déjà." & vbNewLine & "Êtes-vous sûr de vouloir écraser ce préréglage?"
		Translations.MSG_NotAPreset = "Une erreur s'est produite en essayant d'ouvrir ce préréglage. Ceci n'est pas un préréglage."
		Translations.MSG_CannotRemoveDefaultPreset = "Il s'agit d'un préréglage par défaut et il n'a pas pu être supprimé."
		Translations.MSG_CannotSaveDefaultPreset = "Vous ne pouvez pas enregistrer le préréglage par défaut."

		'Message Captions
		Translations.MSGCpt_Error = "Erreur"
		Translations.MSGCpt_Warning = "Avertissement"
		Translations.MSGCpt_Information = "Information"
		Translations.MSGCpt_ImportantNotice = "Avis Important"

		'Dialog Box
		Translations.DlgInput = "Ouvrir l'entrée vidéo"
		Translations.DlgOutput = "Enregistrer la sortie vidéo"
		Translations.DlgSoundFile = "Importer le fichier sonore"
		Translations.DlgSaveLogFile = "Enregister le fichier du journal"
		Translations.DlgSaveErrorLogFile = "Enregistrer le fichier du journal de rapport"

		'Filter
		Translations.DlgFilter_SoundFile = "Fichier sonore"
		Translations.DlgFilter_AnyFormats = "Tous les formats"
		Translations.DlgFilter_TextFile = "Fichier texte"

		'FFplay
		Translations.FFplay_Caption_Preview = "Mode d'aperçu"
		Translations.FFplay_Caption_OverlayPreview = "Aperçu d'effet de superposition"
		' This is the last assignment. The routine returns nothing, so callers get no
		' confirmation; the result is visible only through the values now held in Translations.
		Translations.Caption_BlueScreenPreview = "Aperçu du démarrage d'écran bleu"

	End Sub
End Class
End Namespace
