<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.EnosoftDVProcessor = New System.Windows.Forms.GroupBox
        Me.LogoVisible = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ActiveLogoControl = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.EnableLogoOverlay = New System.Windows.Forms.CheckBox
        Me.OpenFileDialogButton = New System.Windows.Forms.Button
        Me.OutputComboBox = New System.Windows.Forms.ComboBox
        Me.LogoXCoordinate = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LogoAppearance = New System.Windows.Forms.Label
        Me.InputComboBox = New System.Windows.Forms.ComboBox
        Me.LogoImageSourceTextBox = New System.Windows.Forms.TextBox
        Me.ProcessorPause = New System.Windows.Forms.Button
        Me.LogoAppearanceCombo = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ProcessorStop = New System.Windows.Forms.Button
        Me.LogoYCoordinate = New System.Windows.Forms.NumericUpDown
        Me.ProcessorStart = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.AutoEvents = New System.Windows.Forms.CheckBox
        Me.PollNow = New System.Windows.Forms.Button
        Me.RecTime = New System.Windows.Forms.TextBox
        Me.RecDate = New System.Windows.Forms.TextBox
        Me.Timecode = New System.Windows.Forms.TextBox
        Me.EmbeddedDataGroup = New System.Windows.Forms.GroupBox
        Me.LogoOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.InputGroup = New System.Windows.Forms.GroupBox
        Me.InputFfw = New System.Windows.Forms.CheckBox
        Me.InputSearchFwd = New System.Windows.Forms.CheckBox
        Me.InputRew = New System.Windows.Forms.CheckBox
        Me.InputStop = New System.Windows.Forms.CheckBox
        Me.InputRec = New System.Windows.Forms.CheckBox
        Me.InputPause = New System.Windows.Forms.CheckBox
        Me.InputPlay = New System.Windows.Forms.CheckBox
        Me.InputSearchRev = New System.Windows.Forms.CheckBox
        Me.OutputGroup = New System.Windows.Forms.GroupBox
        Me.OutputFfw = New System.Windows.Forms.CheckBox
        Me.OutputSearchFwd = New System.Windows.Forms.CheckBox
        Me.OutputRew = New System.Windows.Forms.CheckBox
        Me.OutputStop = New System.Windows.Forms.CheckBox
        Me.OutputRec = New System.Windows.Forms.CheckBox
        Me.OutputPause = New System.Windows.Forms.CheckBox
        Me.OutputPlay = New System.Windows.Forms.CheckBox
        Me.OutputSearchRev = New System.Windows.Forms.CheckBox
        Me.RefreshDeviceControls = New System.Windows.Forms.Button
        Me.InputMonitor = New System.Windows.Forms.PictureBox
        Me.OutputMonitor = New System.Windows.Forms.PictureBox
        Me.EnosoftDVProcessor.SuspendLayout()
        CType(Me.ActiveLogoControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoXCoordinate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoYCoordinate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmbeddedDataGroup.SuspendLayout()
        Me.InputGroup.SuspendLayout()
        Me.OutputGroup.SuspendLayout()
        CType(Me.InputMonitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputMonitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnosoftDVProcessor
        '
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoVisible)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label7)
        Me.EnosoftDVProcessor.Controls.Add(Me.ActiveLogoControl)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label6)
        Me.EnosoftDVProcessor.Controls.Add(Me.EnableLogoOverlay)
        Me.EnosoftDVProcessor.Controls.Add(Me.OpenFileDialogButton)
        Me.EnosoftDVProcessor.Controls.Add(Me.OutputComboBox)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoXCoordinate)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label2)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label1)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoAppearance)
        Me.EnosoftDVProcessor.Controls.Add(Me.InputComboBox)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoImageSourceTextBox)
        Me.EnosoftDVProcessor.Controls.Add(Me.ProcessorPause)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoAppearanceCombo)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label5)
        Me.EnosoftDVProcessor.Controls.Add(Me.ProcessorStop)
        Me.EnosoftDVProcessor.Controls.Add(Me.LogoYCoordinate)
        Me.EnosoftDVProcessor.Controls.Add(Me.ProcessorStart)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label4)
        Me.EnosoftDVProcessor.Controls.Add(Me.Label3)
        Me.EnosoftDVProcessor.Location = New System.Drawing.Point(12, 12)
        Me.EnosoftDVProcessor.Name = "EnosoftDVProcessor"
        Me.EnosoftDVProcessor.Size = New System.Drawing.Size(250, 357)
        Me.EnosoftDVProcessor.TabIndex = 0
        Me.EnosoftDVProcessor.TabStop = False
        Me.EnosoftDVProcessor.Text = "Enosoft DV Processor"
        '
        'LogoVisible
        '
        Me.LogoVisible.AutoSize = True
        Me.LogoVisible.Enabled = False
        Me.LogoVisible.Location = New System.Drawing.Point(149, 217)
        Me.LogoVisible.Name = "LogoVisible"
        Me.LogoVisible.Size = New System.Drawing.Size(83, 17)
        Me.LogoVisible.TabIndex = 10
        Me.LogoVisible.Text = "Logo Visible"
        Me.LogoVisible.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(14, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Active Logo"
        '
        'ActiveLogoControl
        '
        Me.ActiveLogoControl.Enabled = False
        Me.ActiveLogoControl.Location = New System.Drawing.Point(17, 216)
        Me.ActiveLogoControl.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ActiveLogoControl.Name = "ActiveLogoControl"
        Me.ActiveLogoControl.Size = New System.Drawing.Size(38, 20)
        Me.ActiveLogoControl.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(14, 305)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Logo Image Source:"
        '
        'EnableLogoOverlay
        '
        Me.EnableLogoOverlay.AutoSize = True
        Me.EnableLogoOverlay.Location = New System.Drawing.Point(14, 167)
        Me.EnableLogoOverlay.Name = "EnableLogoOverlay"
        Me.EnableLogoOverlay.Size = New System.Drawing.Size(145, 17)
        Me.EnableLogoOverlay.TabIndex = 7
        Me.EnableLogoOverlay.Text = "Enable Logo Overlay (All)"
        Me.EnableLogoOverlay.UseVisualStyleBackColor = True
        '
        'OpenFileDialogButton
        '
        Me.OpenFileDialogButton.Enabled = False
        Me.OpenFileDialogButton.Location = New System.Drawing.Point(213, 319)
        Me.OpenFileDialogButton.Name = "OpenFileDialogButton"
        Me.OpenFileDialogButton.Size = New System.Drawing.Size(21, 23)
        Me.OpenFileDialogButton.TabIndex = 20
        Me.OpenFileDialogButton.Text = ".."
        Me.OpenFileDialogButton.UseVisualStyleBackColor = True
        '
        'OutputComboBox
        '
        Me.OutputComboBox.FormattingEnabled = True
        Me.OutputComboBox.Location = New System.Drawing.Point(11, 128)
        Me.OutputComboBox.Name = "OutputComboBox"
        Me.OutputComboBox.Size = New System.Drawing.Size(222, 21)
        Me.OutputComboBox.TabIndex = 7
        '
        'LogoXCoordinate
        '
        Me.LogoXCoordinate.Enabled = False
        Me.LogoXCoordinate.Increment = New Decimal(New Integer() {32, 0, 0, 0})
        Me.LogoXCoordinate.Location = New System.Drawing.Point(150, 265)
        Me.LogoXCoordinate.Maximum = New Decimal(New Integer() {719, 0, 0, 0})
        Me.LogoXCoordinate.Name = "LogoXCoordinate"
        Me.LogoXCoordinate.ReadOnly = True
        Me.LogoXCoordinate.Size = New System.Drawing.Size(40, 20)
        Me.LogoXCoordinate.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Output Target:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Input Source:"
        '
        'LogoAppearance
        '
        Me.LogoAppearance.AutoSize = True
        Me.LogoAppearance.Enabled = False
        Me.LogoAppearance.Location = New System.Drawing.Point(14, 249)
        Me.LogoAppearance.Name = "LogoAppearance"
        Me.LogoAppearance.Size = New System.Drawing.Size(95, 13)
        Me.LogoAppearance.TabIndex = 11
        Me.LogoAppearance.Text = "Logo Appearance:"
        '
        'InputComboBox
        '
        Me.InputComboBox.FormattingEnabled = True
        Me.InputComboBox.Location = New System.Drawing.Point(11, 88)
        Me.InputComboBox.Name = "InputComboBox"
        Me.InputComboBox.Size = New System.Drawing.Size(222, 21)
        Me.InputComboBox.TabIndex = 5
        '
        'LogoImageSourceTextBox
        '
        Me.LogoImageSourceTextBox.Enabled = False
        Me.LogoImageSourceTextBox.Location = New System.Drawing.Point(14, 321)
        Me.LogoImageSourceTextBox.Name = "LogoImageSourceTextBox"
        Me.LogoImageSourceTextBox.ReadOnly = True
        Me.LogoImageSourceTextBox.Size = New System.Drawing.Size(200, 20)
        Me.LogoImageSourceTextBox.TabIndex = 19
        '
        'ProcessorPause
        '
        Me.ProcessorPause.Enabled = False
        Me.ProcessorPause.Location = New System.Drawing.Point(88, 29)
        Me.ProcessorPause.Name = "ProcessorPause"
        Me.ProcessorPause.Size = New System.Drawing.Size(75, 23)
        Me.ProcessorPause.TabIndex = 2
        Me.ProcessorPause.Text = "Pause"
        Me.ProcessorPause.UseVisualStyleBackColor = True
        '
        'LogoAppearanceCombo
        '
        Me.LogoAppearanceCombo.Enabled = False
        Me.LogoAppearanceCombo.FormattingEnabled = True
        Me.LogoAppearanceCombo.Items.AddRange(New Object() {"Opaque", "Semitransparent", "Transparent"})
        Me.LogoAppearanceCombo.Location = New System.Drawing.Point(14, 265)
        Me.LogoAppearanceCombo.Name = "LogoAppearanceCombo"
        Me.LogoAppearanceCombo.Size = New System.Drawing.Size(121, 21)
        Me.LogoAppearanceCombo.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(208, 288)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Y"
        '
        'ProcessorStop
        '
        Me.ProcessorStop.Enabled = False
        Me.ProcessorStop.Location = New System.Drawing.Point(169, 29)
        Me.ProcessorStop.Name = "ProcessorStop"
        Me.ProcessorStop.Size = New System.Drawing.Size(75, 23)
        Me.ProcessorStop.TabIndex = 3
        Me.ProcessorStop.Text = "Stop"
        Me.ProcessorStop.UseVisualStyleBackColor = True
        '
        'LogoYCoordinate
        '
        Me.LogoYCoordinate.Enabled = False
        Me.LogoYCoordinate.Increment = New Decimal(New Integer() {8, 0, 0, 0})
        Me.LogoYCoordinate.Location = New System.Drawing.Point(196, 265)
        Me.LogoYCoordinate.Maximum = New Decimal(New Integer() {479, 0, 0, 0})
        Me.LogoYCoordinate.Name = "LogoYCoordinate"
        Me.LogoYCoordinate.ReadOnly = True
        Me.LogoYCoordinate.Size = New System.Drawing.Size(40, 20)
        Me.LogoYCoordinate.TabIndex = 15
        '
        'ProcessorStart
        '
        Me.ProcessorStart.Enabled = False
        Me.ProcessorStart.Location = New System.Drawing.Point(7, 29)
        Me.ProcessorStart.Name = "ProcessorStart"
        Me.ProcessorStart.Size = New System.Drawing.Size(75, 23)
        Me.ProcessorStart.TabIndex = 1
        Me.ProcessorStart.Text = "Start"
        Me.ProcessorStart.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(163, 288)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "X"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(162, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Logo Origin"
        '
        'AutoEvents
        '
        Me.AutoEvents.AutoSize = True
        Me.AutoEvents.Location = New System.Drawing.Point(98, 62)
        Me.AutoEvents.Name = "AutoEvents"
        Me.AutoEvents.Size = New System.Drawing.Size(100, 17)
        Me.AutoEvents.TabIndex = 6
        Me.AutoEvents.Text = "Auto via events"
        Me.AutoEvents.UseVisualStyleBackColor = True
        '
        'PollNow
        '
        Me.PollNow.Location = New System.Drawing.Point(17, 56)
        Me.PollNow.Name = "PollNow"
        Me.PollNow.Size = New System.Drawing.Size(75, 23)
        Me.PollNow.TabIndex = 5
        Me.PollNow.Text = "Poll Now"
        Me.PollNow.UseVisualStyleBackColor = True
        '
        'RecTime
        '
        Me.RecTime.Location = New System.Drawing.Point(156, 24)
        Me.RecTime.Name = "RecTime"
        Me.RecTime.ReadOnly = True
        Me.RecTime.Size = New System.Drawing.Size(57, 20)
        Me.RecTime.TabIndex = 4
        Me.RecTime.Text = "--:--:--"
        Me.RecTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RecDate
        '
        Me.RecDate.Location = New System.Drawing.Point(93, 24)
        Me.RecDate.Name = "RecDate"
        Me.RecDate.ReadOnly = True
        Me.RecDate.Size = New System.Drawing.Size(57, 20)
        Me.RecDate.TabIndex = 3
        Me.RecDate.Text = "--/--/--"
        Me.RecDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timecode
        '
        Me.Timecode.Location = New System.Drawing.Point(17, 24)
        Me.Timecode.Name = "Timecode"
        Me.Timecode.ReadOnly = True
        Me.Timecode.Size = New System.Drawing.Size(70, 20)
        Me.Timecode.TabIndex = 2
        Me.Timecode.Text = "--:--:--:--"
        Me.Timecode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EmbeddedDataGroup
        '
        Me.EmbeddedDataGroup.Controls.Add(Me.AutoEvents)
        Me.EmbeddedDataGroup.Controls.Add(Me.PollNow)
        Me.EmbeddedDataGroup.Controls.Add(Me.RecTime)
        Me.EmbeddedDataGroup.Controls.Add(Me.Timecode)
        Me.EmbeddedDataGroup.Controls.Add(Me.RecDate)
        Me.EmbeddedDataGroup.Location = New System.Drawing.Point(268, 12)
        Me.EmbeddedDataGroup.Name = "EmbeddedDataGroup"
        Me.EmbeddedDataGroup.Size = New System.Drawing.Size(219, 97)
        Me.EmbeddedDataGroup.TabIndex = 1
        Me.EmbeddedDataGroup.TabStop = False
        Me.EmbeddedDataGroup.Text = "Embedded Data"
        '
        'LogoOpenFileDialog
        '
        Me.LogoOpenFileDialog.FileName = "Select File"
        Me.LogoOpenFileDialog.Filter = "Windows Bitmap|*bmp|Joint Picture Expert Group|*.jpg|Portable Network Graphic|*.p" & _
            "ng"
        Me.LogoOpenFileDialog.Title = "Select Logo Image Source File"
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.InputFfw)
        Me.InputGroup.Controls.Add(Me.InputSearchFwd)
        Me.InputGroup.Controls.Add(Me.InputRew)
        Me.InputGroup.Controls.Add(Me.InputStop)
        Me.InputGroup.Controls.Add(Me.InputRec)
        Me.InputGroup.Controls.Add(Me.InputPause)
        Me.InputGroup.Controls.Add(Me.InputPlay)
        Me.InputGroup.Controls.Add(Me.InputSearchRev)
        Me.InputGroup.Location = New System.Drawing.Point(269, 116)
        Me.InputGroup.Name = "InputGroup"
        Me.InputGroup.Size = New System.Drawing.Size(218, 100)
        Me.InputGroup.TabIndex = 2
        Me.InputGroup.TabStop = False
        Me.InputGroup.Text = "Input Device Control"
        '
        'InputFfw
        '
        Me.InputFfw.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputFfw.AutoCheck = False
        Me.InputFfw.Location = New System.Drawing.Point(158, 52)
        Me.InputFfw.Name = "InputFfw"
        Me.InputFfw.Size = New System.Drawing.Size(32, 24)
        Me.InputFfw.TabIndex = 7
        Me.InputFfw.Text = ">>"
        Me.InputFfw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputFfw.UseVisualStyleBackColor = True
        '
        'InputSearchFwd
        '
        Me.InputSearchFwd.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputSearchFwd.AutoCheck = False
        Me.InputSearchFwd.Location = New System.Drawing.Point(158, 27)
        Me.InputSearchFwd.Name = "InputSearchFwd"
        Me.InputSearchFwd.Size = New System.Drawing.Size(32, 24)
        Me.InputSearchFwd.TabIndex = 3
        Me.InputSearchFwd.Text = ">"
        Me.InputSearchFwd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputSearchFwd.UseVisualStyleBackColor = True
        '
        'InputRew
        '
        Me.InputRew.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputRew.AutoCheck = False
        Me.InputRew.Location = New System.Drawing.Point(22, 52)
        Me.InputRew.Name = "InputRew"
        Me.InputRew.Size = New System.Drawing.Size(32, 24)
        Me.InputRew.TabIndex = 4
        Me.InputRew.Text = "<<"
        Me.InputRew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputRew.UseVisualStyleBackColor = True
        '
        'InputStop
        '
        Me.InputStop.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputStop.AutoCheck = False
        Me.InputStop.Location = New System.Drawing.Point(106, 52)
        Me.InputStop.Name = "InputStop"
        Me.InputStop.Size = New System.Drawing.Size(52, 24)
        Me.InputStop.TabIndex = 6
        Me.InputStop.Text = "STOP"
        Me.InputStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputStop.UseVisualStyleBackColor = True
        '
        'InputRec
        '
        Me.InputRec.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputRec.AutoCheck = False
        Me.InputRec.Location = New System.Drawing.Point(54, 52)
        Me.InputRec.Name = "InputRec"
        Me.InputRec.Size = New System.Drawing.Size(52, 24)
        Me.InputRec.TabIndex = 5
        Me.InputRec.Text = "REC"
        Me.InputRec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputRec.UseVisualStyleBackColor = True
        '
        'InputPause
        '
        Me.InputPause.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputPause.AutoCheck = False
        Me.InputPause.Location = New System.Drawing.Point(106, 27)
        Me.InputPause.Name = "InputPause"
        Me.InputPause.Size = New System.Drawing.Size(52, 24)
        Me.InputPause.TabIndex = 2
        Me.InputPause.Text = "PAUSE"
        Me.InputPause.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputPause.UseVisualStyleBackColor = True
        '
        'InputPlay
        '
        Me.InputPlay.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputPlay.AutoCheck = False
        Me.InputPlay.Location = New System.Drawing.Point(54, 27)
        Me.InputPlay.Name = "InputPlay"
        Me.InputPlay.Size = New System.Drawing.Size(52, 24)
        Me.InputPlay.TabIndex = 1
        Me.InputPlay.Text = "PLAY"
        Me.InputPlay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputPlay.UseVisualStyleBackColor = True
        '
        'InputSearchRev
        '
        Me.InputSearchRev.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputSearchRev.AutoCheck = False
        Me.InputSearchRev.Location = New System.Drawing.Point(22, 27)
        Me.InputSearchRev.Name = "InputSearchRev"
        Me.InputSearchRev.Size = New System.Drawing.Size(32, 24)
        Me.InputSearchRev.TabIndex = 0
        Me.InputSearchRev.Text = "<"
        Me.InputSearchRev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputSearchRev.UseVisualStyleBackColor = True
        '
        'OutputGroup
        '
        Me.OutputGroup.Controls.Add(Me.OutputFfw)
        Me.OutputGroup.Controls.Add(Me.OutputSearchFwd)
        Me.OutputGroup.Controls.Add(Me.OutputRew)
        Me.OutputGroup.Controls.Add(Me.OutputStop)
        Me.OutputGroup.Controls.Add(Me.OutputRec)
        Me.OutputGroup.Controls.Add(Me.OutputPause)
        Me.OutputGroup.Controls.Add(Me.OutputPlay)
        Me.OutputGroup.Controls.Add(Me.OutputSearchRev)
        Me.OutputGroup.Location = New System.Drawing.Point(269, 228)
        Me.OutputGroup.Name = "OutputGroup"
        Me.OutputGroup.Size = New System.Drawing.Size(218, 100)
        Me.OutputGroup.TabIndex = 3
        Me.OutputGroup.TabStop = False
        Me.OutputGroup.Text = "Output Device Control"
        '
        'OutputFfw
        '
        Me.OutputFfw.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputFfw.AutoCheck = False
        Me.OutputFfw.Location = New System.Drawing.Point(158, 52)
        Me.OutputFfw.Name = "OutputFfw"
        Me.OutputFfw.Size = New System.Drawing.Size(32, 24)
        Me.OutputFfw.TabIndex = 7
        Me.OutputFfw.Text = ">>"
        Me.OutputFfw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputFfw.UseVisualStyleBackColor = True
        '
        'OutputSearchFwd
        '
        Me.OutputSearchFwd.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputSearchFwd.AutoCheck = False
        Me.OutputSearchFwd.Location = New System.Drawing.Point(158, 27)
        Me.OutputSearchFwd.Name = "OutputSearchFwd"
        Me.OutputSearchFwd.Size = New System.Drawing.Size(32, 24)
        Me.OutputSearchFwd.TabIndex = 3
        Me.OutputSearchFwd.Text = ">"
        Me.OutputSearchFwd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputSearchFwd.UseVisualStyleBackColor = True
        '
        'OutputRew
        '
        Me.OutputRew.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputRew.AutoCheck = False
        Me.OutputRew.Location = New System.Drawing.Point(22, 52)
        Me.OutputRew.Name = "OutputRew"
        Me.OutputRew.Size = New System.Drawing.Size(32, 24)
        Me.OutputRew.TabIndex = 4
        Me.OutputRew.Text = "<<"
        Me.OutputRew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputRew.UseVisualStyleBackColor = True
        '
        'OutputStop
        '
        Me.OutputStop.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputStop.AutoCheck = False
        Me.OutputStop.Location = New System.Drawing.Point(106, 52)
        Me.OutputStop.Name = "OutputStop"
        Me.OutputStop.Size = New System.Drawing.Size(52, 24)
        Me.OutputStop.TabIndex = 6
        Me.OutputStop.Text = "STOP"
        Me.OutputStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputStop.UseVisualStyleBackColor = True
        '
        'OutputRec
        '
        Me.OutputRec.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputRec.AutoCheck = False
        Me.OutputRec.Location = New System.Drawing.Point(54, 52)
        Me.OutputRec.Name = "OutputRec"
        Me.OutputRec.Size = New System.Drawing.Size(52, 24)
        Me.OutputRec.TabIndex = 5
        Me.OutputRec.Text = "REC"
        Me.OutputRec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputRec.UseVisualStyleBackColor = True
        '
        'OutputPause
        '
        Me.OutputPause.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputPause.AutoCheck = False
        Me.OutputPause.Location = New System.Drawing.Point(106, 27)
        Me.OutputPause.Name = "OutputPause"
        Me.OutputPause.Size = New System.Drawing.Size(52, 24)
        Me.OutputPause.TabIndex = 2
        Me.OutputPause.Text = "PAUSE"
        Me.OutputPause.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputPause.UseVisualStyleBackColor = True
        '
        'OutputPlay
        '
        Me.OutputPlay.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputPlay.AutoCheck = False
        Me.OutputPlay.Location = New System.Drawing.Point(54, 27)
        Me.OutputPlay.Name = "OutputPlay"
        Me.OutputPlay.Size = New System.Drawing.Size(52, 24)
        Me.OutputPlay.TabIndex = 1
        Me.OutputPlay.Text = "PLAY"
        Me.OutputPlay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputPlay.UseVisualStyleBackColor = True
        '
        'OutputSearchRev
        '
        Me.OutputSearchRev.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputSearchRev.AutoCheck = False
        Me.OutputSearchRev.Location = New System.Drawing.Point(22, 27)
        Me.OutputSearchRev.Name = "OutputSearchRev"
        Me.OutputSearchRev.Size = New System.Drawing.Size(32, 24)
        Me.OutputSearchRev.TabIndex = 0
        Me.OutputSearchRev.Text = "<"
        Me.OutputSearchRev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OutputSearchRev.UseVisualStyleBackColor = True
        '
        'RefreshDeviceControls
        '
        Me.RefreshDeviceControls.Location = New System.Drawing.Point(291, 337)
        Me.RefreshDeviceControls.Name = "RefreshDeviceControls"
        Me.RefreshDeviceControls.Size = New System.Drawing.Size(168, 23)
        Me.RefreshDeviceControls.TabIndex = 4
        Me.RefreshDeviceControls.Text = "Refresh Device Controls"
        Me.RefreshDeviceControls.UseVisualStyleBackColor = True
        '
        'InputMonitor
        '
        Me.InputMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InputMonitor.Location = New System.Drawing.Point(508, 17)
        Me.InputMonitor.Name = "InputMonitor"
        Me.InputMonitor.Size = New System.Drawing.Size(240, 180)
        Me.InputMonitor.TabIndex = 5
        Me.InputMonitor.TabStop = False
        '
        'OutputMonitor
        '
        Me.OutputMonitor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputMonitor.Location = New System.Drawing.Point(508, 212)
        Me.OutputMonitor.Name = "OutputMonitor"
        Me.OutputMonitor.Size = New System.Drawing.Size(240, 180)
        Me.OutputMonitor.TabIndex = 5
        Me.OutputMonitor.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 415)
        Me.Controls.Add(Me.OutputMonitor)
        Me.Controls.Add(Me.InputMonitor)
        Me.Controls.Add(Me.OutputGroup)
        Me.Controls.Add(Me.RefreshDeviceControls)
        Me.Controls.Add(Me.InputGroup)
        Me.Controls.Add(Me.EnosoftDVProcessor)
        Me.Controls.Add(Me.EmbeddedDataGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Multiple Logo Test App"
        Me.EnosoftDVProcessor.ResumeLayout(False)
        Me.EnosoftDVProcessor.PerformLayout()
        CType(Me.ActiveLogoControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoXCoordinate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoYCoordinate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmbeddedDataGroup.ResumeLayout(False)
        Me.EmbeddedDataGroup.PerformLayout()
        Me.InputGroup.ResumeLayout(False)
        Me.OutputGroup.ResumeLayout(False)
        CType(Me.InputMonitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputMonitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EnosoftDVProcessor As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EnableLogoOverlay As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialogButton As System.Windows.Forms.Button
    Friend WithEvents OutputComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LogoXCoordinate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LogoAppearance As System.Windows.Forms.Label
    Friend WithEvents InputComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LogoImageSourceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProcessorPause As System.Windows.Forms.Button
    Friend WithEvents LogoAppearanceCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProcessorStop As System.Windows.Forms.Button
    Friend WithEvents LogoYCoordinate As System.Windows.Forms.NumericUpDown
    Friend WithEvents ProcessorStart As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LogoVisible As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ActiveLogoControl As System.Windows.Forms.NumericUpDown
    Friend WithEvents LogoOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AutoEvents As System.Windows.Forms.CheckBox
    Friend WithEvents PollNow As System.Windows.Forms.Button
    Friend WithEvents RecTime As System.Windows.Forms.TextBox
    Friend WithEvents RecDate As System.Windows.Forms.TextBox
    Friend WithEvents Timecode As System.Windows.Forms.TextBox
    Friend WithEvents EmbeddedDataGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InputFfw As System.Windows.Forms.CheckBox
    Friend WithEvents InputSearchFwd As System.Windows.Forms.CheckBox
    Friend WithEvents InputRew As System.Windows.Forms.CheckBox
    Friend WithEvents InputSearchRev As System.Windows.Forms.CheckBox
    Friend WithEvents InputStop As System.Windows.Forms.CheckBox
    Friend WithEvents InputRec As System.Windows.Forms.CheckBox
    Friend WithEvents InputPause As System.Windows.Forms.CheckBox
    Friend WithEvents InputPlay As System.Windows.Forms.CheckBox
    Friend WithEvents OutputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OutputFfw As System.Windows.Forms.CheckBox
    Friend WithEvents OutputSearchFwd As System.Windows.Forms.CheckBox
    Friend WithEvents OutputRew As System.Windows.Forms.CheckBox
    Friend WithEvents OutputStop As System.Windows.Forms.CheckBox
    Friend WithEvents OutputRec As System.Windows.Forms.CheckBox
    Friend WithEvents OutputPause As System.Windows.Forms.CheckBox
    Friend WithEvents OutputPlay As System.Windows.Forms.CheckBox
    Friend WithEvents OutputSearchRev As System.Windows.Forms.CheckBox
    Friend WithEvents RefreshDeviceControls As System.Windows.Forms.Button
    Friend WithEvents InputMonitor As System.Windows.Forms.PictureBox
    Friend WithEvents OutputMonitor As System.Windows.Forms.PictureBox

End Class
