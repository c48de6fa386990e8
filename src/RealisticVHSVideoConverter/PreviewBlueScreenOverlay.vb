' Draws a live preview of a blue screen with the play overlay text, reading every setting from
' controls on Main: the background colour from cmbBlueScreenVariations, the play label from
' cmbFonts, the text size from trkPlayStopOverlaySize and an optional second line from
' chkSPOverlay and cmbSPOverlay. BSOverlayOpenMode is True from load until the form closes, and
' moving the form forces an immediate repaint.
Imports Realistic_VHS_Video_Converter_Languages_Libraries.Translations

Public Class PreviewBlueScreenOverlay
    Public BSOverlayOpenMode As Boolean
    Private PlayText As String

    Public Sub picBlueScreenPreview_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles picBlueScreenPreview.Paint
        ' Indexes 2 and 1 pick fixed colours, and any other index (including -1 when nothing is
        ' selected) falls to the default blue. BackColor is kept in step so the box shows the same
        ' colour between paints.
        If (Main.cmbBlueScreenVariations.SelectedIndex = 2) Then
            e.Graphics.Clear(Color.FromArgb(3, 0, 179))
            picBlueScreenPreview.BackColor = Color.FromArgb(3, 0, 179)
        ElseIf (Main.cmbBlueScreenVariations.SelectedIndex = 1) Then
            e.Graphics.Clear(Color.Blue)
            picBlueScreenPreview.BackColor = Color.Blue
        Else
            e.Graphics.Clear(Color.FromArgb(44, 25, 252))
            picBlueScreenPreview.BackColor = Color.FromArgb(44, 25, 252)
        End If
        ' An index outside 0 to 3 leaves PlayText as it was after the last paint, or Nothing on
        ' the first paint.
        If (Main.cmbFonts.SelectedIndex = 0) Then
            PlayText = "PLAY ►"
        End If
        If (Main.cmbFonts.SelectedIndex = 1) Then
            PlayText = "PLAY >"
        End If
        If (Main.cmbFonts.SelectedIndex = 2) Then
            PlayText = "PLAY Â"
        End If
        If (Main.cmbFonts.SelectedIndex = 3) Then
            PlayText = "►"
        End If
        ResetFont()

        Try
            'Preview the play/stop overlay text
            e.Graphics.DrawString(PlayText, CustomFont.GetInstance(CSng(Main.trkPlayStopOverlaySize.Value - 15.5), FontStyle.Regular), Brushes.White, 3, 5)
        Catch
            ''Do NOT do anything.
        End Try
        'If the Second part overlay is enabled, draw the text under play button.
        If (Main.chkSPOverlay.Checked = True) Then
            Try
                ' The font size is the slider value minus 15.5, and the line sits above the form's
                ' bottom edge by the slider value plus 50. For example, a slider value of 30 on a
                ' form 300 high gives size 14.5 at y 220.
                e.Graphics.DrawString(Main.cmbSPOverlay.Text, CustomFont.GetInstance(CSng(Main.trkPlayStopOverlaySize.Value - 15.5), FontStyle.Regular), Brushes.White, 3, Me.Height - (Main.trkPlayStopOverlaySize.Value) - 50)
            Catch
                ''Do NOT do anything.
            End Try
        End If

    End Sub

    Private Sub PreviewBlueScreenOverlay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Caption_BlueScreenPreview & " - Realistic VHS Video Converter"
        Me.Icon = My.Resources.icon
        BSOverlayOpenMode = True
    End Sub

    Private Sub PreviewBlueScreenOverlay_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        BSOverlayOpenMode = False
    End Sub

    Private Sub PreviewBlueScreenOverlay_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        picBlueScreenPreview.Refresh()
    End Sub
End Class
