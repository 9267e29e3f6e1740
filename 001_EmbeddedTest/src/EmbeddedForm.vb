''' <summary>
''' Copies the capture application's embedded-data settings into form controls and writes edited
''' values back. Load creates the automation object and immediately reads every setting group, the
''' two buttons re-read or send all groups, and closing the form quits the app. Each group has a
''' Read routine and a Send routine sharing the proc field. Read converts the app's numeric codes
''' into radio, check box, combo and text states, and Send rebuilds those codes from the controls.
''' Every routine returns without effect while proc is Nothing.
''' </summary>
Public Class EmbeddedForm

    ''' <summary>
    ''' This is the capture application's automation object. It is Nothing until Load runs, which is
    ''' why every Read and Send routine checks it first.
    ''' </summary>
    Dim proc As PridaTra.ZenderixDV2DVApplication

    Private Sub EmbeddedForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This ends the capture application started in Load.
        proc.Quit()
    End Sub

    Private Sub EmbeddedForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        proc = New PridaTra.ZenderixDV2DVApplication
        proc.Visible = True
        ' This fills the controls from the app's current settings, so a first Send does not
        ' overwrite them with the designer defaults.
        ReadAllSettings()

    End Sub

    ''' <summary>
    ''' The button runs SendAllSettings, which pushes every group at once, so sections the user left
    ''' alone are rewritten from the form as well.
    ''' </summary>
    Private Sub SendToAppButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendToAppButton.Click
        SendAllSettings()
    End Sub

    ''' <summary>
    ''' This discards unsent edits in every section, because each Read overwrites all of its own
    ''' controls.
    ''' </summary>
    Private Sub ReadFromAppButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadFromAppButton.Click
        ReadAllSettings()
    End Sub

    ''' <summary>
    ''' Each reader queries only its own group of app properties and writes only its own controls,
    ''' so the groups do not depend on one another's results.
    ''' </summary>
    Private Sub ReadAllSettings()
        Call ReadRecordingDateSettings()
        Call ReadRecordingTimeSettings()
        Call ReadRecordingTimecodeSettings()
        Call ReadSceneDetectionSettings()
        Call ReadCopyProtectionSettings()
        Call ReadAspectRatioSettings()
        Call ReadBinaryGroupSettings()
    End Sub

    ''' <summary>
    ''' Groups go out one after another and nothing here catches exceptions, so if one Send throws,
    ''' the groups already sent keep their new values in the app and the rest are not sent.
    ''' </summary>
    Private Sub SendAllSettings()
        Call SendRecordingDateSettings()
        Call SendRecordingTimeSettings()
        Call SendRecordingTimecodeSettings()
        Call SendSceneDetectionSettings()
        Call SendCopyProtectionSettings()
        Call SendAspectRatioSettings()
        Call SendBinaryGroupSettings()
    End Sub

    ''' <summary>
    ''' The two radio panels are turned into a source code and a track code and passed with the
    ''' three numeric fields in one config call. The enable flag is then set as a separate property.
    ''' </summary>
    Private Sub SendRecordingDateSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim DateSrc As Short
        Dim DateDestTrack As Short
        ' Radios in one panel are exclusive, so at most one branch applies. If none is checked,
        ' the Short stays 0. EmUseSpecific is never sent from here.
        If UseCurrentDateRadio.Checked Then
            DateSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseCurrent
        End If
        If AddDateRadioButton.Checked Then
            DateSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseAdd
        End If
        If SubDateRadioButton.Checked Then
            DateSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseSubtract
        End If

        If DateBothTracksRadioButton.Checked Then
            DateDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseBoth
        End If
        If DateAudioTrackRadioButton.Checked Then
            DateDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseAudio
        End If
        If DateVideoTrackRadioButton.Checked Then
            DateDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseVideo
        End If
        ' Val reads the leading number of each box, so " 5" gives 5 and "12abc" gives 12.
        proc.SetEmbeddedDateConfig(DateSrc, DateDestTrack, Val(DateDaysTextBox.Text), Val(DateMonthsTextBox.Text), Val(DateYearsTextBox.Text))
        proc.EmbeddedDateEnable = RecDateCheckBox.Checked
    End Sub

    ''' <summary>
    ''' This follows the same pattern as the date group, with the adjust-date check box passed as a
    ''' sixth argument to the config call.
    ''' </summary>
    Private Sub SendRecordingTimeSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim TimeSrc As Short
        Dim TimeDestTrack As Short
        ' These use the same source codes as the date.
        If UseCurrentTimeRadio.Checked Then
            TimeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseCurrent
        End If
        If AddTimeRadioButton.Checked Then
            TimeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseAdd
        End If
        If SubTimeRadioButton.Checked Then
            TimeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseSubtract
        End If

        If TimeBothTracksRadioButton.Checked Then
            TimeDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseBoth
        End If
        If TimeAudioTrackRadioButton.Checked Then
            TimeDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseAudio
        End If
        If TimeVideoTrackRadioButton.Checked Then
            TimeDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseVideo
        End If
        proc.SetEmbeddedTimeConfig(TimeSrc, TimeDestTrack, Val(TimeHoursTextBox.Text), Val(TimeMinutesTextBox.Text), Val(TimeSecondsTextBox.Text), TimeAdjustDateCheckBox.Checked)
        proc.EmbeddedTimeEnable = RecTimeCheckBox.Checked
    End Sub

    ''' <summary>
    ''' The timecode group has a source choice but no track choice, and it sends four numeric
    ''' fields, ending with frames.
    ''' </summary>
    Private Sub SendRecordingTimecodeSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim TimecodeSrc As Short
        If TimecodeUseCurrentTimeRadio.Checked Then
            TimecodeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseCurrent
        End If
        If AddTimecodeRadioButton.Checked Then
            TimecodeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseAdd
        End If
        If SubTimecodeRadioButton.Checked Then
            TimecodeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseSubtract
        End If
        proc.SetEmbeddedTimecodeConfig(TimecodeSrc, Val(TimecodeHoursTextBox.Text), Val(TimecodeMinutesTextBox.Text), Val(TimecodeSecondsTextBox.Text), Val(TimecodeFramesTextBox.Text))
        proc.EmbeddedTimecodeEnable = TimecodeCheckBox.Checked
    End Sub

    ''' <summary>
    ''' The Get call fills the five locals through its arguments. Each radio is then set to whether
    ''' its code matches, so a source or track value matching none of the three codes leaves that
    ''' whole panel unchecked, and a later Send would then send 0 for it.
    ''' </summary>
    Private Sub ReadRecordingDateSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim DateSrc As Short
        Dim DateDestTrack As Short
        Dim Days As Short
        Dim Months As Short
        Dim Years As Short
        proc.GetEmbeddedDateConfig(DateSrc, DateDestTrack, Days, Months, Years)
        Dim Enable = proc.EmbeddedDateEnable
        RecDateCheckBox.Checked = Enable
        UseCurrentDateRadio.Checked = (DateSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseCurrent)
        AddDateRadioButton.Checked = (DateSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseAdd)
        SubDateRadioButton.Checked = (DateSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseSubtract)
        DateBothTracksRadioButton.Checked = (DateDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseBoth)
        DateAudioTrackRadioButton.Checked = (DateDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseAudio)
        DateVideoTrackRadioButton.Checked = (DateDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseVideo)
        ' Str keeps the sign, so a stored -3 shows as "-3" while 3 shows as " 3".
        DateDaysTextBox.Text = Str(Days)
        DateMonthsTextBox.Text = Str(Months)
        DateYearsTextBox.Text = Str(Years)
    End Sub

    ''' <summary>
    ''' This mirrors ReadRecordingDateSettings and also restores the adjust-date check box from the
    ''' sixth value returned.
    ''' </summary>
    Private Sub ReadRecordingTimeSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim TimeSrc As Short
        Dim TimeDestTrack As Short
        Dim Hours As Short
        Dim Min As Short
        Dim Sec As Short
        Dim AdjustDate As Boolean
        proc.GetEmbeddedTimeConfig(TimeSrc, TimeDestTrack, Hours, Min, Sec, AdjustDate)
        Dim Enable = proc.EmbeddedTimeEnable
        RecTimeCheckBox.Checked = Enable
        UseCurrentTimeRadio.Checked = (TimeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseCurrent)
        AddTimeRadioButton.Checked = (TimeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseAdd)
        SubTimeRadioButton.Checked = (TimeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseSubtract)
        TimeBothTracksRadioButton.Checked = (TimeDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseBoth)
        TimeAudioTrackRadioButton.Checked = (TimeDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseAudio)
        TimeVideoTrackRadioButton.Checked = (TimeDestTrack = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE.EmTrackUseVideo)
        TimeAdjustDateCheckBox.Checked = AdjustDate
        TimeHoursTextBox.Text = Str(Hours)
        TimeMinutesTextBox.Text = Str(Min)
        TimeSecondsTextBox.Text = Str(Sec)
    End Sub

    ''' <summary>
    ''' The timecode reader has no track panel to restore, only the source radios and the four
    ''' numeric boxes.
    ''' </summary>
    Private Sub ReadRecordingTimecodeSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim TimecodeSrc As Short
        Dim Hours As Short
        Dim Min As Short
        Dim Sec As Short
        Dim Frames As Short
        proc.GetEmbeddedTimecodeConfig(TimecodeSrc, Hours, Min, Sec, Frames)
        Dim Enable = proc.EmbeddedTimecodeEnable
        TimecodeCheckBox.Checked = Enable
        TimecodeUseCurrentTimeRadio.Checked = (TimecodeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseCurrent)
        AddTimecodeRadioButton.Checked = (TimecodeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseAdd)
        SubTimecodeRadioButton.Checked = (TimecodeSrc = PridaTra.ENODV2DVAPPLICATION_EMBEDDEDUSE.EmUseSubtract)
        TimecodeHoursTextBox.Text = Str(Hours)
        TimecodeMinutesTextBox.Text = Str(Min)
        TimecodeSecondsTextBox.Text = Str(Sec)
        TimecodeFramesTextBox.Text = Str(Frames)
    End Sub

    ''' <summary>
    ''' The single Boolean drives both radios, and exactly one of them is set True, so this panel
    ''' always ends with one choice checked.
    ''' </summary>
    Private Sub ReadSceneDetectionSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim UseDefThresh As Boolean
        Dim Hours As Short
        Dim Min As Short
        Dim Sec As Short
        proc.GetEmbeddedSceneDetectionConfig(UseDefThresh, Hours, Min, Sec)
        Dim Enable = proc.EmbeddedSceneDetectionEnable
        SceneDetCheckBox.Checked = Enable
        SceneUseDefaultRadioButton.Checked = UseDefThresh
        SceneUseCustomRadioButton.Checked = Not UseDefThresh
        ' Str puts a leading space before non-negative numbers. Val ignores it when the value is
        ' sent back.
        SceneHoursTextBox.Text = Str(Hours)
        SceneMinutesTextBox.Text = Str(Min)
        SceneSecondsTextBox.Text = Str(Sec)
    End Sub

    Private Sub SendSceneDetectionSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        ' Only the default radio is read. Any state where it is unchecked, including neither radio
        ' checked, is sent as a custom threshold with the three time boxes.
        proc.SetEmbeddedSceneDetectionConfig(SceneUseDefaultRadioButton.Checked, Val(SceneHoursTextBox.Text), Val(SceneMinutesTextBox.Text), Val(SceneSecondsTextBox.Text))
        proc.EmbeddedSceneDetectionEnable = SceneDetCheckBox.Checked
    End Sub

    ''' <summary>
    ''' The copy-protection group has no separate Get method. Its config and enable flag are two
    ''' plain properties.
    ''' </summary>
    Private Sub ReadCopyProtectionSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        Dim Config As Short
        ' The Short must lie between -1 and the last combo index, because the SelectedIndex setter
        ' throws ArgumentOutOfRangeException for any value outside that range.
        Config = proc.EmbeddedCopyProtectionConfig
        Dim Enable As Boolean
        Enable = proc.EmbeddedCopyProtectionEnable
        CopyProtectionCheckBox.Checked = Enable
        ' This relies on the combo list order matching the numbers the app returns for this
        ' setting.
        CopyProtectionComboBox.SelectedIndex = Config
    End Sub

    Private Sub SendCopyProtectionSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        ' Unlike the other groups, enable is written before the config here.
        proc.EmbeddedCopyProtectionEnable = CopyProtectionCheckBox.Checked
        ' With no item selected, SelectedIndex is -1, and that value is sent as is.
        proc.EmbeddedCopyProtectionConfig = CopyProtectionComboBox.SelectedIndex
    End Sub

    Private Sub ReadAspectRatioSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        ' The combo list holds the three IEC entries first, then the ETS entries. When Direction
        ' is True, Type indexes the ETS part, so Type 1 selects index 4, ETS14x9LetterboxCenter.
        Dim Direction As Boolean
        Dim Type As Short
        proc.GetEmbeddedAspectRatioConfig(Direction, Type)
        ' With Direction False, Type is used unchanged, so Type 2 selects index 2. The combined
        ' value must fall inside the combo list or the SelectedIndex assignment throws.
        If Direction = True Then
            Type = Type + 3
        End If
        Dim Enable As Boolean
        Enable = proc.EmbeddedAspectRatioEnable
        AspectRatioCheckBox.Checked = Enable
        AspectRatioComboBox.SelectedIndex = Type
    End Sub

    Private Sub SendAspectRatioSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        ' Indexes 3 and above go out as Direction True with the offset of 3 removed, matching the
        ' read mapping.
        If AspectRatioComboBox.SelectedIndex >= 3 Then
            proc.SetEmbeddedAspectRatioConfig(True, AspectRatioComboBox.SelectedIndex - 3)
        Else
            proc.SetEmbeddedAspectRatioConfig(False, AspectRatioComboBox.SelectedIndex)
        End If
        proc.EmbeddedAspectRatioEnable = AspectRatioCheckBox.Checked
    End Sub

    Private Sub ReadBinaryGroupSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        ' The app holds the user bits as a signed 32-bit value. Negative values are shown in their
        ' unsigned form, so -1 appears as 4294967295.
        Dim Config As Integer
        Config = proc.EmbeddedBinaryGroupConfig
        Dim Value As Double
        Dim Enable As Boolean
        Enable = proc.EmbeddedBinaryGroupEnable
        BinaryGroupCheckBox.Checked = Enable
        ' Adding 2^32 to a negative Integer gives its unsigned reading, so -2147483648 becomes
        ' 2147483648. Double holds every such value exactly.
        If Config >= 0 Then
            Value = Config
        Else
            Value = 4294967296 + Config
        End If
        BinaryGroupTextBox.Text = Str(Value)
    End Sub

    Private Sub SendBinaryGroupSettings()
        If proc Is Nothing Then
            Exit Sub
        End If
        ' This reverses the read mapping. Text from 2147483648 up is wrapped to a negative
        ' Integer, so 4294967295 is sent as -1. Val gives 0 for text that does not start with a
        ' number. Values above 4294967295 or below -2147483648 do not fit, and the conversion to
        ' Integer raises an OverflowException.
        Dim Config As Integer
        Dim Value As Double
        Value = Val(BinaryGroupTextBox.Text)
        ' 2147483648 is the first value that does not fit a signed Integer. For example,
        ' "3000000000" becomes 3000000000 - 4294967296 = -1294967296, which the read mapping turns
        ' back into 3000000000.
        If Value < 2147483648 Then
            ' The implicit Double-to-Integer conversion rounds to the nearest whole number, and
            ' halves go to the even neighbour, so "7.5" is sent as 8 and "6.5" as 6.
            Config = Value
        Else
            Config = Value - 4294967296
        End If
        proc.EmbeddedBinaryGroupConfig = Config
        proc.EmbeddedBinaryGroupEnable = BinaryGroupCheckBox.Checked
    End Sub

End Class
