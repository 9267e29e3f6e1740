' Drives a video processor object from a Windows form: it picks input and output devices, starts,
' pauses and stops the processing graph, places several logo overlays, sends tape transport
' commands, and shows recording date, time and timecode. Form1_Load creates the processor, sizes
' the per-logo arrays from its logo count and pushes every logo's defaults before it turns on
' events and monitor windows. Each logo's settings live in LogoConfiguration, indexed by
' ActiveLogo. A control handler changes one field, sets Changes.Flags to that field's flag alone
' and calls UpdateLogoConfiguration, which sends only the flagged fields. Embedded data comes
' either from the PollNow button or, while AutoEvents is checked, from the processor's events.
Imports PridaTra

Public Class Form1

    ''' <summary>
    ''' Declared WithEvents, but its events are hooked with AddHandler in AutoEvents_CheckedChanged.
    ''' Every handler in the form uses it, so Form1_Load must create it before any of them runs.
    ''' </summary>
    Private WithEvents Processor As PridaTra.ZenderixDV2DVApplication

    Private EncoderReady As Boolean
    ''' <summary>
    ''' Last device names sent to the processor. The selection handlers compare against them so that
    ''' reselecting the same entry does nothing.
    ''' </summary>
    Private CurrentProcessorInput As String
    Private CurrentProcessorOutput As String
    ''' <summary>
    ''' Per-logo settings indexed by logo number. Changes.Flags inside each entry tells
    ''' UpdateLogoConfiguration which fields to send on the next call.
    ''' </summary>
    Private LogoConfiguration() As PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG
    ''' <summary>
    ''' Kept apart from LogoConfiguration because visibility goes to the processor through
    ''' SetLogoVisibleEx directly, not through the change flags.
    ''' </summary>
    Private LogoVisibility() As Boolean
    ''' <summary>
    ''' Logo index that every editing control acts on; ActiveLogoControl changes it.
    ''' </summary>
    Private ActiveLogo As UInteger
    Private MaxLogoCount As UInteger
    ''' <summary>
    ''' Loop counter shared by both loops in Form1_Load.
    ''' </summary>
    Private C As UInteger

    ''' <summary>
    ''' Last embedded-data snapshot. The event handler compares each new poll against it and then
    ''' replaces it.
    ''' </summary>
    Private EmbeddedData As PridaTra.ENODV2DVAPPLICATION_EMBEDDED_DATA
    Private NewEmbeddedData As PridaTra.ENODV2DVAPPLICATION_EMBEDDED_DATA
    Private ApplicationEvents As PridaTra.ENODV2DVAPPLICATION_EVENTS
    Private Block As Boolean

    Public Sub New()
        InitializeComponent()
        ' Wired in code rather than with Handles. Form1_Load sets AutoEvents.Checked only after
        ' Processor exists, so the handler can subscribe to the processor's events when it fires.
        AddHandler AutoEvents.CheckedChanged, AddressOf AutoEvents_CheckedChanged
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Quit runs as the form closes, so the processor is told to end whatever graph is running.
        Processor.Quit()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Create the processor object

        Processor = New PridaTra.ZenderixDV2DVApplication
        If Processor Is Nothing Then
            MsgBox("Fatal error - creation of ZenderixDV2DVApplication failed.")
            Me.Close()
        End If

        Processor.Visible = True

        ' Find out how many logos are supported
        MaxLogoCount = Processor.LogoMaxCount

        ' Both arrays are sized from the processor's reported logo count, so a value from
        ' ActiveLogoControl indexes them directly.
        ReDim LogoConfiguration(MaxLogoCount)
        ReDim LogoVisibility(MaxLogoCount)
        ' The control offers only indexes from 0 to MaxLogoCount - 1. For example, a count of 4
        ' gives 0 to 3.
        ActiveLogoControl.Maximum = MaxLogoCount - 1
        ActiveLogo = 0

        PopulateComboBoxes()

        ' Set defaults
        LogoAppearanceCombo.SelectedIndex = 0
        ' Placeholder text until a device is chosen. InputComboBox_SelectedIndexChanged replaces
        ' it and enables the file button.
        LogoImageSourceTextBox.Text = "Select an input device first"

        For C = 0 To MaxLogoCount - 1
            ' Every logo starts opaque at 320, 240 and hidden. The Changes.Flags value set below
            ' decides which of these fields the next loop actually sends.
            LogoConfiguration(C).Appearance = PridaTra.ENODV2DVAPPLICATION_LOGO_APPEARANCE.Opaque
            LogoConfiguration(C).OriginX = 320
            LogoConfiguration(C).OriginY = 240
            ' -1 reaches the processor as True, because UpdateLogoConfiguration passes IsNTSC <>
            ' 0.
            LogoConfiguration(C).IsNTSC = -1
            LogoConfiguration(C).Changes.Flags = 58
            LogoVisibility(C) = False
        Next

        ' Every logo is sent here, so each starts with the settings the form shows for it.
        For C = 0 To MaxLogoCount - 1
            UpdateLogoConfiguration(C)
        Next

        ' Update UI Elements to reflect current settings
        LogoXCoordinate.Value = LogoConfiguration(ActiveLogo).OriginX
        ' Setting these values raises the controls' change handlers. Each one compares against
        ' LogoConfiguration(ActiveLogo), finds the value equal and exits, so nothing is sent
        ' again.
        LogoYCoordinate.Value = LogoConfiguration(ActiveLogo).OriginY
        LogoAppearanceCombo.SelectedIndex = LogoConfiguration(ActiveLogo).Appearance
        ActiveLogoControl.Value = ActiveLogo

        ' By default logo overlay will be enable, but all logos hidden
        EnableLogoOverlay.Checked = True

        ' Enable our events
        Processor.EventsEnable = True

        ' By default we use automatic events
        AutoEvents.Checked = True
        ' Or combines both event kinds so the processor reports embedded data and graph state
        ' changes. Flags is set on the structure before the whole structure is assigned to
        ' EventFlags.
        ApplicationEvents.Flags = PridaTra.ENODV2DVAPPLICATION_EVENT_FLAGS.EmbeddedData Or PridaTra.ENODV2DVAPPLICATION_EVENT_FLAGS.GraphState
        Processor.EventFlags = ApplicationEvents

        Block = False

        ' Switch to GDI windows on the monitors
        Processor.UseVMRForMonitorWindows = False
        ' Half overrides the Quarter default for both monitors.
        SetInputMonitor(ENODV2DVAPPLICATION_DVRESOLUTION.Half)
        SetOutputMonitor(ENODV2DVAPPLICATION_DVRESOLUTION.Half)

    End Sub

    ''' <summary>
    ''' Fills the two lists in the processor's device index order. The selection handlers later pass
    ''' the chosen name string back to the processor, not the index.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        Dim Index As Integer
        Dim DeviceName As String
        Dim OutputName As String

        ' Cleanup the combo boxes
        InputComboBox.Items.Clear()
        OutputComboBox.Items.Clear()

        ' Populate the combo boxes
        For Index = 0 To Processor.InputDeviceCount - 1
            DeviceName = Processor.GetInputDeviceName(Index)
            InputComboBox.Items.Add(DeviceName)
        Next Index

        For Index = 0 To Processor.OutputDeviceCount - 1
            OutputName = Processor.GetOutputDeviceName(Index)
            OutputComboBox.Items.Add(OutputName)
        Next Index

    End Sub

    ''' <summary>
    ''' Sends each field of logo Index whose bit is set in its Changes.Flags, each through its own
    ''' per-index setter. The flags are not cleared here; callers overwrite them with one flag
    ''' before each call. For example, a new X coordinate sets Flags to OriginX alone, so only
    ''' SetLogoOriginXEx runs.
    ''' </summary>
    Private Sub UpdateLogoConfiguration(ByVal Index As UInteger)

        ' Appearance ?
        If (LogoConfiguration(Index).Changes.Flags And PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Appearance) <> 0 Then
            Processor.SetLogoAppearanceEx(Index, LogoConfiguration(Index).Appearance)
        End If

        ' Filename ?
        If (LogoConfiguration(Index).Changes.Flags And PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Filename) <> 0 Then
            Processor.SetLogoFilenameEx(Index, LogoConfiguration(Index).Filename)
        End If

        ' Is PAL/NTSC ?
        If (LogoConfiguration(Index).Changes.Flags And PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.IsNTSC) <> 0 Then
            ' IsNTSC is stored as a number and turned into a Boolean here. Any nonzero value, such
            ' as the -1 default, means True.
            Processor.SetLogoIsNTSCEx(Index, LogoConfiguration(Index).IsNTSC <> 0)
        End If

        ' Logo Origin Mode ?
        If (LogoConfiguration(Index).Changes.Flags And PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Origin) <> 0 Then
            Processor.SetLogoOriginModeEx(Index, LogoConfiguration(Index).Origin)
        End If

        ' X Origin Value ?
        If (LogoConfiguration(Index).Changes.Flags And PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginX) <> 0 Then
            Processor.SetLogoOriginXEx(Index, LogoConfiguration(Index).OriginX)
        End If

        ' Y Origin Value ?
        If (LogoConfiguration(Index).Changes.Flags And PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginY) <> 0 Then
            Processor.SetLogoOriginYEx(Index, LogoConfiguration(Index).OriginY)
        End If

    End Sub

    ''' <summary>
    ''' Loads the newly active logo's stored settings into the controls. Each control's change
    ''' handler then sees a value equal to the stored one and exits, so switching logos sends
    ''' nothing to the processor.
    ''' </summary>
    Private Sub UpdateGUI()
        LogoXCoordinate.Value = LogoConfiguration(ActiveLogo).OriginX
        LogoYCoordinate.Value = LogoConfiguration(ActiveLogo).OriginY
        LogoVisible.Checked = LogoVisibility(ActiveLogo)
        LogoAppearanceCombo.SelectedIndex = LogoConfiguration(ActiveLogo).Appearance
        LogoImageSourceTextBox.Text = LogoConfiguration(ActiveLogo).Filename
    End Sub

    ''' <summary>
    ''' Disables the button whose state the graph is already in and enables the other two. A state
    ''' outside these three cases leaves the buttons unchanged.
    ''' </summary>
    Private Sub UpdateGraphState(ByVal State As PridaTra.ENODV2DVAPPLICATION_GRAPH_STATE)

        Select Case State

            Case PridaTra.ENODV2DVAPPLICATION_GRAPH_STATE.GRAPH_STOPPED
                ProcessorStart.Enabled = True
                ProcessorPause.Enabled = True
                ProcessorStop.Enabled = False

            Case PridaTra.ENODV2DVAPPLICATION_GRAPH_STATE.GRAPH_PAUSED
                ProcessorStart.Enabled = True
                ProcessorPause.Enabled = False
                ProcessorStop.Enabled = True

            Case PridaTra.ENODV2DVAPPLICATION_GRAPH_STATE.GRAPH_RUNNING
                ProcessorStart.Enabled = False
                ProcessorPause.Enabled = True
                ProcessorStop.Enabled = True

        End Select

    End Sub

    Private Sub OpenFileDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileDialogButton.Click
        Dim Result As DialogResult
        Dim NewFilename As String
        Dim OldFilename As String

        ' Only an OK result with a path different from the text box changes the logo. Cancelling
        ' or picking the shown file sends nothing.
        Result = LogoOpenFileDialog.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            OldFilename = LogoImageSourceTextBox.Text
            NewFilename = LogoOpenFileDialog.FileName
            If NewFilename <> OldFilename Then
                LogoImageSourceTextBox.Text = NewFilename
                LogoConfiguration(ActiveLogo).Filename = NewFilename
                ' Flags is replaced rather than combined, so only the filename is sent again.
                LogoConfiguration(ActiveLogo).Changes.Flags = PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Filename
                UpdateLogoConfiguration(ActiveLogo)
            End If
        End If
    End Sub

    Private Sub ProcessorStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessorStart.Click
        ' The buttons are set at once instead of waiting for a graph state event, in the same
        ' pattern UpdateGraphState uses for RUNNING.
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

    Private Sub InputComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputComboBox.SelectedIndexChanged
        Dim NewInput As String

        Try
            NewInput = InputComboBox.SelectedItem.ToString
            If CurrentProcessorInput = NewInput Then
                ' Exiting inside the Try skips the enabling code below when the same device is
                ' picked again.
                Exit Sub
            End If
            ' The name is stored before the processor is told. If that assignment throws, the
            ' message shows, the name stays recorded and the code still goes on to enable the logo
            ' controls.
            CurrentProcessorInput = NewInput
            Processor.CurrentInputDevice = NewInput
            NewInput = Processor.CurrentInputDevice
        Catch ex As Exception
            MsgBox("InputComboBox_SelectedIndexChanged() failed." & vbNewLine & ex.Message)
        End Try

        ' Only enable the start button if the processor is stopped
        If Processor.ProcessorGraphMode <> PridaTra.ENODV2DVAPPLICATION_GRAPH_MODE.INCOMPLETE Then
            ProcessorStart.Enabled = True
            ProcessorPause.Enabled = False
            ProcessorStop.Enabled = False
        End If

        ' Enable the other logo related controls
        OpenFileDialogButton.Enabled = True
        LogoImageSourceTextBox.Enabled = True
        ' Replaces any filename shown for the active logo, though LogoConfiguration keeps it.
        ' Picking that same file again then counts as a change, because OpenFileDialogButton_Click
        ' compares against this text.
        LogoImageSourceTextBox.Text = "Select an image for use as the logo ------>"
        LogoYCoordinate.Enabled = True
        LogoXCoordinate.Enabled = True
        LogoAppearance.Enabled = True
        LogoAppearanceCombo.Enabled = True
        Label3.Enabled = True
        Label4.Enabled = True
        Label5.Enabled = True
        Label6.Enabled = True
        Label7.Enabled = True
        LogoAppearance.Enabled = True
        ActiveLogoControl.Enabled = True
        LogoVisible.Enabled = True

    End Sub

    Private Sub OutputComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputComboBox.SelectedIndexChanged
        Dim NewOutput As String

        Try
            NewOutput = OutputComboBox.SelectedItem.ToString
            If CurrentProcessorOutput = NewOutput Then
                Exit Sub
            End If
            CurrentProcessorOutput = NewOutput
            Processor.CurrentOutputDevice = NewOutput
        Catch ex As Exception
            MsgBox("OutputComboBox_SelectedIndexChanged failed." & vbNewLine & ex.Message)
        End Try

        ' Only enable the start button if the processor is stopped
        If Processor.ProcessorGraphMode <> PridaTra.ENODV2DVAPPLICATION_GRAPH_MODE.INCOMPLETE Then
            ProcessorStart.Enabled = True
            ProcessorPause.Enabled = False
            ProcessorStop.Enabled = False
        End If

    End Sub

    Private Sub ActiveLogoControl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActiveLogoControl.ValueChanged
        ' Returns early when the control is set to the logo already active, as Form1_Load does, so
        ' UpdateGUI is not run for nothing.
        If ActiveLogoControl.Value = ActiveLogo Then
            Exit Sub
        End If
        ' The numeric control's Decimal value is converted to the UInteger index used by both
        ' arrays.
        ActiveLogo = Convert.ToUInt32(ActiveLogoControl.Value)
        UpdateGUI()
    End Sub

    Private Sub LogoXCoordinate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoXCoordinate.ValueChanged
        Dim NewOriginX As Integer

        NewOriginX = Convert.ToInt32(LogoXCoordinate.Value)
        ' Prevents an echo: UpdateGUI and Form1_Load write this control, and the equal stored
        ' value makes the handler exit without sending.
        If NewOriginX = LogoConfiguration(ActiveLogo).OriginX Then
            Exit Sub
        End If

        LogoConfiguration(ActiveLogo).OriginX = NewOriginX
        ' Only the OriginX flag is set, so UpdateLogoConfiguration sends the X coordinate alone.
        LogoConfiguration(ActiveLogo).Changes.Flags = PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginX
        UpdateLogoConfiguration(ActiveLogo)
    End Sub

    Private Sub LogoYCoordinate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoYCoordinate.ValueChanged
        Dim NewOriginY As Integer

        NewOriginY = Convert.ToInt32(LogoYCoordinate.Value)
        If NewOriginY = LogoConfiguration(ActiveLogo).OriginY Then
            Exit Sub
        End If

        LogoConfiguration(ActiveLogo).OriginY = NewOriginY
        ' Only the OriginY flag is set, so UpdateLogoConfiguration sends the Y coordinate alone.
        LogoConfiguration(ActiveLogo).Changes.Flags = PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.OriginY
        UpdateLogoConfiguration(ActiveLogo)
    End Sub

    Private Sub EnableLogoOverlay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableLogoOverlay.CheckedChanged
        ' Switches the overlay as a whole, apart from each logo's own visibility. Form1_Load
        ' checks it, so overlays are on while every logo stays hidden.
        Processor.LogoOverlayEnable = EnableLogoOverlay.Checked
    End Sub

    Private Sub LogoAppearanceCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogoAppearanceCombo.SelectedIndexChanged
        Dim NewAppearance As Integer

        ' The combo's item index is stored as the appearance value, so the item order must match
        ' the appearance values. Form1_Load and UpdateGUI rely on the same mapping in reverse.
        NewAppearance = LogoAppearanceCombo.SelectedIndex
        If NewAppearance = LogoConfiguration(ActiveLogo).Appearance Then
            Exit Sub
        End If

        LogoConfiguration(ActiveLogo).Appearance = NewAppearance
        LogoConfiguration(ActiveLogo).Changes.Flags = PridaTra.ENODV2DVAPPLICATION_LOGO_CONFIG_CHANGES_FLAGS.Appearance
        UpdateLogoConfiguration(ActiveLogo)
    End Sub

    Private Sub LogoVisible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoVisible.CheckedChanged

        ' The guard lets UpdateGUI set the box to the stored value without sending it again.
        If LogoVisible.Checked = LogoVisibility(ActiveLogo) Then
            Exit Sub
        End If
        LogoVisibility(ActiveLogo) = LogoVisible.Checked
        ' Visibility bypasses Changes.Flags and goes straight to the processor for the active
        ' logo.
        Processor.SetLogoVisibleEx(ActiveLogo, LogoVisibility(ActiveLogo))
    End Sub

    Private Sub PollNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PollNow.Click
        ' Replaces the snapshot and rewrites all three labels without comparing. The event handler
        ' then compares later data against this new baseline.
        EmbeddedData = Processor.PollEmbeddedData()
        UpdateDateTimeDisplay()
    End Sub

    Private Sub HandleNewEmbeddedDataAvailableEvent()
        NewEmbeddedData = Processor.PollEmbeddedData()

        ' Only labels whose packed value differs from the previous snapshot are formatted again.
        If NewEmbeddedData.VAuxRecDatePack <> EmbeddedData.VAuxRecDatePack Then
            RecDate.Text = Processor.RecDateToString(UIntToInt(NewEmbeddedData.VAuxRecDatePack))
        End If

        If NewEmbeddedData.VAuxRecTimePack <> EmbeddedData.VAuxRecTimePack Then
            RecTime.Text = Processor.RecTimeToString(UIntToInt(NewEmbeddedData.VAuxRecTimePack))
        End If

        If NewEmbeddedData.TitleTimeCodePack <> EmbeddedData.TitleTimeCodePack Then
            ' A nonzero DropFrame is passed as True. The pack is reinterpreted as a signed
            ' Integer, as the formatting calls take.
            Timecode.Text = Processor.TimecodeToString(NewEmbeddedData.DropFrame <> 0, UIntToInt(NewEmbeddedData.TitleTimeCodePack))
        End If

        ' Saved last so that the next event compares against this data.
        EmbeddedData = NewEmbeddedData
    End Sub

    Private Sub HandleNewGraphState(ByVal lState As Integer)
        ' The Integer from the event is passed to a parameter of the graph state enumeration type
        ' and converted implicitly.
        UpdateGraphState(lState)
    End Sub

    ''' <summary>
    ''' While the box is checked, the processor's two events reach their handlers above.
    ''' </summary>
    Private Sub AutoEvents_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AutoEvents.Checked Then
            ' CheckedChanged fires only when the value changes, so adds and removes alternate and
            ' neither handler is attached twice.
            AddHandler Processor.NewEmbeddedDataAvailable, AddressOf HandleNewEmbeddedDataAvailableEvent
            AddHandler Processor.NewGraphState, AddressOf HandleNewGraphState
        Else
            RemoveHandler Processor.NewEmbeddedDataAvailable, AddressOf HandleNewEmbeddedDataAvailableEvent
            RemoveHandler Processor.NewGraphState, AddressOf HandleNewGraphState
        End If
    End Sub

    Private Sub UpdateDateTimeDisplay()
        ' Formats all three fields from the current snapshot, whether or not they changed.
        Timecode.Text = Processor.TimecodeToString(EmbeddedData.DropFrame <> 0, UIntToInt(EmbeddedData.TitleTimeCodePack))
        RecDate.Text = Processor.RecDateToString(UIntToInt(EmbeddedData.VAuxRecDatePack))
        RecTime.Text = Processor.RecTimeToString(UIntToInt(EmbeddedData.VAuxRecTimePack))
    End Sub

#Region "Input Device Control"

    Private Sub InputSearchRev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputSearchRev.Click
        ' True sends the command to the input device. The Output region sends the same commands
        ' with False, and RefreshDeviceControls reads states with the same meaning.
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.SEARCH_REV, True)
    End Sub

    Private Sub InputPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputPlay.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.PLAY, True)
    End Sub

    Private Sub InputPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputPause.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.PAUSE, True)
    End Sub

    Private Sub InputSearchFwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputSearchFwd.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.SEARCH_FWD, True)
    End Sub

    Private Sub InputRew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputRew.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.REW, True)
    End Sub

    Private Sub InputRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputRec.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.REC, True)
    End Sub

    Private Sub InputStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputStop.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.STOP, True)
    End Sub

    Private Sub InputFfw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputFfw.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.FFW, True)
    End Sub

#End Region

#Region "Output Device Control"

    Private Sub OutputSearchRev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputSearchRev.Click
        ' False sends the command to the output device.
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.SEARCH_REV, False)
    End Sub

    Private Sub OutputPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputPlay.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.PLAY, False)
    End Sub

    Private Sub OutputPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputPause.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.PAUSE, False)
    End Sub

    Private Sub OutputSearchFwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputSearchFwd.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.SEARCH_FWD, False)
    End Sub

    Private Sub OutputRew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputRew.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.REW, False)
    End Sub

    Private Sub OutputRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputRec.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.REC, False)
    End Sub

    Private Sub OutputStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputStop.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.STOP, False)
    End Sub

    Private Sub OutputFfw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputFfw.Click
        Processor.ClickDeviceControlButton(PridaTra.ENODV2DVAPPLICATION_TRANSPORT_CONTROL.FFW, False)
    End Sub

#End Region

#Region "Helper Functions"

    ''' <summary>
    ''' Enabled comes from each Enable flag and Checked from the matching Set flag. The check
    ''' boxes have AutoCheck off, so clicking one sends the command, but its checked look changes
    ''' only here.
    ''' </summary>
    Private Sub RefreshDeviceControls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshDeviceControls.Click
        Dim InputState As PridaTra.ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE
        Dim OutputState As PridaTra.ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE

        ' Both states are read first, then each button is set from its own flag bits.
        InputState = Processor.GetDeviceControlTransportState(True)
        OutputState = Processor.GetDeviceControlTransportState(False)

        InputPause.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PauseEnable) <> 0
        InputPause.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PauseSet) <> 0
        InputPlay.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PlayEnable) <> 0
        InputPlay.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PlaySet) <> 0
        InputRec.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RecEnable) <> 0
        InputRec.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RecSet) <> 0
        InputStop.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.StopEnable) <> 0
        InputStop.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.StopSet) <> 0

        InputRew.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RewEnable) <> 0
        InputRew.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RewSet) <> 0
        InputFfw.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.FfwEnable) <> 0
        InputFfw.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.FfwSet) <> 0
        InputSearchFwd.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchFwdEnable) <> 0
        InputSearchFwd.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchFwdSet) <> 0
        InputSearchRev.Enabled = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchRevEnable) <> 0
        InputSearchRev.Checked = (InputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchRevSet) <> 0

        OutputPause.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PauseEnable) <> 0
        OutputPause.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PauseSet) <> 0
        OutputPlay.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PlayEnable) <> 0
        OutputPlay.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.PlaySet) <> 0
        OutputRec.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RecEnable) <> 0
        OutputRec.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RecSet) <> 0
        OutputStop.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.StopEnable) <> 0
        OutputStop.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.StopSet) <> 0

        OutputRew.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RewEnable) <> 0
        OutputRew.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.RewSet) <> 0
        OutputFfw.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.FfwEnable) <> 0
        OutputFfw.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.FfwSet) <> 0
        OutputSearchFwd.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchFwdEnable) <> 0
        OutputSearchFwd.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchFwdSet) <> 0
        OutputSearchRev.Enabled = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchRevEnable) <> 0
        OutputSearchRev.Checked = (OutputState.TransportStateFlags And ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS.SearchRevSet) <> 0

    End Sub

    Private Sub SetInputFile(ByVal Filename As String)
        ' Sets a file path as the processor's input in place of a device.
        Processor.InputAsFile = Filename
    End Sub

    Private Sub SetOutputFile(ByVal Filename As String, ByVal Type1 As Boolean)
        Processor.SetOutputAsFile(Filename, False, Type1)
    End Sub

    Private Sub SetInputMonitor(Optional ByVal Resolution As UInt64 = ENODV2DVAPPLICATION_DVRESOLUTION.Quarter)
        ' Gives the processor the panel's window handle to draw into, then the resolution. Called
        ' without an argument, the resolution defaults to Quarter.
        Processor.InputMonitorWnd = InputMonitor.Handle
        Processor.InputMonitorResolution = Resolution
    End Sub

    Private Sub SetOutputMonitor(Optional ByVal Resolution As UInt64 = ENODV2DVAPPLICATION_DVRESOLUTION.Quarter)
        ' Same steps as SetInputMonitor, using the output panel and the output monitor properties.
        Processor.OutputMonitorWnd = OutputMonitor.Handle
        Processor.OutputMonitorResolution = Resolution
    End Sub

    ''' <summary>
    ''' Reinterprets the 32 bits of U as a signed Integer. Values above Int32.MaxValue have 2^32
    ''' subtracted in three steps, inside a 64-bit temporary so that no step overflows. For example,
    ''' 4294967295 becomes -1 and 2147483648 becomes -2147483648; values up to 2147483647 pass
    ''' through unchanged.
    ''' </summary>
    Private Function UIntToInt(ByVal U As UInteger) As Integer
        Dim R As Int64
        R = U
        If R > Int32.MaxValue Then
            R -= Int32.MaxValue
            R -= Int32.MaxValue
            R -= 2
        End If
        ' R is always within Integer range here, so narrowing it on return cannot fail.
        Return R
    End Function

#End Region

End Class
