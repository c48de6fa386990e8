Imports System.IO
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

<Collection("Program")>
Public Class UpdateTests

    Public Sub New()
        Start()
    End Sub

    ''' <summary>
    ''' The update URL gets "update/", where the server keeps update.ini, and the internet check
    ''' goes to the server's root.
    ''' </summary>
    Private Sub PointAt(Address As String)
        Saved.UpdateURL = Address & "update/"
        Saved.InternetCheckURL = Address
    End Sub

    ''' <summary>
    ''' Clicks the check and reads the status in the same UI call, so the returned text is whatever
    ''' the click left.
    ''' </summary>
    Private Function Check() As String
        Return OnUI(Function()
                        Click(F.About.btnCheckforUpdates)
                        Return F.About.lblUpdateStatus.Text
                    End Function)
    End Function

    <Fact>
    Public Sub CheckShowsTheServedVersionAndChangelogOrThatThisIsTheLatest()
        ' The About click runs through Begin so the test can go on; Finish at the end waits for it
        ' once About is closed.
        Dim Shown = Begin(Sub() Click(F.Main.AboutToolStripMenuItem))
        OnUI(Sub() F.About.TabControl1.SelectedTab = F.About.TabPage4)
        Using Server As New UpdateServer("1.0.1-stable")
            PointAt(Server.Address)
            ' The served 1.0.1-stable differs from the running version, so an update must be
            ' reported and its buttons shown.
            Assert.Equal(Translations.Label_UpdateExist, Check())
            OnUI(Sub()
                     Assert.Equal("1.0.1-stable", F.About.lblUpdateVersion.Text)
                     Assert.True(F.About.btnUpdate.Visible And F.About.btnChangelog.Visible)
                 End Sub)
            Answer(Sub() Click(F.About.btnChangelog), Dismiss)
            OnUI(Sub()
                     Assert.Equal(File.ReadAllText(Server.Root & "update/changelog.txt"), F.UpdateChangelog.rtfChangelog.Text)
                     ' The changelog window's title carries the version that was announced.
                     Assert.Equal("Changelog Update (Version 1.0.1-stable)", F.UpdateChangelog.Text)
                 End Sub)
            ' When the running version itself is announced, the check must call it the latest and
            ' hide the update button.
            Server.Announce(ProductVer & VersionType)
            Assert.Equal(Translations.Label_LatestUpdate, Check())
            Assert.False(OnUI(Function() F.About.btnUpdate.Visible))
        End Using
        ' After the Using block the server has been killed, so the same check must report no
        ' internet.
        Assert.Equal(Translations.Label_NoInternet, Check())
        ' The saved URLs are reset so that later tests do not point at the dead server.
        Saved.Reset()
        OnUI(Sub() F.About.Close())
        Finish(Shown)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionLicencesAndLogos()
        OnUI(Sub()
                 ' The version label starts with the translated label followed directly by the
                 ' version and its type.
                 Assert.StartsWith(Translations.Label_Version & ProductVer & VersionType, F.About.lblAboutVersionNET.Text)
                 Assert.StartsWith("FFmpeg is free software", F.About.rtfFFmpegLicense.Text)
                 Assert.StartsWith("Frei0r is a minimalistic plugin API", F.About.rtfFrei0rLicense.Text)
                 Assert.NotNull(F.About.picLogo.Image)
                 Assert.NotNull(F.About.picNAudioLogo.Image)
             End Sub)
    End Sub

End Class
