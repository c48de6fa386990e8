''' <summary>
''' Gathers error messages in a rich-text log window: WriteReport appends timestamped entries and
''' shows the window when it is hidden, while the menu items clear the log or save its plain text.
''' </summary>
Public Class Error_Report

    Dim breakString As String = "- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - "

    Sub WriteReport(ByVal Message As String)

        ' Each entry is the long date and time, the message, then breakString, with blank lines
        ' between.
        rtfReportLog.AppendText("An error occurred at " + Date.Now.ToString("D") + " - " + Date.Now.ToString("T") + vbNewLine + vbNewLine + Message + vbNewLine + vbNewLine + breakString + vbNewLine + vbNewLine)

        ' ShowDialog blocks the caller until the window closes; an already open window simply
        ' shows the new entry.
        If Not Visible Then ShowDialog()

    End Sub

    Private Sub ClearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearToolStripMenuItem.Click

        rtfReportLog.Clear()

    End Sub

    Private Sub SaveLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveLogToolStripMenuItem.Click

        Dim dlgSaveLog As New SaveFileDialog

        With dlgSaveLog

            .Title = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.DlgSaveErrorLogFile

            .Filter = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.DlgFilter_TextFile + "|*.txt"

        End With

        If dlgSaveLog.ShowDialog() = DialogResult.OK Then

            Try

                System.IO.File.WriteAllText(dlgSaveLog.FileName, rtfReportLog.Text)

            Catch ex As Exception

                ' The window is visible here, so a failed save is only appended to the log and
                ' opens no second dialog.
                WriteReport(ex.ToString())

            End Try

        End If

    End Sub

End Class
