<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConvertProgress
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
        Me.lblProgressStatus = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.lblProcess = New System.Windows.Forms.Label()
        Me.btnCancelClose = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.lblEstimatedTime = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblProgressStatus
        '
        Me.lblProgressStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProgressStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressStatus.Location = New System.Drawing.Point(12, 9)
        Me.lblProgressStatus.Name = "lblProgressStatus"
        Me.lblProgressStatus.Size = New System.Drawing.Size(558, 21)
        Me.lblProgressStatus.TabIndex = 0
        Me.lblProgressStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 64)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(558, 19)
        Me.ProgressBar.TabIndex = 1
        '
        'lblProcess
        '
        Me.lblProcess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProcess.Location = New System.Drawing.Point(12, 33)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(558, 19)
        Me.lblProcess.TabIndex = 2
        Me.lblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancelClose
        '
        Me.btnCancelClose.Location = New System.Drawing.Point(469, 89)
        Me.btnCancelClose.Name = "btnCancelClose"
        Me.btnCancelClose.Size = New System.Drawing.Size(101, 29)
        Me.btnCancelClose.TabIndex = 3
        Me.btnCancelClose.Text = "Cancel"
        Me.btnCancelClose.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.Enabled = False
        Me.btnPlay.Location = New System.Drawing.Point(356, 89)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(107, 29)
        Me.btnPlay.TabIndex = 4
        Me.btnPlay.Text = "Play video"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(8, 94)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(86, 24)
        Me.lblProgress.TabIndex = 5
        Me.lblProgress.Text = "0/0"
        '
        'lblEstimatedTime
        '
        Me.lblEstimatedTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedTime.Location = New System.Drawing.Point(100, 94)
        Me.lblEstimatedTime.Name = "lblEstimatedTime"
        Me.lblEstimatedTime.Size = New System.Drawing.Size(250, 24)
        Me.lblEstimatedTime.TabIndex = 6
        Me.lblEstimatedTime.Text = "... seconds estimated"
        Me.lblEstimatedTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ConvertProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 126)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEstimatedTime)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.btnCancelClose)
        Me.Controls.Add(Me.lblProcess)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.lblProgressStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConvertProgress"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Converting video into realistic VHS..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblProgressStatus As Label
    Friend WithEvents ProgressBar As ProgressBar
    Friend WithEvents lblProcess As Label
    Friend WithEvents btnCancelClose As Button
    Friend WithEvents btnPlay As Button
    Friend WithEvents lblProgress As Label
    Friend WithEvents lblEstimatedTime As Label
End Class
