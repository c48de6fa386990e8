Imports System.IO
Imports System.Net

Imports System.Threading.Thread
Imports Realistic_VHS_Video_Converter_Languages_Libraries

Module UpdateModule

    ''' <summary>
    ''' True while a manual download from About is running. DownloadUpdate uses it to make the same
    ''' button either start or cancel.
    ''' </summary>
    Public UpdateMode As Boolean
    ''' <summary>
    ''' Set when the startup check begins downloading, and cleared again by UpdateFailed.
    ''' </summary>
    Public AutoUpdateDownload As Boolean

    ''' <summary>
    ''' One shared client serves both the startup download and the manual download, so its progress
    ''' and completion handlers update About and the splash screen alike.
    ''' </summary>
    Private WithEvents WC As New WebClient

    Public UpdateDownloadURL As String
    Public UpdateVer As String

    ''' <summary>
    ''' Both download paths write to this one fixed file in the user's temp folder, so a later
    ''' download overwrites it.
    ''' </summary>
    Public UpdateExeFile As String = Environ("Temp") & "\vhsconvert-update.exe"

    ''' <summary>
    ''' Reads update.ini and, if the published version differs from CurrentVer, starts the
    ''' background download without asking. Any failure is swallowed apart from the optional report.
    ''' </summary>
    Public Sub AutoCheckforUpdatesonStartup()

        Try
            ' Joined so it can be compared as text with the version string read from the server.
            CurrentVer = ProductVer & VersionType

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Dim request As HttpWebRequest = CType(WebRequest.Create(My.Settings.UpdateURL & "update.ini"), HttpWebRequest)
            Dim response = CType(request.GetResponse(), HttpWebResponse)
            Dim version As New StreamReader(response.GetResponseStream)

            'Remove "[version]" string
            version.ReadLine()

            'Set new version number
            UpdateVer = version.ReadLine.Remove(0, 8)
            ' Drops the first 12 characters of the third line to leave the download address. A
            ' line shorter than that throws ArgumentOutOfRangeException, which the Catch below
            ' handles.
            UpdateDownloadURL = version.ReadLine.Remove(0, 12)
            version.Close()

            ' Any difference counts as an update, not only a higher number, because the two
            ' strings are only compared for equality.
            If CurrentVer <> UpdateVer Then
                DownloadAutoUpdate()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            If Settings.chkShowReport.Checked Then
                Error_Report.WriteReport(ex.ToString)
            End If
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Parses update.ini the same way as the startup check, but reports the result on About and
    ''' reveals the Update and Changelog buttons instead of downloading.
    ''' </summary>
    Public Sub CheckforUpdates()

        Try

            CurrentVer = ProductVer & VersionType

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Dim request As HttpWebRequest = CType(WebRequest.Create(My.Settings.UpdateURL & "update.ini"), HttpWebRequest)
            Dim response = CType(request.GetResponse(), HttpWebResponse)
            Dim version As New StreamReader(response.GetResponseStream)

            'Remove "[version]" string
            version.ReadLine()

            'Set new version number
            UpdateVer = version.ReadLine.Remove(0, 8)
            UpdateDownloadURL = version.ReadLine.Remove(0, 12)
            version.Close()

            If CurrentVer <> UpdateVer Then
                About.lblUpdateStatus.Text = Translations.Label_UpdateExist
                About.lblUpdateVersion.Text = UpdateVer
                About.btnUpdate.Visible = True
                About.btnChangelog.Visible = True
            Else
                About.lblUpdateStatus.Text = Translations.Label_LatestUpdate
                Exit Sub
            End If
        Catch ex As Exception
            About.lblUpdateStatus.Text = Translations.Label_UpdateError
            If Settings.chkShowReport.Checked Then
                Error_Report.WriteReport(ex.ToString)
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Starts the download without waiting for it. The splash progress bar is set to Blocks so it
    ''' can show the percentage set by the progress handler.
    ''' </summary>
    Public Sub DownloadAutoUpdate()
        AutoUpdateDownload = True
        SplashScreen.prgInitial.Style = ProgressBarStyle.Blocks

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        WC.DownloadFileAsync(New Uri(UpdateDownloadURL), UpdateExeFile)

    End Sub

    ''' <summary>
    ''' Acts as a toggle for the About update button: the first call starts the download, and the
    ''' next call cancels it and restores the form.
    ''' </summary>
    Public Sub DownloadUpdate()

        If UpdateMode = False Then
            UpdateMode = True
            About.btnUpdate.Text = Translations.Button_CancelUpdate
            About.lblUpdateStatus.Text = Translations.Label_DownloadUpdate
            About.progressbarUpdate.Visible = True
            About.btnCheckforUpdates.Enabled = False
            About.btnChangelog.Enabled = False

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            WC.DownloadFileAsync(New Uri(UpdateDownloadURL), UpdateExeFile)
        Else
            ' CancelAsync returns before the transfer has stopped, so the file may still be open,
            ' which is why the deletion below is retried.
            WC.CancelAsync()
            About.btnCheckforUpdates.Enabled = True
            About.btnChangelog.Enabled = True

            UpdateMode = False
            About.progressbarUpdate.Value = 0
            About.progressbarUpdate.Visible = False
            About.btnUpdate.Text = Translations.Button_Update

            ' A file still held after 5 s stays, and the next start deletes it.
            Dim Tries As Integer = 0
            Do
                Try
                    ' When the delete succeeds the file is gone and the loop ends. Each failed try
                    ' waits 100 ms.
                    My.Computer.FileSystem.DeleteFile(UpdateExeFile)
                Catch
                    Sleep(100)
                    Tries += 1
                End Try
            Loop Until Not My.Computer.FileSystem.FileExists(UpdateExeFile) Or Tries = 50

            About.lblUpdateStatus.Text = Translations.Label_UpdateCanceled
            Exit Sub
        End If

    End Sub

    Private Sub WC_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles WC.DownloadProgressChanged
        Try
            ' When the length is unknown, TotalBytesToReceive is negative and Format_Size prints
            ' it raw. Both About and the splash screen are updated, whichever path started the
            ' download.
            About.lblUpdateStatus.Text = Translations.Label_DownloadUpdate & " ( " & e.ProgressPercentage & "% - " & Format_Size(e.BytesReceived) & "/" & Format_Size(e.TotalBytesToReceive) & " )"
            About.progressbarUpdate.Value = e.ProgressPercentage
            SplashScreen.lblInit.Text = Translations.Label_DownloadUpdate & " ( " & e.ProgressPercentage & "% - " & Format_Size(e.BytesReceived) & "/" & Format_Size(e.TotalBytesToReceive) & " )"
            SplashScreen.prgInitial.Value = e.ProgressPercentage
        Catch ex As Exception
            UpdateFailed(ex)
        End Try
    End Sub

    ' The installer is handed over once the download has ended and closed its file.
    Private Sub WC_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles WC.DownloadFileCompleted
        ' A cancelled or failed download does nothing further here, and UpdateFailed is not called
        ' for e.Error.
        If e.Cancelled Or e.Error IsNot Nothing Then Exit Sub
        Try
            Dim proc As New Process
            proc.StartInfo.FileName = UpdateExeFile
            ' The installer receives the current program folder so that it can install over it.
            proc.StartInfo.Arguments = "/Update /D=" & Application.StartupPath
            ' runas requests elevation. If the prompt is declined, Start throws and UpdateFailed
            ' resets the forms.
            proc.StartInfo.Verb = "runas"
            ' Once the installer has started, End stops this program at once so its files are no
            ' longer in use.
            proc.Start()
            End
        Catch ex As Exception
            UpdateFailed(ex)
        End Try
    End Sub

    ' Ends a failed download or hand-over: About and the splash screen are reset and the file removed.
    Private Sub UpdateFailed(ex As Exception)
        ' Stops any transfer that is still running first, so the file may be released before the
        ' delete below.
        WC.CancelAsync()
        About.lblUpdateStatus.Text = Translations.Label_UpdateError
        About.btnCheckforUpdates.Enabled = True
        About.btnChangelog.Enabled = True
        About.progressbarUpdate.Value = 0
        About.progressbarUpdate.Visible = False
        SplashScreen.prgInitial.Value = 0
        UpdateMode = False
        AutoUpdateDownload = False
        ' The download may still hold the file; then the next start deletes it.
        Try
            My.Computer.FileSystem.DeleteFile(UpdateExeFile)
        Catch
        End Try
        If Settings.chkShowReport.Checked Then
            Error_Report.WriteReport(ex.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Picks the unit by stepping through powers of 1024. For example, 1536 gives 1.5 KB and
    ''' 5242880 gives 5.00 MB, while negative values come back unformatted.
    ''' </summary>
    Public Function Format_Size(ByVal Output_Size As Double) As String
        If Output_Size < 0 Then
            Return Output_Size.ToString
        ElseIf Output_Size < 1024 Then
            Return String.Format("{0:N0} B", Output_Size)
        ElseIf Output_Size < (1024 ^ 2) Then
            Return String.Format("{0:N1} KB", Output_Size / 1024)
        ElseIf Output_Size < (1024 ^ 3) Then
            Return String.Format("{0:N2} MB", Output_Size / (1024 ^ 2))
        Else
            Return String.Format("{0:N2} GB", Output_Size / (1024 ^ 3))
        End If
    End Function


    ''' <summary>
    ''' Returns True if InternetCheckURL answers at all. GetResponse throws on timeouts and on HTTP
    ''' error status codes, so those cases return False.
    ''' </summary>
    Public Function InternetConnection() As Boolean

        Dim objRequest As System.Net.WebRequest

        ' Create runs outside the Try, so a malformed address in the setting reaches the caller
        ' instead of returning False.
        objRequest = System.Net.WebRequest.Create(My.Settings.InternetCheckURL)

        Try
            Dim objResponse As System.Net.WebResponse

            objResponse = objRequest.GetResponse
            objResponse.Close()

            objRequest = Nothing
            InternetConnection = True

        Catch ex As Exception
            objRequest = Nothing
            InternetConnection = False
        End Try

    End Function

End Module
