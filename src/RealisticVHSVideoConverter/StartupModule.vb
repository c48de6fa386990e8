Imports System.Threading.Thread
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Security.Principal
Imports System.IO
Imports Realistic_VHS_Video_Converter_Languages_Libraries

''' <summary>
''' Checks and prepares the program before Main opens. SplashScreen_Load calls LoadAssemblies before
''' the saved language is loaded, then Startup, which sets defaults that ReadSettings later replaces
''' with saved choices. Startup may restart the program elevated, removes a leftover updater, and
''' builds the version text shown in the titles. Frei0rPlugins is called with False to write the
''' glitch0r.dll plugin and keep it open, and with True to close and delete it. On Windows 10 it
''' instead disables the glitch controls. KillFFmpegProcesses stops the four conversion processes.
''' </summary>
Module StartupModule

    ''' <summary>
    ''' Full paths beside the executable. Every one must exist, or LoadAssemblies ends the program.
    ''' </summary>
    Public Assemblies() As String = {Application.StartupPath & "\VHSConvert.LanguagesLib.dll",
                   Application.StartupPath & "\VHSConvert.ResourcesLib.dll",
                   Application.StartupPath & "\NAudio.dll",
                   Application.StartupPath & "\NAudio.Core.dll",
                   Application.StartupPath & "\NAudio.Wasapi.dll",
                   Application.StartupPath & "\NAudio.WinMM.dll"}

    ''' <summary>
    ''' Revisions other than 0 to 3 leave this Nothing, which joins as empty text, so the titles get
    ''' no suffix.
    ''' </summary>
    Public VersionType As String
    Public StartupMode As Boolean = True
    Public ProductVer As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build

    Private FFmpegMissingError As Integer = 0

    Public CustomSoundFile As String
    Public CustomSoundIndex As Integer

    Public CurrentVer As String
    ''' <summary>
    ''' Holds glitch0r.dll open from Frei0rPlugins(False) until Frei0rPlugins(True) closes it just
    ''' before deleting the file.
    ''' </summary>
    Private Glitch0rAssembly As StreamReader

    Public Sub LoadAssemblies()
        For AssemblyIndex = 0 To Assemblies.Count - 1
            If Not My.Computer.FileSystem.FileExists(Assemblies(AssemblyIndex)) Then
                ' The text is English because this runs before the saved language is loaded.
                MsgBox("Could not execute the process due the required libraries assemblies are missing or corrupted. Please reinstall the utility within the assemblies and try again.", MsgBoxStyle.Critical, "Error")
                End
            End If
            ' Reading one character makes a file that exists but cannot be opened throw here, out
            ' of SplashScreen_Load.
            Using AssemblyFile As New StreamReader(Assemblies(AssemblyIndex))
                AssemblyFile.Read()
            End Using
        Next
    End Sub

    Public Sub AutoCheckForUpdatesOnSplashScreen()
        SplashScreen.lblInit.Text = Translations.Label_CheckingUpdate
        ' Without a connection the label keeps the checking text and no update check runs.
        If InternetConnection() Then
            AutoCheckforUpdatesonStartup()
        End If
    End Sub

    Public Sub Startup()
        LoadResources()
        IsRunningAsAdministrator()

        If My.Computer.FileSystem.FileExists(UpdateExeFile) Then
            Try

                ' When no updater runs, indexing the empty array throws, the catch swallows it,
                ' and the file is still deleted.
                If Not Process.GetProcessesByName("vhsconvert-update")(0).HasExited Then
                    Process.GetProcessesByName("vhsconvert-update")(0).Kill()
                    Process.GetProcessesByName("vhsconvert-update")(0).WaitForExit()
                End If

            Catch ex As Exception
            End Try
            My.Computer.FileSystem.DeleteFile(UpdateExeFile)
        End If

        ' The revision number picks the suffix: 0 stable, 1 alpha, 2 beta, 3 rc.
        If My.Application.Info.Version.Revision = 0 Then
            VersionType = "-stable"
        ElseIf My.Application.Info.Version.Revision = 1 Then
            VersionType = "-alpha"
        ElseIf My.Application.Info.Version.Revision = 2 Then
            VersionType = "-beta"
        ElseIf My.Application.Info.Version.Revision = 3 Then
            VersionType = "-rc"
        End If

        ' A default only. ReadSettings, called after Startup, selects the saved sound type.
        Settings.cmbSounds.SelectedIndex = 0

        If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Sounds") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\Sounds")
        End If

        Main.Text = "Realistic VHS Video Converter - " & Translations.Label_Version & ProductVer & VersionType

        If My.User.IsInRole(BuiltInRole.Administrator) Then
            ' Inserting at Length appends the text, so the title ends with the translated
            ' administrator caption.
            Main.Text = Main.Text.Insert(Main.Text.Length, Translations.Caption_Administrator)
        End If

        SplashScreen.lblVersion.Text = Translations.Label_Version & ProductVer & VersionType
        About.lblAboutVersionNET.Text = Translations.Label_Version & ProductVer & VersionType & vbCrLf & "Microsoft .NET Framework 4.7.2"

    End Sub

    Public Sub Frei0rPlugins(ExitMode As Boolean)

        ' Only systems whose name does not contain "Windows 10" get the plugin. FREI0R_PATH is set
        ' on this process, so processes it starts inherit the folder.
        If Not My.Computer.Info.OSFullName.Contains("Windows 10") Then

            Environment.SetEnvironmentVariable("FREI0R_PATH", Application.StartupPath, EnvironmentVariableTarget.Process)

            'Load frei0r glitch0r plugin
            Try
                ' If the False call never opened the reader, Close throws and the error goes to
                ' the report when reports are on.
                If ExitMode = True Then
                    Glitch0rAssembly.Close()
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\glitch0r.dll")
                Else
                    My.Computer.FileSystem.WriteAllBytes(Application.StartupPath & "\glitch0r.dll", Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.glitch0r, False)
                    ' The open reader keeps a handle on the written file for as long as the
                    ' program runs.
                    Glitch0rAssembly = New StreamReader(Application.StartupPath & "\glitch0r.dll")
                End If
            Catch ex As Exception
                If Settings.chkShowReport.Checked Then
                    Error_Report.WriteReport(ex.ToString)
                End If
            End Try
        Else
            ' Only the startup call changes the controls. Choosing Cancel on the notice ends the
            ' program.
            If ExitMode = False Then
                Main.lblGlitchBlockHeight.Enabled = False
                Main.trkGlitchBlockHeight.Enabled = False
                Main.lblGlitchFrequency.Enabled = False
                Main.trkGlitchFrequency.Enabled = False
                Main.lblGlitchShiftIntensity.Enabled = False
                Main.trkGlitchShiftIntensity.Enabled = False
                Main.lblGlitchEffect.Enabled = False
                Main.lblGlitchEffect.Text = Translations.Label_GlitchEffect & Translations.Label_UnsupportedWin10
                If MsgBox(Translations.MSG_ImportantNotice, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Translations.MSGCpt_ImportantNotice) = MsgBoxResult.Cancel Then
                    End
                End If
            End If
        End If
    End Sub
    Public Sub LoadResources()
        Main.Icon = My.Resources.icon
        About.Icon = My.Resources.icon
        PresetsManager.Icon = My.Resources.icon
        Settings.Icon = My.Resources.icon
        PreviewBlueScreenOverlay.Icon = My.Resources.icon
        ConvertProgress.Icon = My.Resources.icon
        SplashScreen.Icon = My.Resources.icon
        UpdateChangelog.Icon = My.Resources.icon
        ProcessLog.Icon = My.Resources.icon
        Error_Report.Icon = My.Resources.icon
    End Sub

    ''' <summary>
    ''' A non-administrator run from Program Files, Program Files (x86) or the Windows folder is
    ''' restarted elevated. Any error while checking the paths also leads to a restart.
    ''' </summary>
    Public Sub IsRunningAsAdministrator()
        If Not My.User.IsInRole(BuiltInRole.Administrator) Then
            Try
                If Application.StartupPath.Contains(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86)) Or Application.StartupPath.Contains(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)) Or Application.StartupPath.Contains(Environment.GetFolderPath(Environment.SpecialFolder.Windows)) Then
                    RestartAsAdministrator()
                End If
            Catch ex As Exception
                RestartAsAdministrator()
            End Try
        End If
    End Sub

    Public Sub RestartAsAdministrator()
        Dim elevationProcess As ProcessStartInfo = New ProcessStartInfo With {
        .UseShellExecute = True,
        .WorkingDirectory = Environment.CurrentDirectory,
        .FileName = Application.ExecutablePath,
        .Verb = "runas"
    }
        Try
            ' Shell execute with the runas verb asks Windows for elevation. If the user declines,
            ' Start throws and the program continues unelevated.
            Process.Start(elevationProcess)
        Catch ex As Exception
            If Settings.chkShowReport.Checked Then
                Error_Report.WriteReport(ex.ToString)
            End If
            Exit Sub
        End Try
        ' Reached only when the elevated copy started, so this copy exits with code 0.
        Environment.Exit(0)
    End Sub

    ''' <summary>
    ''' Each process has its own Try, so one that was never started, and so throws, does not stop
    ''' the others from being killed. Each loop repeats Kill until HasExited.
    ''' </summary>
    Public Sub KillFFmpegProcesses()
        Try
            Do
                ConvertVideoProcess.Kill()
            Loop Until ConvertVideoProcess.HasExited
        Catch ex As Exception
        End Try

        Try
            Do
                ApplyNoiseVideoProcess.Kill()
            Loop Until ApplyNoiseVideoProcess.HasExited
        Catch ex As Exception
        End Try
        Try
            Do
                ApplyOverlayVideoProcess.Kill()
            Loop Until ApplyOverlayVideoProcess.HasExited
        Catch ex As Exception
        End Try

        Try
            Do
                ProcessOutputVideo.Kill()
            Loop Until ProcessOutputVideo.HasExited
        Catch
        End Try
    End Sub


End Module
