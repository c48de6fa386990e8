Imports ProgramResources = Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources

''' <summary>
''' Plays the completion sounds through My.Computer.Audio, and the preview's artifact sound, an MP3
''' that it cannot play, through ffplay.
''' </summary>
Module SoundModule

    ''' <summary>
    ''' Loops the artifact sound beside the preview until StopSound.
    ''' </summary>
    Public ArtifactPlayer As New Process()

    Public Sub PlayStandardSound()
        My.Computer.Audio.Play(ProgramResources.complete_sound, AudioPlayMode.Background)
    End Sub

    Public Sub PlaySystemSound()
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
    End Sub

    ''' <param name="SoundFile">A WAV file in the Sounds folder.</param>
    ''' <param name="IgnoreErrors">True at the end of a conversion, which a missing or removed sound
    ''' must not turn into an error; False from Settings' Play, which reports the error itself.</param>
    Public Sub PlayCustomSound(ByVal SoundFile As String, ByVal IgnoreErrors As Boolean)
        Try
            My.Computer.Audio.Play(SoundFile, AudioPlayMode.Background)
        Catch ex As Exception When IgnoreErrors
        End Try
    End Sub

    ''' <summary>
    ''' Stops the completion sound and the artifact sound.
    ''' </summary>
    Public Sub StopSound()
        My.Computer.Audio.Stop()
        Try
            If Not ArtifactPlayer.HasExited Then
                ArtifactPlayer.Kill()
                ArtifactPlayer.WaitForExit()
            End If
        Catch
            ' The artifact player never started.
        End Try
    End Sub

    ''' <summary>
    ''' Loops artifact1 to artifact8 (index 0 to 7) at the artifact volume; any other index plays
    ''' nothing.
    ''' </summary>
    Public Sub PlayArtifactSound(ByVal ArtifactIndex As Integer)
        If ArtifactIndex < 0 Or ArtifactIndex > 7 Then Exit Sub
        My.Computer.FileSystem.CreateDirectory(TempPath)
        My.Computer.FileSystem.WriteAllBytes(TempPath & "artifact.mp3", ProgramResources.ResourceManager.GetObject("artifact" & ArtifactIndex + 1), False)
        ' Like the preview clip, ffplay gets the bare name and inherits TempPath as its directory.
        ChDir(TempPath)
        ArtifactPlayer.StartInfo.CreateNoWindow = True
        ArtifactPlayer.StartInfo.UseShellExecute = False
        ArtifactPlayer.StartInfo.FileName = Application.StartupPath & "\ffplay.exe"
        ArtifactPlayer.StartInfo.Arguments = "-nodisp -loop 0 -loglevel quiet -af volume=" & (Main.trkArtifactVolume.Value / 100).ToString(Globalization.CultureInfo.InvariantCulture) & " artifact.mp3"
        ArtifactPlayer.Start()
    End Sub

    ''' <summary>
    ''' Lists the WAV files of the Sounds folder by name without extension and selects the given
    ''' index where it exists.
    ''' </summary>
    Public Sub LoadCustomSounds(ByVal SelectIndex As Integer)
        Settings.cmbCustomSounds.Items.Clear()
        For Each SoundFile In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Sounds", FileIO.SearchOption.SearchTopLevelOnly, "*.wav")
            Settings.cmbCustomSounds.Items.Add(IO.Path.GetFileNameWithoutExtension(SoundFile))
        Next
        If SelectIndex < Settings.cmbCustomSounds.Items.Count Then Settings.cmbCustomSounds.SelectedIndex = SelectIndex
    End Sub

End Module
