Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives the programs' forms as a user does, and reads what the processor stand-in was told.
''' </summary>
Module Forms

    ''' <summary>
    ''' A form's private field, such as its processor.
    ''' </summary>
    Function Member(Of T)(ByVal owner As Object, ByVal name As String) As T
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim Field As FieldInfo = owner.GetType().GetField(name, Flags)
        If Field IsNot Nothing Then
            Return CType(Field.GetValue(owner), T)
        End If
        ' A WithEvents field is a property over a field of another name.
        Return CType(owner.GetType().GetProperty(name, Flags).GetValue(owner, Nothing), T)
    End Function

    ''' <summary>
    ''' Calls a form's private method.
    ''' </summary>
    Function Invoke(ByVal owner As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(owner, args)
    End Function

    ''' <summary>
    ''' Moves a scroll bar as the user does: its value changes and it raises Scroll.
    ''' </summary>
    Sub Scroll(ByVal bar As ScrollBar, ByVal value As Integer)
        bar.Value = value
        Invoke(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, value))
    End Sub

    ''' <summary>
    ''' Lets the form handle its messages for the given time.
    ''' </summary>
    Sub Pump(ByVal seconds As Double)
        Dim Until As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < Until
    End Sub

    ''' <summary>
    ''' Points the processor stand-in at a devices file of these lines.
    ''' </summary>
    Sub UseDevices(ByVal ParamArray lines() As String)
        Dim File As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(File, lines)
        Environment.SetEnvironmentVariable("PRIDATRA_DEVICES", File)
    End Sub

    ''' <summary>
    ''' The sample devices file that the README's start commands use.
    ''' </summary>
    Sub UseSampleDevices()
        Environment.SetEnvironmentVariable("PRIDATRA_DEVICES", IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Forms).Assembly.Location), "devices.txt"))
    End Sub

    ''' <summary>
    ''' The encoder stand-in's sample profiles file, which the README's start command uses.
    ''' </summary>
    Sub UseSampleProfiles()
        Environment.SetEnvironmentVariable("WMENCODER_PROFILES", IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Forms).Assembly.Location), "profiles.txt"))
    End Sub

    ''' <summary>
    ''' The processor stand-in's trace lines written while the action runs.
    ''' </summary>
    Function Trace(ByVal action As Action) As String()
        Dim Saved As IO.TextWriter = Console.Out
        Dim Writer As New IO.StringWriter
        Console.SetOut(Writer)
        Try
            action()
        Finally
            Console.SetOut(Saved)
        End Try
        Return Writer.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function
End Module
