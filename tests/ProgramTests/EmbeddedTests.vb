Imports PridaTra
Imports Xunit
Imports _EmbeddedTest

Public Class EmbeddedTests

    ''' <summary>
    ''' Trimming each box's text keeps any padding the form adds when it writes numbers back from
    ''' failing the comparisons.
    ''' </summary>
    Private Shared Function Texts(ByVal ParamArray boxes() As Windows.Forms.TextBox) As String()
        Return boxes.Select(Function(Box) Box.Text.Trim()).ToArray()
    End Function

    ''' <summary>
    ''' This is a round trip. Every group is set to a non-default choice and Send pushes it all to
    ''' the processor. The form is then reset to different values, so Read has to restore each
    ''' setting from the processor alone.
    ''' </summary>
    <Fact>
    Sub ReadBringsBackEverySettingThatSendSent()
        Dim Form As New EmbeddedForm
        Form.Show()
        Try
            Form.RecDateCheckBox.Checked = True
            Form.AddDateRadioButton.Checked = True
            Form.DateAudioTrackRadioButton.Checked = True
            Form.DateDaysTextBox.Text = "5" : Form.DateMonthsTextBox.Text = "6" : Form.DateYearsTextBox.Text = "7"
            Form.RecTimeCheckBox.Checked = True
            Form.SubTimeRadioButton.Checked = True
            Form.TimeVideoTrackRadioButton.Checked = True
            Form.TimeAdjustDateCheckBox.Checked = True
            Form.TimeHoursTextBox.Text = "1" : Form.TimeMinutesTextBox.Text = "2" : Form.TimeSecondsTextBox.Text = "3"
            Form.TimecodeCheckBox.Checked = True
            Form.AddTimecodeRadioButton.Checked = True
            Form.TimecodeHoursTextBox.Text = "10" : Form.TimecodeMinutesTextBox.Text = "20"
            Form.TimecodeSecondsTextBox.Text = "30" : Form.TimecodeFramesTextBox.Text = "12"
            Form.SceneDetCheckBox.Checked = True
            Form.SceneUseCustomRadioButton.Checked = True
            Form.SceneHoursTextBox.Text = "4" : Form.SceneMinutesTextBox.Text = "8" : Form.SceneSecondsTextBox.Text = "9"
            Form.CopyProtectionCheckBox.Checked = True
            Form.CopyProtectionComboBox.SelectedIndex = 2
            Form.AspectRatioCheckBox.Checked = True
            Form.AspectRatioComboBox.SelectedIndex = 1
            Form.BinaryGroupCheckBox.Checked = True
            Form.BinaryGroupTextBox.Text = "12345"
            Form.SendToAppButton.PerformClick()

            ' The reset turns every checkbox off, selects the other radio button of each pair and
            ' writes 0 into every text box. Any value that Read fails to bring back then differs
            ' from its expected one.
            For Each Box In {Form.RecDateCheckBox, Form.RecTimeCheckBox, Form.TimecodeCheckBox, Form.SceneDetCheckBox,
                             Form.CopyProtectionCheckBox, Form.AspectRatioCheckBox, Form.BinaryGroupCheckBox, Form.TimeAdjustDateCheckBox}
                Box.Checked = False
            Next
            For Each Radio In {Form.UseCurrentDateRadio, Form.DateBothTracksRadioButton, Form.UseCurrentTimeRadio,
                               Form.TimeBothTracksRadioButton, Form.TimecodeUseCurrentTimeRadio, Form.SceneUseDefaultRadioButton}
                Radio.Checked = True
            Next
            For Each Box In {Form.DateDaysTextBox, Form.DateMonthsTextBox, Form.DateYearsTextBox, Form.TimeHoursTextBox,
                             Form.TimeMinutesTextBox, Form.TimeSecondsTextBox, Form.TimecodeHoursTextBox, Form.TimecodeMinutesTextBox,
                             Form.TimecodeSecondsTextBox, Form.TimecodeFramesTextBox, Form.SceneHoursTextBox, Form.SceneMinutesTextBox,
                             Form.SceneSecondsTextBox, Form.BinaryGroupTextBox}
                Box.Text = "0"
            Next
            ' Index 0 differs from the 2 and 1 that were sent, so the later index checks show that
            ' Read restored them.
            Form.CopyProtectionComboBox.SelectedIndex = 0
            Form.AspectRatioComboBox.SelectedIndex = 0
            Form.ReadFromAppButton.PerformClick()

            Assert.True(Form.RecDateCheckBox.Checked AndAlso Form.AddDateRadioButton.Checked AndAlso Form.DateAudioTrackRadioButton.Checked)
            Assert.Equal({"5", "6", "7"}, Texts(Form.DateDaysTextBox, Form.DateMonthsTextBox, Form.DateYearsTextBox))
            Assert.True(Form.RecTimeCheckBox.Checked AndAlso Form.SubTimeRadioButton.Checked AndAlso Form.TimeVideoTrackRadioButton.Checked)
            Assert.True(Form.TimeAdjustDateCheckBox.Checked)
            Assert.Equal({"1", "2", "3"}, Texts(Form.TimeHoursTextBox, Form.TimeMinutesTextBox, Form.TimeSecondsTextBox))
            Assert.True(Form.TimecodeCheckBox.Checked AndAlso Form.AddTimecodeRadioButton.Checked)
            ' The reset checked this partner of AddTimecodeRadioButton, so it has to be off again
            ' once Read selects the add choice.
            Assert.False(Form.TimecodeUseCurrentTimeRadio.Checked)
            Assert.Equal({"10", "20", "30", "12"}, Texts(Form.TimecodeHoursTextBox, Form.TimecodeMinutesTextBox, Form.TimecodeSecondsTextBox, Form.TimecodeFramesTextBox))
            Assert.True(Form.SceneDetCheckBox.Checked AndAlso Form.SceneUseCustomRadioButton.Checked)
            Assert.Equal({"4", "8", "9"}, Texts(Form.SceneHoursTextBox, Form.SceneMinutesTextBox, Form.SceneSecondsTextBox))
            Assert.True(Form.CopyProtectionCheckBox.Checked)
            Assert.Equal(2, Form.CopyProtectionComboBox.SelectedIndex)
            Assert.True(Form.AspectRatioCheckBox.Checked)
            Assert.Equal(1, Form.AspectRatioComboBox.SelectedIndex)
            Assert.True(Form.BinaryGroupCheckBox.Checked)
            Assert.Equal("12345", Form.BinaryGroupTextBox.Text.Trim())
        Finally
            Form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Trace captures console output only while Close runs. Closing must produce exactly one line,
    ''' Quit(), and no other processor call.
    ''' </summary>
    <Fact>
    Sub ClosingQuitsTheProcessor()
        Dim Form As New EmbeddedForm
        Form.Show()
        Assert.Equal({"Quit()"}, Trace(AddressOf Form.Close))
    End Sub

    ''' <summary>
    ''' 4294967295 is UInteger.MaxValue, with all 32 bits set. Sent as a signed Integer, the same
    ''' bits read -1, which is what the processor holds. Read turns -1 back into the unsigned text
    ''' 4294967295, not "-1".
    ''' </summary>
    <Fact>
    Sub BinaryGroupIsSentSignedAndShownUnsigned()
        Dim Form As New EmbeddedForm
        Form.Show()
        Try
            Dim Proc As ZenderixDV2DVApplication = Member(Of ZenderixDV2DVApplication)(Form, "proc")
            Form.BinaryGroupTextBox.Text = "4294967295"
            Form.SendToAppButton.PerformClick()
            Assert.Equal(-1, Proc.EmbeddedBinaryGroupConfig)

            ' Setting the box to 0 first means the text left after Read can only come from the
            ' processor.
            Form.BinaryGroupTextBox.Text = "0"
            Form.ReadFromAppButton.PerformClick()
            Assert.Equal("4294967295", Form.BinaryGroupTextBox.Text.Trim())
        Finally
            Form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' List index 4 does not go out as the number 4. The processor receives Direction True and the
    ''' type ETS14x9LetterboxCenter, and Read must map that pair back to index 4.
    ''' </summary>
    <Fact>
    Sub AnEtsAspectRatioGoesOutAsDirectionTrueWithoutTheOffset()
        Dim Form As New EmbeddedForm
        Form.Show()
        Try
            Dim Proc As ZenderixDV2DVApplication = Member(Of ZenderixDV2DVApplication)(Form, "proc")
            Form.AspectRatioComboBox.SelectedIndex = 4
            Form.SendToAppButton.PerformClick()
            Dim Direction As Boolean
            Dim Type As Short
            Proc.GetEmbeddedAspectRatioConfig(Direction, Type)
            Assert.True(Direction)
            Assert.Equal(CShort(ENODV2DVAPPLICATION_ETSDISP.ETS14x9LetterboxCenter), Type)

            ' Selecting index 0 before Read means index 4 afterwards can only come from the
            ' processor's stored pair.
            Form.AspectRatioComboBox.SelectedIndex = 0
            Form.ReadFromAppButton.PerformClick()
            Assert.Equal(4, Form.AspectRatioComboBox.SelectedIndex)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
