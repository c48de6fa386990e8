' Progress window for one conversion. Closing it stops FFmpeg and cleans temp files only while
' ProcessMode is set. Every close then resets the labels, the Play button and the pass counters,
' and re-enables Main.
Imports Realistic_VHS_Video_Converter_Languages_Libraries

Public Class ConvertProgress
    Private Sub btnCancelClose_Click(sender As Object, e As EventArgs) Handles btnCancelClose.Click
        Me.Close()
    End Sub

    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        Process.Start(OutputVideoFileDialog.FileName)
    End Sub

    Private Sub ConvertProgress_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If ProcessMode Then
            ' FFmpeg is stopped before the temp files are cleaned, so cleanup runs after
            ' processing has ended.
            KillFFmpegProcesses()
            ProcessMode = False
            CleanTempFiles()
            Main.Enabled = True
        End If
        lblProcess.Text = Nothing
        lblProgressStatus.Text = Nothing
        btnPlay.Enabled = False
        Main.Enabled = True
        PassCount = 0
        PassProgress = 0
        ' Pairs with the Show in Load, so the log window closes with this one.
        If ShowProcessingLog Then ProcessLog.Close()
    End Sub

    Private Sub ConvertProgress_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnPlay.Text = Translations.Button_PlayVideo
        btnCancelClose.Text = Translations.Button_Cancel
        If ShowProcessingLog Then ProcessLog.Show()
    End Sub
End Class
