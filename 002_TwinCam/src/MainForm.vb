Public Class MainForm

    ' One pane a camera, side by side, for cameras 0 and 1.
    Dim Cams() As CamForm = {New CamForm, New CamForm}
    ' The panes whose camera was found; the buttons act on these alone.
    Dim Connected As New List(Of CamForm)

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Index As Integer
        For Index = 0 To Cams.Length - 1
            ' CamForm has no border, so inside this window it sits like a panel. It is shown before
            ' it looks for its camera, so its Load has set the capture folder.
            Cams(Index).TopLevel = False
            Cams(Index).Location = New System.Drawing.Point(Index * Cams(Index).Width, 0)
            Controls.Add(Cams(Index))
            Cams(Index).Show()
            If Cams(Index).FindInputDeviceByIndex(Index) Then
                Cams(Index).ConnectRecorderToMonitor()
                Connected.Add(Cams(Index))
            End If
        Next
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For Each Cam As CamForm In Cams
            Cam.CloseProcessors()
        Next
    End Sub

    Private Sub StartCaptureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartCaptureButton.Click
        For Each Cam As CamForm In Connected
            Cam.StartCapture()
        Next
    End Sub

    Private Sub StopCaptureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopCaptureButton.Click
        For Each Cam As CamForm In Connected
            Cam.StopCapture()
        Next
    End Sub

    Private Sub StartPlaybackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartPlaybackButton.Click
        For Each Cam As CamForm In Connected
            Cam.StartPlayback()
        Next
    End Sub

    Private Sub StopPlaybackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopPlaybackButton.Click
        For Each Cam As CamForm In Connected
            Cam.StopPlayback()
        Next
    End Sub
End Class
