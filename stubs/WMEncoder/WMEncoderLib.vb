' Stand-in for the media encoder's COM library (WMEncoderLib), another maker's encoder that can't
' run here. It encodes nothing: it keeps the sessions' source groups, sources, profile and port,
' takes its profile names from the file that WMENCODER_PROFILES names, one a line, and moves its
' run state as the encoder does, raising OnStateChange with each new state. The library's
' interfaces are plain classes here, with only the members that LiveStreaming's Form3 calls.
Namespace WMEncoderLib

    Public Enum WMENC_SOURCE_TYPE
        WMENC_AUDIO
        WMENC_VIDEO
    End Enum

    Public Enum WMENC_BROADCAST_PROTOCOL
        WMENC_PROTOCOL_HTTP
    End Enum

    Public Enum WMENC_ENCODER_STATE
        WMENC_ENCODER_STARTING
        WMENC_ENCODER_RUNNING
        WMENC_ENCODER_PAUSED
        WMENC_ENCODER_STOPPING
        WMENC_ENCODER_STOPPED
        WMENC_ENCODER_END_PREPROCESS
        WMENC_ENCODER_PAUSING
    End Enum

    Public Class IWMEncProfile
        Public ReadOnly Name As String

        Friend Sub New(ByVal Name As String)
            Me.Name = Name
        End Sub
    End Class

    Public Class IWMEncProfileCollection
        Private ReadOnly Profiles As New List(Of IWMEncProfile)

        Friend Sub New()
            Dim File As String = Environment.GetEnvironmentVariable("WMENCODER_PROFILES")
            If File IsNot Nothing Then
                For Each Line As String In IO.File.ReadAllLines(File)
                    Profiles.Add(New IWMEncProfile(Line.Trim()))
                Next
            End If
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Profiles.Count
            End Get
        End Property

        Public Function Item(ByVal Index As Integer) As IWMEncProfile
            Return Profiles(Index)
        End Function
    End Class

    Public Class IWMEncSource
        Public ReadOnly Type As WMENC_SOURCE_TYPE
        ''' <summary>
        ''' The input's URL, such as "DEVICE://name"; Nothing until SetInput.
        ''' </summary>
        Public Input As String

        Friend Sub New(ByVal Type As WMENC_SOURCE_TYPE)
            Me.Type = Type
        End Sub

        Public Sub SetInput(ByVal Input As String, ByVal Scheme As String, ByVal InitData As String)
            Me.Input = Input
        End Sub
    End Class

    Public Class IWMEncSourceGroup
        Public ReadOnly Name As String
        Public ReadOnly Sources As New List(Of IWMEncSource)
        Public Profile As IWMEncProfile

        Friend Sub New(ByVal Name As String)
            Me.Name = Name
        End Sub

        Public Function AddSource(ByVal Type As WMENC_SOURCE_TYPE) As IWMEncSource
            AddSource = New IWMEncSource(Type)
            Sources.Add(AddSource)
        End Function
    End Class

    Public Class IWMEncSourceGroupCollection
        Inherits List(Of IWMEncSourceGroup)

        Public Overloads Function Add(ByVal Name As String) As IWMEncSourceGroup
            Add = New IWMEncSourceGroup(Name)
            MyBase.Add(Add)
        End Function
    End Class

    Public Class IWMEncBroadcast
        Private ReadOnly Ports As New Dictionary(Of WMENC_BROADCAST_PROTOCOL, Integer)

        Public Property PortNumber(ByVal Protocol As WMENC_BROADCAST_PROTOCOL) As Integer
            Get
                Return Ports(Protocol)
            End Get
            Set(ByVal Value As Integer)
                Ports(Protocol) = Value
            End Set
        End Property
    End Class

    Public Class WMEncoder
        Public ReadOnly SourceGroupCollection As New IWMEncSourceGroupCollection
        Public ReadOnly ProfileCollection As New IWMEncProfileCollection
        Public ReadOnly Broadcast As New IWMEncBroadcast
        Private State As WMENC_ENCODER_STATE = WMENC_ENCODER_STATE.WMENC_ENCODER_STOPPED

        Public Event OnStateChange(ByVal enumState As WMENC_ENCODER_STATE)

        Public ReadOnly Property RunState() As WMENC_ENCODER_STATE
            Get
                Return State
            End Get
        End Property

        Private Sub ChangeState(ByVal NewState As WMENC_ENCODER_STATE)
            State = NewState
            RaiseEvent OnStateChange(NewState)
        End Sub

        ''' <summary>
        ''' Checks the session: every source group needs a profile and every source an input.
        ''' </summary>
        Public Sub PrepareToEncode(ByVal Prepare As Boolean)
            For Each Group As IWMEncSourceGroup In SourceGroupCollection
                If Group.Profile Is Nothing Then
                    Throw New InvalidOperationException("Source group " & Group.Name & " has no profile.")
                End If
                If Group.Sources.Exists(Function(Source) Source.Input Is Nothing) Then
                    Throw New InvalidOperationException("A source of group " & Group.Name & " has no input.")
                End If
            Next
            ChangeState(WMENC_ENCODER_STATE.WMENC_ENCODER_END_PREPROCESS)
        End Sub

        Public Sub Start()
            ChangeState(WMENC_ENCODER_STATE.WMENC_ENCODER_RUNNING)
        End Sub

        Public Sub Pause()
            ChangeState(WMENC_ENCODER_STATE.WMENC_ENCODER_PAUSED)
        End Sub

        Public Sub [Stop]()
            ChangeState(WMENC_ENCODER_STATE.WMENC_ENCODER_STOPPED)
        End Sub
    End Class

    Public Class WMEncoderApp
        Public ReadOnly Encoder As New WMEncoder
        ''' <summary>
        ''' Whether the encoder's own window shows; there is none here.
        ''' </summary>
        Public Visible As Boolean
    End Class
End Namespace
