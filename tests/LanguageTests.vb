Imports System.Reflection
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class LanguageTests

    Public Sub New()
        Start()
    End Sub

    ''' <summary>
    ''' Each language, chosen in Settings and applied, must set every text itself (they are emptied
    ''' first) and put them on the forms. Ends in English.
    ''' </summary>
    <Fact>
    Public Sub EveryLanguageAppliedInSettingsPutsAllItsOwnTextsOnTheForms()
        ' Every public static field of Translations is a text. Each is set to Nothing before
        ' Apply, so any text a language does not set stays null and is caught below.
        Dim Texts = GetType(Translations).GetFields(BindingFlags.Public Or BindingFlags.Static)
        Dim Seen As New HashSet(Of String)
        ' The loop counts down, so it ends on index 0. The last assertion expects that language's
        ' label in English.
        For Index = Languages.LanguagesList.Length - 1 To 0 Step -1
            Dim Chosen = Index
            OnUI(Sub()
                     For Each Field In Texts
                         Field.SetValue(Nothing, Nothing)
                     Next
                     F.Settings.cmbLanguage.SelectedIndex = Chosen
                 End Sub)
            ' Apply shows exactly one message box. OK answers it, and its text is returned for the
            ' check below.
            Dim Shown = Answer(Sub() Click(F.Settings.btnApplySettings), DialogResult.OK)
            Assert.Equal({Translations.MSG_SettingsApplied}, Shown)
            Assert.All(Texts, Sub(Field) Assert.NotNull(Field.GetValue(Nothing)))
            OnUI(Sub()
                     Assert.Equal(Translations.Label_VideoInput, F.Main.lblInputVideo.Text)
                     Assert.Equal(Translations.CheckBox_Watermark, F.Main.chkWatermark.Text)
                     ' The label is the text, a space, and the track bar value in parentheses. A
                     ' value of 0 gives the text followed by " (0)".
                     Assert.Equal(Translations.Label_CRed & " (" & F.Main.trkChromaRed.Value & ")", F.Main.lblChromaRed.Text)
                     Assert.Equal(Translations.Caption_Settings, F.Settings.Text)
                     Assert.Equal(Translations.Caption_About & " Realistic VHS Video Converter", F.About.Text)
                 End Sub)
            ' Add returns False for a string already in the set. Two languages that share all
            ' three texts therefore fail, which shows each sets its own.
            Assert.True(Seen.Add(Translations.Label_VideoInput & Translations.Menu_Presets & Translations.MSG_SettingsApplied))
            ' Apply stores the chosen index in the saved settings.
            Assert.Equal(Chosen, Saved.Language)
            ' Two indexes are compared with fixed strings, so a language loaded at the wrong index
            ' is caught; the uniqueness check alone would miss that.
            If Chosen = 6 Then Assert.Equal("Wejście wideo:", Translations.Label_VideoInput)
            If Chosen = 7 Then Assert.Equal("视频输入：", Translations.Label_VideoInput)
        Next
        Assert.Equal("Video Input:", OnUI(Function() F.Main.lblInputVideo.Text))
    End Sub

    ''' <summary>
    ''' What Apply saved comes back on the forms when the settings are read again, as at the next
    ''' start, after the form was changed without applying.
    ''' </summary>
    <Fact>
    Public Sub AppliedSettingsAreKeptAcrossARestart()
        ' These are non-default values, set so that Apply has something distinct to save.
        OnUI(Sub()
                 F.Settings.chkProcessLogConsole.Checked = False
                 F.Settings.chkShowReport.Checked = False
                 F.Settings.chkPlaySound.Checked = False
                 F.Settings.cmbSounds.SelectedIndex = 1
                 F.Settings.cmbNoiseMP4CodecPreset.SelectedItem = "veryfast"
                 F.About.chkAutoUpdate.Checked = True
             End Sub)
        Answer(Sub() Click(F.Settings.btnApplySettings), DialogResult.OK)
        ' These opposite values are never applied, so they must not survive the reload.
        OnUI(Sub()
                 F.Settings.chkProcessLogConsole.Checked = True
                 F.Settings.chkShowReport.Checked = True
                 F.Settings.chkPlaySound.Checked = True
                 F.Settings.cmbSounds.SelectedIndex = 0
                 F.Settings.cmbNoiseMP4CodecPreset.SelectedItem = "slow"
                 ' Reload discards the in-memory values and rereads the store, as a new start
                 ' does. ReadSettings then puts those values back on the forms.
                 Saved.Reload()
                 ReadSettings()
                 ' Or joins the form's box with the module flag, so both must be False.
                 Assert.False(F.Settings.chkProcessLogConsole.Checked Or ShowProcessingLog)
                 Assert.False(F.Settings.chkShowReport.Checked)
                 Assert.False(F.Settings.chkPlaySound.Checked Or PlaySoundWhenComplete)
                 Assert.Equal(1, F.Settings.cmbSounds.SelectedIndex)
                 Assert.Equal("veryfast", F.Settings.cmbNoiseMP4CodecPreset.SelectedItem)
                 Assert.True(F.About.chkAutoUpdate.Checked)
                 ' Reset restores the defaults, which puts "medium" and auto update off back on
                 ' the forms. It also leaves the defaults saved for later tests.
                 Saved.Reset()
                 ReadSettings()
                 Assert.Equal("medium", F.Settings.cmbNoiseMP4CodecPreset.SelectedItem)
                 Assert.False(F.About.chkAutoUpdate.Checked)
             End Sub)
    End Sub

    ''' <summary>
    ''' Apply also saves the update settings that no form shows, unchanged.
    ''' </summary>
    <Fact>
    Public Sub ApplyKeepsTheUpdateSettings()
        Answer(Sub() Click(F.Settings.btnApplySettings), DialogResult.OK)
        ' Reloading first makes these checks read what Apply stored, not what is in memory.
        Saved.Reload()
        Assert.Equal("https://updates.example/update/", Saved.UpdateURL)
        Assert.Equal("https://google.com", Saved.InternetCheckURL)
    End Sub

End Class
