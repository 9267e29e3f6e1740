Imports PridaTra
Imports Xunit
Imports _AudioOptionsTest

''' <summary>
''' Each test points the processor at the sample devices file before it builds the form. The tests
''' expect both lists to be filled once Show returns. Form.Close sits in Finally so the form is
''' released even when an assertion fails.
''' </summary>
Public Class AudioOptionsTests

    <Fact>
    Sub ListsHoldTheAudioDevicesAndAChoiceSetsTheProcessorsDevice()
        UseSampleDevices()
        Dim Form As New AudioOptionsForm
        Form.Show()
        Try
            Dim Proc As ZenderixDV2DVApplication = Member(Of ZenderixDV2DVApplication)(Form, "proc")
            Assert.Equal({"Line In", "Speakers"}, Form.InputComboBox.Items.Cast(Of String)())
            Assert.Equal({"Line In", "Speakers"}, Form.OutputComboBox.Items.Cast(Of String)())
            ' Filling the lists does not pick a device, so the processor's input device is still
            ' Nothing before any choice.
            Assert.Null(Proc.AudioRendererInputDevice)

            ' Choosing an entry should reach the processor at once, with no apply step: input
            ' index 1 gives "Speakers" and output index 0 gives "Line In".
            Form.InputComboBox.SelectedIndex = 1
            Form.OutputComboBox.SelectedIndex = 0
            Assert.Equal("Speakers", Proc.AudioRendererInputDevice)
            Assert.Equal("Line In", Proc.AudioRendererOutputDevice)
        Finally
            Form.Close()
        End Try
    End Sub

    <Fact>
    Sub RefreshShowsTheProcessorsCurrentDevices()
        UseSampleDevices()
        Dim Form As New AudioOptionsForm
        Form.Show()
        Try
            Dim Proc As ZenderixDV2DVApplication = Member(Of ZenderixDV2DVApplication)(Form, "proc")
            Proc.AudioRendererInputDevice = "Speakers"
            Proc.AudioRendererOutputDevice = "Line In"
            ' This is the opposite direction: devices set directly on the processor appear as the
            ' lists' selections only after Refresh is clicked.
            Form.RefreshButton.PerformClick()
            Assert.Equal("Speakers", Form.InputComboBox.SelectedItem)
            Assert.Equal("Line In", Form.OutputComboBox.SelectedItem)
        Finally
            Form.Close()
        End Try
    End Sub
End Class
