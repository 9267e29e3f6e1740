<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamForm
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
        Me.VideoPictureBox = New System.Windows.Forms.PictureBox
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.FileLocationButton = New System.Windows.Forms.Button
        Me.FolderLabel = New System.Windows.Forms.Label
        Me.SourceText = New System.Windows.Forms.TextBox
        CType(Me.VideoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VideoPictureBox
        '
        Me.VideoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VideoPictureBox.Location = New System.Drawing.Point(7, 14)
        Me.VideoPictureBox.Name = "VideoPictureBox"
        Me.VideoPictureBox.Size = New System.Drawing.Size(400, 225)
        Me.VideoPictureBox.TabIndex = 0
        Me.VideoPictureBox.TabStop = False
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.Description = "Location for captured video"
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'FileLocationButton
        '
        Me.FileLocationButton.Location = New System.Drawing.Point(7, 265)
        Me.FileLocationButton.Name = "FileLocationButton"
        Me.FileLocationButton.Size = New System.Drawing.Size(120, 23)
        Me.FileLocationButton.TabIndex = 1
        Me.FileLocationButton.Text = "Record to location..."
        Me.FileLocationButton.UseVisualStyleBackColor = True
        '
        'FolderLabel
        '
        Me.FolderLabel.Location = New System.Drawing.Point(133, 270)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(270, 18)
        Me.FolderLabel.TabIndex = 2
        Me.FolderLabel.Text = "[Not set]"
        '
        'SourceText
        '
        Me.SourceText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SourceText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceText.ForeColor = System.Drawing.Color.Blue
        Me.SourceText.Location = New System.Drawing.Point(7, 245)
        Me.SourceText.Name = "SourceText"
        Me.SourceText.ReadOnly = True
        Me.SourceText.Size = New System.Drawing.Size(400, 13)
        Me.SourceText.TabIndex = 3
        Me.SourceText.Text = "Please wait..."
        Me.SourceText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CamForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.SourceText)
        Me.Controls.Add(Me.FolderLabel)
        Me.Controls.Add(Me.FileLocationButton)
        Me.Controls.Add(Me.VideoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CamForm"
        Me.Text = "CamForm"
        CType(Me.VideoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VideoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FileLocationButton As System.Windows.Forms.Button
    Friend WithEvents FolderLabel As System.Windows.Forms.Label
    Friend WithEvents SourceText As System.Windows.Forms.TextBox
End Class
