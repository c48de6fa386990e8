Imports Realistic_VHS_Video_Converter_Languages_Libraries

''' <summary>
''' Carries the Settings form's choices and About's automatic update choice to and from My.Settings.
''' </summary>
Module SettingsModule

    ''' <summary>
    ''' Puts the saved choices on the Settings form and About, then applies the saved language.
    ''' </summary>
    Public Sub ReadSettings()
        ' The designer gives the language list no items.
        If Settings.cmbLanguage.Items.Count = 0 Then Settings.cmbLanguage.Items.AddRange(Languages.LanguagesList)
        Settings.cmbLanguage.SelectedIndex = My.Settings.Language
        Settings.chkPlaySound.Checked = My.Settings.PlaySound
        Settings.cmbSounds.SelectedIndex = My.Settings.SoundType
        LoadCustomSounds(My.Settings.CustomSound)
        Settings.chkProcessLogConsole.Checked = My.Settings.ProcessLogConsole
        Settings.chkShowReport.Checked = My.Settings.ShowReport
        Settings.cmbInputMP4CodecPreset.SelectedItem = My.Settings.InputMP4CodecPreset
        Settings.cmbNoiseMP4CodecPreset.SelectedItem = My.Settings.NoiseMP4CodecPreset
        Settings.cmbOverlayMP4CodecPreset.SelectedItem = My.Settings.OverlayMP4CodecPreset
        Settings.cmbOutputMP4CodecPreset.SelectedItem = My.Settings.OutputMP4CodecPreset
        ' Set last: its CheckedChanged writes every choice above back.
        About.chkAutoUpdate.Checked = My.Settings.AutoUpdate
        ApplyLanguage()
    End Sub

    ''' <summary>
    ''' Saves the Settings form's choices and About's automatic update choice.
    ''' </summary>
    ''' <param name="Apply">True from Settings' Apply: the language is applied and the user told.</param>
    Public Sub WriteSettings(ByVal Apply As Boolean)
        My.Settings.Language = Settings.cmbLanguage.SelectedIndex
        My.Settings.PlaySound = Settings.chkPlaySound.Checked
        My.Settings.SoundType = Settings.cmbSounds.SelectedIndex
        My.Settings.CustomSound = CustomSoundIndex
        My.Settings.ProcessLogConsole = Settings.chkProcessLogConsole.Checked
        My.Settings.ShowReport = Settings.chkShowReport.Checked
        My.Settings.InputMP4CodecPreset = Settings.cmbInputMP4CodecPreset.SelectedItem
        My.Settings.NoiseMP4CodecPreset = Settings.cmbNoiseMP4CodecPreset.SelectedItem
        My.Settings.OverlayMP4CodecPreset = Settings.cmbOverlayMP4CodecPreset.SelectedItem
        My.Settings.OutputMP4CodecPreset = Settings.cmbOutputMP4CodecPreset.SelectedItem
        My.Settings.AutoUpdate = About.chkAutoUpdate.Checked
        ' No form shows these two; set, so that Mono saves their values and not empty ones.
        My.Settings.UpdateURL = My.Settings.UpdateURL
        My.Settings.InternetCheckURL = My.Settings.InternetCheckURL
        My.Settings.Save()
        If Apply Then
            ApplyLanguage()
            MsgBox(Translations.MSG_SettingsApplied, MsgBoxStyle.Information, Translations.MSGCpt_Information)
        End If
    End Sub

    Private Sub ApplyLanguage()
        Languages.InitializeLanguage(Settings.cmbLanguage.SelectedIndex)
        TranslateLanguagetoControls()
        ' The translated slider labels get their values back.
        Main.RefreshControls()
    End Sub

End Module
