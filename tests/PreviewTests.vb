Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class PreviewTests

    Public Sub New()
        Start()
        OnUI(Sub() F.Main.ResetDefault())
    End Sub

    ''' <summary>
    ''' Starts Work, which waits for ffplay, and tells whether a player window with that title
    ''' showed before it ended.
    ''' </summary>
    Private Function PlayerShows(Work As Action, Title As String) As Boolean
        ' Begin starts Work, and the loop polls every 200 ms until it completes. xdotool prints
        ' the name of each window whose name ends in the program's name.
        Dim Running = Begin(Work)
        Dim Seen = False
        Do Until Running.IsCompleted
            ' Seen is only ever set, never cleared, so a player that has already closed by the end
            ' still counts. A window that opens and closes between two polls is missed.
            Seen = Seen Or Run("xdotool", "search --name ""Realistic VHS Video Converter$"" getwindowname %@").Contains(Title)
            Thread.Sleep(200)
        Loop
        Finish(Running)
        Return Seen
    End Function

    <Fact>
    Public Sub PreviewPlaysTheBuiltInClipOrTheInputWithTheArtifactSoundAndCleansUp()
        Dim Title = Translations.FFplay_Caption_Preview & " - Realistic VHS Video Converter"
        ' With the box unticked, the built-in preview.mp4 is played through the glitch0r frei0r
        ' filter.
        OnUI(Sub() F.Main.chkPreviewFile.Checked = False)
        Assert.True(PlayerShows(Sub() Click(F.Main.btnPreview), Title))
        Assert.Contains("-i ""preview.mp4"" -vf ""frei0r=filter_name=glitch0r", PreviewPlayer.StartInfo.Arguments)
        Assert.Contains("artifact.mp3", ArtifactPlayer.StartInfo.Arguments)
        ' Once the preview has ended, the artifact sound must have stopped and the temp folder
        ' must be gone.
        Assert.True(ArtifactPlayer.HasExited)
        Assert.False(Directory.Exists(TempPath))
        Dim Clip = MakeClip()
        OnUI(Sub()
                 F.Main.chkPreviewFile.Checked = True
                 ' With the box ticked, the file set in the input dialog becomes the player's
                 ' first -i argument instead of preview.mp4.
                 InputVideoFileDialog.FileName = Clip
             End Sub)
        Assert.True(PlayerShows(Sub() Click(F.Main.btnPreview), Title))
        Assert.StartsWith("-i """ & Clip & """", PreviewPlayer.StartInfo.Arguments)
    End Sub

    <Fact>
    Public Sub OverlayPreviewPlaysTheChosenOverlayAndRemovesTheTempFolder()
        ' Any overlay other than index 0 is chosen here; ResetTests expects the overlay preview
        ' button to be disabled after reset, when the index is 0.
        OnUI(Sub() F.Main.lstOverlayEffects.SelectedIndex = 2)
        Assert.True(PlayerShows(Sub() Click(F.Main.btnPreviewOverlay), Translations.FFplay_Caption_OverlayPreview & " - Realistic VHS Video Converter"))
        Assert.False(Directory.Exists(TempPath))
    End Sub

    ''' <summary>
    ''' The preview window takes each blue, and its text takes each font. (Mono's libgdiplus draws
    ''' text in a private font as boxes, and not always, so the drawn text itself is not checked.)
    ''' </summary>
    <Fact>
    Public Sub BlueScreenPreviewPaintsEachColourAndFont()
        ' Opening the window sets BSOverlayOpenMode, and closing it at the end must clear it.
        OnUI(Sub() Click(F.Main.btnPreviewOverlayBlueScreen))
        Assert.True(OnUI(Function() F.PreviewBlueScreenOverlay.BSOverlayOpenMode))
        Dim Blues = {Color.FromArgb(44, 25, 252), Color.Blue, Color.FromArgb(3, 0, 179)}
        ' The placeholder fonts behind vcr, teletactile and kindlyrewind; Icons Only draws with vcr.
        Dim Families = {"DejaVu Sans Mono", "DejaVu Sans", "DejaVu Serif", "DejaVu Sans Mono"}
        ' This covers 3 variations times 4 fonts, 12 combinations, each checked right after it is
        ' chosen.
        For Variation = 0 To 2
            For Font = 0 To 3
                ' The loop variables are copied so that the lambda reads this pass's values.
                Dim Chosen = Variation, Face = Font
                OnUI(Sub()
                         F.Main.cmbBlueScreenVariations.SelectedIndex = Chosen
                         F.Main.cmbFonts.SelectedIndex = Face
                         Dim Picture = F.PreviewBlueScreenOverlay.picBlueScreenPreview
                         Using Shot As New Bitmap(Picture.Width, Picture.Height)
                             Picture.DrawToBitmap(Shot, New Rectangle(Point.Empty, Shot.Size))
                             Picture.DrawToBitmap(Shot, New Rectangle(Point.Empty, Shot.Size))
                             ' The pixel checked is in the last column at half height, and it must
                             ' match the chosen variation's blue. For example, variation 0 expects
                             ' ARGB (44, 25, 252).
                             Assert.Equal(Blues(Chosen).ToArgb(), Shot.GetPixel(Shot.Width - 1, Shot.Height \ 2).ToArgb())
                             ' Font index 3 is expected to give the same family as index 0,
                             ' "DejaVu Sans Mono".
                             Assert.Equal(Families(Face), CustomFont.GetInstance(20, FontStyle.Regular).FontFamily.Name)
                         End Using
                     End Sub)
            Next
        Next
        OnUI(Sub() F.PreviewBlueScreenOverlay.Close())
        Assert.False(OnUI(Function() F.PreviewBlueScreenOverlay.BSOverlayOpenMode))
    End Sub

End Class
