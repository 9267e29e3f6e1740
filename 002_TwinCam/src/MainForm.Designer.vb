<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.StartCaptureButton = New System.Windows.Forms.Button
        Me.StopCaptureButton = New System.Windows.Forms.Button
        Me.StartPlaybackButton = New System.Windows.Forms.Button
        Me.StopPlaybackButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'StartCaptureButton
        '
        Me.StartCaptureButton.Location = New System.Drawing.Point(7, 306)
        Me.StartCaptureButton.Name = "StartCaptureButton"
        Me.StartCaptureButton.Size = New System.Drawing.Size(100, 23)
        Me.StartCaptureButton.TabIndex = 0
        Me.StartCaptureButton.Text = "Start Capture"
        Me.StartCaptureButton.UseVisualStyleBackColor = True
        '
        'StopCaptureButton
        '
        Me.StopCaptureButton.Location = New System.Drawing.Point(113, 306)
        Me.StopCaptureButton.Name = "StopCaptureButton"
        Me.StopCaptureButton.Size = New System.Drawing.Size(100, 23)
        Me.StopCaptureButton.TabIndex = 1
        Me.StopCaptureButton.Text = "Stop Capture"
        Me.StopCaptureButton.UseVisualStyleBackColor = True
        '
        'StartPlaybackButton
        '
        Me.StartPlaybackButton.Location = New System.Drawing.Point(219, 306)
        Me.StartPlaybackButton.Name = "StartPlaybackButton"
        Me.StartPlaybackButton.Size = New System.Drawing.Size(100, 23)
        Me.StartPlaybackButton.TabIndex = 2
        Me.StartPlaybackButton.Text = "Start Playback"
        Me.StartPlaybackButton.UseVisualStyleBackColor = True
        '
        'StopPlaybackButton
        '
        Me.StopPlaybackButton.Location = New System.Drawing.Point(325, 306)
        Me.StopPlaybackButton.Name = "StopPlaybackButton"
        Me.StopPlaybackButton.Size = New System.Drawing.Size(100, 23)
        Me.StopPlaybackButton.TabIndex = 3
        Me.StopPlaybackButton.Text = "Stop Playback"
        Me.StopPlaybackButton.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 336)
        Me.Controls.Add(Me.StopPlaybackButton)
        Me.Controls.Add(Me.StartPlaybackButton)
        Me.Controls.Add(Me.StopCaptureButton)
        Me.Controls.Add(Me.StartCaptureButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.Text = "TwinCam"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StartCaptureButton As System.Windows.Forms.Button
    Friend WithEvents StopCaptureButton As System.Windows.Forms.Button
    Friend WithEvents StartPlaybackButton As System.Windows.Forms.Button
    Friend WithEvents StopPlaybackButton As System.Windows.Forms.Button
End Class
