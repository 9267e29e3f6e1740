' Stand-in for the media player's ActiveX control (AxWMPLib), another maker's player that can't run
' here: a plain, empty control with the members that LiveStreaming's Form3 uses.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Windows.Forms.Control
        Implements ComponentModel.ISupportInitialize

        ''' <summary>
        ''' The player's saved settings from the form's resources; none are needed here.
        ''' </summary>
        Public OcxState As Windows.Forms.AxHost.State
        Public ReadOnly Ctlcontrols As New IWMPControls

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The player's transport; with nothing playing, stop has nothing to do.
    ''' </summary>
    Public Class IWMPControls
        Public Sub [stop]()
        End Sub
    End Class
End Namespace
