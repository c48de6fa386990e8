' Fills the shared text members of Translations with Portuguese strings, section by section for
' the splash screen, main window, settings, conversion, updates, presets, message boxes and
' dialogs. The class holds nothing itself; every line writes straight into Translations. Because
' the members are shared and each assignment replaces the previous value, whichever language's
' Translate ran last decides the interface text. A member this method does not assign keeps its
' earlier value. Running it again only rewrites the same strings.
Namespace TranslationLanguage
''' <summary>
''' Declares only a shared method, so it is called as Portuguese.Translate without an instance.
''' </summary>
Public Class Portuguese
    ''' <summary>
    ''' No assignment depends on another, so the order of the lines has no effect. Deleting a line
    ''' leaves that member in the language that set it last.
    ''' </summary>
    Public Shared Sub Translate()

        'SPLASH SCREEN
        Translations.Label_SplashScreenInit = "Inicialização..."
        ' This string and the two after it end with a space, so text concatenated after them does
        ' not touch the last word.
        Translations.Label_LoadAssembly = "Inicialização assemblies "
        Translations.Label_LoadResources = "Inicialização recursos "
        Translations.Label_LoadLanguages = "Inicialização idiomas "
        Translations.Label_SplashScreenInitUI = "Interface de inicialização, por favor aguarde..."
        ' The trailing space separates the word from a number joined after it. For example,
        ' "Versão " & "2.1" gives "Versão 2.1".
        Translations.Label_Version = "Versão "

        'MAIN SCREEN
        Translations.Label_VideoInput = "Entrada de vídeo:"
        Translations.Label_VideoOutput = "Saída de vídeo:"
        Translations.CheckBox_PreviewInput = "Visualização com entrada de vídeo"
        ' The leading space and parentheses let this be appended to another caption. For example,
        ' "Configurações" & this gives "Configurações (Administrador)".
        Translations.Caption_Administrator = " (Administrador)"
        Translations.Label_ConstantRateFactor = "Fator de Taxa Constante"
        Translations.Label_Framerate = "Taxa de quadros"
        Translations.Label_GrainNoise = "Ruído de grão"
        Translations.Label_Saturation = "Saturação"
        Translations.Label_ScreenResolution = "Resolução da tela"
        Translations.Label_ScreenOffsets = "Deslocamentos de Tela"
        Translations.Label_ScreenOffsetWidth = "Largura"
        Translations.Label_ScreenOffsetHeight = "Altura"
        Translations.CheckBox_NoiseOverlay = "Sobreposição de ruído"
        Translations.CheckBox_Interlacing = "Entrelaçamento"
        Translations.Label_SmartBlur = "Borrão inteligente"
        Translations.Label_SmartBlur_Intensity = "Intensidade"
        Translations.Label_SmartBlur_Filter = "Filtro"
        Translations.Label_GaussianBlur = "Borrão Gaussiano"
        Translations.Label_Curves = "Curvas"
        Translations.Label_CBrightness = "Brilho"
        Translations.Label_CRed = "Vermelho"
        Translations.Label_CGreen = "Verde"
        Translations.Label_CBlue = "Azul"
        Translations.Label_GlitchEffect = "Efeito Glitch"
        ' Begins with a space so it reads correctly after preceding text. For example, "Efeito
        ' Glitch" & this gives "Efeito Glitch (Sem suporte no Windows 10)".
        Translations.Label_UnsupportedWin10 = " (Sem suporte no Windows 10)"
        Translations.Label_GlitchFrequency = "Frequência"
        Translations.Label_GlitchBlockHeight = "Altura do bloco"
        Translations.Label_GlitchShiftIntensity = "Intensidade de Mudança"
        Translations.Label_ChromaShift = "Deslocamento Chroma"
        ' Same words as Label_CRed and Label_CBlue above, but these are separate members, so each
        ' pair can be reworded on its own.
        Translations.Label_ChromaRed = "Vermelho"
        Translations.Label_ChromaBlue = "Azul"
        Translations.Label_ArtifactVolume = "Volume do Artefato"
        Translations.Label_VideoVolume = "Volume de Vídeo"
        Translations.Label_LowPass = "Passe Baixo"
        Translations.Label_HighPass = "Passe Alto"
        Translations.CheckBox_Mono = "Faixa mono"
        Translations.Label_Artifacts = "Efeitos Sonoros de Artefatos"
        ' The trailing space keeps an appended number apart. For example, "Artefato " & "2" gives
        ' "Artefato 2".
        Translations.ListBoxItem_Artifact = "Artefato "
        Translations.Label_IntroOverlay = "Duração da Sobreposição de Introdução"
        Translations.Label_OutroOverlay = "Duração da Outra Sobreposição"
        Translations.Label_Fonts = "Fonte:"
        Translations.Label_PlayStopFontSize = "Tamanho da fonte de sobreposição de Play/Stop"
        Translations.Label_PlayStopOutlineSize = "Tamanho do contorno de sobreposição de Play/Stop"
        Translations.Label_OverlayEffects = "Efeitos de sobreposição"
        Translations.CheckBox_BlueScreen = "Inicialização de tela azul"
        ' Kept as the abbreviation, the same value the German Translate assigns.
        Translations.CheckBox_SPOverlay = "SP"
        Translations.CheckBox_Watermark = "Filigrana"

        'LIST BOX
        Translations.ListBoxItem_NoOverlay = "Nenhum"
        ' Ends with a space like ListBoxItem_Artifact, so an index joined after it stays
        ' separated.
        Translations.ListBoxItem_Overlay = "Sobreposição "

        'COMBOBOX
        Translations.ComboBoxItem_VHS_LightBlue = "Azul Claro"
        Translations.ComboBoxItem_VHS_Blue = "Azul"
        Translations.ComboBoxItem_VHS_DarkBlue = "Azul Escuro"
        Translations.ComboBoxItem_IconsOnly = "­­Ícones"

        'TAB CONTROLS
        Translations.Tab_VideoSettings = "Configurações de vídeo"
        Translations.Tab_AudioSettings = "Configurações de áudio"
        Translations.Tab_OverlaySettings = "Configurações de Sobreposições/Filigranas"

        'BUTTONS
        Translations.Button_PreviewOverlay = "Sobreposição de visualização"
        Translations.Button_Browse = "Procurar"
        Translations.Button_Default = "Redefinir padrão"
        Translations.Button_Preview = "Pré-visualização"
        Translations.Button_Convert = "Converter"

        'MENU
        Translations.Menu_Presets = "Predefinições"
        Translations.Menu_Settings = "Configurações"
        Translations.Menu_Exit = "Saída"
        Translations.Menu_About = "Sobre"

        'SETTINGS
        Translations.Caption_Settings = "Configurações"
        Translations.CheckBox_ShowProcessLog = "Mostrar console de log de processamento"
        Translations.CheckBox_ShowReport = "Mostrar relatório se houve um erro"
        Translations.CheckBox_PlaySoundwhenComplete = "Reproduzir o som quando a conversão é concluída"
        Translations.Label_SoundType = "Tipo de som:"
        Translations.Label_CustomSound = "Som personalizado:"
        Translations.Button_ImportSound = "Importar"
        Translations.Button_RemoveSound = "Remover"
        Translations.Button_PlaySound = "Jogar"
        Translations.GroupBox_SoundSettings = "Configurações de som"
        ' FFmpeg, MP4, AVI, Codec and Presets are left untranslated as names of the tool, formats
        ' and encoder settings.
        Translations.GroupBox_SpeedPresets = "FFmpeg MP4/AVI Codec Velocidades Presets"
        Translations.Label_Language = "Idioma:"
        Translations.Button_Apply = "Aplicar"

        'TOOLTIP SETTINGS
        Translations.Label_SettingsVideoInput = "Entrada de vídeo:"
        Translations.Label_SettingsNoiseEffect = "Efeito de ruído:"
        Translations.Label_SettingsOverlayEffect = "Efeito de sobreposição:"
        Translations.Label_SettingsVideoOutput = "Saída de vídeo:"

        'SOUNDS COMBOBOX 
        Translations.ComboBoxItem_Sounds_Pluck = "Arrancar"
        Translations.ComboBoxItem_Sounds_WindowsSystem = "Sistema Windows"
        Translations.ComboBoxItem_Sounds_Custom = "Personalizado"

        'CONVERT
        Translations.Caption_Convert = "Convertendo vídeo em VHS..."
        ' Status texts for steps still in progress are upper case and end in an ellipsis. The
        ' completed and failed texts drop it because they describe a final state.
        Translations.Label_Status_PreProcess = "ENTRADA DE VÍDEO DE PRÉ-PROCESSAMENTO..."
        Translations.Label_Status_Noise = "APLICANDO EFEITO DE RUÍDO..."
        Translations.Label_Status_Overlay = "APLICANDO EFEITO DE SOBREPOSIÇÃO..."
        Translations.Label_Status_PostProcess = "SAÍDA DE VÍDEO DE PÓS-PROCESSAMENTO..."
        Translations.Label_Status_Complete = "CONCLUÍDO"
        Translations.Label_Status_Failed = "FALHOU"
        Translations.Button_Cancel = "Cancelar"
        Translations.Button_Close = "Fechar"
        Translations.Button_PlayVideo = "Reproduzir vídeo"
        ' The leading space lets a number be placed in front. For example, "30" & this gives "30
        ' segundos estimados".
        Translations.Label_EstimatedTime = " segundos estimados"

        'CONVERT PROCESS CONSOLE 
        Translations.Caption_ProcessConsole = "Console de log de processamento"
        Translations.Menu_SaveFullLog = "Salvar registro completo"

        'CONVERT ERROR REPORT LOG 
        Translations.Caption_ErrorReport = "Log de relatório de erro"
        Translations.Menu_SaveErrorLog = "Salvar log"
        Translations.Menu_ClearErrorLog = "Limpar"

        'ABOUT CONSOLE 
        Translations.Caption_About = "Sobre"
        Translations.Tab_FFmpegLicense = "Licença FFmpeg"
        Translations.Tab_Frei0rLicense = "Licença Frei0r"
        Translations.Tab_SoftwareInfo = "Informações da versão do software"

        'UPDATES
        Translations.Tab_Updates = "Atualizações"
        Translations.Button_CheckUpdates = "Verifique a atualização mais recente"
        Translations.Button_Update = "Atualização para a versão mais recente"
        Translations.Button_Changelog = "Histórico de alterações"
        ' A doubled quote "" inside a VB string literal becomes a single quote character. The user
        ' sees the Button_CheckUpdates text, which is the same words, in quotation marks.
        Translations.Label_UpdateInit = "Clique em ""Verifique a atualização mais recente"" para verificar se a versão mais recente existe."
        Translations.Label_CheckingInternet = "À espera de ligação à Internet..."
        Translations.Label_NoInternet = "Nenhuma conexão com a internet."
        Translations.Label_CheckingUpdate = "Verificando a versão mais recente..."
        ' The doubled quotes again produce quotation marks around a button name inside the
        ' message.
        Translations.Label_UpdateExist = "A versão mais recente existe. Carregue em ""Actualizar para a versão mais recente"" para transferir e instalar a actualização."
        Translations.Label_LatestUpdate = "Você está usando a versão mais recente atual."
        Translations.Label_DownloadUpdate = "Baixando atualização... "
        Translations.Label_UpdateCanceled = "Atualização cancelada pelo usuário."
        Translations.Label_UpdateError = "Falha na atualização devido a um erro."
        Translations.Button_CancelUpdate = "Cancelar Atualização"
        Translations.CheckBox_AutoUpdate = "Verificação automática e download da atualização na inicialização"

        'PRESETS MANAGER
        Translations.Caption_PresetsManager = "Gerenciador de predefinições"
        Translations.Button_LoadPreset = "Carregar predefinição"
        Translations.Button_OverwritePreset = "Substituir predefinição"
        Translations.Button_SaveNewPreset = "Salvar nova predefinição"
        Translations.Button_RemovePreset = "Remover predefinição"
        Translations.Label_PresetLoad = "Predefinição carregada"
        Translations.Label_PresetSave = "Predefinição salva"
        Translations.Label_PresetRemove = "Predefinição removida"
        'SAVE NEW PRESET
        Translations.Caption_SaveNewPreset = "Salvar nova predefinição"
        Translations.Label_PresetName = "Nome predefinido:"
        Translations.Button_Save = "Salvar"
        Translations.ListBoxItem_DefaultPreset = "Padrão"

        'MESSAGEBOX MSG
        Translations.MSG_NoInputOutput = "A entrada/saída de vídeo não é especificada."
        ' The & operator joins the parts, and a line ending in & continues onto the next line.
        ' vbCrLf adds a carriage return and line feed, so the question starts on a new line.
        Translations.MSG_OverwriteProcess = "A saída de vídeo já existe. Certifique-se de que o arquivo não seja usado por outro processo" & vbCrLf &
                    "Você tem certeza de que deseja substituir?"
        Translations.MSG_NoFFmpeg = "O FFmpeg não foi encontrado." & vbCrLf &
                    "Por favor reinstale o utilitário com as bibliotecas FFmpeg e tente novamente."
        Translations.MSG_NoFFplay = "O FFplay não foi encontrado." & vbCrLf &
                    "Por favor reinstale o utilitário com as bibliotecas FFmpeg e tente novamente."
        ' vbCrLf written twice leaves a blank line between the explanation and the two
        ' instructions for OK and Cancelar.
        Translations.MSG_ImportantNotice = "AVISO IMPORTANTE:" & vbCrLf &
                    "O efeito de falha foi desativado devido que o plugin Frei0r não é suportado nesta versão do Windows." & vbCrLf & vbCrLf &
                    "- Clique em OK para continuar." & vbCrLf &
                    "- Carregue em Cancelar para sair."
        Translations.MSG_SettingsApplied = "Configurações aplicadas."
        Translations.MSG_ConfirmRemovePreset = "Tem certeza de que deseja remover essa predefinição?"
        Translations.MSG_ConfirmOverwritePreset = "Você tem certeza de que deseja substituir essa predefinição?"
        ' A variant of the overwrite question that first states the preset already exists.
        ' MSG_ConfirmOverwritePreset above is the shorter form.
        Translations.MSG_ConfirmOverwritePreset2 = "Esta predefinição já existe." & vbCrLf &
                                                   "Você tem certeza que você deseja substituir esta predefinição?"
        Translations.MSG_NotAPreset = "Ocorreu um erro ao tentar abrir a predefinição. Este não é um ficheiro predefinido."
        Translations.MSG_CannotRemoveDefaultPreset = "Esta é uma predefinição padrão e não pôde ser removida."
        Translations.MSG_CannotSaveDefaultPreset = "Você não pode salvar a predefinição padrão."

        ' The MSGCpt members are message box titles, separate from the bodies above, so any title
        ' can go with any message.
        Translations.MSGCpt_Error = "Erro"
        Translations.MSGCpt_Warning = "Aviso"
        Translations.MSGCpt_Information = "Informações"
        Translations.MSGCpt_ImportantNotice = "Aviso importante"


        'SAVE FILE DIALOG CAPTIONS - PORTUGUESE
        Translations.DlgInput = "Entrada de vídeo aberta"
        Translations.DlgOutput = "Salvar saída de vídeo"
        Translations.DlgSoundFile = "Importar arquivo de som"
        Translations.DlgSaveLogFile = "Salvar arquivo de log completo"
        Translations.DlgSaveErrorLogFile = "Salvar registro de relatório"

        'SAVE FILE DIALOG FILTERS - PORTUGUESE
        Translations.DlgFilter_SoundFile = "Arquivo de Som"
        Translations.DlgFilter_AnyFormats = "Qualquer formato"
        Translations.DlgFilter_TextFile = "Arquivo de texto"

        'FFPLAY CAPTIONS - PORTUGUESE
        Translations.FFplay_Caption_Preview = "Modo de visualização"
        Translations.FFplay_Caption_OverlayPreview = "Visualização do efeito de sobreposição"

        'BLUE SCREEN STARTUP OVERLAY PREVIEW - PORTUGUESE
        Translations.Caption_BlueScreenPreview = "Visualização de sobreposição de inicialização de tela azul"

    End Sub
End Class
End Namespace
