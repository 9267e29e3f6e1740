Imports PridaTra
Imports Xunit
Imports _VideoProcAmp

''' <summary>
''' Shows the proc-amp form, checks that its enable box reaches the object held in its proc member,
''' then moves each bar and checks the scaled value that lands there.
''' </summary>
Public Class VideoProcAmpTests

    <Fact>
    Sub EnablingTheProcAmpAndMovingEachBarSendsItsScaledValue()
        Dim Form As New VideoProcAmpForm
        Form.Show()
        Try
            Dim Proc As ZenderixDV2DVApplication = Member(Of ZenderixDV2DVApplication)(Form, "proc")
            Assert.False(Proc.VideoProcAmpEnable)
            Form.EnableProcAmp.Checked = True
            Assert.True(Proc.VideoProcAmpEnable)

            ' Gains expect the bar value times -0.1, so -200 gives 20.
            Scroll(Form.LumaGain, -200)
            Assert.Equal(20.0, Proc.VideoProcAmpLumaGain)
            Scroll(Form.CrGain, 400)
            Assert.Equal(-40.0, Proc.VideoProcAmpCrGain)
            Scroll(Form.CbGain, 15)
            Assert.Equal(-1.5, Proc.VideoProcAmpCbGain)
            ' Offsets expect the bar value divided by -8.8, so 88 gives -10; the later offset
            ' checks compare to nine decimal places.
            Scroll(Form.LumaOffset, -512)
            Assert.Equal(512 / 8.8, Proc.VideoProcAmpLumaOffset)
            Scroll(Form.CrOffset, 88)
            Assert.Equal(-10.0, Proc.VideoProcAmpCrOffset, 9)
            Scroll(Form.CbOffset, 44)
            Assert.Equal(-5.0, Proc.VideoProcAmpCbOffset, 9)
            ' Phase is only negated, while the split-screen position passes through unchanged.
            Scroll(Form.Phase, -180)
            Assert.Equal(180, Proc.VideoProcAmpPhaseShift)
            Scroll(Form.SplitScreen, 60)
            Assert.Equal(60, Proc.VideoProcAmpSplitScreenPosition)
        Finally
            ' Closing in Finally shuts the shown form even when an assertion fails.
            Form.Close()
        End Try
    End Sub
End Class
