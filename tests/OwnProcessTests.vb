Imports System.IO
Imports Realistic_VHS_Video_Converter
Imports Realistic_VHS_Video_Converter_Languages_Libraries

''' <summary>
''' The program started as a process of its own, from a copy of its folder, as its user starts it:
''' the exit, which ends the process, and the automatic update check at start.
''' </summary>
<Collection("Program")>
Public Class OwnProcessTests

    Private ReadOnly Copy As String = NewFolder()
    Private ReadOnly Temp As String = NewFolder()

    Public Sub New()
        Start()
        For Each Part In Directory.GetFiles(Folder)
            File.Copy(Part, Copy & Path.GetFileName(Part))
        Next
    End Sub

    ''' <summary>
    ''' Starts the copy with its own TEMP and HOME, where its saved settings (name, value, name,
    ''' value...) are first written, in the user.config that Mono reads for it.
    ''' </summary>
    Private Function Launch(ParamArray Settings() As String) As Process
        Dim Code = String.Concat(Security.Cryptography.SHA1.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(New Uri(Copy & "RealisticVHSVideoConverter.exe").AbsoluteUri)).Select(Function(b) b.ToString("x2")))
        Dim Store = Temp & ".local/share/RealisticVHSVideoConverter/RealisticVHSVideoConverter.exe_Url_" & Code & "/"
        Directory.CreateDirectory(Store)
        Dim Values As New Text.StringBuilder()
        For Name = 0 To Settings.Length - 1 Step 2
            Values.Append("<setting name=""" & Settings(Name) & """ serializeAs=""String""><value>" & Settings(Name + 1) & "</value></setting>")
        Next
        File.WriteAllText(Store & "user.config", "<configuration><configSections><sectionGroup name=""userSettings"" type=""System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089""><section name=""Realistic_VHS_Video_Converter.My.MySettings"" type=""System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"" /></sectionGroup></configSections><userSettings><Realistic_VHS_Video_Converter.My.MySettings>" & Values.ToString() & "</Realistic_VHS_Video_Converter.My.MySettings></userSettings></configuration>")
        Dim Info As New ProcessStartInfo("mono", "RealisticVHSVideoConverter.exe") With {.UseShellExecute = False, .WorkingDirectory = Copy}
        For Each Variable In {"TEMP", "Temp", "HOME"}
            Info.EnvironmentVariables(Variable) = Temp
        Next
        Return Process.Start(Info)
    End Function

    ''' <summary>
    ''' Runs Steps with the program started, and ends it if they leave it running.
    ''' </summary>
    Private Sub Running(Program As Process, Steps As Action)
        Try
            Steps()
        Finally
            If Not Program.HasExited Then Program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub StartShowsTheVersionInTheTitleAndExitRemovesThePluginAndTheTempFolder()
        ' Where Exit stands on the menu in English, the language the copy starts in.
        Dim Menu = OnUI(Function()
                            Languages.InitializeLanguage(0)
                            TranslateLanguagetoControls()
                            Return F.Main.ExitToolStripMenuItem.Bounds
                        End Function)
        Dim Program = Launch()
        Running(Program, Sub()
                             ' The title, which the tests' own start gives the runner's version instead.
                             Dim Window = WaitFor(Function() Run("xdotool", "search --onlyvisible --name ""^Realistic VHS Video Converter - Version 1\.0\.0-stable""").Split(ChrW(10)).FirstOrDefault(Function(Id) Id <> ""), 60)
                             Assert.True(File.Exists(Copy & "glitch0r.dll"))
                             Directory.CreateDirectory(Temp & "VHSConvert")
                             File.WriteAllText(Temp & "VHSConvert/input_0.mp4", "")
                             Run("xdotool", "mousemove --window " & Window & " " & (Menu.X + Menu.Width \ 2) & " " & (Menu.Y + Menu.Height \ 2) & " click 1")
                             Assert.True(Program.WaitForExit(30000), "Exit did not end the program")
                         End Sub)
        Assert.False(File.Exists(Copy & "glitch0r.dll"))
        Assert.False(Directory.Exists(Temp & "VHSConvert"))
    End Sub

    <Fact>
    Public Sub AutomaticCheckAtStartDownloadsTheServedInstallerAndHandsItOver()
        Using Server As New UpdateServer("1.0.1-stable")
            Dim Program = Launch("AutoUpdate", "True", "UpdateURL", Server.Address & "update/", "InternetCheckURL", Server.Address)
            Running(Program, Sub() Assert.True(Program.WaitForExit(60000), "the update did not end the program"))
            Assert.Equal(File.ReadAllBytes(Server.Root & "update/vhsconvert-setup.exe"), File.ReadAllBytes(Temp & "vhsconvert-update.exe"))
            Dim Handed = WaitFor(Function() If(File.Exists(Copy & "update-handed-over.txt"), File.ReadAllText(Copy & "update-handed-over.txt"), Nothing), 30)
            Assert.Contains("/Update /D=" & Copy.TrimEnd("/"c), Handed)
        End Using
    End Sub

End Class
