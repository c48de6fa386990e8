' Log window whose menu item saves the plain text of rtfLog to a chosen .txt file and then opens
' it. Any error from the dialog, the write or the open is shown in a message box.
Imports System.IO
Imports Realistic_VHS_Video_Converter_Languages_Libraries

Public Class ProcessLog

    Private Sub SaveFullLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFullLogToolStripMenuItem.Click
        Dim SaveLogDialog As New SaveFileDialog
        SaveLogDialog.Title = Translations.DlgSaveLogFile
        SaveLogDialog.Filter = Translations.DlgFilter_TextFile & "|*.txt"
        Try
            If SaveLogDialog.ShowDialog() = DialogResult.OK Then
                ' The Using block closes the writer before Process.Start, so the file is complete
                ' when it is opened.
                Using outstream As StreamWriter = New StreamWriter(SaveLogDialog.FileName)
                    outstream.Write(rtfLog.Text)
                End Using
                Process.Start(SaveLogDialog.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Translations.MSGCpt_Error)
        End Try

    End Sub
End Class
