<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.lblInit = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.prgInitial = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblInit
        '
        Me.lblInit.ForeColor = System.Drawing.Color.White
        Me.lblInit.Location = New System.Drawing.Point(12, 138)
        Me.lblInit.Name = "lblInit"
        Me.lblInit.Size = New System.Drawing.Size(416, 18)
        Me.lblInit.TabIndex = 0
        Me.lblInit.Text = "Initialization..."
        '
        'lblVersion
        '
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(12, 12)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(416, 18)
        Me.lblVersion.TabIndex = 1
        '
        'prgInitial
        '
        Me.prgInitial.Location = New System.Drawing.Point(12, 160)
        Me.prgInitial.Name = "prgInitial"
        Me.prgInitial.Size = New System.Drawing.Size(416, 16)
        Me.prgInitial.TabIndex = 2
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 188)
        Me.Controls.Add(Me.prgInitial)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblInit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Realistic VHS Video Converter"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblInit As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents prgInitial As ProgressBar
End Class
