' Renders a video into a VHS-style copy by running ffplay and ffmpeg with filter chains built from
' the controls on the Main and Settings forms. Preview assembles one ffplay command and blocks
' until the player window closes. ConvertToVHS runs two to four ffmpeg passes in a row inside
' TempPath: each pass reads input_(N-1).mp4 and writes input_N.mp4, and a final pass mixes the
' audio, adds the intro, text and watermark, and moves the result to the chosen output. The
' module-level strings hold filter fragments that both methods share and rebuild on each call.
' ProcessMode is polled between lines of ffmpeg output, and CleanTempFiles removes TempPath at the
' end of each path.
Imports System.IO
Imports ProgramResources = Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources

Module ConverterPlayerModule

    ''' <summary>
    ''' True while ConvertToVHS has an ffmpeg pass running. Every read loop returns as soon as it
    ''' sees False, and returning there skips the temp clean-up and counter reset at the end of
    ''' ConvertToVHS.
    ''' </summary>
    Public ProcessMode As Boolean

    ''' <summary>
    ''' Total number of passes shown as "done/total". It starts at 4 and loses one when no overlay
    ''' effect is picked and one when the noise overlay is off, so it ranges from 2 to 4. It is set
    ''' back to 0 when a run ends normally.
    ''' </summary>
    Public PassCount As Integer
    ''' <summary>
    ''' Number of passes finished, which is also the index of the next intermediate file: a pass
    ''' writes input_&lt;PassProgress&gt;.mp4 and reads input_&lt;PassProgress-1&gt;.mp4. A run
    ''' starting at 0 therefore writes input_0.mp4 first. It is set back to 0 on each failure branch
    ''' and at the end.
    ''' </summary>
    Public PassProgress As Integer
    ''' <summary>
    ''' Filter parameters kept as text because they are pasted straight into ffmpeg arguments. A
    ''' fragment set to vbNullString drops that filter from the chain. SmartBlurFilter and the
    ''' chroma shifts receive Integer slider values through implicit conversion to String.
    ''' </summary>
    Public CurveM1, CurveM2, CurveR1, CurveR2, CurveR3, CurveG1, CurveG2, CurveG3, CurveB1, CurveB2, CurveB3, ChromaShift_Red, ChromaShift_Blue, Glitch0rFilter, Saturation, SmartBlurIntensity, SmartBlurFilter, Interlacing As String
    Public GrainNoise, GaussianBlur, Mono As String
    ''' <summary>
    ''' Fragments used only by the final pass of ConvertToVHS to add the blue-screen startup, its
    ''' PLAY/STOP captions, and the tail padding.
    ''' </summary>
    Public VHSStartup, VHSStartupAudioDelay, VHSStartupTextOverlay, VHSSPTextOverlay, OutroOverlay As String
    ''' <summary>
    ''' Seconds the blue-screen startup adds in front of the video: 5 when it is on, 0 otherwise.
    ''' This value is added to the intro length for the first pass's audio delay and sets when the
    ''' watermark starts.
    ''' </summary>
    Public VHSStartupVideoAudioDelay As Integer
    ''' <summary>
    ''' HDScale, startVideoFilter and endVideoFilter open and close the quoted -vf argument of the
    ''' final pass. Which of them carries the opening or closing quote depends on the startup and
    ''' watermark choices, so they must be changed together.
    ''' </summary>
    Public Watermark, NoiseOverlay, HDScale, PreviewFile, startVideoFilter, endVideoFilter As String
    ''' <summary>
    ''' ffmpeg -preset names taken from the Settings combo boxes, one per pass type.
    ''' </summary>
    Public InputMP4CodecPreset, NoiseMP4CodecPreset, OverlayMP4CodecPreset, OutputMP4CodecPreset As String
    ''' <summary>
    ''' Clock times in the "T" long-time format. They are parsed back with Convert.ToDateTime so
    ''' DateDiff can give elapsed whole seconds.
    ''' </summary>
    Dim StartTime, EndTime As String
    Dim TempVideoOutputFile, VideoOutputCodec As String
    ''' <summary>
    ''' FullFFmpegCommand is rebuilt for every pass, written to the log, and handed to ffmpeg after
    ''' "-y". The overlay text and font fields are chosen from the font combo and read by the
    ''' startup captions.
    ''' </summary>
    Dim FullFFmpegCommand, PlayOverlayIcon, PlayOverlayText, StopOverlayText, PlayOverlayFont, StopOverlayFont As String

    ''' <summary>
    ''' Define if will play a sound after a process completes.
    ''' </summary>
    Public PlaySoundWhenComplete As Boolean

    ''' <summary>
    ''' Defines if will show the FFMpeg log while a process is running.
    ''' </summary>
    Public ShowProcessingLog As Boolean

    ''' <summary>
    ''' Defines which player will be used for preview.
    ''' </summary>
    Public PreviewPlayer As New Process()

    ''' <summary>
    ''' Pre-processes the input video.
    ''' </summary>
    Public ConvertVideoProcess As New Process()

    ''' <summary>
    ''' Applies noise effect using <see cref="TempPath"/>
    ''' </summary>
    Public ApplyNoiseVideoProcess As New Process()

    ''' <summary>
    ''' Applies overlay effect using <see cref="TempPath"/>
    ''' </summary>
    Public ApplyOverlayVideoProcess As New Process()

    ''' <summary>
    ''' Process the fully effected video and defines the output path. 
    ''' </summary>
    Public ProcessOutputVideo As New Process()

    ''' <summary>
    ''' Defines the Temp path of user.
    ''' </summary>
    Public TempPath As String = Environment.GetEnvironmentVariable("TEMP") & "\VHSConvert\"

    ''' <summary>
    ''' Defines which file will be processed for input.
    ''' </summary>
    Public InputVideoFileDialog As New OpenFileDialog()

    ''' <summary>
    ''' Defines where the output video will be saved. 
    ''' </summary>
    Public OutputVideoFileDialog As New SaveFileDialog()

    ''' <summary>
    ''' Becomes True only after the final file has been moved into place. It gates the timing log
    ''' and the completion sound, then is set back to False before ConvertToVHS returns normally.
    ''' </summary>
    Private isSucceeded As Boolean = False

    ''' <summary>
    ''' Reads the current effect settings, writes the bundled sample if no input file is wanted, and
    ''' runs ffplay with an equivalent filter chain. The calling thread is blocked until the player
    ''' closes. Afterwards the artifact sound is stopped and the temp folder is deleted. Any
    ''' exception is shown in a message box and, if the setting is on, written to an error report.
    ''' </summary>
    Public Sub Preview()

        Try

            CurveM1 = Main.txtCurveM1.Text
            CurveM2 = Main.txtCurveM2.Text
            CurveR1 = Main.txtCurveRed1.Text
            CurveR2 = Main.txtCurveRed2.Text
            CurveR3 = Main.txtCurveRed3.Text
            CurveG1 = Main.txtCurveGreen1.Text
            CurveG2 = Main.txtCurveGreen2.Text
            CurveG3 = Main.txtCurveGreen3.Text
            CurveB1 = Main.txtCurveBlue1.Text
            CurveB2 = Main.txtCurveBlue2.Text
            CurveB3 = Main.txtCurveBlue3.Text
            ' Trackbar values are tenths, so a value of 15 becomes "1.5". InvariantCulture keeps
            ' the decimal point as a dot whatever the user's locale, because a comma would split
            ' the ffmpeg filter list.
            Saturation = (Main.trkSaturation.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
            SmartBlurIntensity = (Main.trkSmartBlurIntensity.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
            SmartBlurFilter = Main.trkSmartBlurFilter.Value
            GrainNoise = (Main.trkGrain.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
            GaussianBlur = (Main.trkGBlur.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
            ChromaShift_Red = Main.trkChromaRed.Value
            ChromaShift_Blue = Main.trkChromaBlue.Value

            ' The frei0r glitch0r filter is added only when the OS name does not contain "Windows
            ' 10"; otherwise the chain starts at chromashift. Its three sliders are thousandths,
            ' so 250 becomes "0.25". The trailing ", " lets the fragment sit in front of the rest
            ' of the chain.
            If My.Computer.Info.OSFullName.Contains("Windows 10") = False Then
                Glitch0rFilter = "frei0r=filter_name=glitch0r:filter_params=" & (Main.trkGlitchFrequency.Value / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "|" & (Main.trkGlitchBlockHeight.Value / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "|" & (Main.trkGlitchShiftIntensity.Value / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "|0.11, "
            Else
                Glitch0rFilter = vbNullString
            End If

            If Main.chkMono.Checked = True Then
                ' Mixes the two input channels at half weight each into one. The trailing comma
                ' lets the fragment sit in front of volume in the -af chain.
                Mono = "pan=mono|c0=.5*c0+.5*c1,"
            Else
                Mono = vbNullString
            End If

            If Main.chkInterlacing.Checked = True Then
                ' The trailing comma makes the fragment join the chain just before curves, and
                ' vbNullString leaves no gap when interlacing is off.
                Interlacing = "tinterlace=4,"
            Else
                Interlacing = vbNullString
            End If

            ' A checked box previews the user's chosen input. If no file has been picked yet, the
            ' method returns without playing anything. Otherwise the bundled sample is written to
            ' TempPath and the current directory is moved there, so the bare name "preview.mp4"
            ' resolves.
            If Main.chkPreviewFile.Checked = True Then

                If InputVideoFileDialog.FileName.Length > 0 Then
                    PreviewFile = InputVideoFileDialog.FileName
                Else
                    Exit Sub
                End If
            Else
                PreviewFile = "preview.mp4"
                My.Computer.FileSystem.CreateDirectory(ConverterPlayerModule.TempPath)
                ChDir(ConverterPlayerModule.TempPath)
                My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "preview.mp4", ProgramResources.preview, False)
            End If

            ' The executable is launched directly without a window. Its output is not redirected,
            ' so no pipe has to be drained while waiting for it.
            PreviewPlayer.StartInfo.CreateNoWindow = True
            PreviewPlayer.StartInfo.UseShellExecute = False
            PreviewPlayer.StartInfo.FileName = Application.StartupPath & "\ffplay.exe"
            ' The video chain applies glitch, blue then red horizontal chroma shift, and padding
            ' grown by the width and height offsets and placed at the X/Y offsets. It then applies
            ' interlacing, curves, saturation, and a scale taken from the resolution text with "x"
            ' swapped for ":" ("640x480" becomes "640:480"), followed by blurs, grain,
            ' freezedetect, unsharp, yuv422p and a 4:3 display aspect. Audio volume is the slider
            ' value over 300, so 150 gives 0.5.
            PreviewPlayer.StartInfo.Arguments = "-i """ & PreviewFile & """ -vf """ & Glitch0rFilter & "chromashift=cbh=" & ChromaShift_Blue & ", chromashift=crh=" & ChromaShift_Red & ", pad=in_w+" & Main.trkWidthOffset.Value & ":in_h+" & Main.trkHeightOffset.Value & ":" & Main.trkXOffset.Value & ":" & Main.trkYOffset.Value & ", " & Interlacing & " curves=m='" & CurveM1 & " " & CurveM2 & "':r='" & CurveR1 & " " & CurveR2 & " " & CurveR3 & "':g='" & CurveG1 & " " & CurveG2 & "  " & CurveG3 & "':b='" & CurveB1 & "  " & CurveB2 & " " & CurveB3 & "':, eq=saturation=" & Saturation & ", scale=" & Main.cmbScrResolution.Text.Replace("x", ":") & ", smartblur=lr=" & SmartBlurIntensity & ":ls=" & SmartBlurFilter & ", boxblur=lr=0.5, noise=alls=" & GrainNoise & ":allf=t+u, gblur=sigma=" & GaussianBlur & ":steps=1, freezedetect, unsharp=luma_msize_x=15:luma_msize_y=9:luma_amount=5.0:chroma_msize_x=7:chroma_msize_y=3:chroma_amount=-2, format=yuv422p, setdar=4/3"" -af ""highpass=f=" & Main.trkHighPass.Value & ", lowpass=f=" & Main.trkLowPass.Value & ", " & Mono & " volume=" & (Main.trkVideoVolume.Value / 300).ToString(Globalization.CultureInfo.InvariantCulture) & """ -autoexit -volume 100 -x 800 -y 600 -window_title """ & Realistic_VHS_Video_Converter_Languages_Libraries.Translations.FFplay_Caption_Preview & " - Realistic VHS Video Converter"""
            PreviewPlayer.Start()
            ' The selected artifact sound plays alongside ffplay and is stopped once the player
            ' exits.
            PlayArtifactSound(Main.lstArtifacts.SelectedIndex)
            ' Blocks the UI thread until ffplay exits; with -autoexit that happens at the end of
            ' the clip or when the window is closed.
            PreviewPlayer.WaitForExit()
            StopSound()
            CleanTempFiles()

        Catch ex As Exception
            ' The message box shows the exception text; the full exception is written to a report
            ' only when the Settings box is checked.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Error)
            If Settings.chkShowReport.Checked = True Then
                Error_Report.WriteReport(ex.ToString())
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs the staged ffmpeg conversion of InputVideo. Pass one pre-processes the input, the
    ''' optional noise and overlay passes follow, and a final pass adds audio mixing, the intro and
    ''' the watermark. Each pass is judged by whether its output file exists. Any failure resets the
    ''' progress form, deletes the temp files, kills ffmpeg and returns. On success the file in
    ''' TempPath is moved to OutputVideo.
    ''' </summary>
    Public Sub ConvertToVHS(InputVideo As String, OutputVideo As String)

        ' If the target exists and the user declines to overwrite it, the method returns before
        ' touching the log, the counters or the forms.
        If My.Computer.FileSystem.FileExists(OutputVideo) = True Then
            If MsgBox(Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSG_OverwriteProcess, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, Realistic_VHS_Video_Converter_Languages_Libraries.Translations.MSGCpt_Warning) = MsgBoxResult.No Then
                CleanTempFiles()
                Exit Sub
            End If
        End If

        StartTime = Date.Now.ToString("T")
        ' Saving the log stays disabled until the run ends; every failure branch and the success
        ' branch turn it back on.
        ProcessLog.SaveFullLogToolStripMenuItem.Enabled = False
        ProcessLog.rtfLog.Clear()
        WriteLog("Realistic VHS Video Converter Version: " & StartupModule.ProductVer)
        WriteLog(vbNullString)
        WriteLog("Input video: " & InputVideo)
        WriteLog("Input video: " & InputVideo)
        WriteLog("Output video: " & OutputVideo)
        WriteLog("Screen Resolution: " & Main.cmbScrResolution.SelectedItem)
        WriteLog("Framerate: " & Main.trkFPS.Value & "fps")
        WriteLog("Watermark: " & Main.chkWatermark.Checked)
        WriteLog("VHS Blue Screen Startup: " & Main.chkVHSStartup.Checked)
        WriteLog("Intro Duration: " & Main.trkIntroDuration.Value & "s")
        WriteLog("Outro Duration: " & Main.trkOutroDuration.Value & "s")
        WriteLog("Overlay Effect: " & Main.lstOverlayEffects.SelectedItem)
        WriteLog("Artifact Sound Effect: " & Main.lstArtifacts.SelectedItem)
        WriteLog(vbNullString)
        ' Turns off the WinForms cross-thread access check for all controls from here on, for the
        ' whole process.
        Control.CheckForIllegalCrossThreadCalls = False

        ' Same settings read as in Preview. Both methods write the same module fields, so each
        ' call overwrites what the other left.
        CurveM1 = Main.txtCurveM1.Text
        CurveM2 = Main.txtCurveM2.Text
        CurveR1 = Main.txtCurveRed1.Text
        CurveR2 = Main.txtCurveRed2.Text
        CurveR3 = Main.txtCurveRed3.Text
        CurveG1 = Main.txtCurveGreen1.Text
        CurveG2 = Main.txtCurveGreen2.Text
        CurveG3 = Main.txtCurveGreen3.Text
        CurveB1 = Main.txtCurveBlue1.Text
        CurveB2 = Main.txtCurveBlue2.Text
        CurveB3 = Main.txtCurveBlue3.Text
        Saturation = (Main.trkSaturation.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
        SmartBlurIntensity = (Main.trkSmartBlurIntensity.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
        SmartBlurFilter = Main.trkSmartBlurFilter.Value
        GrainNoise = (Main.trkGrain.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
        GaussianBlur = (Main.trkGBlur.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture)
        ChromaShift_Red = Main.trkChromaRed.Value
        ChromaShift_Blue = Main.trkChromaBlue.Value

        If My.Computer.Info.OSFullName.Contains("Windows 10") = False Then
            ' Glitch parameters are thousandths again, e.g. a slider value of 100 becomes "0.1".
            Glitch0rFilter = "frei0r=filter_name=glitch0r: filter_params =" & (Main.trkGlitchFrequency.Value / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "|" & (Main.trkGlitchBlockHeight.Value / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "|" & (Main.trkGlitchShiftIntensity.Value / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "|0.11, "
        Else
            Glitch0rFilter = vbNullString
        End If

        If Main.chkMono.Checked = True Then
            Mono = "pan=mono|c0=.5*c0+.5*c1,"
        Else
            Mono = vbNullString
        End If

        If Main.chkInterlacing.Checked = True Then
            Interlacing = "tinterlace=4,"
        Else
            Interlacing = vbNullString
        End If

        Dim BlueScreenCode As String

        ' Picks the startup background colour passed to tpad. Index 2 and index 1 have their own
        ' values; any other index, including -1 when nothing is selected, gets the default.
        If Main.cmbBlueScreenVariations.SelectedIndex = 2 Then
            BlueScreenCode = "#0300b3"
        ElseIf Main.cmbBlueScreenVariations.SelectedIndex = 1 Then
            BlueScreenCode = "blue"
        Else
            BlueScreenCode = "#2c19fc"
        End If

        ' The play icon is set only for font indices 0 to 2. For any other index the field keeps
        ' what an earlier call left, and starts as Nothing.
        If Main.cmbFonts.SelectedIndex = 0 Then
            PlayOverlayIcon = "►"
        End If

        If Main.cmbFonts.SelectedIndex = 1 Then
            PlayOverlayIcon = ">"
        End If

        If Main.cmbFonts.SelectedIndex = 2 Then
            PlayOverlayIcon = "Â"
        End If

        ' Font index 3 draws glyph text using two font files. Every other index draws the words
        ' PLAY and STOP in overlay.ttf. These file names must match the fonts written to TempPath
        ' at SkipToWatermarkFonts.
        If Main.cmbFonts.SelectedIndex = 3 Then
            PlayOverlayText = "►"
            StopOverlayText = "Ä"
            PlayOverlayFont = "overlay2.ttf"
            StopOverlayFont = "overlay.ttf"
        Else
            PlayOverlayText = "PLAY"
            StopOverlayText = "STOP"
            PlayOverlayFont = "overlay.ttf"
            StopOverlayFont = "overlay.ttf"
        End If

        ' With the startup on, tpad adds 5 seconds of the chosen colour before the video and the
        ' final audio is delayed by 5000 ms to match. startVideoFilter opens the -vf quote here,
        ' and endVideoFilter closes it after the watermark. HDScale carries no quote in this
        ' branch.
        If Main.chkVHSStartup.Checked = True Then
            HDScale = "scale=1920:1080, setdar=4/3, "
            VHSStartup = "tpad=start_duration=5:start_mode=add:color=" & BlueScreenCode & ","
            ' This filter_complex fragment is appended to the final pass's graph and delays both
            ' audio channels.
            VHSStartupAudioDelay = "[1:a]adelay=5000|5000[0:a]"
            startVideoFilter = " -vf """

            If Main.chkSPOverlay.Checked = True Then
                ' The extra caption goes at the bottom left. With a size slider of 20, fontsize is
                ' 70 and y is 1080-20-45 = 1015. Outline width is tenths, so 25 becomes 2.5. The
                ' leading ", " appends it to the PLAY caption.
                VHSSPTextOverlay = ", drawtext=fontfile=overlay.ttf:fontcolor=white:fontsize=" & Main.trkPlayStopOverlaySize.Value + 50 & ":x=30:y=1080-" & Main.trkPlayStopOverlaySize.Value & "-45:text='" & Main.cmbSPOverlay.SelectedItem & "':enable='between(t,0.4,8)':borderw=" & (Main.trkPlayStopOverlayOutlineSize.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture) & ":bordercolor=black"
            Else
                VHSSPTextOverlay = vbNullString
            End If

            ' Both captions sit at x=30, y=30. STOP shows from 0.4 to 2.5 s and PLAY from 2.51 to
            ' 8 s, so the two never overlap.
            VHSStartupTextOverlay = _
            "drawtext=fontfile=" & StopOverlayFont & ":fontcolor=white:fontsize=" & Main.trkPlayStopOverlaySize.Value + 50 & ":x=30:y=30:text='" & StopOverlayText & "':enable='between(t,0.4,2.5)':borderw=" & (Main.trkPlayStopOverlayOutlineSize.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture) & ":bordercolor=black, " & _
            "drawtext=fontfile=" & PlayOverlayFont & ":fontcolor=white:fontsize=" & Main.trkPlayStopOverlaySize.Value + 50 & ":x=30:y=30:text='" & PlayOverlayText & " " & PlayOverlayIcon & "':enable='between(t,2.51,8)':borderw=" & (Main.trkPlayStopOverlayOutlineSize.Value / 10).ToString(Globalization.CultureInfo.InvariantCulture) & ":bordercolor=black" & VHSSPTextOverlay

            VHSStartupVideoAudioDelay = 5
            endVideoFilter = """"
        Else

            ' Without the startup, HDScale opens the -vf quote itself. With a watermark it ends in
            ' a comma and the watermark closes the quote; without one it closes the quote at once.
            If Main.chkWatermark.Checked = True Then
                HDScale = " -vf ""scale=1920:1080, setdar=4/3,"
            Else
                HDScale = " -vf ""scale=1920:1080, setdar=4/3"""
            End If

            VHSStartup = vbNullString
            ' Zero delay keeps the same fragment shape so the final graph stays valid.
            VHSStartupAudioDelay = "[1:a]adelay=0|0[0:a]"
            startVideoFilter = vbNullString
            endVideoFilter = vbNullString
            VHSStartupTextOverlay = vbNullString
            VHSStartupVideoAudioDelay = 0
        End If

        If Main.chkWatermark.Checked = True Then

            If Main.chkVHSStartup.Checked = True Then
                ' With the startup on, the watermark follows the captions, so it begins with ", "
                ' and shows from t=0. Without the startup it follows HDScale's trailing comma,
                ' starts at VHSStartupVideoAudioDelay (0 in that branch), and ends with the
                ' closing quote of -vf.
                Watermark = ", drawtext=fontfile=watermark.ttf:fontcolor=white:fontsize=30+50:x=5:y=h-70:text='Realistic VHS Video Converter':enable='gte(t,0)':borderw=2:bordercolor=black, drawtext=fontfile=watermark.ttf:fontcolor=white:fontsize=28+50:x=5:y=h-130:text='Made with':enable='gte(t,0)':borderw=2:bordercolor=black"
            Else
                Watermark = " drawtext=fontfile=watermark.ttf:fontcolor=white:fontsize=30+50:x=5:y=h-70:text='Realistic VHS Video Converter':enable='gte(t," & VHSStartupVideoAudioDelay & ")':borderw=2:bordercolor=black, drawtext=fontfile=watermark.ttf:fontcolor=white:fontsize=28+50:x=5:y=h-130:text='Made with':enable='gte(t," & VHSStartupVideoAudioDelay & ")':borderw=2:bordercolor=black" & """"

            End If
        Else
            Watermark = vbNullString
        End If

        ' Black padding is added after the video. Its length is outro + intro (+5 with the
        ' startup) - 0.01 seconds, so an outro of 3, an intro of 2 and the startup on give 9.99. A
        ' value of 0 drops the padding; a negative value matches neither branch and keeps the
        ' previous fragment.
        If Main.trkOutroDuration.Value = 0 Then
            OutroOverlay = vbNullString
        ElseIf Main.trkOutroDuration.Value > 0 Then
            If Main.chkVHSStartup.Checked = True Then
                OutroOverlay = " tpad=stop=-1:stop_duration=" & (Main.trkOutroDuration.Value + Main.trkIntroDuration.Value + 5 - 0.01).ToString(Globalization.CultureInfo.InvariantCulture) & ":stop_mode=add:color=black,"
            Else
                OutroOverlay = " tpad=stop=-1:stop_duration=" & (Main.trkOutroDuration.Value + Main.trkIntroDuration.Value - 0.01).ToString(Globalization.CultureInfo.InvariantCulture) & ":stop_mode=add:color=black,"
            End If
        End If

        ' SelectedItem is an Object and is converted implicitly to String here.
        InputMP4CodecPreset = Settings.cmbInputMP4CodecPreset.SelectedItem
        NoiseMP4CodecPreset = Settings.cmbNoiseMP4CodecPreset.SelectedItem
        OverlayMP4CodecPreset = Settings.cmbOverlayMP4CodecPreset.SelectedItem
        OutputMP4CodecPreset = Settings.cmbOutputMP4CodecPreset.SelectedItem

        ' The folder must exist before the ChDir below and before any resource is written into it.
        My.Computer.FileSystem.CreateDirectory(ConverterPlayerModule.TempPath)
        ' Example: no overlay effect (index 0) and noise off give 4-1-1 = 2 passes, the
        ' pre-process and the final one.
        PassCount = 4

        If Main.lstOverlayEffects.SelectedIndex = 0 Then
            PassCount = PassCount - 1
        End If

        If Main.chkNoiseOverlay.Checked = False Then
            PassCount = PassCount - 1
        End If

        ConvertProgress.lblProgress.Text = PassProgress & "/" & PassCount

        ' ffmpeg is started without a working directory, so it inherits this one. That lets the
        ' relative names input_N.mp4, noise.avi, overlay.mp4, artifact.mp3, final.* and the
        ' fontfile= paths resolve inside TempPath.
        ChDir(ConverterPlayerModule.TempPath)

        ' tpad adds the intro as black frames at the start. adelay shifts the audio by the intro
        ' plus the startup seconds, turned into milliseconds by appending "000". Example: intro 2
        ' with the blue screen on gives adelay=7000|7000.
        ' tinterlace=4 halves the frame rate, so with interlacing on the rate is doubled before it.
        FullFFmpegCommand = "-i """ & InputVideo & """ -aspect 4:3 -vf ""fps=" & Main.trkFPS.Value & If(Main.chkInterlacing.Checked, "+" & Main.trkFPS.Value, "") & ", " & Glitch0rFilter & "chromashift=cbh=" & ChromaShift_Blue & ", chromashift=crh=" & ChromaShift_Red & ", pad=in_w+" & Main.trkWidthOffset.Value & ":in_h+" & Main.trkHeightOffset.Value & ":" & Main.trkXOffset.Value & ":" & Main.trkYOffset.Value & ", tpad=start_duration=" & Main.trkIntroDuration.Value & ":start_mode=add:color=black, " & OutroOverlay & " " & Interlacing & _
        " curves=m='" & CurveM1 & " " & CurveM2 & "':r='" & CurveR1 & " " & CurveR2 & " " & CurveR3 & "':g='" & CurveG1 & " " & CurveG2 & "  " & CurveG3 & "':b='" & CurveB1 & "  " & CurveB2 & " " & CurveB3 & "':, eq=saturation=" & Saturation & ", scale=" & Main.cmbScrResolution.Text.Replace("x", ":") & ", smartblur=lr=" & SmartBlurIntensity & ":ls=" & SmartBlurFilter & ",boxblur=0.4 , noise=alls=" & GrainNoise & ":allf=t+u, gblur=sigma=" & GaussianBlur & ":steps=1, unsharp=luma_msize_x=15:luma_msize_y=9:luma_amount=5.0:chroma_msize_x=7:chroma_msize_y=3:chroma_amount=-2, format=yuv422p"" -af ""highpass=f=" & Main.trkHighPass.Value & ", lowpass=f=" & Main.trkLowPass.Value & ", " & Mono & " adelay=" & Main.trkIntroDuration.Value + VHSStartupVideoAudioDelay & "000|" & Main.trkIntroDuration.Value + VHSStartupVideoAudioDelay & "000"" -vcodec h264 -preset " & InputMP4CodecPreset & " -crf " & Main.trkCRF.Value & " input_" & PassProgress & ".mp4"

        ' ffmpeg writes its log and progress to stderr, which is what the loop below reads line by
        ' line.
        ConvertVideoProcess.StartInfo.CreateNoWindow = True
        ConvertVideoProcess.StartInfo.UseShellExecute = False
        ConvertVideoProcess.StartInfo.RedirectStandardOutput = True
        ConvertVideoProcess.StartInfo.RedirectStandardError = True
        ConvertVideoProcess.StartInfo.FileName = Application.StartupPath & "\ffmpeg.exe"
        ' -y lets ffmpeg overwrite an intermediate file of the same name without asking.
        ConvertVideoProcess.StartInfo.Arguments = "-y " & FullFFmpegCommand
        ConvertProgress.Show()
        ' The main form is disabled while the progress form is shown, so the settings cannot
        ' change in the middle of a run.
        Main.Enabled = False
        ConvertVideoProcess.Start()
        ProcessMode = True
        ConvertProgress.ProgressBar.Style = ProgressBarStyle.Marquee
        ' The same reader variable is reassigned to each later pass's stderr.
        Dim FFmpegOutput As StreamReader = ConvertVideoProcess.StandardError
        Dim ReturnLine As String
        ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_PreProcess
        WriteLog("PRE-PROCESSING VIDEO INPUT...")
        WriteLog(vbNullString)
        WriteLog("Executing FFmpeg command: " & FullFFmpegCommand)
        WriteLog(vbNullString)

        ' ReadLine blocks until ffmpeg emits a line, and DoEvents between lines lets the progress
        ' form handle clicks. The elapsed-seconds label counts from StartTime. The loop ends once
        ' the process has exited, and any output still buffered is drained by ReadToEnd below.
        Do
            Application.DoEvents()
            ReturnLine = FFmpegOutput.ReadLine()
            WriteLog(ReturnLine)
            ConvertProgress.lblProcess.Text = ReturnLine
            ConvertProgress.lblEstimatedTime.Text = DateDiff(DateInterval.Second, Convert.ToDateTime(StartTime), Convert.ToDateTime(Date.Now.ToString("T"))) & Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_EstimatedTime
            ' Leaving here skips the file check, so the pass counters keep their current values.
            If ProcessMode = False Then Exit Sub
        Loop Until ConvertVideoProcess.HasExited

        WriteLog(FFmpegOutput.ReadToEnd())

        ' Success is judged only by whether the expected output file exists, not by ffmpeg's exit
        ' code. The failure branch resets the progress form, deletes the temp folder, kills ffmpeg
        ' and zeroes PassProgress.
        If My.Computer.FileSystem.FileExists("input_" & PassProgress & ".mp4") = False Then
            ProcessMode = False
            ConvertProgress.lblProcess.Text = vbNullString
            ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Failed
            ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
            ConvertProgress.ProgressBar.Style = ProgressBarStyle.Blocks
            WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
            ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
            CleanTempFiles()
            KillFFmpegProcesses()
            WriteLog("FAILED")
            PassProgress = 0
            Exit Sub
        Else
            ' A successful pass advances the file index, so the next pass reads the file just
            ' written.
            PassProgress = PassProgress + 1
            ConvertProgress.lblProgress.Text = PassProgress & "/" & PassCount
        End If

        ' Routing: with noise off and no overlay, jump straight to the final pass. With an overlay
        ' and noise off, skip the noise pass. With noise on, run the noise pass; it then falls
        ' through to the overlay unless the overlay index is 0.
        If Main.chkNoiseOverlay.Checked = False And Main.lstOverlayEffects.SelectedIndex = 0 Then GoTo SkipToWatermarkFonts

        If Main.lstOverlayEffects.SelectedIndex >= 1 And Main.chkNoiseOverlay.Checked = False Then GoTo ApplyOverlayEffect

        If Main.chkNoiseOverlay.Checked = True Then GoTo ApplyNoiseOverlayEffect

ApplyNoiseOverlayEffect:

        My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "noise.avi", ProgramResources.noise, False)

        ' The noise clip is looped endlessly at 60 fps, scaled to the chosen resolution, given a
        ' 4:3 aspect and 0.2 alpha, then laid over the previous pass's video. overlay=shortest=1
        ' ends the output with the main video, which stops the endless loop. Audio is copied from
        ' the first input through -map 0:a.
        FullFFmpegCommand = "-i input_" & PassProgress - 1 & ".mp4 -stream_loop -1 -r 60 -i noise.avi -filter_complex ""[1:v]scale=" & Main.cmbScrResolution.Text.Replace("x", ":") & ", setdar=4/3, format=rgba, colorchannelmixer=aa=0.2, curves=m=0/0.01 0.4/0.4, transpose=0,transpose=1[ckout];[0:v][ckout]overlay=shortest=1[out]" & Chr(34) & " -map " & Chr(34) & "[out]"" -map 0:a -vcodec h264 -preset " & NoiseMP4CodecPreset & " input_" & PassProgress & ".mp4"
        ApplyNoiseVideoProcess.StartInfo.CreateNoWindow = True
        ApplyNoiseVideoProcess.StartInfo.UseShellExecute = False
        ApplyNoiseVideoProcess.StartInfo.RedirectStandardOutput = True
        ApplyNoiseVideoProcess.StartInfo.RedirectStandardError = True
        ApplyNoiseVideoProcess.StartInfo.FileName = Application.StartupPath & "\ffmpeg.exe"
        ApplyNoiseVideoProcess.StartInfo.Arguments = "-y " & FullFFmpegCommand
        ApplyNoiseVideoProcess.Start()
        FFmpegOutput = ApplyNoiseVideoProcess.StandardError
        ReturnLine = Nothing
        ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Noise
        WriteLog(vbNullString)
        WriteLog("APPLYING NOISE EFFECT...")
        WriteLog(vbNullString)
        WriteLog("Executing FFmpeg command: " & FullFFmpegCommand)
        WriteLog(vbNullString)

        Do
            Application.DoEvents()
            ReturnLine = FFmpegOutput.ReadLine()
            WriteLog(ReturnLine)
            ConvertProgress.lblProcess.Text = ReturnLine
            ConvertProgress.lblEstimatedTime.Text = DateDiff(DateInterval.Second, Convert.ToDateTime(StartTime), Convert.ToDateTime(Date.Now.ToString("T"))) & Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_EstimatedTime
            If ProcessMode = False Then Exit Sub
        Loop Until ApplyNoiseVideoProcess.HasExited

        WriteLog(FFmpegOutput.ReadToEnd())

        If My.Computer.FileSystem.FileExists("input_" & PassProgress & ".mp4") = False Then
            ProcessMode = False
            ConvertProgress.lblProcess.Text = vbNullString
            ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Failed
            ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
            ConvertProgress.ProgressBar.Style = ProgressBarStyle.Blocks
            WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
            ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
            CleanTempFiles()
            KillFFmpegProcesses()
            WriteLog("FAILED")
            PassProgress = 0
            Exit Sub
        Else
            PassProgress = PassProgress + 1
            ConvertProgress.lblProgress.Text = PassProgress & "/" & PassCount
        End If

        ' When the noise pass ran but no overlay effect is chosen, control jumps to the final
        ' pass.
        If Main.lstOverlayEffects.SelectedIndex = 0 Then GoTo SkipToWatermarkFonts

ApplyOverlayEffect:

        ' Indices 1 to 7 each write one bundled clip under the fixed name overlay.mp4, which is
        ' the name the command below reads.
        If Main.lstOverlayEffects.SelectedIndex = 1 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay1, False)
        ElseIf Main.lstOverlayEffects.SelectedIndex = 2 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay2, False)
        ElseIf Main.lstOverlayEffects.SelectedIndex = 3 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay3, False)
        ElseIf Main.lstOverlayEffects.SelectedIndex = 4 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay4, False)
        ElseIf Main.lstOverlayEffects.SelectedIndex = 5 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay5, False)
        ElseIf Main.lstOverlayEffects.SelectedIndex = 6 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay6, False)
        ElseIf Main.lstOverlayEffects.SelectedIndex = 7 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.mp4", ProgramResources.overlay7, False)
        End If

        'Overlay Video
        FullFFmpegCommand = "-i input_" & PassProgress - 1 & ".mp4 -stream_loop -1 -r 60 -i overlay.mp4 -filter_complex ""[1:v]scale=" & Main.cmbScrResolution.Text.Replace("x", ":") & ",setdar=4/3, format=gbrp, blend=all_mode='addition':all_opacity=1[ckout];[0:v][ckout]overlay=shortest=1[out]" & Chr(34) & " -map " & Chr(34) & "[out]"" -map 0:a -vcodec h264 -preset " & OverlayMP4CodecPreset & " input_" & PassProgress & ".mp4"
        ' The overlay clip loops the same way as the noise clip, and shortest=1 again ties the
        ' output length to the previous pass's video.
        ApplyOverlayVideoProcess.StartInfo.CreateNoWindow = True
        ApplyOverlayVideoProcess.StartInfo.UseShellExecute = False
        ApplyOverlayVideoProcess.StartInfo.RedirectStandardOutput = True
        ApplyOverlayVideoProcess.StartInfo.RedirectStandardError = True
        ApplyOverlayVideoProcess.StartInfo.FileName = Application.StartupPath & "\ffmpeg.exe"
        ApplyOverlayVideoProcess.StartInfo.Arguments = "-y " & FullFFmpegCommand
        ApplyOverlayVideoProcess.Start()
        FFmpegOutput = ApplyOverlayVideoProcess.StandardError
        ReturnLine = Nothing
        ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Overlay
        WriteLog(vbNullString)
        WriteLog("APPLYING OVERLAY EFFECT...")
        WriteLog(vbNullString)
        WriteLog("Executing FFmpeg command: " & FullFFmpegCommand)
        WriteLog(vbNullString)

        Do
            Application.DoEvents()
            ReturnLine = FFmpegOutput.ReadLine()
            WriteLog(ReturnLine)
            ConvertProgress.lblProcess.Text = ReturnLine
            ConvertProgress.lblEstimatedTime.Text = DateDiff(DateInterval.Second, Convert.ToDateTime(StartTime), Convert.ToDateTime(Date.Now.ToString("T"))) & Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_EstimatedTime
            If ProcessMode = False Then Exit Sub
        Loop Until ApplyOverlayVideoProcess.HasExited

        WriteLog(FFmpegOutput.ReadToEnd())

        If My.Computer.FileSystem.FileExists("input_" & PassProgress & ".mp4") = False Then
            ProcessMode = False
            ConvertProgress.lblProcess.Text = vbNullString
            ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Failed
            ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
            ConvertProgress.ProgressBar.Style = ProgressBarStyle.Blocks
            WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
            ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
            CleanTempFiles()
            KillFFmpegProcesses()
            WriteLog("FAILED")
            PassProgress = 0
            Exit Sub
        Else
            PassProgress = PassProgress + 1
            ConvertProgress.lblProgress.Text = PassProgress & "/" & PassCount
        End If

' Every route reaches this label with PassProgress equal to the number of finished passes, so the
' final pass reads input_<PassProgress-1>.mp4.
SkipToWatermarkFonts:

        ' Written under the name used by fontfile=watermark.ttf in the Watermark fragment.
        If Main.chkWatermark.Checked = True Then My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "watermark.ttf", ProgramResources.vcr, False)

        ' Fonts are needed only for the startup captions. Indices 2 and 3 both use the same
        ' overlay.ttf, and index 3 also writes overlay2.ttf for its PLAY caption.
        If Main.chkVHSStartup.Checked = True Then
            If Main.cmbFonts.SelectedIndex = 0 Then
                My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.ttf", ProgramResources.vcr, False)
            End If
            If Main.cmbFonts.SelectedIndex = 1 Then
                My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.ttf", ProgramResources.teletactile, False)
            End If
            If Main.cmbFonts.SelectedIndex = 2 Or Main.cmbFonts.SelectedIndex = 3 Then
                My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay.ttf", ProgramResources.kindlyrewind, False)
            End If
            If Main.cmbFonts.SelectedIndex = 3 Then
                My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "overlay2.ttf", ProgramResources.vcr, False)
            End If
        End If

        ' Indices 0 to 7 each write one bundled sound as artifact.mp3, which the final pass loops
        ' as its second input.
        If Main.lstArtifacts.SelectedIndex = 0 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact1, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 1 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact2, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 2 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact3, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 3 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact4, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 4 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact5, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 5 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact6, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 6 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact7, False)
        ElseIf Main.lstArtifacts.SelectedIndex = 7 Then
            My.Computer.FileSystem.WriteAllBytes(ConverterPlayerModule.TempPath & "artifact.mp3", ProgramResources.artifact8, False)
        End If

        ' The output extension, compared ignoring case so "clip.MP4" also matches, picks the temp
        ' file name and codec: .avi uses mpeg4 at -q:v 1, .mp4 uses h264. Any other extension
        ' matches neither branch and keeps the previous values. The test reads the dialog's
        ' FileName, not the OutputVideo parameter.
        If OutputVideoFileDialog.FileName.EndsWith(".avi", StringComparison.OrdinalIgnoreCase) Then
            TempVideoOutputFile = "final.avi"
            VideoOutputCodec = " -q:v 1 -vcodec mpeg4 -preset " & OutputMP4CodecPreset & " "
        ElseIf OutputVideoFileDialog.FileName.EndsWith(".mp4", StringComparison.OrdinalIgnoreCase) Then
            TempVideoOutputFile = "final.mp4"
            VideoOutputCodec = " -vcodec h264 -preset " & OutputMP4CodecPreset & " "
        End If

        'Compiling Converted Video
        FullFFmpegCommand = "-noautorotate  -i input_" & PassProgress - 1 & ".mp4 -stream_loop -1 -i artifact.mp3 -filter_complex ""[0:a]volume=" & (Main.trkArtifactVolume.Value / 100).ToString(Globalization.CultureInfo.InvariantCulture) & " [music];volume=" & (Main.trkVideoVolume.Value / 100).ToString(Globalization.CultureInfo.InvariantCulture) & "[1:a];[music][1:a] amix=inputs=2:duration=longest [audio_out];" & VHSStartupAudioDelay & """" & startVideoFilter & HDScale & VHSStartup & VHSStartupTextOverlay & Watermark & endVideoFilter & " -map 0:v -map ""[audio_out]""" & VideoOutputCodec & " -shortest " & TempVideoOutputFile
        ' The graph scales audio by the artifact and video volume sliders as percentages (80 gives
        ' 0.8), mixes two streams with amix duration=longest, and appends VHSStartupAudioDelay.
        ' The -vf text is built from startVideoFilter, HDScale, VHSStartup, VHSStartupTextOverlay,
        ' Watermark and endVideoFilter, and its quotes must balance across those pieces. -shortest
        ' ends the file with its shortest stream, so the looped sound cannot extend it.
        ProcessOutputVideo.StartInfo.FileName = Application.StartupPath & "\ffmpeg.exe"
        ProcessOutputVideo.StartInfo.CreateNoWindow = True
        ProcessOutputVideo.StartInfo.UseShellExecute = False
        ProcessOutputVideo.StartInfo.RedirectStandardOutput = True
        ProcessOutputVideo.StartInfo.RedirectStandardError = True
        ProcessOutputVideo.StartInfo.Arguments = "-y " & FullFFmpegCommand
        ProcessOutputVideo.Start()
        FFmpegOutput = ProcessOutputVideo.StandardError
        ReturnLine = Nothing
        ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_PostProcess
        WriteLog(vbNullString)
        WriteLog("POST-PROCESSING OUTPUT...")
        WriteLog(vbNullString)
        WriteLog("Executing FFmpeg command: " & FullFFmpegCommand)
        WriteLog(vbNullString)

        Do
            Application.DoEvents()
            ReturnLine = FFmpegOutput.ReadLine()
            WriteLog(ReturnLine)
            ConvertProgress.lblProcess.Text = ReturnLine
            ConvertProgress.lblEstimatedTime.Text = DateDiff(DateInterval.Second, Convert.ToDateTime(StartTime), Convert.ToDateTime(Date.Now.ToString("T"))) & Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_EstimatedTime
            If ProcessMode = False Then Exit Sub
        Loop Until ProcessOutputVideo.HasExited
        ' Unlike the earlier passes, the remaining output is drained inside the check below, once
        ' on each branch.
        WriteLog(vbNullString)

        Try
            ' The file must exist and be non-empty. Or evaluates both sides, so FileLen also runs
            ' when the file is missing; the exception that raises goes to the Catch below, which
            ' takes the same failure steps and may write a report.
            If My.Computer.FileSystem.FileExists(TempVideoOutputFile) = False Or FileLen(TempVideoOutputFile) <= 0 Then
                WriteLog(FFmpegOutput.ReadToEnd())
                ProcessMode = False
                ConvertProgress.lblProcess.Text = vbNullString
                ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Failed
                ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
                ConvertProgress.ProgressBar.Style = ProgressBarStyle.Blocks
                WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
                ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
                CleanTempFiles()
                KillFFmpegProcesses()
                WriteLog("FAILED")
                PassProgress = 0
                Exit Sub
            End If
        Catch ex As Exception
            WriteLog(FFmpegOutput.ReadToEnd())
            ProcessMode = False
            ConvertProgress.lblProcess.Text = vbNullString
            ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Failed
            ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
            ConvertProgress.ProgressBar.Style = ProgressBarStyle.Blocks
            WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
            ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
            CleanTempFiles()
            KillFFmpegProcesses()
            WriteLog("FAILED")
            PassProgress = 0
            If Settings.chkShowReport.Checked = True Then
                Error_Report.WriteReport(ex.ToString())
            End If
            Exit Sub
        End Try

        ' Counts the final pass, so the label shows total/total before the move.
        PassProgress = PassProgress + 1
        ConvertProgress.lblProgress.Text = PassProgress & "/" & PassCount

        Try

            WriteLog(FFmpegOutput.ReadToEnd())
            ' The relative temp name resolves in TempPath. Overwrite is True because the user
            ' already accepted replacing an existing output at the start. A failed move sends
            ' control to the Catch below, which marks the run failed.
            My.Computer.FileSystem.MoveFile(TempVideoOutputFile, OutputVideo, True)
            WriteLog("Saving output video: " & OutputVideo)
            WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
            ConvertProgress.lblProcess.Text = vbNullString
            ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Complete
            ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
            ' Playback of the result is enabled only on this success branch.
            ConvertProgress.btnPlay.Enabled = True
            ProcessMode = False
            ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
            WriteLog("COMPLETED")
            isSucceeded = True
        Catch ex As Exception
            WriteLog(FFmpegOutput.ReadToEnd())
            ProcessMode = False
            WindowsAPI.FlashWindow(ConvertProgress.Handle, True, True, 1)
            ConvertProgress.lblProcess.Text = vbNullString
            ConvertProgress.lblProgressStatus.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_Status_Failed
            ConvertProgress.btnCancelClose.Text = Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Button_Close
            ProcessLog.SaveFullLogToolStripMenuItem.Enabled = True
            WriteLog("FAILED")
            PassProgress = 0
            If Settings.chkShowReport.Checked = True Then
                Error_Report.WriteReport(ex.ToString())
            End If
        End Try

        ' Reached after both the success and the move-failure branch. It resets the counters and
        ' flag so the next run starts from pass 0.
        ConvertProgress.ProgressBar.Style = ProgressBarStyle.Blocks
        ProcessMode = False
        PassCount = 0
        PassProgress = 0

        ' Timing and the completion sound appear only when the move succeeded. Sound index 0, 1 or
        ' 2 picks standard, system or the custom file; any other index plays nothing.
        If isSucceeded = True Then
            EndTime = Date.Now.ToString("T")
            WriteLog(vbNullString)
            WriteLog("Start Time: " & StartTime)
            WriteLog("End Time: " & EndTime)
            ' Whole seconds between the two clock times; a start of 10:00:00 and an end of
            ' 10:02:05 give 125.
            WriteLog("Estimated Time: " & DateDiff(DateInterval.Second, Convert.ToDateTime(StartTime), Convert.ToDateTime(EndTime)) & " seconds")

            ConvertProgress.lblEstimatedTime.Text = DateDiff(DateInterval.Second, Convert.ToDateTime(StartTime), Convert.ToDateTime(EndTime)) & Realistic_VHS_Video_Converter_Languages_Libraries.Translations.Label_EstimatedTime


            If PlaySoundWhenComplete = True Then
                If Settings.cmbSounds.SelectedIndex = 0 Then
                    PlayStandardSound()
                ElseIf Settings.cmbSounds.SelectedIndex = 1 Then
                    PlaySystemSound()
                ElseIf Settings.cmbSounds.SelectedIndex = 2 Then
                    PlayCustomSound(StartupModule.CustomSoundFile, True)
                End If
            End If
        End If

        ' Cleared so the next run starts unset. The early failure branches return before this
        ' point and clean the temp folder themselves.
        isSucceeded = False
        CleanTempFiles()
    End Sub

    ''' <summary>
    ''' Removes TempPath and everything in it. Preview and ConvertToVHS call it when they finish,
    ''' and the failure branches call it too. It does nothing if the folder is already gone.
    ''' </summary>
    Public Sub CleanTempFiles()
        ' TempPath is left first because Windows will not delete a directory that is the current
        ' directory. The loop retries every 100 ms; a file still held open after 5 s leaves the
        ' directory to the next clean-up.
        ChDir(Application.StartupPath)
        If My.Computer.FileSystem.DirectoryExists(ConverterPlayerModule.TempPath) Then
            Dim Tries As Integer = 0
            Do
                Try
                    ' DeleteAllContents removes the files and subfolders along with the folder
                    ' itself. An exception, such as a file still held open, only counts as a try.
                    My.Computer.FileSystem.DeleteDirectory(ConverterPlayerModule.TempPath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception
                    Threading.Thread.Sleep(100)
                    Tries += 1
                End Try
            Loop Until My.Computer.FileSystem.DirectoryExists(ConverterPlayerModule.TempPath) = False Or Tries = 50
        End If
    End Sub

    ''' <summary>
    ''' Appends one line to the process log box and scrolls it to the end. A Nothing argument, such
    ''' as ReadLine's result at end of stream, concatenates as empty and adds a blank line.
    ''' </summary>
    Public Sub WriteLog(LogString As String)
        ProcessLog.rtfLog.AppendText(LogString & vbNewLine)
        ProcessLog.rtfLog.ScrollToCaret()
    End Sub

End Module
