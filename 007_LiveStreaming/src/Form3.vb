' Two components are driven from one form: a Zenderix DV processor from PridaTra and a WMEncoder
' that reads audio and video from a virtual DV capture device and broadcasts them over HTTP.
' Form3_Load creates both objects, fills the device lists and prepares the encoder session, then
' turns on the processor's embedded-data events. The user's input and output device choices
' configure the processor. Start is offered once ProcessorGraphMode is no longer INCOMPLETE. Logo
' edits collect in LogoConfiguration and are sent one field at a time through
' UpdateLogoConfiguration. The encoder buttons are recomputed from RunState on every encoder state
' change.
Imports WMEncoderLib
Imports PridaTra
Public Class Form3
    ''' <summary>
    ''' EncoderApp owns the encoder, and Encoder is taken from it once in Form3_Load, so every
    ''' encoder call in the form uses that one instance.
    ''' </summary>
    Private EncoderApp As WMEncoderApp
    Private Encoder As WMEncoder
    ''' <summary>
    ''' Holds the result of BuildEncoderSession, which is False when PrepareToEncode threw.
    ''' </summary>
    Private EncoderReady As Boolean
    ''' <summary>
    ''' These hold the last device names sent to the processor, so picking the same name again does
    ''' not reconfigure it; both start as Nothing.
    ''' </summary>
    Private CurrentProcessorInput As String
    Private CurrentProcessorOutput As String
    ''' <summary>
    ''' Mirrors the settings of logo 0; its fields start at their default values, so a first
    ''' selection equal to a default counts as no change.
    ''' </summary>
    Private LogoConfiguration As ENODV2DVAPPLICATION_LOGO_CONFIG
    ''' <summary>
    ''' Receives the value returned by AddVirtualDVOutputChain and is overwritten each time a chain
    ''' is added.
    ''' </summary>
    Private Cookie As Long

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load is wired here rather than by a Handles clause, so all setup runs once the form
        ' loads.
        AddHandler Load, AddressOf Form3_Load
    End Sub

#Region "Processor Variables and Persistent Objects"
    ''' <summary>
    ''' WithEvents lets the Handles clause on Processor_NewEmbeddedDataAvailable bind, and because
    ''' the object is created in Form3_Load, no processor event can fire before setup.
    ''' </summary>
    Private WithEvents Processor As PridaTra.ZenderixDV2DVApplication
#End Region

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The processor must exist before PopulateComboBoxes queries its device lists, and the
        ' encoder before BuildEncoderSession configures it.
        Processor = New PridaTra.ZenderixDV2DVApplication
        EncoderApp = New WMEncoderApp
        Encoder = EncoderApp.Encoder
        ' The handler is attached before PrepareToEncode, so state changes during preparation also
        ' refresh the buttons.
        AddHandler Encoder.OnStateChange, AddressOf Encoder_OnStateChange

        PopulateComboBoxes()
        ' The change handler compares index 0 with the default Appearance of 0 and exits, so no
        ' logo update is sent at startup.
        LogoAppearanceCombo.SelectedIndex = 0

        ' UpdateEncoderButtons runs afterwards so it reads RunState as it stands after
        ' preparation.
        EncoderReady = BuildEncoderSession()
        UpdateEncoderButtons()

        ' Only new embedded data is asked for: it brings the dropped frame counts up to date.
        Dim ApplicationEvents As ENODV2DVAPPLICATION_EVENTS
        ApplicationEvents.Flags = ENODV2DVAPPLICATION_EVENT_FLAGS.EmbeddedData
        Processor.EventFlags = ApplicationEvents
        ' EventFlags is set before events are enabled, so only the chosen event kind is raised.
        Processor.EventsEnable = True
    End Sub

#Region "WME Control/Configuration"
    ''' <summary>
    ''' BuildEncoderSession builds one source group with a video and an audio source, picks a
    ''' profile by name, sets the HTTP port and prepares to encode. It returns False only if
    ''' PrepareToEncode throws; exceptions from earlier steps propagate to Form3_Load. It also
    ''' disables the processor buttons until a device selection leaves a complete graph.
    ''' </summary>
    Private Function BuildEncoderSession() As Boolean
        Dim IP As WMEncoderLib.IWMEncProfile
        Dim IPS As WMEncoderLib.IWMEncProfileCollection
        Dim IBRD As WMEncoderLib.IWMEncBroadcast
        Dim ISP As WMEncoderLib.IWMEncSource
        Dim ISPG As WMEncoderLib.IWMEncSourceGroup
        Dim Ret As Boolean

        Dim I As Integer

        Ret = True

        Dim ISPGC As WMEncoderLib.IWMEncSourceGroupCollection
        ISPGC = Encoder.SourceGroupCollection
        ISPG = ISPGC.Add("SG_1")
        Dim ISPV As WMEncoderLib.IWMEncSource = ISPG.AddSource(WMEncoderLib.WMENC_SOURCE_TYPE.WMENC_VIDEO)
        ISP = ISPG.AddSource(WMEncoderLib.WMENC_SOURCE_TYPE.WMENC_AUDIO)

        ' Both sources are bound to the same capture device, so audio and video come from one
        ' input.
        ISPV.SetInput("DEVICE://Enosoft Virtual DV Source", "", "")
        ISP.SetInput("DEVICE://Enosoft Virtual DV Source", "", "")

        IPS = Encoder.ProfileCollection
        ' The profile is found by a linear search on its display name; if no profile matches, the
        ' group's profile is not set here.
        For I = 0 To IPS.Count - 1
            IP = IPS.Item(I)
            If IP.Name = "Enosoft Test 1" Then
                ISPG.Profile = IP
                Exit For
            End If
        Next I

        IBRD = Encoder.Broadcast
        ' Clients reach the broadcast over HTTP on port 8080.
        IBRD.PortNumber(WMEncoderLib.WMENC_BROADCAST_PROTOCOL.WMENC_PROTOCOL_HTTP) = 8080

        Try
            ' A failure is shown and turned into a False result instead of ending setup, so the
            ' form still loads and the buttons still follow RunState.
            Encoder.PrepareToEncode(True)
        Catch ex As Exception
            MsgBox("Encoder.PrepareToEncode(True) failed." & vbCrLf & ex.Message)
            Ret = False
        End Try
        ' These stay disabled until the input or output handler finds the graph no longer
        ' INCOMPLETE.
        ProcessorStart.Enabled = False
        ProcessorPause.Enabled = False
        ProcessorStop.Enabled = False

        Return Ret
    End Function

    ''' <summary>
    ''' Maps the encoder state to the buttons. Reset=True skips RunState and enables only Start, for
    ''' use after a failed command. A state not listed leaves all three buttons disabled and
    ''' ShowEncoder unchanged. For example, PAUSED enables Start and Stop but not Pause.
    ''' </summary>
    Private Sub UpdateEncoderButtons(Optional ByVal [Reset] As Boolean = False)
        Dim ES As WMEncoderLib.WMENC_ENCODER_STATE
        EncoderStart.Enabled = False
        EncoderPause.Enabled = False
        EncoderStop.Enabled = False

        If [Reset] Then
            EncoderStart.Enabled = True
            Exit Sub
        End If

        ES = Encoder.RunState
        If ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_END_PREPROCESS Then
            EncoderStart.Enabled = True
            EncoderPause.Enabled = False
            EncoderStop.Enabled = False
            ' ShowEncoder is enabled only in the two idle states, so the encoder window cannot be
            ' toggled while encoding or changing state.
            ShowEncoder.Enabled = True
        ElseIf ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_STOPPED Then
            EncoderStart.Enabled = True
            EncoderPause.Enabled = False
            EncoderStop.Enabled = False
            ShowEncoder.Enabled = True
        ElseIf ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_STOPPING Then
            EncoderStart.Enabled = True
            EncoderPause.Enabled = False
            EncoderStop.Enabled = False
            ShowEncoder.Enabled = False
        ElseIf ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_STARTING Then
            EncoderStart.Enabled = False
            EncoderPause.Enabled = True
            EncoderStop.Enabled = True
            ShowEncoder.Enabled = False
        ElseIf ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_RUNNING Then
            EncoderStart.Enabled = False
            EncoderPause.Enabled = True
            EncoderStop.Enabled = True
            ShowEncoder.Enabled = False
        ElseIf ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_PAUSING Then
            EncoderStart.Enabled = True
            EncoderPause.Enabled = False
            EncoderStop.Enabled = True
            ShowEncoder.Enabled = False
        ElseIf ES = WMEncoderLib.WMENC_ENCODER_STATE.WMENC_ENCODER_PAUSED Then
            EncoderStart.Enabled = True
            EncoderPause.Enabled = False
            EncoderStop.Enabled = True
            ShowEncoder.Enabled = False
        End If
    End Sub
#End Region

#Region "DV Processor Control/Configuration"
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' The processor is told to quit before the form closes.
        Processor.Quit()
        Me.Close()
    End Sub

    Private Sub ShowEncoder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowEncoder.CheckedChanged
        EncoderApp.Visible = ShowEncoder.Checked
    End Sub

    Private Sub ShowProcessor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowProcessor.CheckedChanged
        Processor.Visible() = ShowProcessor.Checked
    End Sub

    ''' <summary>
    ''' After a successful Start the buttons are set directly; the next OnStateChange recomputes
    ''' them from RunState.
    ''' </summary>
    Private Sub EncoderStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncoderStart.Click
        Try
            Encoder.Start()
        Catch ex As Exception
            MsgBox("Encoder.Start() failed." & vbCrLf & ex.Message)
            UpdateEncoderButtons(True)
            Exit Sub
        End Try

        EncoderStart.Enabled = False
        EncoderPause.Enabled = True
        EncoderStop.Enabled = True
        ShowEncoder.Enabled = False
    End Sub

    Private Sub EncoderPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncoderPause.Click
        Try
            Encoder.Pause()
        Catch ex As Exception
            MsgBox("Encoder.Pause() failed." & vbCrLf & ex.Message)
            UpdateEncoderButtons(True)
            Exit Sub
        End Try

        ' The embedded player is stopped together with the encoder, here and in EncoderStop_Click.
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        EncoderStart.Enabled = True
        EncoderPause.Enabled = False
        EncoderStop.Enabled = True
        ShowEncoder.Enabled = False
    End Sub
    Private Sub EncoderStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncoderStop.Click
        Try
            Encoder.Stop()
        Catch ex As Exception
            MsgBox("Encoder.Stop() failed." & vbCrLf & ex.Message)
            UpdateEncoderButtons(True)
            Exit Sub
        End Try

        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        EncoderStart.Enabled = True
        EncoderPause.Enabled = False
        EncoderStop.Enabled = False
        ShowEncoder.Enabled = True
    End Sub

    Private Sub ProcessorStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessorStart.Click
        ' The processor raises no state event here, so these three handlers set the processor
        ' buttons themselves.
        Processor.RunProcessor()
        ProcessorStart.Enabled = False
        ProcessorPause.Enabled = True
        ProcessorStop.Enabled = True
    End Sub

    Private Sub ProcessorPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessorPause.Click
        Processor.PauseProcessor()
        ProcessorStart.Enabled = True
        ProcessorPause.Enabled = False
        ProcessorStop.Enabled = True
    End Sub

    Private Sub ProcessorStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessorStop.Click
        Processor.StopProcessor()
        ProcessorStart.Enabled = True
        ProcessorPause.Enabled = True
        ProcessorStop.Enabled = False
    End Sub

    ''' <summary>
    ''' Only inputs for which GetInputDeviceExternal is True are listed, so combo positions need not
    ''' match processor device indices; the handlers therefore pass names, not indices. Clearing
    ''' first keeps repeated calls from adding duplicates.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        Dim i As Integer
        Dim szName As String
        Dim szOutputDeviceName As String

        InputComboBox.Items.Clear()
        OutputComboBox.Items.Clear()

        For i = 0 To Processor.InputDeviceCount - 1
            If Processor.GetInputDeviceExternal(i) Then
                szName = Processor.GetInputDeviceName(i)
                InputComboBox.Items.Add(szName)
            End If
        Next

        For i = 0 To Processor.OutputDeviceCount - 1
            szOutputDeviceName = Processor.GetOutputDeviceName(i)
            OutputComboBox.Items.Add(szOutputDeviceName)
        Next
    End Sub
#End Region


#Region "WME Event Handling"
    Private Sub Encoder_OnStateChange(ByVal enumState As WMEncoderLib.WMENC_ENCODER_STATE)
        ' enumState is ignored; the buttons are rebuilt from a fresh RunState read.
        UpdateEncoderButtons()
    End Sub
#End Region

#Region "DV Processor Event Handling"
    '
    'Change the current input device
    '
    Private Sub InputComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputComboBox.SelectedIndexChanged
        Try
            Dim szNewInput As String
            ' If nothing is selected, SelectedItem is Nothing and the exception goes to the
            ' message box; the code after the Try still runs.
            szNewInput = InputComboBox.SelectedItem.ToString

            ' This early exit also skips the button and overlay enabling below.
            If CurrentProcessorInput = szNewInput Then
                Exit Sub
            Else
                CurrentProcessorInput = szNewInput
            End If

            ' The processor is given the device by name.
            Processor.CurrentInputDevice() = szNewInput
        Catch ex As Exception
            MsgBox("InputComboBox_SelectedIndexChanged() failed." & vbCrLf & ex.Message)
        End Try


        '
        'Enable the buttons so that they can be used to restart the processor
        '
        If Processor.ProcessorGraphMode <> ENODV2DVAPPLICATION_GRAPH_MODE.INCOMPLETE Then
            ' A device change leaves the processor needing a restart, so only Start is offered,
            ' and only when the processor reports a complete graph.
            ProcessorStart.Enabled = True
            ProcessorPause.Enabled = False
            ProcessorStop.Enabled = False
        End If

        '
        'Enable overlay functions
        '
        Me.OpenFileDialogButton.Enabled = True
        ' The overlay controls become usable only after an input device is chosen.
        Me.LogoImageSourceTextBox.Enabled = True
        Me.LogoImageSourceTextBox.Text = "Select an image for use as the logo ------>"

        Me.LogoYCoordinate.Enabled = True
        Me.LogoXCoordinate.Enabled = True
        Me.LogoAppearance.Enabled = True
        Me.LogoAppearanceCombo.Enabled = True
        Me.Label3.Enabled = True
        Me.Label4.Enabled = True
        Me.Label5.Enabled = True
        Me.Label6.Enabled = True
        Me.LogoAppearance.Enabled = True
    End Sub

    '
    'Change the current output device
    '
    Private Sub OutputComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputComboBox.SelectedIndexChanged
        Try
            Dim szNewOutput As String
            szNewOutput = OutputComboBox.SelectedItem.ToString

            If CurrentProcessorOutput = szNewOutput Then
                Exit Sub
            Else
                ' Existing output chains are removed before switching, which drops any parallel
                ' chain added earlier; the chain is added again below if the box is checked.
                Processor.RemoveAllOutputChains()

                CurrentProcessorOutput = szNewOutput
            End If

            Processor.CurrentOutputDevice() = szNewOutput
        Catch ex As Exception
            MsgBox("OutputComboBox_SelectedIndexChanged failed." & vbCrLf & ex.Message)
        End Try

        '
        ' Add virtual DV output chain in parallel with the original configurtion?
        '
        If EnableParallelOutput.Checked = True Then
            ' The parallel chain is added after the new output device is set, so it joins the
            ' rebuilt configuration.
            Me.Cookie = Processor.AddVirtualDVOutputChain(0)
        End If

        If Processor.ProcessorGraphMode <> ENODV2DVAPPLICATION_GRAPH_MODE.INCOMPLETE Then
            ProcessorStart.Enabled = True
            ProcessorPause.Enabled = False
            ProcessorStop.Enabled = False
        End If
    End Sub

    '
    'Enable/Disable text overlay functions
    '
    Private Sub EnableTextOverlay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableTextOverlay.CheckedChanged
        ' The setting goes straight to the processor and does not depend on the logo change flags.
        Processor.TextOverlayEnable() = EnableTextOverlay.Checked
    End Sub

    '
    'Enable/Disable logo overlay functions
    '
    Private Sub EnableLogoOverlay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableLogoOverlay.CheckedChanged
        Processor.LogoOverlayEnable() = EnableLogoOverlay.Checked
    End Sub

    '
    'Change the logo appearance
    '
    Private Sub LogoAppearanceCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoAppearanceCombo.SelectedIndexChanged
        Dim SelectedAppearance As Integer

        ' The combo index is used directly as the appearance value, so the item order must follow
        ' the processor's appearance numbering.
        SelectedAppearance = LogoAppearanceCombo.SelectedIndex
        If SelectedAppearance = LogoConfiguration.Appearance Then
            Exit Sub
        Else
            LogoConfiguration.Appearance = SelectedAppearance
        End If

        ' Flags is assigned, not OR-ed, so each update marks only the one field this handler
        ' changed.
        LogoConfiguration.Changes.Flags = ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Appearance
        UpdateLogoConfiguration()
    End Sub

    '
    'X Coordinate Change
    '
    Private Sub LogoXCoordinate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoXCoordinate.ValueChanged
        Dim NewXCoordinate As Integer
        ' Convert.ToInt32 on the Decimal Value rounds half to even, so 2.5 becomes 2 and 3.5
        ' becomes 4.
        NewXCoordinate = Convert.ToInt32(LogoXCoordinate.Value)

        If NewXCoordinate = LogoConfiguration.OriginX Then
            Exit Sub
        Else
            LogoConfiguration.OriginX = NewXCoordinate
        End If

        ' Each coordinate handler marks only its own field, so moving X to 40 sends just
        ' SetLogoOriginXEx(0, 40).
        LogoConfiguration.Changes.Flags = ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginX
        UpdateLogoConfiguration()
    End Sub

    '
    'Y Coodinate Change
    '
    Private Sub LogoYCoordinate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoYCoordinate.ValueChanged
        Dim NewYCoordinate As Integer
        NewYCoordinate = Convert.ToInt32(LogoYCoordinate.Value)

        If NewYCoordinate = LogoConfiguration.OriginY Then
            Exit Sub
        Else
            LogoConfiguration.OriginY = NewYCoordinate
        End If

        LogoConfiguration.Changes.Flags = ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginY
        UpdateLogoConfiguration()
    End Sub

    '
    'Choose the logo image source file
    '
    Private Sub OpenFileDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileDialogButton.Click
        Dim DialogResult As Windows.Forms.DialogResult
        ' Cancel leaves the text box and the logo unchanged.
        DialogResult = LogoOpenFileDialog.ShowDialog

        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The text box starts with a prompt, so the first real path always differs; choosing
            ' the same file again sends nothing.
            If LogoImageSourceTextBox.Text = LogoOpenFileDialog.FileName Then
                Exit Sub
            Else

                LogoImageSourceTextBox.Text = LogoOpenFileDialog.FileName
                LogoConfiguration.Filename = LogoOpenFileDialog.FileName

                LogoConfiguration.Changes.Flags = ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Filename
                UpdateLogoConfiguration()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends logo 0 only the fields whose bit is set in LogoConfiguration.Changes.Flags, in the
    ''' order of Form1.UpdateLogoConfiguration in MultiLogo.
    ''' </summary>
    Private Sub UpdateLogoConfiguration()
        ' Each caller sets exactly one flag, so one call here runs exactly one setter on logo
        ' index 0.
        If (LogoConfiguration.Changes.Flags And ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Appearance) <> 0 Then
            Processor.SetLogoAppearanceEx(0, LogoConfiguration.Appearance)
        End If
        If (LogoConfiguration.Changes.Flags And ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Filename) <> 0 Then
            Processor.SetLogoFilenameEx(0, LogoConfiguration.Filename)
        End If
        If (LogoConfiguration.Changes.Flags And ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginX) <> 0 Then
            Processor.SetLogoOriginXEx(0, LogoConfiguration.OriginX)
        End If
        If (LogoConfiguration.Changes.Flags And ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginY) <> 0 Then
            Processor.SetLogoOriginYEx(0, LogoConfiguration.OriginY)
        End If
    End Sub

    '
    'Change the processor output
    '
    Private Sub EnableParallelOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableParallelOutput.CheckedChanged
    End Sub

    '
    ' Get the dropped frame counts and display them
    '
    Private Sub Processor_NewEmbeddedDataAvailable() Handles Processor.NewEmbeddedDataAvailable
        Dim pcDropped As Long
        Dim pcDroppedNoItem As Long

        ' Both counts come back through ByRef arguments.
        Processor.GetDroppedFrames(pcDropped, pcDroppedNoItem)
        ' The second figure is the sum of both counts, so with 3 and 7 the label reads "Dropped
        ' frames: 3/10".
        DroppedFrames.Text = "Dropped frames: " & CStr(pcDropped) & "/" & CStr(pcDropped + pcDroppedNoItem)
    End Sub

#End Region

End Class
