' Builds a Font from one of three embedded font resources, picked by the index of Main.cmbFonts.
' Index 0 and index 3 both give vcr. Each GetInstance call copies the chosen bytes into unmanaged
' memory, registers them with a fresh PrivateFontCollection and returns a Font from its first
' family. LoadFont calls ResetFont first, so only the latest buffer and collection are kept.
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Module CustomFont
    Private _pfc As PrivateFontCollection = Nothing
    Private FontData As Object
    Private FontLength As Integer
    Private fontMemPointer As IntPtr

    Public ReadOnly Property GetInstance(ByVal Size As Single, ByVal style As FontStyle) As Font
        Get
            ' An index outside 0 to 3 leaves FontData and FontLength as the previous call set
            ' them.
            If Main.cmbFonts.SelectedIndex = 0 Or Main.cmbFonts.SelectedIndex = 3 Then
                FontData = Global.Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.vcr
                FontLength = Global.Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.vcr.Length
            End If
            If Main.cmbFonts.SelectedIndex = 1 Then
                FontData = Global.Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.teletactile
                FontLength = Global.Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.teletactile.Length
            End If
            If Main.cmbFonts.SelectedIndex = 2 Then
                FontData = Global.Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.kindlyrewind
                FontLength = Global.Realistic_VHS_Video_Converter_Resources_Libraries.My.Resources.Resources.kindlyrewind.Length
            End If
            LoadFont()
            Return New Font(_pfc.Families(0), Size, style)
        End Get
    End Property

    Public Sub ResetFont()
        ' The font data stays allocated while its collection draws, and is freed once it is dropped.
        Marshal.FreeCoTaskMem(fontMemPointer)
        ' A new IntPtr is zero, and FreeCoTaskMem does nothing with zero, so calling ResetFont
        ' twice is harmless.
        fontMemPointer = New IntPtr
        _pfc = Nothing
    End Sub

    Private Sub LoadFont()
        Try
            ' The previous buffer is freed before the new one is allocated, so repeated calls do
            ' not pile up allocations.
            ResetFont()
            _pfc = New PrivateFontCollection
            fontMemPointer = Marshal.AllocCoTaskMem(FontLength)
            ' FontLength is set together with FontData above, so the copy covers the whole
            ' resource.
            Marshal.Copy(FontData, 0, fontMemPointer, FontLength)
            ' AddMemoryFont reads from this buffer, which is why it is freed only in ResetFont.
            _pfc.AddMemoryFont(fontMemPointer, FontLength)
        Catch ex As Exception
        End Try
    End Sub

End Module
