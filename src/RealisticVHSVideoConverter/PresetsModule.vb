' Saves the main form's settings to preset .ini files in a Presets folder beside the executable,
' and restores them from those files. SavePreset writes a fixed sequence of section headers and
' key=value lines. LoadPreset reads them back purely by line position and strips each key by its
' character length instead of parsing it, so both methods depend on the same line order and key
' spelling. RefreshPresets lists the files by name in the PresetsManager list box. Errors are
' shown to the user and, when the report option is checked, written to an error report.
Imports System.IO

Module PresetsModule
    ''' <summary>
    ''' Ends with a separator, so callers append the preset name and ".ini" directly.
    ''' </summary>
    Public PresetsPath As String = Application.StartupPath & "\" & "Presets" & "\"

    Public Sub RefreshPresets()
        ' Creating the folder first keeps Directory.GetFiles below from throwing on a missing
        ' directory.
        If Not My.Computer.FileSystem.DirectoryExists(PresetsPath) Then
            My.Computer.FileSystem.CreateDirectory(PresetsPath)
        End If

        PresetsManager.lstPresets.Items.Clear()

        Try

            ' The default entry is added first, at index 0, ahead of the file entries.
            PresetsManager.lstPresets.Items.Add(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.ListBoxItem_DefaultPreset)

            ' The pattern "*.ini*" matches files whose extension begins with .ini. Each is listed
            ' by its name without the extension, which is the name LoadPreset and SavePreset
            ' rebuild the path from.
            For i = 0 To Directory.GetFiles(PresetsPath, "*.ini*").Length - 1
                Dim PresetFiles() As String = Directory.GetFiles(PresetsPath, "*.ini*")
                PresetsManager.lstPresets.Items.Add(Path.GetFileNameWithoutExtension(PresetFiles(i)))
            Next

        Catch ex As Exception
            ' Failures while listing are not shown to the user; they are only reported when the
            ' report option is checked.
            If Settings.chkShowReport.Checked = True Then
                Error_Report.WriteReport(ex.ToString)
            End If
        End Try
    End Sub

    Public Sub LoadPreset(ByVal PresetName As String)
        Dim reader As StreamReader
        reader = New StreamReader(PresetsPath & PresetName & ".ini")
        Try
            ' The first three lines are the profile header, the PresetName line and the [Video
            ' Profile] header, none of which is restored.
            reader.ReadLine()
            reader.ReadLine()
            reader.ReadLine()
            ' Each value is taken by removing a prefix as long as its key plus "=". For
            ' "Grain=35", Remove(0, 6) leaves "35", which is converted implicitly to the track
            ' bar's integer Value. A line that is too short, or a value outside the track bar's
            ' range, throws and is handled by the Catch below.
            Main.trkGrain.Value = reader.ReadLine().Remove(0, 6)
            Main.trkSaturation.Value = reader.ReadLine().Remove(0, 11)
            ' Checkbox flags are stored as 0 or 1. Int turns the text into a number, which then
            ' converts to False for 0 and True otherwise.
            Main.chkInterlacing.Checked = Int(reader.ReadLine().Remove(0, 12))
            ' "SmartBlur.Intensity=" is 20 characters long, so Remove(0, 20) keeps only the
            ' number.
            Main.trkSmartBlurIntensity.Value = reader.ReadLine().Remove(0, 20)
            Main.trkSmartBlurFilter.Value = reader.ReadLine().Remove(0, 17)
            Main.trkGBlur.Value = reader.ReadLine().Remove(0, 13)
            ' Curve fields are text boxes, so the remaining text is assigned without any
            ' conversion.
            Main.txtCurveM1.Text = reader.ReadLine().Remove(0, 19)
            Main.txtCurveM2.Text = reader.ReadLine().Remove(0, 19)
            Main.txtCurveRed1.Text = reader.ReadLine().Remove(0, 12)
            Main.txtCurveRed2.Text = reader.ReadLine().Remove(0, 12)
            Main.txtCurveRed3.Text = reader.ReadLine().Remove(0, 12)
            Main.txtCurveGreen1.Text = reader.ReadLine().Remove(0, 14)
            Main.txtCurveGreen2.Text = reader.ReadLine().Remove(0, 14)
            Main.txtCurveGreen3.Text = reader.ReadLine().Remove(0, 14)
            Main.txtCurveBlue1.Text = reader.ReadLine().Remove(0, 13)
            Main.txtCurveBlue2.Text = reader.ReadLine().Remove(0, 13)
            Main.txtCurveBlue3.Text = reader.ReadLine().Remove(0, 13)
            Main.trkGlitchFrequency.Value = reader.ReadLine().Remove(0, 17)
            Main.trkGlitchBlockHeight.Value = reader.ReadLine().Remove(0, 19)
            Main.trkGlitchShiftIntensity.Value = reader.ReadLine().Remove(0, 22)
            Main.trkChromaRed.Value = reader.ReadLine().Remove(0, 16)
            Main.trkChromaBlue.Value = reader.ReadLine().Remove(0, 17)
            ' Skips the [Audio Profile] header that SavePreset writes.
            reader.ReadLine()
            Main.trkArtifactVolume.Value = reader.ReadLine().Remove(0, 16)
            Main.trkVideoVolume.Value = reader.ReadLine().Remove(0, 13)
            Main.trkLowPass.Value = reader.ReadLine().Remove(0, 8)
            Main.trkHighPass.Value = reader.ReadLine().Remove(0, 9)
            Main.chkMono.Checked = Int(reader.ReadLine().Remove(0, 5))
            ' Selections are restored by index, so the list must hold the same items in the same
            ' order as when the preset was saved.
            Main.lstArtifacts.SelectedIndex = reader.ReadLine().Remove(0, 9)
            ' Skips the [Overlay Profile] header.
            reader.ReadLine()
            Main.lstOverlayEffects.SelectedIndex = reader.ReadLine().Remove(0, 14)
            reader.Close()
            ' The status label is set only after every line has been read without error.
            PresetsManager.lblPresetAction.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PresetLoad
        Catch ex As Exception
            ' Any read or conversion failure is reported as not being a preset. Controls assigned
            ' before the failure keep their new values.
            MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_NotAPreset, vbCritical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
            reader.Close()
            If Settings.chkShowReport.Checked = True Then
                Error_Report.WriteReport(ex.ToString)
            End If
        End Try
    End Sub

    Public Sub SavePreset(ByVal PresetName As String)
        ' Opening a StreamWriter on the path replaces any existing file of that name, which is how
        ' overwriting a preset works.
        Dim writer As New StreamWriter(PresetsPath & PresetName & ".ini")
        Try
            ' These lines must keep this exact order and key spelling, because LoadPreset reads by
            ' position and strips keys by their lengths.
            writer.WriteLine("[Realistic VHS Video Converter Preset Profile]")
            writer.WriteLine("PresetName=" & PresetName)
            writer.WriteLine("[Video Profile]")
            writer.WriteLine("Grain=" & Main.trkGrain.Value)
            writer.WriteLine("Saturation=" & Main.trkSaturation.Value)
            ' Convert.ToInt32 writes True as 1 and False as 0, the form LoadPreset expects.
            writer.WriteLine("Interlacing=" & Convert.ToInt32(Main.chkInterlacing.Checked))
            writer.WriteLine("SmartBlur.Intensity=" & Main.trkSmartBlurIntensity.Value)
            writer.WriteLine("SmartBlur.Filter=" & Main.trkSmartBlurFilter.Value)
            writer.WriteLine("GaussianBlur=" & Main.trkGBlur.Value)
            writer.WriteLine("Curves.Brightness1=" & Main.txtCurveM1.Text)
            writer.WriteLine("Curves.Brightness2=" & Main.txtCurveM2.Text)
            writer.WriteLine("Curves.Red1=" & Main.txtCurveRed1.Text)
            writer.WriteLine("Curves.Red2=" & Main.txtCurveRed2.Text)
            writer.WriteLine("Curves.Red3=" & Main.txtCurveRed3.Text)
            writer.WriteLine("Curves.Green1=" & Main.txtCurveGreen1.Text)
            writer.WriteLine("Curves.Green2=" & Main.txtCurveGreen2.Text)
            writer.WriteLine("Curves.Green3=" & Main.txtCurveGreen3.Text)
            writer.WriteLine("Curves.Blue1=" & Main.txtCurveBlue1.Text)
            writer.WriteLine("Curves.Blue2=" & Main.txtCurveBlue2.Text)
            writer.WriteLine("Curves.Blue3=" & Main.txtCurveBlue3.Text)
            writer.WriteLine("Glitch.Frequency=" & Main.trkGlitchFrequency.Value)
            writer.WriteLine("Glitch.BlockHeight=" & Main.trkGlitchBlockHeight.Value)
            writer.WriteLine("Glitch.ShiftIntensity=" & Main.trkGlitchShiftIntensity.Value)
            writer.WriteLine("ChromaShift.Red=" & Main.trkChromaRed.Value)
            writer.WriteLine("ChromaShift.Blue=" & Main.trkChromaBlue.Value)
            ' Section headers carry no value; LoadPreset reads past them by position.
            writer.WriteLine("[Audio Profile]")
            writer.WriteLine("Volume.Artifact=" & Main.trkArtifactVolume.Value)
            writer.WriteLine("Volume.Video=" & Main.trkVideoVolume.Value)
            writer.WriteLine("LowPass=" & Main.trkLowPass.Value)
            writer.WriteLine("HighPass=" & Main.trkHighPass.Value)
            writer.WriteLine("Mono=" & Convert.ToInt32(Main.chkMono.Checked))
            writer.WriteLine("Artifact=" & Main.lstArtifacts.SelectedIndex)
            writer.WriteLine("[Overlay Profile]")
            ' The overlay is saved as a list index, so it depends on the order of
            ' lstOverlayEffects just as the artifact index does.
            writer.WriteLine("OverlayEffect=" & Main.lstOverlayEffects.SelectedIndex)
            writer.Close()
            PresetsManager.lblPresetAction.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_PresetSave
        Catch ex As Exception
            ' Unlike LoadPreset, this shows the exception's own message rather than a translated
            ' one.
            MsgBox(ex.Message, vbCritical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
            writer.Close()
            If Settings.chkShowReport.Checked = True Then
                Error_Report.WriteReport(ex.ToString)
            End If
        End Try
    End Sub
End Module
