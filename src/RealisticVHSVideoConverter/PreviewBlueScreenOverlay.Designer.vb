<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreviewBlueScreenOverlay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picBlueScreenPreview = New System.Windows.Forms.PictureBox()
        CType(Me.picBlueScreenPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBlueScreenPreview
        '
        Me.picBlueScreenPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.picBlueScreenPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBlueScreenPreview.Location = New System.Drawing.Point(0, 0)
        Me.picBlueScreenPreview.Name = "picBlueScreenPreview"
        Me.picBlueScreenPreview.Size = New System.Drawing.Size(784, 561)
        Me.picBlueScreenPreview.TabIndex = 0
        Me.picBlueScreenPreview.TabStop = False
        '
        'PreviewBlueScreenOverlay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.picBlueScreenPreview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PreviewBlueScreenOverlay"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blue Screen Startup Overlay Preview - Realistic VHS Video Converter"
        CType(Me.picBlueScreenPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picBlueScreenPreview As System.Windows.Forms.PictureBox
End Class
