Imports PridaTra
Imports WMEncoderLib
Imports Xunit
Imports _LiveStreaming

''' <summary>
''' xUnit makes a new instance for each test. The constructor therefore gives every test a freshly
''' shown Form3, with the sample devices and encoder profiles set before Show.
''' </summary>
Public Class LiveStreamingTests
    Implements IDisposable

    Private ReadOnly Form As New Form3

    Sub New()
        UseSampleDevices()
        UseSampleProfiles()
        Form.Show()
    End Sub

    ''' <summary>
    ''' A test that closes the form itself leaves it disposed, so the Close button is clicked here
    ''' only for forms that are still open.
    ''' </summary>
    Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then
            Form.ButtonClose.PerformClick()
        End If
    End Sub

    Private ReadOnly Property Encoder As WMEncoder
        Get
            ' Member reads the form's Encoder field by reflection, or the property a WithEvents
            ' field becomes.
            Return Member(Of WMEncoder)(Form, "Encoder")
        End Get
    End Property

    Private Function EncoderButtons() As Boolean()
        ' The flags come in the order Start, Pause, Stop, Show encoder, and the tests compare all
        ' four as one array.
        Return {Form.EncoderStart.Enabled, Form.EncoderPause.Enabled, Form.EncoderStop.Enabled, Form.ShowEncoder.Enabled}
    End Function

    ''' <summary>
    ''' Showing the form alone must build one source group. Its video and audio sources both take
    ''' the virtual DV source device, and it uses the named profile and HTTP port 8080. The encoder
    ''' must be prepared (END_PREPROCESS), leaving only Start and Show enabled.
    ''' </summary>
    <Fact>
    Sub TheStartPreparesAnEncoderSessionFromTheVirtualSource()
        Dim Group As IWMEncSourceGroup = Assert.Single(Encoder.SourceGroupCollection)
        Assert.Equal(2, Group.Sources.Count)
        Assert.Equal(WMENC_SOURCE_TYPE.WMENC_VIDEO, Group.Sources(0).Type)
        Assert.Equal(WMENC_SOURCE_TYPE.WMENC_AUDIO, Group.Sources(1).Type)
        Assert.All(Group.Sources, Sub(Source) Assert.Equal("DEVICE://Enosoft Virtual DV Source", Source.Input))
        Assert.Equal("Enosoft Test 1", Group.Profile.Name)
        Assert.Equal(8080, Encoder.Broadcast.PortNumber(WMENC_BROADCAST_PROTOCOL.WMENC_PROTOCOL_HTTP))
        Assert.True(Member(Of Boolean)(Form, "EncoderReady"))
        Assert.Equal(WMENC_ENCODER_STATE.WMENC_ENCODER_END_PREPROCESS, Encoder.RunState)
        Assert.Equal({True, False, False, True}, EncoderButtons())
    End Sub

    ''' <summary>
    ''' Calling the encoder directly raises OnStateChange, so the buttons follow states the form did
    ''' not ask for. Running enables Pause and Stop, paused enables Start and Stop, and stopped
    ''' returns to Start and Show.
    ''' </summary>
    <Fact>
    Sub TheEncodersStateEventsSetTheButtons()
        Encoder.Start()
        Assert.Equal({False, True, True, False}, EncoderButtons())
        Encoder.Pause()
        Assert.Equal({True, False, True, False}, EncoderButtons())
        Encoder.Stop()
        Assert.Equal({True, False, False, True}, EncoderButtons())
    End Sub

    ''' <summary>
    ''' The input list holds only the external cameras. With a parallel output enabled, choosing an
    ''' output removes all chains, sets the device and adds one virtual DV chain. The form keeps the
    ''' cookie 1 returned by that add in Cookie.
    ''' </summary>
    <Fact>
    Sub InputsAreExternalAndAParallelOutputAddsAVirtualDVChain()
        Assert.Equal({"DV Camera 1", "DV Camera 2"}, Form.InputComboBox.Items.Cast(Of String)())
        Form.InputComboBox.SelectedIndex = 1
        Form.EnableParallelOutput.Checked = True
        Dim Lines As String() = Trace(Sub() Form.OutputComboBox.SelectedItem = "DV Deck")
        Assert.Equal({"RemoveAllOutputChains()", "CurrentOutputDevice = DV Deck", "AddVirtualDVOutputChain(0)"}, Lines)
        Assert.Equal(1L, Member(Of Long)(Form, "Cookie"))
        Assert.True(Form.ProcessorStart.Enabled)
    End Sub

    ''' <summary>
    ''' Each logo control sends a single call for logo 0 that carries only its own field. Appearance
    ''' index 1 maps to SemiTransparent.
    ''' </summary>
    <Fact>
    Sub ALogoEditSendsOnlyItsField()
        Form.InputComboBox.SelectedIndex = 0
        Assert.Equal({"SetLogoOriginXEx(0, 32)"}, Trace(Sub() Form.LogoXCoordinate.Value = 32))
        Assert.Equal({"SetLogoOriginYEx(0, 8)"}, Trace(Sub() Form.LogoYCoordinate.Value = 8))
        Assert.Equal({"SetLogoAppearanceEx(0, SemiTransparent)"}, Trace(Sub() Form.LogoAppearanceCombo.SelectedIndex = 1))
    End Sub

    <Fact>
    Sub TheShowBoxesShowTheProcessorAndTheEncoder()
        Form.ShowProcessor.Checked = True
        Assert.True(Member(Of ZenderixDV2DVApplication)(Form, "Processor").Visible)
        Form.ShowEncoder.Checked = True
        Assert.True(Member(Of WMEncoderApp)(Form, "EncoderApp").Visible)
    End Sub

    <Fact>
    Sub CloseQuitsTheProcessorAndCloses()
        Assert.Equal({"Quit()"}, Trace(AddressOf Form.ButtonClose.PerformClick))
        Assert.True(Form.IsDisposed)
    End Sub

    ''' <summary>
    ''' Pausing, waiting 300 ms and starting again is expected to drop frames. Pumping for 1.3 s
    ''' lets the form handle its events and write the label as dropped/total, where total is Dropped
    ''' plus DroppedNoItem; for example, 5 and 2 show "5/7".
    ''' </summary>
    <Fact>
    Sub NewEmbeddedDataShowsTheDroppedFrameCounts()
        Form.InputComboBox.SelectedIndex = 0
        Form.OutputComboBox.SelectedIndex = 0
        Form.ProcessorStart.PerformClick()
        Form.ProcessorPause.PerformClick()
        Threading.Thread.Sleep(300)
        Form.ProcessorStart.PerformClick()
        Pump(1.3)
        Dim Dropped, DroppedNoItem As Integer
        Member(Of ZenderixDV2DVApplication)(Form, "Processor").GetDroppedFrames(Dropped, DroppedNoItem)
        Assert.True(Dropped > 0)
        Assert.Equal("Dropped frames: " & Dropped & "/" & (Dropped + DroppedNoItem), Form.DroppedFrames.Text)
    End Sub
End Class
