''' <summary>
''' Handles the About window's controls: a manual update check that tests the internet connection
''' first and reports progress in a status label, plus buttons to download the update or show the
''' changelog, and saving settings when auto-update is toggled.
''' </summary>
Public Class About
    Private Sub btnCheckforUpdates_Click(sender As Object, e As EventArgs) Handles btnCheckforUpdates.Click
        'Reset version text
        lblUpdateVersion.ResetText()
        ' Hides the update and changelog buttons so that buttons left over from an earlier check
        ' don't stay visible during a new one.
        btnUpdate.Visible = False
        btnChangelog.Visible = False
        lblUpdateStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_CheckingInternet

        'Check for internet
        If InternetConnection() = True Then
            lblUpdateStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_CheckingUpdate
            ' Processes pending window messages so the new status text can be drawn before
            ' CheckforUpdates runs on this thread.
            Application.DoEvents()
            CheckforUpdates()
        Else
            lblUpdateStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_NoInternet
        End If
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        DownloadUpdate()
    End Sub

    Private Sub btnChangelog_Click(sender As Object, e As EventArgs) Handles btnChangelog.Click
        UpdateChangelog.ShowDialog()
    End Sub

    Private Sub chkAutoUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoUpdate.CheckedChanged
        ' Settings are saved on every change to the box, including changes made from code.
        WriteSettings(False)
    End Sub
End Class
