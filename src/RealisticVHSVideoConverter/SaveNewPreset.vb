' Saves the current settings as a preset named by txtPresetName, then refreshes the preset list
' and closes. An empty name does nothing. A name equal to the first entry of
' PresetsManager.lstPresets, or to the lowercased default preset caption, is refused with a
' warning.
Imports Realistic_VHS_Video_Converter_Languages_Libraries.Translations

Public Class SaveNewPreset

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If (txtPresetName.Text.Length > 0) Then
            ''Exception: Block if user tries to overwrite "Default Preset" and/or "user".
            If (txtPresetName.Text <> PresetsManager.lstPresets.Items(0).ToString() And txtPresetName.Text <> LCase(ListBoxItem_DefaultPreset)) Then
                ' If an .ini file of that name already exists, the user must confirm. Answering No
                ' leaves both the file and the dialog untouched.
                If (My.Computer.FileSystem.FileExists(PresetsPath & txtPresetName.Text & ".ini") = True) Then
                    If (MsgBox(MSG_ConfirmOverwritePreset2, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MSGCpt_Warning) = MsgBoxResult.No) Then Exit Sub
                End If
                SavePreset(txtPresetName.Text)
                RefreshPresets()
                Me.Close()
            Else
                MsgBox(MSG_CannotSaveDefaultPreset, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MSGCpt_Warning)
            End If
        End If
    End Sub

    Private Sub SaveNewPreset_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        txtPresetName.ResetText()
    End Sub
End Class
