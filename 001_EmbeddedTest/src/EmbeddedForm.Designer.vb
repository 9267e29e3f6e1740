<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmbeddedForm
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
        Me.RecDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.DateDaysTextBox = New System.Windows.Forms.TextBox()
        Me.DateMonthsTextBox = New System.Windows.Forms.TextBox()
        Me.DateYearsTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DateVideoTrackRadioButton = New System.Windows.Forms.RadioButton()
        Me.DateAudioTrackRadioButton = New System.Windows.Forms.RadioButton()
        Me.DateBothTracksRadioButton = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SubDateRadioButton = New System.Windows.Forms.RadioButton()
        Me.AddDateRadioButton = New System.Windows.Forms.RadioButton()
        Me.UseCurrentDateRadio = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TimeSecondsTextBox = New System.Windows.Forms.TextBox()
        Me.TimeMinutesTextBox = New System.Windows.Forms.TextBox()
        Me.TimeHoursTextBox = New System.Windows.Forms.TextBox()
        Me.RecTimeCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TimeVideoTrackRadioButton = New System.Windows.Forms.RadioButton()
        Me.TimeAudioTrackRadioButton = New System.Windows.Forms.RadioButton()
        Me.TimeBothTracksRadioButton = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SubTimeRadioButton = New System.Windows.Forms.RadioButton()
        Me.AddTimeRadioButton = New System.Windows.Forms.RadioButton()
        Me.UseCurrentTimeRadio = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TimecodeSecondsTextBox = New System.Windows.Forms.TextBox()
        Me.TimecodeMinutesTextBox = New System.Windows.Forms.TextBox()
        Me.TimecodeHoursTextBox = New System.Windows.Forms.TextBox()
        Me.TimecodeCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.SubTimecodeRadioButton = New System.Windows.Forms.RadioButton()
        Me.AddTimecodeRadioButton = New System.Windows.Forms.RadioButton()
        Me.TimecodeUseCurrentTimeRadio = New System.Windows.Forms.RadioButton()
        Me.TimecodeFramesTextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SceneSecondsTextBox = New System.Windows.Forms.TextBox()
        Me.SceneMinutesTextBox = New System.Windows.Forms.TextBox()
        Me.SceneHoursTextBox = New System.Windows.Forms.TextBox()
        Me.SceneDetCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.SceneUseCustomRadioButton = New System.Windows.Forms.RadioButton()
        Me.SceneUseDefaultRadioButton = New System.Windows.Forms.RadioButton()
        Me.TimeAdjustDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CopyProtectionCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.AspectRatioCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.BinaryGroupCheckBox = New System.Windows.Forms.CheckBox()
        Me.AspectRatioComboBox = New System.Windows.Forms.ComboBox()
        Me.CopyProtectionComboBox = New System.Windows.Forms.ComboBox()
        Me.BinaryGroupTextBox = New System.Windows.Forms.TextBox()
        Me.SendToAppButton = New System.Windows.Forms.Button()
        Me.ReadFromAppButton = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'RecDateCheckBox
        '
        Me.RecDateCheckBox.AutoSize = True
        Me.RecDateCheckBox.Location = New System.Drawing.Point(11, 2)
        Me.RecDateCheckBox.Name = "RecDateCheckBox"
        Me.RecDateCheckBox.Size = New System.Drawing.Size(101, 17)
        Me.RecDateCheckBox.TabIndex = 0
        Me.RecDateCheckBox.Text = "Recording Date"
        Me.RecDateCheckBox.UseVisualStyleBackColor = True
        '
        'DateDaysTextBox
        '
        Me.DateDaysTextBox.Location = New System.Drawing.Point(30, 74)
        Me.DateDaysTextBox.Name = "DateDaysTextBox"
        Me.DateDaysTextBox.Size = New System.Drawing.Size(31, 20)
        Me.DateDaysTextBox.TabIndex = 2
        Me.DateDaysTextBox.Text = "0"
        '
        'DateMonthsTextBox
        '
        Me.DateMonthsTextBox.Location = New System.Drawing.Point(67, 74)
        Me.DateMonthsTextBox.Name = "DateMonthsTextBox"
        Me.DateMonthsTextBox.Size = New System.Drawing.Size(31, 20)
        Me.DateMonthsTextBox.TabIndex = 2
        Me.DateMonthsTextBox.Text = "0"
        '
        'DateYearsTextBox
        '
        Me.DateYearsTextBox.Location = New System.Drawing.Point(104, 74)
        Me.DateYearsTextBox.Name = "DateYearsTextBox"
        Me.DateYearsTextBox.Size = New System.Drawing.Size(31, 20)
        Me.DateYearsTextBox.TabIndex = 2
        Me.DateYearsTextBox.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Days"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Months"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(101, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Years"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Use the following tracks"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DateYearsTextBox)
        Me.GroupBox1.Controls.Add(Me.DateMonthsTextBox)
        Me.GroupBox1.Controls.Add(Me.DateDaysTextBox)
        Me.GroupBox1.Controls.Add(Me.RecDateCheckBox)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(159, 260)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DateVideoTrackRadioButton)
        Me.Panel1.Controls.Add(Me.DateAudioTrackRadioButton)
        Me.Panel1.Controls.Add(Me.DateBothTracksRadioButton)
        Me.Panel1.Location = New System.Drawing.Point(33, 147)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(117, 77)
        Me.Panel1.TabIndex = 6
        '
        'DateVideoTrackRadioButton
        '
        Me.DateVideoTrackRadioButton.AutoSize = True
        Me.DateVideoTrackRadioButton.Location = New System.Drawing.Point(7, 53)
        Me.DateVideoTrackRadioButton.Name = "DateVideoTrackRadioButton"
        Me.DateVideoTrackRadioButton.Size = New System.Drawing.Size(74, 17)
        Me.DateVideoTrackRadioButton.TabIndex = 9
        Me.DateVideoTrackRadioButton.TabStop = True
        Me.DateVideoTrackRadioButton.Text = "Video only"
        Me.DateVideoTrackRadioButton.UseVisualStyleBackColor = True
        '
        'DateAudioTrackRadioButton
        '
        Me.DateAudioTrackRadioButton.AutoSize = True
        Me.DateAudioTrackRadioButton.Location = New System.Drawing.Point(7, 30)
        Me.DateAudioTrackRadioButton.Name = "DateAudioTrackRadioButton"
        Me.DateAudioTrackRadioButton.Size = New System.Drawing.Size(74, 17)
        Me.DateAudioTrackRadioButton.TabIndex = 8
        Me.DateAudioTrackRadioButton.TabStop = True
        Me.DateAudioTrackRadioButton.Text = "Audio only"
        Me.DateAudioTrackRadioButton.UseVisualStyleBackColor = True
        '
        'DateBothTracksRadioButton
        '
        Me.DateBothTracksRadioButton.AutoSize = True
        Me.DateBothTracksRadioButton.Location = New System.Drawing.Point(7, 7)
        Me.DateBothTracksRadioButton.Name = "DateBothTracksRadioButton"
        Me.DateBothTracksRadioButton.Size = New System.Drawing.Size(102, 17)
        Me.DateBothTracksRadioButton.TabIndex = 7
        Me.DateBothTracksRadioButton.TabStop = True
        Me.DateBothTracksRadioButton.Text = "Audio and video"
        Me.DateBothTracksRadioButton.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SubDateRadioButton)
        Me.Panel2.Controls.Add(Me.AddDateRadioButton)
        Me.Panel2.Controls.Add(Me.UseCurrentDateRadio)
        Me.Panel2.Location = New System.Drawing.Point(21, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(122, 48)
        Me.Panel2.TabIndex = 7
        '
        'SubDateRadioButton
        '
        Me.SubDateRadioButton.AutoSize = True
        Me.SubDateRadioButton.Location = New System.Drawing.Point(54, 27)
        Me.SubDateRadioButton.Name = "SubDateRadioButton"
        Me.SubDateRadioButton.Size = New System.Drawing.Size(65, 17)
        Me.SubDateRadioButton.TabIndex = 4
        Me.SubDateRadioButton.TabStop = True
        Me.SubDateRadioButton.Text = "Subtract"
        Me.SubDateRadioButton.UseVisualStyleBackColor = True
        '
        'AddDateRadioButton
        '
        Me.AddDateRadioButton.AutoSize = True
        Me.AddDateRadioButton.Location = New System.Drawing.Point(4, 27)
        Me.AddDateRadioButton.Name = "AddDateRadioButton"
        Me.AddDateRadioButton.Size = New System.Drawing.Size(44, 17)
        Me.AddDateRadioButton.TabIndex = 3
        Me.AddDateRadioButton.TabStop = True
        Me.AddDateRadioButton.Text = "Add"
        Me.AddDateRadioButton.UseVisualStyleBackColor = True
        '
        'UseCurrentDateRadio
        '
        Me.UseCurrentDateRadio.AutoSize = True
        Me.UseCurrentDateRadio.Location = New System.Drawing.Point(4, 4)
        Me.UseCurrentDateRadio.Name = "UseCurrentDateRadio"
        Me.UseCurrentDateRadio.Size = New System.Drawing.Size(104, 17)
        Me.UseCurrentDateRadio.TabIndex = 2
        Me.UseCurrentDateRadio.TabStop = True
        Me.UseCurrentDateRadio.Text = "Use current date"
        Me.UseCurrentDateRadio.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TimeAdjustDateCheckBox)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TimeSecondsTextBox)
        Me.GroupBox2.Controls.Add(Me.TimeMinutesTextBox)
        Me.GroupBox2.Controls.Add(Me.TimeHoursTextBox)
        Me.GroupBox2.Controls.Add(Me.RecTimeCheckBox)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Location = New System.Drawing.Point(170, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(159, 258)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Use the following tracks"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(97, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Seconds"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(56, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Minutes"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Hours"
        '
        'TimeSecondsTextBox
        '
        Me.TimeSecondsTextBox.Location = New System.Drawing.Point(104, 74)
        Me.TimeSecondsTextBox.Name = "TimeSecondsTextBox"
        Me.TimeSecondsTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimeSecondsTextBox.TabIndex = 2
        Me.TimeSecondsTextBox.Text = "0"
        '
        'TimeMinutesTextBox
        '
        Me.TimeMinutesTextBox.Location = New System.Drawing.Point(67, 74)
        Me.TimeMinutesTextBox.Name = "TimeMinutesTextBox"
        Me.TimeMinutesTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimeMinutesTextBox.TabIndex = 2
        Me.TimeMinutesTextBox.Text = "0"
        '
        'TimeHoursTextBox
        '
        Me.TimeHoursTextBox.Location = New System.Drawing.Point(30, 74)
        Me.TimeHoursTextBox.Name = "TimeHoursTextBox"
        Me.TimeHoursTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimeHoursTextBox.TabIndex = 2
        Me.TimeHoursTextBox.Text = "0"
        '
        'RecTimeCheckBox
        '
        Me.RecTimeCheckBox.AutoSize = True
        Me.RecTimeCheckBox.Location = New System.Drawing.Point(11, 2)
        Me.RecTimeCheckBox.Name = "RecTimeCheckBox"
        Me.RecTimeCheckBox.Size = New System.Drawing.Size(101, 17)
        Me.RecTimeCheckBox.TabIndex = 0
        Me.RecTimeCheckBox.Text = "Recording Time"
        Me.RecTimeCheckBox.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TimeVideoTrackRadioButton)
        Me.Panel3.Controls.Add(Me.TimeAudioTrackRadioButton)
        Me.Panel3.Controls.Add(Me.TimeBothTracksRadioButton)
        Me.Panel3.Location = New System.Drawing.Point(33, 147)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(117, 77)
        Me.Panel3.TabIndex = 6
        '
        'TimeVideoTrackRadioButton
        '
        Me.TimeVideoTrackRadioButton.AutoSize = True
        Me.TimeVideoTrackRadioButton.Location = New System.Drawing.Point(7, 53)
        Me.TimeVideoTrackRadioButton.Name = "TimeVideoTrackRadioButton"
        Me.TimeVideoTrackRadioButton.Size = New System.Drawing.Size(74, 17)
        Me.TimeVideoTrackRadioButton.TabIndex = 9
        Me.TimeVideoTrackRadioButton.TabStop = True
        Me.TimeVideoTrackRadioButton.Text = "Video only"
        Me.TimeVideoTrackRadioButton.UseVisualStyleBackColor = True
        '
        'TimeAudioTrackRadioButton
        '
        Me.TimeAudioTrackRadioButton.AutoSize = True
        Me.TimeAudioTrackRadioButton.Location = New System.Drawing.Point(7, 30)
        Me.TimeAudioTrackRadioButton.Name = "TimeAudioTrackRadioButton"
        Me.TimeAudioTrackRadioButton.Size = New System.Drawing.Size(74, 17)
        Me.TimeAudioTrackRadioButton.TabIndex = 8
        Me.TimeAudioTrackRadioButton.TabStop = True
        Me.TimeAudioTrackRadioButton.Text = "Audio only"
        Me.TimeAudioTrackRadioButton.UseVisualStyleBackColor = True
        '
        'TimeBothTracksRadioButton
        '
        Me.TimeBothTracksRadioButton.AutoSize = True
        Me.TimeBothTracksRadioButton.Location = New System.Drawing.Point(7, 7)
        Me.TimeBothTracksRadioButton.Name = "TimeBothTracksRadioButton"
        Me.TimeBothTracksRadioButton.Size = New System.Drawing.Size(102, 17)
        Me.TimeBothTracksRadioButton.TabIndex = 7
        Me.TimeBothTracksRadioButton.TabStop = True
        Me.TimeBothTracksRadioButton.Text = "Audio and video"
        Me.TimeBothTracksRadioButton.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.SubTimeRadioButton)
        Me.Panel4.Controls.Add(Me.AddTimeRadioButton)
        Me.Panel4.Controls.Add(Me.UseCurrentTimeRadio)
        Me.Panel4.Location = New System.Drawing.Point(21, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(122, 48)
        Me.Panel4.TabIndex = 7
        '
        'SubTimeRadioButton
        '
        Me.SubTimeRadioButton.AutoSize = True
        Me.SubTimeRadioButton.Location = New System.Drawing.Point(54, 27)
        Me.SubTimeRadioButton.Name = "SubTimeRadioButton"
        Me.SubTimeRadioButton.Size = New System.Drawing.Size(65, 17)
        Me.SubTimeRadioButton.TabIndex = 4
        Me.SubTimeRadioButton.TabStop = True
        Me.SubTimeRadioButton.Text = "Subtract"
        Me.SubTimeRadioButton.UseVisualStyleBackColor = True
        '
        'AddTimeRadioButton
        '
        Me.AddTimeRadioButton.AutoSize = True
        Me.AddTimeRadioButton.Location = New System.Drawing.Point(4, 27)
        Me.AddTimeRadioButton.Name = "AddTimeRadioButton"
        Me.AddTimeRadioButton.Size = New System.Drawing.Size(44, 17)
        Me.AddTimeRadioButton.TabIndex = 3
        Me.AddTimeRadioButton.TabStop = True
        Me.AddTimeRadioButton.Text = "Add"
        Me.AddTimeRadioButton.UseVisualStyleBackColor = True
        '
        'UseCurrentTimeRadio
        '
        Me.UseCurrentTimeRadio.AutoSize = True
        Me.UseCurrentTimeRadio.Location = New System.Drawing.Point(4, 4)
        Me.UseCurrentTimeRadio.Name = "UseCurrentTimeRadio"
        Me.UseCurrentTimeRadio.Size = New System.Drawing.Size(102, 17)
        Me.UseCurrentTimeRadio.TabIndex = 2
        Me.UseCurrentTimeRadio.TabStop = True
        Me.UseCurrentTimeRadio.Text = "Use current time"
        Me.UseCurrentTimeRadio.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TimecodeFramesTextBox)
        Me.GroupBox3.Controls.Add(Me.TimecodeSecondsTextBox)
        Me.GroupBox3.Controls.Add(Me.TimecodeMinutesTextBox)
        Me.GroupBox3.Controls.Add(Me.TimecodeHoursTextBox)
        Me.GroupBox3.Controls.Add(Me.TimecodeCheckBox)
        Me.GroupBox3.Controls.Add(Me.Panel6)
        Me.GroupBox3.Location = New System.Drawing.Point(335, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 126)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(69, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Seconds"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Minutes"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Hours"
        '
        'TimecodeSecondsTextBox
        '
        Me.TimecodeSecondsTextBox.Location = New System.Drawing.Point(82, 74)
        Me.TimecodeSecondsTextBox.Name = "TimecodeSecondsTextBox"
        Me.TimecodeSecondsTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimecodeSecondsTextBox.TabIndex = 2
        Me.TimecodeSecondsTextBox.Text = "0"
        '
        'TimecodeMinutesTextBox
        '
        Me.TimecodeMinutesTextBox.Location = New System.Drawing.Point(45, 74)
        Me.TimecodeMinutesTextBox.Name = "TimecodeMinutesTextBox"
        Me.TimecodeMinutesTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimecodeMinutesTextBox.TabIndex = 2
        Me.TimecodeMinutesTextBox.Text = "0"
        '
        'TimecodeHoursTextBox
        '
        Me.TimecodeHoursTextBox.Location = New System.Drawing.Point(8, 74)
        Me.TimecodeHoursTextBox.Name = "TimecodeHoursTextBox"
        Me.TimecodeHoursTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimecodeHoursTextBox.TabIndex = 2
        Me.TimecodeHoursTextBox.Text = "0"
        '
        'TimecodeCheckBox
        '
        Me.TimecodeCheckBox.AutoSize = True
        Me.TimecodeCheckBox.Location = New System.Drawing.Point(11, 2)
        Me.TimecodeCheckBox.Name = "TimecodeCheckBox"
        Me.TimecodeCheckBox.Size = New System.Drawing.Size(77, 17)
        Me.TimecodeCheckBox.TabIndex = 0
        Me.TimecodeCheckBox.Text = "Time Code"
        Me.TimecodeCheckBox.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.SubTimecodeRadioButton)
        Me.Panel6.Controls.Add(Me.AddTimecodeRadioButton)
        Me.Panel6.Controls.Add(Me.TimecodeUseCurrentTimeRadio)
        Me.Panel6.Location = New System.Drawing.Point(21, 20)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(122, 48)
        Me.Panel6.TabIndex = 7
        '
        'SubTimecodeRadioButton
        '
        Me.SubTimecodeRadioButton.AutoSize = True
        Me.SubTimecodeRadioButton.Location = New System.Drawing.Point(54, 27)
        Me.SubTimecodeRadioButton.Name = "SubTimecodeRadioButton"
        Me.SubTimecodeRadioButton.Size = New System.Drawing.Size(65, 17)
        Me.SubTimecodeRadioButton.TabIndex = 4
        Me.SubTimecodeRadioButton.TabStop = True
        Me.SubTimecodeRadioButton.Text = "Subtract"
        Me.SubTimecodeRadioButton.UseVisualStyleBackColor = True
        '
        'AddTimecodeRadioButton
        '
        Me.AddTimecodeRadioButton.AutoSize = True
        Me.AddTimecodeRadioButton.Location = New System.Drawing.Point(4, 27)
        Me.AddTimecodeRadioButton.Name = "AddTimecodeRadioButton"
        Me.AddTimecodeRadioButton.Size = New System.Drawing.Size(44, 17)
        Me.AddTimecodeRadioButton.TabIndex = 3
        Me.AddTimecodeRadioButton.TabStop = True
        Me.AddTimecodeRadioButton.Text = "Add"
        Me.AddTimecodeRadioButton.UseVisualStyleBackColor = True
        '
        'TimecodeUseCurrentTimeRadio
        '
        Me.TimecodeUseCurrentTimeRadio.AutoSize = True
        Me.TimecodeUseCurrentTimeRadio.Location = New System.Drawing.Point(4, 4)
        Me.TimecodeUseCurrentTimeRadio.Name = "TimecodeUseCurrentTimeRadio"
        Me.TimecodeUseCurrentTimeRadio.Size = New System.Drawing.Size(102, 17)
        Me.TimecodeUseCurrentTimeRadio.TabIndex = 2
        Me.TimecodeUseCurrentTimeRadio.TabStop = True
        Me.TimecodeUseCurrentTimeRadio.Text = "Use current time"
        Me.TimecodeUseCurrentTimeRadio.UseVisualStyleBackColor = True
        '
        'TimecodeFramesTextBox
        '
        Me.TimecodeFramesTextBox.Location = New System.Drawing.Point(119, 74)
        Me.TimecodeFramesTextBox.Name = "TimecodeFramesTextBox"
        Me.TimecodeFramesTextBox.Size = New System.Drawing.Size(31, 20)
        Me.TimecodeFramesTextBox.TabIndex = 2
        Me.TimecodeFramesTextBox.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(114, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Frames"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.SceneSecondsTextBox)
        Me.GroupBox4.Controls.Add(Me.SceneMinutesTextBox)
        Me.GroupBox4.Controls.Add(Me.SceneHoursTextBox)
        Me.GroupBox4.Controls.Add(Me.SceneDetCheckBox)
        Me.GroupBox4.Controls.Add(Me.Panel7)
        Me.GroupBox4.Location = New System.Drawing.Point(335, 146)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(159, 124)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(98, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Seconds"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(57, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Minutes"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Hours"
        '
        'SceneSecondsTextBox
        '
        Me.SceneSecondsTextBox.AcceptsTab = True
        Me.SceneSecondsTextBox.Location = New System.Drawing.Point(104, 74)
        Me.SceneSecondsTextBox.Name = "SceneSecondsTextBox"
        Me.SceneSecondsTextBox.Size = New System.Drawing.Size(31, 20)
        Me.SceneSecondsTextBox.TabIndex = 2
        Me.SceneSecondsTextBox.Text = "0"
        '
        'SceneMinutesTextBox
        '
        Me.SceneMinutesTextBox.Location = New System.Drawing.Point(67, 74)
        Me.SceneMinutesTextBox.Name = "SceneMinutesTextBox"
        Me.SceneMinutesTextBox.Size = New System.Drawing.Size(31, 20)
        Me.SceneMinutesTextBox.TabIndex = 2
        Me.SceneMinutesTextBox.Text = "0"
        '
        'SceneHoursTextBox
        '
        Me.SceneHoursTextBox.Location = New System.Drawing.Point(30, 74)
        Me.SceneHoursTextBox.Name = "SceneHoursTextBox"
        Me.SceneHoursTextBox.Size = New System.Drawing.Size(31, 20)
        Me.SceneHoursTextBox.TabIndex = 2
        Me.SceneHoursTextBox.Text = "0"
        '
        'SceneDetCheckBox
        '
        Me.SceneDetCheckBox.AutoSize = True
        Me.SceneDetCheckBox.Location = New System.Drawing.Point(11, 2)
        Me.SceneDetCheckBox.Name = "SceneDetCheckBox"
        Me.SceneDetCheckBox.Size = New System.Drawing.Size(106, 17)
        Me.SceneDetCheckBox.TabIndex = 0
        Me.SceneDetCheckBox.Text = "Scene Detection"
        Me.SceneDetCheckBox.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.SceneUseCustomRadioButton)
        Me.Panel7.Controls.Add(Me.SceneUseDefaultRadioButton)
        Me.Panel7.Location = New System.Drawing.Point(21, 20)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(122, 48)
        Me.Panel7.TabIndex = 7
        '
        'SceneUseCustomRadioButton
        '
        Me.SceneUseCustomRadioButton.AutoSize = True
        Me.SceneUseCustomRadioButton.Location = New System.Drawing.Point(4, 27)
        Me.SceneUseCustomRadioButton.Name = "SceneUseCustomRadioButton"
        Me.SceneUseCustomRadioButton.Size = New System.Drawing.Size(109, 17)
        Me.SceneUseCustomRadioButton.TabIndex = 3
        Me.SceneUseCustomRadioButton.TabStop = True
        Me.SceneUseCustomRadioButton.Text = "Use this threshold"
        Me.SceneUseCustomRadioButton.UseVisualStyleBackColor = True
        '
        'SceneUseDefaultRadioButton
        '
        Me.SceneUseDefaultRadioButton.AutoSize = True
        Me.SceneUseDefaultRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.SceneUseDefaultRadioButton.Name = "SceneUseDefaultRadioButton"
        Me.SceneUseDefaultRadioButton.Size = New System.Drawing.Size(125, 17)
        Me.SceneUseDefaultRadioButton.TabIndex = 2
        Me.SceneUseDefaultRadioButton.TabStop = True
        Me.SceneUseDefaultRadioButton.Text = "Use default threshold"
        Me.SceneUseDefaultRadioButton.UseVisualStyleBackColor = True
        '
        'TimeAdjustDateCheckBox
        '
        Me.TimeAdjustDateCheckBox.AutoSize = True
        Me.TimeAdjustDateCheckBox.Location = New System.Drawing.Point(21, 230)
        Me.TimeAdjustDateCheckBox.Name = "TimeAdjustDateCheckBox"
        Me.TimeAdjustDateCheckBox.Size = New System.Drawing.Size(79, 17)
        Me.TimeAdjustDateCheckBox.TabIndex = 8
        Me.TimeAdjustDateCheckBox.Text = "Adjust date"
        Me.TimeAdjustDateCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CopyProtectionComboBox)
        Me.GroupBox5.Controls.Add(Me.CopyProtectionCheckBox)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 270)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(158, 76)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        '
        'CopyProtectionCheckBox
        '
        Me.CopyProtectionCheckBox.AutoSize = True
        Me.CopyProtectionCheckBox.Location = New System.Drawing.Point(8, 1)
        Me.CopyProtectionCheckBox.Name = "CopyProtectionCheckBox"
        Me.CopyProtectionCheckBox.Size = New System.Drawing.Size(101, 17)
        Me.CopyProtectionCheckBox.TabIndex = 0
        Me.CopyProtectionCheckBox.Text = "Copy Protection"
        Me.CopyProtectionCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.AspectRatioComboBox)
        Me.GroupBox6.Controls.Add(Me.AspectRatioCheckBox)
        Me.GroupBox6.Location = New System.Drawing.Point(170, 271)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(158, 76)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        '
        'AspectRatioCheckBox
        '
        Me.AspectRatioCheckBox.AutoSize = True
        Me.AspectRatioCheckBox.Location = New System.Drawing.Point(8, 1)
        Me.AspectRatioCheckBox.Name = "AspectRatioCheckBox"
        Me.AspectRatioCheckBox.Size = New System.Drawing.Size(87, 17)
        Me.AspectRatioCheckBox.TabIndex = 0
        Me.AspectRatioCheckBox.Text = "Aspect Ratio"
        Me.AspectRatioCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.BinaryGroupTextBox)
        Me.GroupBox7.Controls.Add(Me.BinaryGroupCheckBox)
        Me.GroupBox7.Location = New System.Drawing.Point(335, 272)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(158, 76)
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
        '
        'BinaryGroupCheckBox
        '
        Me.BinaryGroupCheckBox.AutoSize = True
        Me.BinaryGroupCheckBox.Location = New System.Drawing.Point(8, 1)
        Me.BinaryGroupCheckBox.Name = "BinaryGroupCheckBox"
        Me.BinaryGroupCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.BinaryGroupCheckBox.TabIndex = 0
        Me.BinaryGroupCheckBox.Text = "Binary Group/User Bits"
        Me.BinaryGroupCheckBox.UseVisualStyleBackColor = True
        '
        'AspectRatioComboBox
        '
        Me.AspectRatioComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AspectRatioComboBox.FormattingEnabled = True
        Me.AspectRatioComboBox.Items.AddRange(New Object() {"IEC4x3FullFormat", "IEC16x9LetterboxCenter", "IEC16x9FullFormat", "ETS4x3FullFormat", "ETS14x9LetterboxCenter", "ETS14x9LetterboxTop", "ETS16x9LetterboxCenter", "ETS16x9LetterboxTop", "ETSMoreThan16x9LetterboxCenter", "ETS14x9FullFormatCenter", "ETS16x9FullFormat"})
        Me.AspectRatioComboBox.Location = New System.Drawing.Point(6, 36)
        Me.AspectRatioComboBox.Name = "AspectRatioComboBox"
        Me.AspectRatioComboBox.Size = New System.Drawing.Size(146, 21)
        Me.AspectRatioComboBox.TabIndex = 1
        '
        'CopyProtectionComboBox
        '
        Me.CopyProtectionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CopyProtectionComboBox.FormattingEnabled = True
        Me.CopyProtectionComboBox.Items.AddRange(New Object() {"CGMSNoRestriction", "CGMSNotUsed", "CGMSOneGeneration", "CGMSNotPermitted"})
        Me.CopyProtectionComboBox.Location = New System.Drawing.Point(6, 37)
        Me.CopyProtectionComboBox.Name = "CopyProtectionComboBox"
        Me.CopyProtectionComboBox.Size = New System.Drawing.Size(146, 21)
        Me.CopyProtectionComboBox.TabIndex = 1
        '
        'BinaryGroupTextBox
        '
        Me.BinaryGroupTextBox.Location = New System.Drawing.Point(11, 35)
        Me.BinaryGroupTextBox.Name = "BinaryGroupTextBox"
        Me.BinaryGroupTextBox.Size = New System.Drawing.Size(141, 20)
        Me.BinaryGroupTextBox.TabIndex = 1
        '
        'SendToAppButton
        '
        Me.SendToAppButton.Location = New System.Drawing.Point(149, 353)
        Me.SendToAppButton.Name = "SendToAppButton"
        Me.SendToAppButton.Size = New System.Drawing.Size(101, 23)
        Me.SendToAppButton.TabIndex = 14
        Me.SendToAppButton.Text = "Send to app"
        Me.SendToAppButton.UseVisualStyleBackColor = True
        '
        'ReadFromAppButton
        '
        Me.ReadFromAppButton.Location = New System.Drawing.Point(253, 353)
        Me.ReadFromAppButton.Name = "ReadFromAppButton"
        Me.ReadFromAppButton.Size = New System.Drawing.Size(101, 23)
        Me.ReadFromAppButton.TabIndex = 14
        Me.ReadFromAppButton.Text = "Read from app"
        Me.ReadFromAppButton.UseVisualStyleBackColor = True
        '
        'EmbeddedForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 381)
        Me.Controls.Add(Me.ReadFromAppButton)
        Me.Controls.Add(Me.SendToAppButton)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "EmbeddedForm"
        Me.Text = "Embedded Data Processing"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RecDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DateDaysTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateMonthsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateYearsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DateVideoTrackRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DateAudioTrackRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DateBothTracksRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SubDateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AddDateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents UseCurrentDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TimeSecondsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TimeMinutesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TimeHoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RecTimeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TimeVideoTrackRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TimeAudioTrackRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TimeBothTracksRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents SubTimeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AddTimeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents UseCurrentTimeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TimecodeSecondsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TimecodeMinutesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TimecodeHoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TimecodeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents SubTimecodeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AddTimecodeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TimecodeUseCurrentTimeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TimecodeFramesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents SceneSecondsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SceneMinutesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SceneHoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SceneDetCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents SceneUseCustomRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SceneUseDefaultRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TimeAdjustDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CopyProtectionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents AspectRatioCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents BinaryGroupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CopyProtectionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AspectRatioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BinaryGroupTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SendToAppButton As System.Windows.Forms.Button
    Friend WithEvents ReadFromAppButton As System.Windows.Forms.Button

End Class
