Imports System.IO
Imports Realistic_VHS_Video_Converter

<Collection("Program")>
Public Class StartTests

    Public Sub New()
        Start()
    End Sub

    <Fact>
    Public Sub StartShowsMainInTheSavedLanguageWithItsListsFilled()
        ' The values checked here were recorded at start in the saved, Spanish, language. "
        ' (Administrador)" is stripped so the title matches whether or not the program runs
        ' elevated.
        Assert.Equal("Realistic VHS Video Converter - Versión " & ProductVer & VersionType, StartTitle.Replace(" (Administrador)", ""))
        Assert.Equal("Entrada de vídeo:", StartVideoInput)
        Assert.Equal(8, StartArtifacts)
        Assert.Equal("Artefacto 1", StartFirstArtifact)
        Assert.Equal(2, StartArtifactIndex)
        Assert.Equal(8, StartOverlays)
        Assert.True(StartPluginWritten)
        Assert.Equal(9, OnUI(Function() F.Settings.cmbLanguage.Items.Count))
    End Sub

End Class
