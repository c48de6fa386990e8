''' <summary>
''' Lets the user manage presets saved as .ini files, through a list box that RefreshPresets fills
''' with a translated default entry followed by one entry per preset file. Load, overwrite and
''' remove act only on the selected item and do nothing when nothing is selected. The default entry
''' has no file: it can be loaded, which calls Main.ResetDefault, but it is never removed or
''' overwritten. After a load, Main.RefreshControls runs so the main form shows the new values, and
''' after a remove or overwrite the list is rebuilt.
''' </summary>
Public Class PresetsManager
    Private Sub PresetsManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshPresets()
    End Sub

    Private Sub btnSavePreset_Click(sender As Object, e As EventArgs) Handles btnSavePreset.Click
        ' New presets are named and saved through the SaveNewPreset dialog, which is shown
        ' modally.
        SaveNewPreset.ShowDialog()
    End Sub

    Private Sub btnRemovePreset_Click(sender As Object, e As EventArgs) Handles btnRemovePreset.Click
        If lstPresets.SelectedItems.Count > 0 Then
            ' The default entry is recognised by its translated text, since it has no file behind
            ' it to delete.
            If Not lstPresets.SelectedItem = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.ListBoxItem_DefaultPreset Then
                If MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_ConfirmRemovePreset, vbCritical + vbYesNo + vbQuestion, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error) = vbYes Then
                    ' The file is deleted only after the user answers Yes, and the list is then
                    ' rebuilt so the removed name no longer appears.
                    My.Computer.FileSystem.DeleteFile(PresetsPath & "\" & lstPresets.SelectedItem & ".ini")
                    lblPresetAction.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PresetRemove
                    RefreshPresets()
                End If
            Else
                MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_CannotRemoveDefaultPreset, vbExclamation, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Warning)
            End If
        End If
    End Sub

    Private Sub btnLoadPreset_Click(sender As Object, e As EventArgs) Handles btnLoadPreset.Click
        If lstPresets.SelectedItems.Count > 0 Then
            If Not lstPresets.SelectedItem = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.ListBoxItem_DefaultPreset Then
                ' LoadPreset sets the status label itself when it succeeds, so only the default
                ' branch below sets it here.
                LoadPreset(lstPresets.SelectedItem)
                Main.RefreshControls()
            Else
                Main.ResetDefault()
                Main.RefreshControls()
                lblPresetAction.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PresetLoad
            End If
        End If
    End Sub

    Private Sub btnOverwritePreset_Click(sender As Object, e As EventArgs) Handles btnOverwritePreset.Click
        If lstPresets.SelectedItems.Count > 0 Then
            If Not lstPresets.SelectedItem = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.ListBoxItem_DefaultPreset Then
                ' The overwrite goes ahead only when a file for the selected name already exists;
                ' otherwise the click does nothing.
                If My.Computer.FileSystem.FileExists(PresetsPath & lstPresets.SelectedItem & ".ini") Then
                    If MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_ConfirmOverwritePreset, vbCritical + vbYesNo + vbQuestion, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Warning) = vbYes Then
                        SavePreset(lstPresets.SelectedItem)
                        RefreshPresets()
                    End If
                End If
            Else
                MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_CannotSaveDefaultPreset, vbExclamation, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Warning)
            End If
        End If
    End Sub
End Class
