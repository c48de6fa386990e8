Imports System.IO
Imports System.Net

Public Class UpdateChangelog

    ''' <summary>
    ''' Runs when the form opens and fetches changelog.txt from the same base address as update.ini.
    ''' UpdateVer must already be set by a version check, or the caption shows no version.
    ''' </summary>
    Private Sub UpdateChangelog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Changelog Update (Version " & UpdateVer & ")"
        Try
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Dim request As HttpWebRequest = CType(WebRequest.Create(My.Settings.UpdateURL & "changelog.txt"), HttpWebRequest)
            Dim response = CType(request.GetResponse(), HttpWebResponse)
            Dim info = New StreamReader(response.GetResponseStream())
            rtfChangelog.Text = info.ReadToEnd()
            info.Close()
        Catch ex As Exception
            ' Any failure, including a network error or an HTTP error status, puts the translated
            ' error message in the box instead of leaving it blank.
            rtfChangelog.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_UpdateError
            If Settings.chkShowReport.Checked Then
                Error_Report.WriteReport(ex.ToString)
            End If
        End Try
    End Sub

End Class
