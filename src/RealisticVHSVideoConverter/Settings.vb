' A settings form whose check boxes and sound lists write straight into shared values such as
' PlaySoundWhenComplete, ShowProcessingLog, CustomSoundFile and CustomSoundIndex as the user
' changes them. ReadSettings runs when the form loads, and Apply calls WriteSettings(True). In the
' sound list, index 0 is the standard sound, 1 the system sound and 2 a custom sound. Custom
' sounds are .wav files in the Sounds folder under the startup path.
Imports Realistic_VHS_Video_Converter_Languages_Libraries

Public Class Settings

    Private Sub chkPlaySound_CheckedChanged(sender As Object, e As EventArgs) Handles chkPlaySound.CheckedChanged
        PlaySoundWhenComplete = chkPlaySound.Checked
        ' The sound options can only be used while the completion sound is turned on.
        grpSoundSettings.Enabled = chkPlaySound.Checked
    End Sub

    Private Sub chkProcessLogConsole_CheckedChanged(sender As Object, e As EventArgs) Handles chkProcessLogConsole.CheckedChanged
        ShowProcessingLog = chkProcessLogConsole.Checked
    End Sub

    Private Sub btnApplySettings_Click(sender As Object, e As EventArgs) Handles btnApplySettings.Click
        WriteSettings(True)
    End Sub

    Private Sub cmbSounds_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSounds.SelectedIndexChanged
        ' Only the custom choice (index 2) enables the custom list and its import and remove
        ' buttons.
        If cmbSounds.SelectedIndex = 2 Then
            cmbCustomSounds.Enabled = True
            btnImportSound.Enabled = True
            btnRemoveSound.Enabled = True
        Else
            cmbCustomSounds.Enabled = False
            btnImportSound.Enabled = False
            btnRemoveSound.Enabled = False
        End If
    End Sub

    Private Sub btnImportSound_Click(sender As Object, e As EventArgs) Handles btnImportSound.Click
        With New OpenFileDialog
            .Title = Translations.DlgSoundFile
            .Filter = Translations.DlgFilter_SoundFile & "|*.wav"
            If .ShowDialog = DialogResult.OK Then
                ' An existing file with the same name is overwritten, and then the list is
                ' reloaded. Selecting index 0 raises cmbCustomSounds_SelectedIndexChanged only if
                ' the index actually changes.
                My.Computer.FileSystem.CopyFile(.FileName, Application.StartupPath & "\Sounds\" & .SafeFileName, True)
                LoadCustomSounds(0)
                cmbCustomSounds.SelectedIndex = 0
            End If
        End With
    End Sub

    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        Try
            ' Any other index, including -1 when nothing is selected, plays nothing.
            If cmbSounds.SelectedIndex = 0 Then
                PlayStandardSound()
            ElseIf cmbSounds.SelectedIndex = 1 Then
                PlaySystemSound()
            ElseIf cmbSounds.SelectedIndex = 2 Then
                PlayCustomSound(CustomSoundFile, False)
            End If
        Catch ex As Exception
            If chkShowReport.Checked = True Then Error_Report.WriteReport(ex.ToString)
        End Try
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReadSettings()
    End Sub

    Private Sub btnRemoveSound_Click(sender As Object, e As EventArgs) Handles btnRemoveSound.Click
        ' List items are names without the extension, so ".wav" is added here. If the file is
        ' missing or nothing is selected, the method returns quietly.
        If Not My.Computer.FileSystem.FileExists(Application.StartupPath & "\Sounds\" & cmbCustomSounds.SelectedItem & ".wav") Then Exit Sub
        ' A failed delete goes to the error report, and the list is not reloaded.
        Try
            StopSound()
            ' CustomSoundFile is cleared so that it no longer names the file about to be deleted.
            CustomSoundFile = Nothing
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\Sounds\" & cmbCustomSounds.SelectedItem & ".wav")
            LoadCustomSounds(CustomSoundIndex)
        Catch ex As Exception
            If chkShowReport.Checked = True Then Error_Report.WriteReport(ex.ToString)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cmbCustomSounds_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCustomSounds.SelectedIndexChanged
        ' For example, the item "Bell" gives StartupPath\Sounds\Bell.wav. The index is kept so
        ' that the list can be reloaded after a remove.
        CustomSoundFile = Application.StartupPath & "\Sounds\" & cmbCustomSounds.SelectedItem & ".wav"
        CustomSoundIndex = cmbCustomSounds.SelectedIndex
    End Sub

End Class
