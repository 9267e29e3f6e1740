Imports Xunit
Imports _TwinCam

Public Class TwinCamTests

    Private Shared Function Panes(ByVal Form As MainForm) As CamForm()
        ' Sorting by Left puts camera 0's pane, at x 0, first and camera 1's pane, one width to
        ' the right, second.
        Return Form.Controls.OfType(Of CamForm)().OrderBy(Function(Pane) Pane.Left).ToArray()
    End Function

    <Fact>
    Sub EachPaneFindsItsCameraAndPreviewsItFromTheVirtualSource()
        UseSampleDevices()
        Dim Form As New MainForm
        ' Show is traced because MainForm's Load is where each pane looks for camera 0 or 1. Each
        ' monitor should take the virtual source, each recorder should run device-to-device, and
        ' each overlay text should be "Demo - " followed by the camera's name.
        Dim Lines As String() = Trace(AddressOf Form.Show)
        Try
            Dim Cams As CamForm() = Panes(Form)
            Assert.Equal({"DV Camera 1", "DV Camera 2"}, Cams.Select(Function(Cam) Cam.SourceText.Text))
            For Each Cam In Cams
                Assert.Equal("Enosoft Virtual DV Source", Cam.MonitorProc.CurrentInputDevice)
                Assert.Equal(PridaTra.ENODV2DVAPPLICATION_GRAPH_MODE.DEVICE_TO_DEVICE, Cam.RecorderProc.ProcessorGraphMode)
            Next
            Assert.Contains("SetTextOverlayCustomText(Custom0, Demo - DV Camera 1)", Lines)
            Assert.Contains("SetTextOverlayCustomText(Custom0, Demo - DV Camera 2)", Lines)
        Finally
            Form.Close()
        End Try
    End Sub

    <Fact>
    Sub CaptureAddsAnAviChainNamedAfterTheCameraAndStopRemovesIt()
        UseSampleDevices()
        Dim Form As New MainForm
        Form.Show()
        Try
            ' Start Capture adds one AVI chain per connected pane, named C:\, the camera name, a
            ' space, a number and .avi. Stop removes chain 1 in each pane, and the trace ends with
            ' RunProcessor().
            Dim Lines As String() = Trace(AddressOf Form.StartCaptureButton.PerformClick)
            Dim Chains = Lines.Where(Function(Line) Line.StartsWith("AddType1AVIOutputChain(")).ToArray()
            Assert.Equal(2, Chains.Length)
            Assert.Matches("^AddType1AVIOutputChain\(C:\\DV Camera 1 \d+\.avi\)$", Chains(0))

            Lines = Trace(AddressOf Form.StopCaptureButton.PerformClick)
            Assert.Equal(2, Lines.Count(Function(Line) Line = "RemoveOutputChain(1)"))
            Assert.Equal("RunProcessor()", Lines.Last())
        Finally
            Form.Close()
        End Try
    End Sub

    <Fact>
    Sub PlaybackPlaysTheCapturedFileAndStopReturnsToTheLiveSource()
        UseSampleDevices()
        Dim Form As New MainForm
        Form.Show()
        Try
            ' After capture stops, pane 1's FileName names the captured file. Playback sets the
            ' monitor input to that file and turns the overlay off. Stopping playback returns to
            ' the live source, clears InputAsFile and turns the overlay back on.
            Form.StartCaptureButton.PerformClick()
            Form.StopCaptureButton.PerformClick()
            Dim Cam As CamForm = Panes(Form)(1)
            Dim Captured As String = Member(Of String)(Cam, "FileName")
            Assert.Matches("DV Camera 2 \d+\.avi$", Captured)

            Form.StartPlaybackButton.PerformClick()
            Assert.Equal(Captured, Cam.MonitorProc.InputAsFile)
            Assert.False(Cam.MonitorProc.TextOverlayEnable)

            Form.StopPlaybackButton.PerformClick()
            Assert.Equal("Enosoft Virtual DV Source", Cam.MonitorProc.CurrentInputDevice)
            Assert.Null(Cam.MonitorProc.InputAsFile)
            Assert.True(Cam.MonitorProc.TextOverlayEnable)
        Finally
            Form.Close()
        End Try
    End Sub

    <Fact>
    Sub WithOneCameraTheSecondPaneFindsNone()
        ' With only one external input, pane 1 finds no camera and shows "No device found". It
        ' stays out of Connected, so capture adds a single chain.
        UseDevices("input external: DV Camera 1", "input: Enosoft Virtual DV Source", "output: Enosoft Virtual DV Renderer")
        Dim Form As New MainForm
        Form.Show()
        Try
            Dim Cams As CamForm() = Panes(Form)
            Assert.Equal("DV Camera 1", Cams(0).SourceText.Text)
            Assert.Equal("No device found", Cams(1).SourceText.Text)
            Dim Lines As String() = Trace(AddressOf Form.StartCaptureButton.PerformClick)
            Assert.Equal(1, Lines.Count(Function(Line) Line.StartsWith("AddType1AVIOutputChain(")))
        Finally
            Form.Close()
        End Try
    End Sub

    <Fact>
    Sub ClosingQuitsAllFourProcessors()
        UseSampleDevices()
        Dim Form As New MainForm
        Form.Show()
        ' Each of the two panes quits both its monitor and its recorder processor on close, which
        ' gives four Quit() lines.
        Assert.Equal(4, Trace(AddressOf Form.Close).Count(Function(Line) Line = "Quit()"))
    End Sub

    <Fact>
    Sub FileNamesReplaceCharactersNotAllowedInAFileName()
        ' Each of : " / * ? < > | \ becomes _, so Cam:1 "A"/B*?<>|\ turns into Cam_1 _A__B______,
        ' with the six characters after B giving six underscores.
        UseDevices("input external: Cam:1 ""A""/B*?<>|\", "input: Enosoft Virtual DV Source", "output: Enosoft Virtual DV Renderer")
        Dim Form As New MainForm
        Form.Show()
        Try
            Assert.Matches("^C:\\Cam_1 _A__B______ \d+\.avi$", Panes(Form)(0).CreateFileName())
        Finally
            Form.Close()
        End Try
    End Sub
End Class
