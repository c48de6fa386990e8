' Loads the Japanese wording into the same shared Translations members that the Italian routine
' writes, in the same order, as a flat run of literal assignments. Calling it replaces whatever
' text those members held before, and a later call to another language routine replaces it again.
' Many values keep the corner brackets and mixed full-width and ASCII punctuation exactly as
' written, because the strings are stored verbatim with no processing.
Namespace TranslationLanguage
Public Class Japanese

    ''' <summary>
    ''' Returns nothing and takes no input. Each call sets every listed member unconditionally, so
    ''' the outcome depends only on which language routine ran last, not on how many times this one
    ''' ran.
    ''' </summary>
    Public Shared Sub Translate()

        Translations.Label_SplashScreenInit = "初期化..."
        ' Ends with a space, like the Italian value, so text appended directly after it stays
        ' separated.
        Translations.Label_LoadAssembly = "アセンブリのローディング "
        Translations.Label_LoadResources = "リソースのロード "
        Translations.Label_LoadLanguages = "ローディング言語 "
        Translations.Label_SplashScreenInitUI = "「インターフェイスの初期化、お待ちください。。。」..."
        ' Ends in "v" with no space, so a version number joined directly after it reads "バージョン
        ' v1.0". The Italian value ends in a space instead.
        Translations.Label_Version = "バージョン v"
        Translations.Label_VideoInput = "ビデオ入力:"
        Translations.Label_VideoOutput = "ビデオ出力:"
        Translations.CheckBox_PreviewInput = "ビデオ入力付きプレビュー"
        ' An ASCII space comes before the full-width parentheses, so appending this to a caption
        ' keeps a gap. For example, "App" becomes "App （管理者）".
        Translations.Caption_Administrator = " （管理者）"
        Translations.Label_ConstantRateFactor = "定速度係数"
        Translations.Label_Framerate = "フレームレート"
        Translations.Label_GrainNoise = "「グレインノイズ」"
        Translations.Label_Saturation = "飽和"
        Translations.Label_ScreenResolution = "「画面解像度」"
        Translations.Label_ScreenOffsets = "「スクリーンオフセット」"
        Translations.Label_ScreenOffsetWidth = "幅"
        Translations.Label_ScreenOffsetHeight = "高さ"
        Translations.CheckBox_NoiseOverlay = "ノイズ オーバーレイ"
        Translations.CheckBox_Interlacing = "インターレーシング"
        Translations.Label_SmartBlur = "スマートぼかし"
        Translations.Label_SmartBlur_Intensity = "インテンシティ"
        Translations.Label_SmartBlur_Filter = "フィルター"
        Translations.Label_GaussianBlur = "ガウスぼかし"
        Translations.Label_Curves = "曲線"
        Translations.Label_CBrightness = "明るさ"
        Translations.Label_CRed = "赤"
        Translations.Label_CGreen = "グリーン"
        Translations.Label_CBlue = "ブルー"
        Translations.Label_GlitchEffect = "グリッチ効果"
        ' Unlike the Italian value, this has no leading space. Joined onto the glitch label, the
        ' full-width parenthesis follows the label text directly.
        Translations.Label_UnsupportedWin10 = "（Windows 10 ではサポートされていません）"
        Translations.Label_GlitchFrequency = "周波数"
        Translations.Label_GlitchBlockHeight = "ブロックの高さ"
        Translations.Label_GlitchShiftIntensity = "シフトインテンシティ"
        Translations.Label_ChromaShift = "「クロマシフト」"
        ' 赤 and ブルー repeat values set for the curve channels above. Each member holds its own
        ' literal, so each can be changed independently.
        Translations.Label_ChromaRed = "赤"
        Translations.Label_ChromaBlue = "ブルー"
        Translations.Label_ArtifactVolume = "アーティファクト ボリューム"
        Translations.Label_VideoVolume = "「ビデオ ボリューム」"
        Translations.Label_LowPass = "ローパス"
        Translations.Label_HighPass = "ハイパス"
        Translations.CheckBox_Mono = "「モノトラック」"
        Translations.Label_Artifacts = "「アーティファクト サウンド エフェクト」"
        ' The trailing space separates a number joined after it, giving "アーティファクト 1".
        ' ListBoxItem_Overlay below follows the same pattern.
        Translations.ListBoxItem_Artifact = "アーティファクト "
        Translations.Label_IntroOverlay = "Intro オーバーレイ期間"
        Translations.Label_OutroOverlay = "アウトロ オーバーレイ デュレーション"
        Translations.Label_Fonts = "フォント:"
        Translations.Label_PlayStopFontSize = "Play/Stop オーバーレイ フォント サイズ"
        Translations.Label_PlayStopOutlineSize = "「Play/Stop オーバーレイアウトラインサイズ」"
        Translations.Label_OverlayEffects = "「オーバーレイ効果」"
        Translations.CheckBox_BlueScreen = "ブルースクリーンスタートアップ"
        Translations.CheckBox_SPOverlay = "SP オーバーレイ"
        Translations.CheckBox_Watermark = "ウォーターマーク"
        Translations.ListBoxItem_NoOverlay = "なし"
        Translations.ListBoxItem_Overlay = "オーバーレイ "
        Translations.ComboBoxItem_VHS_LightBlue = "ライトブルー"
        Translations.ComboBoxItem_VHS_Blue = "ブルー"
        Translations.ComboBoxItem_VHS_DarkBlue = "ダークブルー"
        Translations.ComboBoxItem_IconsOnly = "アイコンのみ"
        Translations.Tab_VideoSettings = "「ビデオ設定」"
        Translations.Tab_AudioSettings = "「オーディオ設定」"
        Translations.Tab_OverlaySettings = "「オーバーレイ/ウォーターマークの設定」"
        Translations.Button_PreviewOverlay = "プレビュー オーバーレイ"
        Translations.Button_Browse = "「参照」"
        Translations.Button_Default = "「デフォルトにリセット」"
        Translations.Button_Preview = "プレビュー"
        Translations.Button_Convert = "「変換」"
        Translations.Menu_Presets = "プリセット"
        Translations.Menu_Settings = "「設定」"
        Translations.Menu_Exit = "終了"
        Translations.Menu_About = "について 約"
        Translations.Caption_Settings = "「設定」"
        Translations.CheckBox_ShowProcessLog = "「ログコンソールの処理を表示」"
        Translations.CheckBox_ShowReport = "「エラーが発生した場合はレポートを表示」"
        Translations.CheckBox_PlaySoundwhenComplete = "「変換が完了したらサウンドを再生」"
        Translations.Label_SoundType = "サウンド タイプ:"
        Translations.Label_CustomSound = "カスタム サウンド:"
        Translations.Button_ImportSound = "インポート"
        Translations.Button_RemoveSound = "削除する"
        Translations.Button_PlaySound = "再生"
        Translations.GroupBox_SoundSettings = "「サウンド設定」"
        Translations.GroupBox_SpeedPresets = "FFmpeg MP4/AVI コーデック スピード プリセット"
        Translations.Label_Language = "言語:"
        Translations.Button_Apply = "「適用」"
        Translations.Label_SettingsVideoInput = "ビデオ入力:"
        Translations.Label_SettingsNoiseEffect = "ノイズ効果:"
        Translations.Label_SettingsOverlayEffect = "オーバーレイ効果:"
        Translations.Label_SettingsVideoOutput = "ビデオ出力:"
        Translations.ComboBoxItem_Sounds_Pluck = "弾く"
        Translations.ComboBoxItem_Sounds_WindowsSystem = "「Windows システムサウンド」"
        Translations.ComboBoxItem_Sounds_Custom = "「カスタムサウンド」"
        Translations.Caption_Convert = "「ビデオをリアルな VHS に変換する。。。」..."
        Translations.Label_Status_PreProcess = "「前処理ビデオ入力。。。」..."
        Translations.Label_Status_Noise = "「ノイズ効果の適用。。。」..."
        Translations.Label_Status_Overlay = "「オーバーレイ効果を適用する。。。」..."
        Translations.Label_Status_PostProcess = "「後処理ビデオ出力。。。」..."
        Translations.Label_Status_Complete = "完了しました"
        Translations.Label_Status_Failed = "失敗しました"
        Translations.Button_Cancel = "キャンセル"
        Translations.Button_Close = "閉じる"
        Translations.Button_PlayVideo = "「ビデオの再生」"
        ' Has no leading space, so a number joined before it runs straight into the text, as in
        ' "12推定秒". The Italian value starts with a space instead.
        Translations.Label_EstimatedTime = "推定秒"
        Translations.Caption_ProcessConsole = "「ログコンソールの処理」"
        Translations.Menu_SaveFullLog = "「完全なログを保存」"
        Translations.Caption_ErrorReport = "「エラーレポートログ」"
        Translations.Menu_SaveErrorLog = "「ログを保存」"
        Translations.Menu_ClearErrorLog = "クリア"
        Translations.Caption_About = "について 約"
        Translations.Tab_FFmpegLicense = "FFmpeg ライセンス"
        Translations.Tab_Frei0rLicense = "「Frei0r ライセンス」"
        Translations.Tab_SoftwareInfo = "ソフトウェア バージョン情報"
        Translations.Tab_Updates = "「更新」"
        Translations.Button_CheckUpdates = "「新しい更新プログラムの確認」"
        Translations.Button_Update = "「新しいバージョンに更新」"
        Translations.Button_Changelog = "更新履歴ログ"
        ' The quoted button name is marked with corner brackets rather than ASCII double quotes,
        ' so the literal needs no doubled-quote escaping.
        Translations.Label_UpdateInit = "「「新しいアップデートをチェック」をクリックして、新しいバージョンが存在するかどうかを確認します。」."
        Translations.Label_CheckingInternet = "「インターネット接続を待っています。。。」..."
        Translations.Label_NoInternet = "「インターネットが接続されていません。」."
        Translations.Label_CheckingUpdate = "「新しいバージョンの確認」..."
        Translations.Label_UpdateExist = "「新しいバージョンが存在します。「新しいバージョンに更新」をクリックして、アップデートをダウンロードしてインストールします."
        Translations.Label_LatestUpdate = "「現在の最新バージョンを使用しています。」."
        ' Ends with a space after the ellipsis, so appended progress text stays separated from it.
        Translations.Label_DownloadUpdate = "「アップデートのダウンロード... "
        Translations.Label_UpdateCanceled = "「ユーザーが更新をキャンセルしました。」."
        Translations.Label_UpdateError = "「エラーが発生したため更新に失敗しました。」."
        Translations.Button_CancelUpdate = "「更新のキャンセル」"
        Translations.CheckBox_AutoUpdate = "起動時にアップデートを自動的にチェックしてダウンロードする"
        Translations.Caption_PresetsManager = "プリセット マネージャー"
        Translations.Button_LoadPreset = "ロードプリセット"
        Translations.Button_OverwritePreset = "「上書きプリセット」"
        Translations.Button_SaveNewPreset = "「新しいプリセットを保存」"
        Translations.Button_RemovePreset = "「プリセットの削除」"
        Translations.Label_PresetLoad = "「プリセットロード」"
        Translations.Label_PresetSave = "「プリセット保存」"
        Translations.Label_PresetRemove = "プリセットが削除されました"
        Translations.Caption_SaveNewPreset = "「新しいプリセットを保存」"
        Translations.Label_PresetName = "プリセット名"
        Translations.Button_Save = "「保存」"
        Translations.ListBoxItem_DefaultPreset = "デフォルト"
        Translations.MSG_NoInputOutput = "「ビデオ入力/出力が指定されていません。」."
        ' vbNewLine inserts a carriage return and line feed, so the message is two lines: the
        ' notice that the output exists, then the overwrite question.
        Translations.MSG_OverwriteProcess = "「ビデオ出力はすでに存在します。ファイルが別のプロセスで使用されていないことを確認してください。」" & vbNewLine & "「必ず上書きしますか?」？"
        Translations.MSG_NoFFmpeg = "「FFmpeg が見つかりませんでした」" & vbNewLine & "「FFmpeg ライブラリでユーティリティを再インストールして、もう一度お試しください。」."
        Translations.MSG_NoFFplay = "「FFplay が見つかりませんでした」" & vbNewLine & "「FFmpeg ライブラリでユーティリティを再インストールして、もう一度お試しください。」."
        ' The two vbNewLine constants in a row produce an empty line. The stored text is a
        ' heading, an explanation, a blank line and then one line each for OK and Cancel.
        Translations.MSG_ImportantNotice = "重要なお知らせ:" & vbNewLine & "このバージョンの Windows では Frei0r プラグインがサポートされていないため、グリッチ効果が無効になっています。" & vbNewLine & vbNewLine & "- OK をクリックして続行します。" & vbNewLine & "- キャンセル をクリックして終了します."
        Translations.MSG_SettingsApplied = "設定を適用しました."
        Translations.MSG_ConfirmRemovePreset = "「このプリセットを削除してもよろしいですか?」？"
        Translations.MSG_ConfirmOverwritePreset = "「このプリセットを上書きしますか?」？"
        ' Holds two lines: the existing-preset notice and then the same question held in
        ' MSG_ConfirmOverwritePreset, which is stored as its own separate literal.
        Translations.MSG_ConfirmOverwritePreset2 = "「このプリセットはすでに存在します。」" & vbNewLine & "「このプリセットを上書きしますか?」？"
        Translations.MSG_NotAPreset = "プリセットを開こうとしたときにエラーが発生しました。これはプリセットファイルではありません."
        Translations.MSG_CannotRemoveDefaultPreset = "「これはデフォルトのプリセットであり、削除できませんでした。」."
        Translations.MSG_CannotSaveDefaultPreset = "「デフォルトのプリセットを保存することはできません。」."

        ' The MSGCpt_ members hold short titles, separate from the MSG_ bodies above, so a title
        ' and a body can be changed independently.
        Translations.MSGCpt_Error = "エラー"
        Translations.MSGCpt_Warning = "「警告」"
        Translations.MSGCpt_Information = "情報"
        Translations.MSGCpt_ImportantNotice = "「重要なお知らせ」"

        ' These are dialog titles. The DlgFilter_ entries after them hold only the descriptive
        ' text for a file type, with no extension pattern inside the string.
        Translations.DlgInput = "「ビデオ入力を開く」"
        Translations.DlgOutput = "「ビデオ出力を保存」"
        Translations.DlgSoundFile = "「サウンド ファイルのインポート」"
        Translations.DlgSaveLogFile = "完全なログファイルを保存"
        Translations.DlgSaveErrorLogFile = "「レポート ログを保存」"
        Translations.DlgFilter_SoundFile = "サウンド ファイル"
        Translations.DlgFilter_AnyFormats = "「すべてのフォーマット」"
        Translations.DlgFilter_TextFile = "テキストファイル"

        ' These are the final assignments. Once this line runs, every member the routine writes
        ' holds Japanese text, and the routine ends with no further steps.
        Translations.FFplay_Caption_Preview = "「プレビュー モード」"
        Translations.FFplay_Caption_OverlayPreview = "「オーバーレイ効果プレビュー」"
        Translations.Caption_BlueScreenPreview = "「ブルースクリーンスタートアップオーバーレイプレビュー」"

    End Sub

End Class
End Namespace
