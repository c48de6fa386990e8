Imports System.IO
Imports System.Threading
Imports Realistic_VHS_Video_Converter

<Collection("Program")>
Public Class SoundTests

    Public Sub New()
        Start()
    End Sub

    <Fact>
    Public Sub ImportedWavIsListedPlayedWithEachSoundTypeAndRemoved()
        ' A 0.3-second sine tone is written by ffmpeg into a fresh folder, so the import copies a
        ' real WAV file.
        Dim Wav = NewFolder() & "bell.wav"
        Run("ffmpeg", "-v error -f lavfi -i sine=d=0.3 """ & Wav & """")
        OnUI(Sub()
                 F.Settings.chkShowReport.Checked = True
                 F.Settings.cmbSounds.SelectedIndex = 2
             End Sub)
        ' The WAV path is the reply to what the import click asks for; the file must then be
        ' copied into Sounds under its own name.
        Answer(Sub() Click(F.Settings.btnImportSound), Wav)
        Assert.True(File.Exists(Folder & "Sounds/bell.wav"))
        Assert.Contains("bell", OnUI(Function() F.Settings.cmbCustomSounds.Items.Cast(Of String).ToList()))
        ' The same custom sound is played under each of the three sound types, and the empty log
        ' afterwards shows that none of them reported an error.
        For Each SoundType In {0, 1, 2}
            OnUI(Sub()
                     F.Settings.cmbSounds.SelectedIndex = SoundType
                     F.Settings.cmbCustomSounds.SelectedItem = "bell"
                     Click(F.Settings.btnPlay)
                 End Sub)
        Next
        Assert.Equal("", OnUI(Function() F.Error_Report.rtfReportLog.Text))
        OnUI(Sub() Click(F.Settings.btnRemoveSound))
        Assert.False(File.Exists(Folder & "Sounds/bell.wav"))
        Assert.DoesNotContain("bell", OnUI(Function() F.Settings.cmbCustomSounds.Items.Cast(Of String).ToList()))
        ' Removing the sound also clears CustomSoundFile, as well as deleting the file and its
        ' list entry.
        Assert.Null(CustomSoundFile)
    End Sub

    ''' <summary>
    ''' The preview's artifact sound outlasts its three-second clip, looping, until StopSound.
    ''' </summary>
    <Fact>
    Public Sub ArtifactSoundLoopsUntilStopSound()
        OnUI(Sub() PlayArtifactSound(4))
        ' Waiting 4000 ms, longer than the three-second clip, shows that the player is still
        ' running only because it loops.
        Thread.Sleep(4000)
        Assert.False(ArtifactPlayer.HasExited)
        Assert.Contains("artifact.mp3", ArtifactPlayer.StartInfo.Arguments)
        OnUI(Sub() StopSound())
        Assert.True(ArtifactPlayer.HasExited)
        ' The temp files the artifact sound left behind are removed so that later tests start
        ' without them.
        OnUI(Sub() CleanTempFiles())
    End Sub

End Class
