Imports PridaTra
''' <summary>
''' The form owns one application object for its whole life. It is created with the form and quit
''' when the form closes, which also ends this tool because shutdown follows the main form closing.
''' </summary>
Public Class AudioOptionsForm
    ' Create a dvproc object. 
    Dim proc As ZenderixDV2DVApplication = New ZenderixDV2DVApplicationClass
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization code after InitializeComponent().
    End Sub
    ' This sub is linked to the "Refresh" button
    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        ' Set the displayed selections for the drop-down menus to the selected devices
        InputComboBox.SelectedItem = proc.AudioRendererInputDevice
        ' Changing SelectedItem raises SelectedIndexChanged, so the handlers below write the shown
        ' device back to the application.
        OutputComboBox.SelectedItem = proc.AudioRendererOutputDevice
    End Sub
    ' This sub is linked to the input drop-down menu
    Private Sub InputComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputComboBox.SelectedIndexChanged
        ' Set the selected input devices to the value choosen by the user
        proc.AudioRendererInputDevice() = CStr(InputComboBox.SelectedItem)
    End Sub
    ' This sub is linked to the output drop-down menu
    Private Sub OutputComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputComboBox.SelectedIndexChanged
        ' Set the selected output devices to the value choosen by the user
        proc.AudioRendererOutputDevice() = CStr(OutputComboBox.SelectedItem)
    End Sub

    ' This sub is linked to the closing of the form
    Private Sub AudioOptionsForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Make the application quit
        proc.Quit()
    End Sub
    ' This sub is linked to the loading of the form
    Private Sub AudioOptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Make the application visible
        proc.Visible() = True
        ' Populate the lists with the available audio devices
        PopulateLists()
        ' Monitor the audio of both input and output
        proc.AudioRendererMonitorInput() = True
        proc.AudioRendererMonitorOutput() = True
        ' Do not auto select input or output devices
        proc.AudioRendererAutoSelectInput() = False
        proc.AudioRendererAutoSelectOutput() = False
    End Sub
    ' This sub is used to populate the input and output audio device devices lists
    Private Sub PopulateLists()
        ' Obtain the total number of audio devices
        Dim devcount As Integer = proc.AudioDeviceCount()
        ' Iterate through each device
        For i As Integer = 0 To devcount - 1 Step 1
            ' Obtain the name of each device
            Dim DeviceName As String = proc.GetAudioDeviceName(i)
            ' Add the audio device name to the input and output boxes
            Me.InputComboBox.Items.Add(DeviceName)
            ' Both lists get the same names in device order, so list index i is device i. With a
            ' count of zero both lists stay empty. Adding items selects nothing, so no device is
            ' set here.
            Me.OutputComboBox.Items.Add(DeviceName)
        Next i
    End Sub
End Class
