Imports PridaTra
Imports Xunit
Imports _MultiLogo

''' <summary>
''' A new Form1 is built and shown for each test on the sample devices, and Dispose closes it unless
''' the test already did.
''' </summary>
Public Class MultiLogoTests
    Implements IDisposable

    Private ReadOnly Form As New Form1

    Sub New()
        UseSampleDevices()
        Form.Show()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then
            Form.Close()
        End If
    End Sub

    Private ReadOnly Property Processor As ZenderixDV2DVApplication
        Get
            Return Member(Of ZenderixDV2DVApplication)(Form, "Processor")
        End Get
    End Property

    ''' <summary>
    ''' Picking both devices is the precondition for the transport tests: it enables Start and sets
    ''' the device-to-device graph.
    ''' </summary>
    Private Sub ChooseDevices()
        Form.InputComboBox.SelectedItem = "DV Camera 1"
        Form.OutputComboBox.SelectedItem = "DV Deck"
    End Sub

    Private Function Buttons() As Boolean()
        Return {Form.ProcessorStart.Enabled, Form.ProcessorPause.Enabled, Form.ProcessorStop.Enabled}
    End Function

    ''' <summary>
    ''' The input alone enables the logo controls but not Start. Start waits for the output as well,
    ''' and choosing the output is what sets the graph mode.
    ''' </summary>
    <Fact>
    Sub ChoosingInputAndOutputEnablesStartAndTheLogoControls()
        Form.InputComboBox.SelectedItem = "DV Camera 1"
        Assert.Equal("DV Camera 1", Processor.CurrentInputDevice)
        Assert.True(Form.OpenFileDialogButton.Enabled AndAlso Form.LogoXCoordinate.Enabled AndAlso Form.LogoAppearanceCombo.Enabled)
        Assert.True(Form.ActiveLogoControl.Enabled AndAlso Form.LogoVisible.Enabled)
        Assert.False(Form.ProcessorStart.Enabled)

        Form.OutputComboBox.SelectedItem = "DV Deck"
        Assert.Equal(ENODV2DVAPPLICATION_GRAPH_MODE.DEVICE_TO_DEVICE, Processor.ProcessorGraphMode)
        Assert.Equal({True, False, False}, Buttons())
    End Sub

    ''' <summary>
    ''' Each button gives its own pattern: running enables Pause and Stop, and paused enables Start
    ''' and Stop. Stopped enables Start and Pause, but not Stop.
    ''' </summary>
    <Fact>
    Sub StartPauseStopAndTheGraphStateEventSetTheButtons()
        ChooseDevices()
        Form.ProcessorStart.PerformClick()
        Assert.Equal({False, True, True}, Buttons())
        Form.ProcessorPause.PerformClick()
        Assert.Equal({True, False, True}, Buttons())
        Form.ProcessorStop.PerformClick()
        Assert.Equal({True, True, False}, Buttons())

        ' The processor changing state by itself reaches the buttons through its event.
        Processor.RunProcessor()
        Assert.Equal({False, True, True}, Buttons())
        Processor.PauseProcessor()
        Assert.Equal({True, False, True}, Buttons())
    End Sub

    <Fact>
    Sub StartingSendsTheSettingsOfEveryLogo()
        ' A separate form is traced from Show because the fixture's form was shown before any
        ' trace began. Every logo from 0 to LogoMaxCount - 1 must get the defaults Opaque, NTSC,
        ' and origin 320, 240.
        Dim Started As New Form1
        Dim Sent As String() = Trace(AddressOf Started.Show)
        Started.Close()
        For Logo As Integer = 0 To Processor.LogoMaxCount - 1
            Assert.Contains("SetLogoAppearanceEx(" & Logo & ", Opaque)", Sent)
            Assert.Contains("SetLogoIsNTSCEx(" & Logo & ", True)", Sent)
            Assert.Contains("SetLogoOriginXEx(" & Logo & ", 320)", Sent)
            Assert.Contains("SetLogoOriginYEx(" & Logo & ", 240)", Sent)
        Next
    End Sub

    ''' <summary>
    ''' Edits go to the logo picked in ActiveLogoControl, one call each. Appearance index 2 maps to
    ''' Transparent, and the overlay switch is a single setting that names no logo.
    ''' </summary>
    <Fact>
    Sub ALogoEditSendsOnlyItsFieldForTheActiveLogo()
        ChooseDevices()
        Assert.Equal({"SetLogoOriginXEx(0, 352)"}, Trace(Sub() Form.LogoXCoordinate.Value = 352))
        Assert.Equal({"SetLogoAppearanceEx(0, Transparent)"}, Trace(Sub() Form.LogoAppearanceCombo.SelectedIndex = 2))
        Assert.Equal({"SetLogoVisibleEx(0, True)"}, Trace(Sub() Form.LogoVisible.Checked = True))
        Assert.Equal({"LogoOverlayEnable = False"}, Trace(Sub() Form.EnableLogoOverlay.Checked = False))

        ' Switching shows logo 1's own values and sends nothing.
        Assert.Empty(Trace(Sub() Form.ActiveLogoControl.Value = 1))
        ' Logo 1 still shows the defaults (320, Opaque at index 0, hidden), so the form keeps each
        ' logo's values apart.
        Assert.Equal(320D, Form.LogoXCoordinate.Value)
        Assert.Equal(0, Form.LogoAppearanceCombo.SelectedIndex)
        Assert.False(Form.LogoVisible.Checked)
        ' Only Y changes for logo 1, so logo 0's Y must still read 240 after switching back.
        Assert.Equal({"SetLogoOriginYEx(1, 248)"}, Trace(Sub() Form.LogoYCoordinate.Value = 248))

        ' Switching back restores logo 0's own edits (X 352, appearance index 2, visible) and
        ' again sends nothing.
        Assert.Empty(Trace(Sub() Form.ActiveLogoControl.Value = 0))
        Assert.Equal(352D, Form.LogoXCoordinate.Value)
        Assert.Equal(240D, Form.LogoYCoordinate.Value)
        Assert.Equal(2, Form.LogoAppearanceCombo.SelectedIndex)
        Assert.True(Form.LogoVisible.Checked)
    End Sub

    ''' <summary>
    ''' Poll shows the timecode as hh:mm:ss:ff a few seconds into the run, with the recording date
    ''' and hour compared against this machine's Now.
    ''' </summary>
    <Fact>
    Sub PollNowShowsTheDecodedTimecodeAndRecordingDateAndTime()
        ChooseDevices()
        Form.ProcessorStart.PerformClick()
        Form.PollNow.PerformClick()
        Assert.Matches("^00:00:0\d:\d\d$", Form.Timecode.Text)
        Assert.Equal(Now.ToString("dd/MM/yy"), Form.RecDate.Text)
        Assert.Matches("^" & Now.ToString("HH") & ":\d\d:\d\d$", Form.RecTime.Text)
    End Sub

    ''' <summary>
    ''' With AutoEvents on, a 1.3 s pump lets the processor's events fill the fields. After
    ''' AutoEvents is unchecked, a placeholder written into Timecode survives another pump, so those
    ''' updates have stopped.
    ''' </summary>
    <Fact>
    Sub AutoEventsUpdateTheFieldsUntilUnchecked()
        ChooseDevices()
        Form.ProcessorStart.PerformClick()
        Pump(1.3)
        Assert.Matches("^00:00:0\d:\d\d$", Form.Timecode.Text)
        Assert.Equal(Now.ToString("dd/MM/yy"), Form.RecDate.Text)

        Form.AutoEvents.Checked = False
        Form.Timecode.Text = "--:--:--:--"
        Pump(1.3)
        Assert.Equal("--:--:--:--", Form.Timecode.Text)
        ' After this direct stop, the buttons keep the running pattern rather than the True, True,
        ' False that the Stop button gives.
        Processor.StopProcessor()
        Assert.Equal({False, True, True}, Buttons())
    End Sub

    <Fact>
    Sub ATransportButtonChangesItsDeckAndRefreshShowsIt()
        Form.InputComboBox.SelectedItem = "DV Camera 1"
        ' Invoking OnClick acts as a user click. Refresh then reads the deck back, showing Play
        ' checked and Pause not checked.
        Invoke(Form.InputPlay, "OnClick", EventArgs.Empty)
        Form.RefreshDeviceControls.PerformClick()
        Assert.True(Form.InputPlay.Checked)
        Assert.False(Form.InputPause.Checked)
        Assert.True({Form.InputPlay, Form.InputPause, Form.InputRec, Form.InputStop, Form.InputRew, Form.InputFfw,
                     Form.InputSearchFwd, Form.InputSearchRev}.All(Function(Box) Box.Enabled))
        ' The output deck has no device yet.
        Assert.False(Form.OutputRec.Enabled)

        ' Once the output is chosen, fast forward acts on the output deck and stop on the input
        ' deck. Refresh shows Stop replacing Play on the input.
        Form.OutputComboBox.SelectedItem = "DV Deck"
        Invoke(Form.OutputFfw, "OnClick", EventArgs.Empty)
        Invoke(Form.InputStop, "OnClick", EventArgs.Empty)
        Form.RefreshDeviceControls.PerformClick()
        Assert.True(Form.OutputFfw.Checked AndAlso Form.OutputRec.Enabled)
        Assert.True(Form.InputStop.Checked)
        Assert.False(Form.InputPlay.Checked)
    End Sub

    <Fact>
    Sub ClosingQuitsTheProcessor()
        Assert.Equal({"Quit()"}, Trace(AddressOf Form.Close))
    End Sub

    <Fact>
    Sub UIntToIntKeepsTheBitsOfPacksAboveInt32MaxValue()
        ' UIntToInt keeps the bits: 4294967295 gives -1, 2147483648 gives Integer.MinValue
        ' (-2147483648), and Integer.MaxValue stays as it is.
        Assert.Equal(-1, Invoke(Form, "UIntToInt", UInteger.MaxValue))
        Assert.Equal(Integer.MinValue, Invoke(Form, "UIntToInt", 2147483648UI))
        Assert.Equal(Integer.MaxValue, Invoke(Form, "UIntToInt", CUInt(Integer.MaxValue)))
    End Sub
End Class
