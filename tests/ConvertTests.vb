Imports System.IO
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class ConvertTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for each Fact, so this runs before every test.
    ''' Start does nothing after the first call, so whatever earlier tests left on the shared forms
    ''' must be reset here.
    ''' </summary>
    Public Sub New()
        Start()
        ' Short intro and outro and the fastest speed presets keep the passes short.
        OnUI(Sub()
                 ' A progress window left open by an earlier test is closed first, so that the
                 ' Visible checks below begin from a closed window.
                 F.ConvertProgress.Close()
                 ' The track bars are set after ResetDefault so that these short durations are
                 ' what the conversion uses.
                 F.Main.ResetDefault()
                 F.Main.trkIntroDuration.Value = 0
                 F.Main.trkOutroDuration.Value = 1
                 For Each Preset In {F.Settings.cmbInputMP4CodecPreset, F.Settings.cmbNoiseMP4CodecPreset, F.Settings.cmbOverlayMP4CodecPreset, F.Settings.cmbOutputMP4CodecPreset}
                     Preset.SelectedItem = "ultrafast"
                 Next
             End Sub)
    End Sub

    ''' <summary>
    ''' Picks the files through the Browse buttons as a user does; the output's extension comes
    ''' from the chosen filter.
    ''' </summary>
    Private Sub Browse(Input As String, Output As String, FilterIndex As Integer)
        ' Answer clicks Browse on the UI thread, types Input into the file dialog that opens, and
        ' accepts it.
        Answer(Sub() Click(F.Main.btnBrowseInput), Input)
        ' The dialog is answered only with a name, so the filter is chosen on the shared dialog
        ' object before it opens. In the first test, index 2 turns the bare name "vhs" into
        ' "vhs.mp4".
        OnUI(Sub() ConverterPlayerModule.OutputVideoFileDialog.FilterIndex = FilterIndex)
        Answer(Sub() Click(F.Main.btnBrowseOutput), Output)
    End Sub

    ''' <summary>
    ''' Replies is handed on as Answer's own ParamArray, not as one nested reply. With no replies,
    ''' Answer still waits in Finish for the click's work to return, so the conversion has ended
    ''' when this returns.
    ''' </summary>
    Private Sub Convert(ParamArray Replies() As Object)
        Answer(Sub() Click(F.Main.btnConvert), Replies)
    End Sub

    Private Sub CloseProgress()
        OnUI(Sub() Click(F.ConvertProgress.btnCancelClose))
    End Sub

    <Fact>
    Public Sub ConvertWithNoiseAndOverlayWritesA43VideoWithSound()
        ' NewFolder ends in "/", so "vhs" names a file inside a fresh folder.
        Dim Output = NewFolder() & "vhs"
        Browse(MakeClip(), Output, 2)
        Assert.Equal(Output & ".mp4", OnUI(Function() F.Main.txtOutputLocation.Text))
        ' Choosing an overlay makes the overlay pass run, which is one of the four passes counted
        ' below.
        OnUI(Sub() F.Main.lstOverlayEffects.SelectedIndex = 3)
        ' A user whose culture writes decimals with a comma, as German does (the culture flows to the
        ' UI thread with the click).
        Dim Before = Globalization.CultureInfo.CurrentCulture
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("de-DE")
        ' Finally puts the culture back even when Convert fails, so later tests on this thread
        ' keep the runner's culture.
        Try
            Convert()
        Finally
            Globalization.CultureInfo.CurrentCulture = Before
        End Try
        ' The 320x240 clip is already 4:3, so this checks that the output keeps that ratio. The
        ' output must also have exactly one H.264 video stream and one AAC audio stream, in that
        ' order.
        Assert.Equal("h264,video,4:3" & vbLf & "aac,audio" & vbLf, Streams(Output & ".mp4"))
        Assert.Equal(Translations.Label_Status_Complete, OnUI(Function() F.ConvertProgress.lblProgressStatus.Text))
        ' 4/4 matches the pre-processing, noise, overlay and post-processing passes that the log
        ' check below looks for.
        Assert.Equal("4/4", OnUI(Function() F.ConvertProgress.lblProgress.Text))
        Dim Log = OnUI(Function() F.ProcessLog.rtfLog.Text)
        For Each Pass In {"PRE-PROCESSING VIDEO INPUT...", "APPLYING NOISE EFFECT...", "APPLYING OVERLAY EFFECT...", "POST-PROCESSING OUTPUT...", "COMPLETED"}
            Assert.Contains(Pass, Log)
        Next
        Assert.True(OnUI(Function() F.ConvertProgress.btnPlay.Enabled))
        Assert.False(Directory.Exists(TempPath))
        CloseProgress()
    End Sub

    <Fact>
    Public Sub ConvertToAviWithoutEffectsRunsTwoPassesAndEndsWithTheChosenSound()
        Dim Output = NewFolder() & "vhs.avi"
        ' ffprobe reads Output as given. With filter 1, a name that already ends in .avi must
        ' therefore get no second extension.
        Browse(MakeClip(), Output, 1)
        ' The chosen completion sound is a custom one that was removed: the conversion still ends well.
        OnUI(Sub()
                 ' With noise and the startup effect off, only two passes remain, hence 2/2.
                 F.Main.chkNoiseOverlay.Checked = False
                 F.Main.chkVHSStartup.Checked = False
                 F.Settings.cmbSounds.SelectedIndex = 2
                 CustomSoundFile = Nothing
             End Sub)
        Convert()
        ' The sound choice is put back at once, so later tests on these shared forms do not use
        ' the removed custom sound.
        OnUI(Sub() F.Settings.cmbSounds.SelectedIndex = 0)
        Assert.Equal("mpeg4,video,4:3" & vbLf & "mp3,audio" & vbLf, Streams(Output))
        Assert.Equal("2/2", OnUI(Function() F.ConvertProgress.lblProgress.Text))
        CloseProgress()
    End Sub

    <Fact>
    Public Sub UnreadableInputEndsInFailedWithTheLogToSave()
        Dim Input = NewFolder() & "broken.mp4"
        ' Plain text under a .mp4 name makes the first pass fail.
        File.WriteAllText(Input, "not a video")
        Browse(Input, NewFolder() & "out.mp4", 2)
        Convert()
        Assert.Equal(Translations.Label_Status_Failed, OnUI(Function() F.ConvertProgress.lblProgressStatus.Text))
        Assert.True(OnUI(Function() F.ProcessLog.SaveFullLogToolStripMenuItem.Enabled))
        ' Each log line ends in CR LF, so the last line written must be FAILED.
        Assert.EndsWith("FAILED" & vbCrLf, OnUI(Function() F.ProcessLog.rtfLog.Text))
        CloseProgress()
    End Sub

    <Fact>
    Public Sub ExistingOutputIsKeptWhenTheUserDeclines()
        Dim Output = NewFolder() & "kept.mp4"
        File.WriteAllText(Output, "earlier")
        Browse(MakeClip(), Output, 2)
        ' Only one message box, the overwrite question, may appear; No declines it.
        Assert.Equal({Translations.MSG_OverwriteProcess}, Answer(Sub() Click(F.Main.btnConvert), DialogResult.No))
        Assert.Equal("earlier", File.ReadAllText(Output))
        ' The progress window stays hidden because the conversion never started.
        Assert.False(OnUI(Function() F.ConvertProgress.Visible))
    End Sub

    <Fact>
    Public Sub ConvertWithoutInputOrOutputWarnsAndStartsNothing()
        ' Browse calls in earlier tests leave names on these shared dialogs. Clearing them stands
        ' for nothing having been chosen.
        OnUI(Sub()
                 InputVideoFileDialog.FileName = ""
                 OutputVideoFileDialog.FileName = ""
             End Sub)
        Assert.Equal({Translations.MSG_NoInputOutput}, Answer(Sub() Click(F.Main.btnConvert), DialogResult.OK))
        Assert.False(OnUI(Function() F.ConvertProgress.Visible))
    End Sub

End Class
