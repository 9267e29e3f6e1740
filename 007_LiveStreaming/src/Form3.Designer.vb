<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.OpenFileDialogButton = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.LogoImageSourceTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LogoOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.LogoYCoordinate = New System.Windows.Forms.NumericUpDown
        Me.EnableLogoOverlay = New System.Windows.Forms.CheckBox
        Me.OutputComboBox = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.EnableParallelOutput = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ShowEncoder = New System.Windows.Forms.CheckBox
        Me.InputComboBox = New System.Windows.Forms.ComboBox
        Me.ProcessorPause = New System.Windows.Forms.Button
        Me.ProcessorStop = New System.Windows.Forms.Button
        Me.ProcessorStart = New System.Windows.Forms.Button
        Me.EnosoftDVProcessor = New System.Windows.Forms.GroupBox
        Me.LogoXCoordinate = New System.Windows.Forms.NumericUpDown
        Me.LogoAppearance = New System.Windows.Forms.Label
        Me.LogoAppearanceCombo = New System.Windows.Forms.ComboBox
        Me.EnableTextOverlay = New System.Windows.Forms.CheckBox
        Me.ShowProcessor = New System.Windows.Forms.CheckBox
        Me.EncoderStop = New System.Windows.Forms.Button
        Me.EncoderStart = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.EncoderPause = New System.Windows.Forms.Button
        Me.WindowsMediaEncoder = New System.Windows.Forms.GroupBox
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.DroppedFrames = New System.Windows.Forms.TextBox
        CType(Me.LogoYCoordinate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EnosoftDVProcessor.SuspendLayout()
        CType(Me.LogoXCoordinate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowsMediaEncoder.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialogButton
        '
        Me.OpenFileDialogButton.Enabled = False
        Me.OpenFileDialogButton.Location = New System.Drawing.Point(205, 186)
        Me.OpenFileDialogButton.Name = "OpenFileDialogButton"
        Me.OpenFileDialogButton.Size = New System.Drawing.Size(21, 23)
        Me.OpenFileDialogButton.TabIndex = 24
        Me.OpenFileDialogButton.Text = ".."
        Me.OpenFileDialogButton.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(6, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Logo Image Source:"
        '
        'LogoImageSourceTextBox
        '
        Me.LogoImageSourceTextBox.Enabled = False
        Me.LogoImageSourceTextBox.Location = New System.Drawing.Point(6, 188)
        Me.LogoImageSourceTextBox.Name = "LogoImageSourceTextBox"
        Me.LogoImageSourceTextBox.ReadOnly = True
        Me.LogoImageSourceTextBox.Size = New System.Drawing.Size(200, 20)
        Me.LogoImageSourceTextBox.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(200, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Y"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(155, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "X"
        '
        'LogoOpenFileDialog
        '
        Me.LogoOpenFileDialog.FileName = "Select File"
        Me.LogoOpenFileDialog.Filter = "Windows Bitmap|*bmp|Joint Picture Expert Group|*.jpg|Portable Network Graphic|*.p" & _
            "ng"
        Me.LogoOpenFileDialog.Title = "Select Logo Image Source File"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(154, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Logo Origin"
        '
        'LogoYCoordinate
        '
        Me.LogoYCoordinate.Enabled = False
        Me.LogoYCoordinate.Increment = New Decimal(New Integer() {8, 0, 0, 0})
        Me.LogoYCoordinate.Location = New System.Drawing.Point(188, 132)
        Me.LogoYCoordinate.Maximum = New Decimal(New Integer() {479, 0, 0, 0})
        Me.LogoYCoordinate.Name = "LogoYCoordinate"
        Me.LogoYCoordinate.ReadOnly = True
        Me.LogoYCoordinate.Size = New System.Drawing.Size(40, 20)
        Me.LogoYCoordinate.TabIndex = 18
        '
        'EnableLogoOverlay
        '
        Me.EnableLogoOverlay.AutoSize = True
        Me.EnableLogoOverlay.Location = New System.Drawing.Point(10, 86)
        Me.EnableLogoOverlay.Name = "EnableLogoOverlay"
        Me.EnableLogoOverlay.Size = New System.Drawing.Size(125, 17)
        Me.EnableLogoOverlay.TabIndex = 14
        Me.EnableLogoOverlay.Text = "Enable Logo Overlay"
        Me.EnableLogoOverlay.UseVisualStyleBackColor = True
        '
        'OutputComboBox
        '
        Me.OutputComboBox.FormattingEnabled = True
        Me.OutputComboBox.Location = New System.Drawing.Point(6, 277)
        Me.OutputComboBox.Name = "OutputComboBox"
        Me.OutputComboBox.Size = New System.Drawing.Size(222, 21)
        Me.OutputComboBox.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 261)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Output Target:"
        '
        'EnableParallelOutput
        '
        Me.EnableParallelOutput.AutoSize = True
        Me.EnableParallelOutput.Location = New System.Drawing.Point(10, 40)
        Me.EnableParallelOutput.Name = "EnableParallelOutput"
        Me.EnableParallelOutput.Size = New System.Drawing.Size(131, 17)
        Me.EnableParallelOutput.TabIndex = 11
        Me.EnableParallelOutput.Text = "Enable Parallel Output"
        Me.EnableParallelOutput.UseMnemonic = False
        Me.EnableParallelOutput.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 221)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Input Source:"
        '
        'ShowEncoder
        '
        Me.ShowEncoder.AutoSize = True
        Me.ShowEncoder.Location = New System.Drawing.Point(6, 19)
        Me.ShowEncoder.Name = "ShowEncoder"
        Me.ShowEncoder.Size = New System.Drawing.Size(96, 17)
        Me.ShowEncoder.TabIndex = 1
        Me.ShowEncoder.Text = "Show Encoder"
        Me.ShowEncoder.UseVisualStyleBackColor = True
        '
        'InputComboBox
        '
        Me.InputComboBox.FormattingEnabled = True
        Me.InputComboBox.Location = New System.Drawing.Point(6, 237)
        Me.InputComboBox.Name = "InputComboBox"
        Me.InputComboBox.Size = New System.Drawing.Size(222, 21)
        Me.InputComboBox.TabIndex = 9
        '
        'ProcessorPause
        '
        Me.ProcessorPause.Location = New System.Drawing.Point(153, 40)
        Me.ProcessorPause.Name = "ProcessorPause"
        Me.ProcessorPause.Size = New System.Drawing.Size(75, 23)
        Me.ProcessorPause.TabIndex = 7
        Me.ProcessorPause.Text = "Pause"
        Me.ProcessorPause.UseVisualStyleBackColor = True
        '
        'ProcessorStop
        '
        Me.ProcessorStop.Location = New System.Drawing.Point(153, 69)
        Me.ProcessorStop.Name = "ProcessorStop"
        Me.ProcessorStop.Size = New System.Drawing.Size(75, 23)
        Me.ProcessorStop.TabIndex = 6
        Me.ProcessorStop.Text = "Stop"
        Me.ProcessorStop.UseVisualStyleBackColor = True
        '
        'ProcessorStart
        '
        Me.ProcessorStart.Location = New System.Drawing.Point(153, 11)
        Me.ProcessorStart.Name = "ProcessorStart"
        Me.ProcessorStart.Size = New System.Drawing.Size(75, 23)
        Me.ProcessorStart.TabIndex = 5
        Me.ProcessorStart.Text = "Start"
        Me.ProcessorStart.UseVisualStyleBackColor = True
        '
        'EnosoftDVProcessor
        '
        Me.EnosoftDVProcessor.Controls.Add(Me.OpenFileDialogButton)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label6)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoImageSourceTextBox)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label5)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label4)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label3)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoYCoordinate)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoXCoordinate)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoAppearance)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoAppearanceCombo)
        Me.EnosoftDVProcessor.Controls.Add(Me.EnableTextOverlay)
        Me.EnosoftDVProcessor.Controls.Add(Me.EnableLogoOverlay)
        Me.EnosoftDVProcessor.Controls.Add(Me.OutputComboBox)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label2)
        Me.EnosoftDVProcessor.Controls.Add(Me.EnableParallelOutput)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label1)
        Me.EnosoftDVProcessor.Controls.Add(Me.InputComboBox)
        Me.EnosoftDVProcessor.Controls.Add(Me.ProcessorPause)
        Me.EnosoftDVProcessor.Controls.Add(Me.ProcessorStop)
        Me.EnosoftDVProcessor.Controls.Add(Me.ProcessorStart)
        Me.EnosoftDVProcessor.Controls.Add(Me.ShowProcessor)
        Me.EnosoftDVProcessor.Location = New System.Drawing.Point(7, 5)
        Me.EnosoftDVProcessor.Name = "EnosoftDVProcessor"
        Me.EnosoftDVProcessor.Size = New System.Drawing.Size(240, 308)
        Me.EnosoftDVProcessor.TabIndex = 7
        Me.EnosoftDVProcessor.TabStop = False
        Me.EnosoftDVProcessor.Text = "Enosoft DV Processor"
        '
        'LogoXCoordinate
        '
        Me.LogoXCoordinate.Enabled = False
        Me.LogoXCoordinate.Increment = New Decimal(New Integer() {32, 0, 0, 0})
        Me.LogoXCoordinate.Location = New System.Drawing.Point(141, 132)
        Me.LogoXCoordinate.Maximum = New Decimal(New Integer() {719, 0, 0, 0})
        Me.LogoXCoordinate.Name = "LogoXCoordinate"
        Me.LogoXCoordinate.ReadOnly = True
        Me.LogoXCoordinate.Size = New System.Drawing.Size(40, 20)
        Me.LogoXCoordinate.TabIndex = 18
        '
        'LogoAppearance
        '
        Me.LogoAppearance.AutoSize = True
        Me.LogoAppearance.Enabled = False
        Me.LogoAppearance.Location = New System.Drawing.Point(6, 116)
        Me.LogoAppearance.Name = "LogoAppearance"
        Me.LogoAppearance.Size = New System.Drawing.Size(95, 13)
        Me.LogoAppearance.TabIndex = 17
        Me.LogoAppearance.Text = "Logo Appearance:"
        '
        'LogoAppearanceCombo
        '
        Me.LogoAppearanceCombo.Enabled = False
        Me.LogoAppearanceCombo.FormattingEnabled = True
        Me.LogoAppearanceCombo.Items.AddRange(New Object() {"Opaque", "Semitransparent", "Transparent"})
        Me.LogoAppearanceCombo.Location = New System.Drawing.Point(6, 132)
        Me.LogoAppearanceCombo.Name = "LogoAppearanceCombo"
        Me.LogoAppearanceCombo.Size = New System.Drawing.Size(121, 21)
        Me.LogoAppearanceCombo.TabIndex = 16
        '
        'EnableTextOverlay
        '
        Me.EnableTextOverlay.AutoSize = True
        Me.EnableTextOverlay.Location = New System.Drawing.Point(10, 63)
        Me.EnableTextOverlay.Name = "EnableTextOverlay"
        Me.EnableTextOverlay.Size = New System.Drawing.Size(122, 17)
        Me.EnableTextOverlay.TabIndex = 15
        Me.EnableTextOverlay.Text = "Enable Text Overlay"
        Me.EnableTextOverlay.UseVisualStyleBackColor = True
        '
        'ShowProcessor
        '
        Me.ShowProcessor.AutoSize = True
        Me.ShowProcessor.Location = New System.Drawing.Point(10, 19)
        Me.ShowProcessor.Name = "ShowProcessor"
        Me.ShowProcessor.Size = New System.Drawing.Size(103, 17)
        Me.ShowProcessor.TabIndex = 2
        Me.ShowProcessor.Text = "Show Processor"
        Me.ShowProcessor.UseVisualStyleBackColor = True
        '
        'EncoderStop
        '
        Me.EncoderStop.Enabled = False
        Me.EncoderStop.Location = New System.Drawing.Point(153, 68)
        Me.EncoderStop.Name = "EncoderStop"
        Me.EncoderStop.Size = New System.Drawing.Size(75, 23)
        Me.EncoderStop.TabIndex = 3
        Me.EncoderStop.Text = "Stop"
        Me.EncoderStop.UseVisualStyleBackColor = True
        '
        'EncoderStart
        '
        Me.EncoderStart.Enabled = False
        Me.EncoderStart.Location = New System.Drawing.Point(153, 10)
        Me.EncoderStart.Name = "EncoderStart"
        Me.EncoderStart.Size = New System.Drawing.Size(75, 23)
        Me.EncoderStart.TabIndex = 2
        Me.EncoderStart.Text = "Start"
        Me.EncoderStart.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(7, 347)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(501, 23)
        Me.ButtonClose.TabIndex = 5
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'EncoderPause
        '
        Me.EncoderPause.Enabled = False
        Me.EncoderPause.Location = New System.Drawing.Point(153, 39)
        Me.EncoderPause.Name = "EncoderPause"
        Me.EncoderPause.Size = New System.Drawing.Size(75, 23)
        Me.EncoderPause.TabIndex = 4
        Me.EncoderPause.Text = "Pause"
        Me.EncoderPause.UseVisualStyleBackColor = True
        '
        'WindowsMediaEncoder
        '
        Me.WindowsMediaEncoder.Controls.Add(Me.EncoderPause)
        Me.WindowsMediaEncoder.Controls.Add(Me.EncoderStop)
        Me.WindowsMediaEncoder.Controls.Add(Me.EncoderStart)
        Me.WindowsMediaEncoder.Controls.Add(Me.ShowEncoder)
        Me.WindowsMediaEncoder.Location = New System.Drawing.Point(267, 5)
        Me.WindowsMediaEncoder.Name = "WindowsMediaEncoder"
        Me.WindowsMediaEncoder.Size = New System.Drawing.Size(240, 100)
        Me.WindowsMediaEncoder.TabIndex = 6
        Me.WindowsMediaEncoder.TabStop = False
        Me.WindowsMediaEncoder.Text = "Windows Media Encoder"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(266, 111)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(240, 230)
        Me.AxWindowsMediaPlayer1.TabIndex = 5
        '
        'DroppedFrames
        '
        Me.DroppedFrames.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DroppedFrames.Location = New System.Drawing.Point(12, 321)
        Me.DroppedFrames.Name = "DroppedFrames"
        Me.DroppedFrames.ReadOnly = True
        Me.DroppedFrames.Size = New System.Drawing.Size(218, 13)
        Me.DroppedFrames.TabIndex = 26
        Me.DroppedFrames.Text = "Frames dropped: 0/0"
        Me.DroppedFrames.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 375)
        Me.Controls.Add(Me.DroppedFrames)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.EnosoftDVProcessor)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.WindowsMediaEncoder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.Text = "Sample Enosoft DV Processor/WME Automation .NET Application"
        CType(Me.LogoYCoordinate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EnosoftDVProcessor.ResumeLayout(False)
        Me.EnosoftDVProcessor.PerformLayout()
        CType(Me.LogoXCoordinate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowsMediaEncoder.ResumeLayout(False)
        Me.WindowsMediaEncoder.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialogButton As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LogoImageSourceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LogoOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LogoYCoordinate As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnableLogoOverlay As System.Windows.Forms.CheckBox
    Friend WithEvents OutputComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnableParallelOutput As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShowEncoder As System.Windows.Forms.CheckBox
    Friend WithEvents InputComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ProcessorPause As System.Windows.Forms.Button
    Friend WithEvents ProcessorStop As System.Windows.Forms.Button
    Friend WithEvents ProcessorStart As System.Windows.Forms.Button
    Friend WithEvents EnosoftDVProcessor As System.Windows.Forms.GroupBox
    Friend WithEvents LogoXCoordinate As System.Windows.Forms.NumericUpDown
    Friend WithEvents LogoAppearance As System.Windows.Forms.Label
    Friend WithEvents LogoAppearanceCombo As System.Windows.Forms.ComboBox
    Friend WithEvents EnableTextOverlay As System.Windows.Forms.CheckBox
    Friend WithEvents ShowProcessor As System.Windows.Forms.CheckBox
    Friend WithEvents EncoderStop As System.Windows.Forms.Button
    Friend WithEvents EncoderStart As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents EncoderPause As System.Windows.Forms.Button
    Friend WithEvents WindowsMediaEncoder As System.Windows.Forms.GroupBox
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents DroppedFrames As System.Windows.Forms.TextBox
End Class
