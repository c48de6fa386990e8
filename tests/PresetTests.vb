Imports System.IO
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class PresetTests

    ''' <summary>
    ''' Every test here starts with an empty Presets folder, so the list holds only the default
    ''' entry, and from default control values. The report option is ticked so that a failing load
    ''' opens the error report, which the last test expects.
    ''' </summary>
    Public Sub New()
        Start()
        OnUI(Sub()
                 Directory.CreateDirectory(Folder & "Presets")
                 For Each Preset In Directory.GetFiles(Folder & "Presets")
                     File.Delete(Preset)
                 Next
                 F.Main.ResetDefault()
                 F.Settings.chkShowReport.Checked = True
                 ' As the Presets Manager's Load does.
                 RefreshPresets()
             End Sub)
    End Sub

    ''' <summary>
    ''' Types Name into the save dialog and clicks Save. It returns the messages Answer collects
    ''' during the click, which are answered in turn with Replies; the asserts compare them with
    ''' translated message texts, so an empty list means nothing was asked.
    ''' </summary>
    Private Function SaveNew(Name As String, ParamArray Replies() As Object) As List(Of String)
        OnUI(Sub() F.SaveNewPreset.txtPresetName.Text = Name)
        Return Answer(Sub() Click(F.SaveNewPreset.btnSave), Replies)
    End Function

    ''' <summary>
    ''' Button is a function and is read only when the click runs inside Answer, not when OnSelected
    ''' is called.
    ''' </summary>
    Private Function OnSelected(Name As String, Button As Func(Of Object), ParamArray Replies() As Object) As List(Of String)
        OnUI(Sub() F.PresetsManager.lstPresets.SelectedItem = Name)
        Return Answer(Sub() Click(Button()), Replies)
    End Function

    Private Function Listed() As List(Of String)
        Return OnUI(Function() F.PresetsManager.lstPresets.Items.Cast(Of String).ToList())
    End Function

    ''' <summary>
    ''' Reads the fourth line (index 3) of the saved preset, which these tests expect to be the
    ''' grain entry, e.g. "Grain=40" after saving with trkGrain at 40.
    ''' </summary>
    Private Function Grain(Name As String) As String
        Return File.ReadAllLines(Folder & "Presets/" & Name & ".ini")(3)
    End Function

    <Fact>
    Public Sub SaveNewIgnoresAnEmptyNameRefusesTheDefaultAndAsksBeforeOverwriting()
        ' An empty name shows no message, and the next line shows that nothing was added to the
        ' list either.
        Assert.Empty(SaveNew(""))
        Assert.Equal({Translations.ListBoxItem_DefaultPreset}, Listed())
        Assert.Equal({Translations.MSG_CannotSaveDefaultPreset}, SaveNew(Translations.ListBoxItem_DefaultPreset, DialogResult.OK))
        ' The lower-case name is refused too, so the check against the default's name ignores
        ' case.
        Assert.Equal({Translations.MSG_CannotSaveDefaultPreset}, SaveNew(LCase(Translations.ListBoxItem_DefaultPreset), DialogResult.OK))
        OnUI(Sub() F.Main.trkGrain.Value = 40)
        Assert.Empty(SaveNew("grainy"))
        Assert.Equal({Translations.ListBoxItem_DefaultPreset, "grainy"}, Listed())
        Assert.Equal(Translations.Label_PresetSave, OnUI(Function() F.PresetsManager.lblPresetAction.Text))
        OnUI(Sub() F.Main.trkGrain.Value = 80)
        ' Answering No to the overwrite question must leave the file as it was, still holding 40
        ' and not the new 80.
        Assert.Equal({Translations.MSG_ConfirmOverwritePreset2}, SaveNew("grainy", DialogResult.No))
        Assert.Equal("Grain=40", Grain("grainy"))
        SaveNew("grainy", DialogResult.Yes)
        Assert.Equal("Grain=80", Grain("grainy"))
    End Sub

    <Fact>
    Public Sub LoadOverwriteAndRemoveActOnTheSelectedPresetAndSpareTheDefault()
        ' Both a slider and a list choice are saved, then reset, so the load below must bring back
        ' each of them.
        OnUI(Sub()
                 F.Main.trkGrain.Value = 40
                 F.Main.lstOverlayEffects.SelectedIndex = 5
             End Sub)
        SaveNew("mine")
        OnUI(Sub() F.Main.ResetDefault())
        OnSelected("mine", Function() F.PresetsManager.btnLoadPreset)
        OnUI(Sub()
                 Assert.Equal(40, F.Main.trkGrain.Value)
                 ' The label shows the slider value divided by ten: 40 gives "(4)".
                 Assert.Equal(Translations.Label_GrainNoise & " (4):", F.Main.lblGrain.Text)
                 Assert.Equal(5, F.Main.lstOverlayEffects.SelectedIndex)
                 Assert.Equal(Translations.Label_PresetLoad, F.PresetsManager.lblPresetAction.Text)
             End Sub)
        OnSelected(Translations.ListBoxItem_DefaultPreset, Function() F.PresetsManager.btnLoadPreset)
        ' Loading the default entry gives trkGrain 200, its reset value, which the overwrite below
        ' then writes into "mine".
        Assert.Equal(200, OnUI(Function() F.Main.trkGrain.Value))
        Assert.Equal({Translations.MSG_ConfirmOverwritePreset}, OnSelected("mine", Function() F.PresetsManager.btnOverwritePreset, DialogResult.Yes))
        Assert.Equal("Grain=200", Grain("mine"))
        ' The default entry can be neither overwritten nor removed; OK only dismisses the refusal.
        Assert.Equal({Translations.MSG_CannotSaveDefaultPreset}, OnSelected(Translations.ListBoxItem_DefaultPreset, Function() F.PresetsManager.btnOverwritePreset, DialogResult.OK))
        Assert.Equal({Translations.MSG_CannotRemoveDefaultPreset}, OnSelected(Translations.ListBoxItem_DefaultPreset, Function() F.PresetsManager.btnRemovePreset, DialogResult.OK))
        Assert.Equal({Translations.MSG_ConfirmRemovePreset}, OnSelected("mine", Function() F.PresetsManager.btnRemovePreset, DialogResult.Yes))
        Assert.False(File.Exists(Folder & "Presets/mine.ini"))
        Assert.Equal({Translations.ListBoxItem_DefaultPreset}, Listed())
        Assert.Equal(Translations.Label_PresetRemove, OnUI(Function() F.PresetsManager.lblPresetAction.Text))
    End Sub

    <Fact>
    Public Sub LoadingAFileThatIsNotAPresetSaysSoAndReportsIt()
        ' A file holding only the header line still appears in the list, because the list is built
        ' from the files in the folder.
        File.WriteAllText(Folder & "Presets/notes.ini", "[Realistic VHS Video Converter Preset Profile]")
        OnUI(Sub() RefreshPresets())
        ' Two windows are expected in order: the not-a-preset message, answered with OK, then the
        ' error report, closed by Dismiss.
        Dim Shown = OnSelected("notes", Function() F.PresetsManager.btnLoadPreset, DialogResult.OK, Dismiss)
        Assert.Equal({Translations.MSG_NotAPreset, Translations.Caption_ErrorReport}, Shown)
        Assert.Contains("NullReferenceException", OnUI(Function() F.Error_Report.rtfReportLog.Text))
        ' The log is cleared because the tests share one program; SoundTests expects an empty log.
        OnUI(Sub() F.Error_Report.rtfReportLog.Clear())
    End Sub

End Class
