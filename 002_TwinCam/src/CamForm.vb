' Drives two DV processor objects: a recorder that reads an external input device and a monitor
' that shows video in VideoPictureBox. FindInputDeviceByIndex has to run first, because it creates
' both processors through InitProcessors. ConnectRecorderToMonitor then links them through the
' virtual DV renderer and source, whose channel numbers are written to the current user's
' registry. Capture attaches an AVI writer chain to the recorder, named by CreateFileName, and
' playback points the monitor at that last file name. Channel, FileWriterChain, FileName and
' FolderName are shared between these calls.
Imports Microsoft.Win32
Public Class CamForm

    Public RecorderProc As PridaTra.ZenderixDV2DVApplication
    Public MonitorProc As PridaTra.ZenderixDV2DVApplication
    Dim Connected As Boolean
    Dim Channel As Integer
    Dim FolderName As String
    Dim FileName As String
    ''' <summary>
    ''' Handle returned by AddType1AVIOutputChain; 0 means no file writer is attached.
    ''' </summary>
    Dim FileWriterChain As Long

    Private Sub CamForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub CamForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FolderName keeps a trailing backslash because CreateFileName appends the file name to it
        ' directly.
        FolderName = "C:\"
        FileName = ""
        If FolderName <> "" Then
            FolderLabel.Text = FolderName
        End If
    End Sub

    Private Sub FileLocationButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileLocationButton.Click
        Dim result As DialogResult = FolderBrowserDialog.ShowDialog()
        If result = DialogResult.OK Then
            ' The backslash is added here for the same reason.
            FolderName = FolderBrowserDialog.SelectedPath & "\"
            FolderLabel.Text = FolderName
        End If
    End Sub

    'Selects the external input device with the given index
    Public Function FindInputDeviceByIndex(ByVal Index As Integer) As Boolean
        ' Counts only external devices, so Index is a position among external devices. With
        ' devices 0 internal, 1 external and 2 external, Index 1 selects device 2.
        Dim InputDeviceCount As Integer = 0

        Channel = Index
        ' Each call builds new processor objects using the Channel just stored.
        If Not InitProcessors() Then Return False

        Dim i As Integer
        With RecorderProc
            For i = 0 To .InputDeviceCount - 1 Step 1
                If .GetInputDeviceExternal(i) Then
                    If Index = InputDeviceCount Then
                        .CurrentInputDevice = .GetInputDeviceName(i)
                        .Caption = .CurrentInputDevice & " - Recorder"
                        MonitorProc.Caption = .CurrentInputDevice & " - Monitor"
                        Connected = True
                        Channel = Index

                        SourceText.Text = .CurrentInputDevice
                        Return True
                    Else
                        InputDeviceCount += 1
                    End If
                End If

            Next
        End With

        ' Reached when fewer than Index + 1 external devices exist.
        RecorderProc.Caption = "No device! - Recorder"
        MonitorProc.Caption = "No device! - Monitor"

        SourceText.Text = "No device found"
        Connected = False
        Return False
    End Function

    Public Sub ConnectRecorderToMonitor()

        ResetRecorderGraph()
        With RecorderProc
            ' The recorder's renderer channel matches the monitor's source channel. For Channel 2,
            ' InitProcessors sets recorder 6/7 and monitor 7/8, so recorder output reaches the
            ' monitor.
            .CurrentOutputDevice = "Enosoft Virtual DV Renderer"
        End With

        With MonitorProc
            .CurrentInputDevice = "Enosoft Virtual DV Source"
            .CurrentOutputDevice = "Enosoft Virtual DV Renderer"

            .TextOverlayEnable = True
            .SetTextOverlayCustomText(PridaTra.ENODV2DVAPPLICATION_TEXTOVERLAY.Custom0, "Demo - " + RecorderProc.CurrentInputDevice)
            .SetTextOverlayItemPosition(PridaTra.ENODV2DVAPPLICATION_TEXTOVERLAY.Custom0, 30, 240)
            .SetTextOverlayItemEnable(PridaTra.ENODV2DVAPPLICATION_TEXTOVERLAY.Custom0, True)
            .SetTextOverlayItemStyle(PridaTra.ENODV2DVAPPLICATION_TEXTOVERLAY.Custom0, PridaTra.ENODV2DVAPPLICATION_TEXTOVERLAY_STYLE.StyleOpaque)

            .RunProcessor()
        End With
        RecorderProc.RunProcessor()

    End Sub

    Private Sub ResetRecorderGraph()
        RecorderProc.RemoveAllOutputChains()
    End Sub

    Private Function InitProcessors() As Boolean
        FileWriterChain = 0

        ' Registry channels are written before each New so each processor is created with its own
        ' pair, then reset to 0 afterwards or on failure.
        SetSourceChannel(Channel * 3)
        SetRendererChannel(Channel * 3 + 1)
        RecorderProc = New PridaTra.ZenderixDV2DVApplicationClass
        If RecorderProc Is Nothing Then
            SetSourceChannel(0)
            SetRendererChannel(0)

            Return False
        End If

        RecorderProc.ClassicOutputMode = False
        RecorderProc.InputMonitorWnd = 0
        RecorderProc.OutputMonitorWnd = 0
        RecorderProc.Caption = "Recorder"

        SetSourceChannel(Channel * 3 + 1)
        SetRendererChannel(Channel * 3 + 2)
        MonitorProc = New PridaTra.ZenderixDV2DVApplicationClass
        If MonitorProc Is Nothing Then
            SetSourceChannel(0)
            SetRendererChannel(0)
            Return False
        End If

        SetSourceChannel(0)
        SetRendererChannel(0)

        MonitorProc.InputMonitorWnd = 0
        ' The monitor draws into the picture box through its window handle at half resolution.
        MonitorProc.OutputMonitorWnd = VideoPictureBox.Handle.ToInt32

        MonitorProc.OutputMonitorResolution = PridaTra.ENODV2DVAPPLICATION_DVRESOLUTION.Half
        MonitorProc.Caption = "Monitor"

        Return True
    End Function

    Private Sub SetSourceChannel(ByVal Chn As Integer)
        Dim Reg As RegistryKey

        ' CreateSubKey opens the key under HKEY_CURRENT_USER, or creates it if absent.
        Reg = Registry.CurrentUser.CreateSubKey("Software\Enosoft\Virtual DV\Source")
        Reg.SetValue("Channel", Chn)
        Reg.Close()
    End Sub

    Private Sub SetRendererChannel(ByVal Chn As Integer)
        Dim Reg As RegistryKey

        Reg = Registry.CurrentUser.CreateSubKey("Software\Enosoft\Virtual DV\Renderer")
        Reg.SetValue("Channel", Chn)
        Reg.Close()
    End Sub

    Public Function StartCapture() As Boolean
        ' Unless RemoteDVEnable is set, the recorder is stopped while its chains change and then
        ' paused and run again. The monitor is stopped here and restarted at the end.
        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.StopProcessor()
        End If
        MonitorProc.StopProcessor()
        ' Removing the previous writer keeps at most one file chain attached.
        If FileWriterChain <> 0 Then
            RecorderProc.RemoveOutputChain(FileWriterChain)
            FileWriterChain = 0
        End If

        FileWriterChain = RecorderProc.AddType1AVIOutputChain(CreateFileName())
        ' On failure both processors are left stopped, except a recorder with RemoteDVEnable set.
        If (FileWriterChain = 0) Then
            Return False
        End If

        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.PauseProcessor()
        End If
        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.RunProcessor()
        End If
        MonitorProc.RunProcessor()

        Return True
    End Function

    Public Function StopCapture() As Boolean
        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.StopProcessor()
        End If

        ' Detaches the writer and restarts the recorder; the monitor keeps running untouched.
        If FileWriterChain <> 0 Then
            RecorderProc.RemoveOutputChain(FileWriterChain)
            FileWriterChain = 0
        End If

        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.PauseProcessor()
        End If
        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.RunProcessor()
        End If
        Return True
    End Function

    Public Function StartPlayback() As Boolean
        If Not RecorderProc.RemoteDVEnable Then
            RecorderProc.StopProcessor()
        End If
        MonitorProc.StopProcessor()
        MonitorProc.TextOverlayEnable = False

        ' FileName comes from the last CreateFileName call, so playback plays the most recent
        ' capture. It is empty until the first capture.
        MonitorProc.InputAsFile = FileName

        MonitorProc.PauseProcessor()

        MonitorProc.RunProcessor()

        Return True
    End Function

    Public Function StopPlayback() As Boolean
        If Not RecorderProc.RemoteDVEnable Then
            ' Restores the live view: the recorder runs again and the monitor returns to the
            ' virtual source with its overlay.
            RecorderProc.RunProcessor()
        End If
        MonitorProc.StopProcessor()

        MonitorProc.CurrentInputDevice = "Enosoft Virtual DV Source"
        MonitorProc.TextOverlayEnable = True
        MonitorProc.RunProcessor()

        Return True
    End Function

    Public Function CreateFileName() As String
        ' The class matches \ / : * ? " < > |, with Convert.ToChar(34) supplying the double quote.
        Dim FileRegex As New System.Text.RegularExpressions.Regex("[\\\/\:\*\?\" & Convert.ToChar(34) & "\<\>\|]") 'Match any character that is not allowed as file name character
        ' Str puts a leading space before a non-negative number. "Cam: 1" becomes "Cam: 1 6380…"
        ' and then "C:\Cam_ 1 6380….avi"; FolderName itself is not filtered.
        FileName = SourceText.Text & Str(Now.Ticks) ' Create an unique name
        FileName = FolderName & FileRegex.Replace(FileName, "_") & ".avi" ' Replace all invalid characters with _
        Return FileName
    End Function

    Public Sub CloseProcessors()
        ' Each processor is checked for Nothing since neither exists until FindInputDeviceByIndex
        ' has run.
        If RecorderProc IsNot Nothing Then
            RecorderProc.Quit()
        End If
        If MonitorProc IsNot Nothing Then
            MonitorProc.Quit()
        End If


    End Sub
End Class
