Imports System.IO

''' <summary>
''' Generated clips and ffprobe readings for the tests, through the system's ffmpeg.
''' </summary>
Public Module Media

    Public Function NewFolder() As String
        Dim Made = Path.Combine(Path.GetTempPath(), "vhs-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Made)
        Return Made & "/"
    End Function

    ''' <summary>
    ''' A two-second 320x240 test picture with a tone.
    ''' </summary>
    Public Function MakeClip() As String
        Dim Clip = NewFolder() & "clip.mp4"
        Run("ffmpeg", "-v error -f lavfi -i testsrc2=s=320x240:d=2:r=25 -f lavfi -i sine=d=2 -pix_fmt yuv420p -shortest """ & Clip & """")
        Return Clip
    End Function

    ''' <summary>
    ''' One line per stream of the file: codec type, codec name and display aspect ratio.
    ''' </summary>
    Public Function Streams(File As String) As String
        Return Run("ffprobe", "-v error -show_entries stream=codec_type,codec_name,display_aspect_ratio -of csv=p=0 """ & File & """")
    End Function

    Public Function Run(Program As String, Arguments As String) As String
        Dim Info As New ProcessStartInfo(Program, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Started = Process.Start(Info)
            Dim Output = Started.StandardOutput.ReadToEnd()
            Started.WaitForExit()
            Return Output
        End Using
    End Function

End Module
