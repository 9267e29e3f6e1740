' Drives a ZenderixDV2DVApplication's video proc amp from this form. Load creates and shows the
' application object, and each checkbox or scroll event then pushes one control's value into one
' of its properties. Every handler reads the proc field, so they all rely on Load having run
' first. Closing the form calls Quit on that same instance. Slider values are negated before use,
' and gain and offset sliders are also scaled to doubles.
Option Strict On
Imports PridaTra

Public Class VideoProcAmpForm
    Private WithEvents proc As ZenderixDV2DVApplication
    Private Sub VideoProcAmpForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Shuts down the application object created in Load when the form closes.
        proc.Quit()
    End Sub

    Private Sub VideoProcAmpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        proc = New ZenderixDV2DVApplication()
        proc.Visible = True
        ' Processing starts switched off while each sub-feature is switched on, so turning it on
        ' is left to the EnableProcAmp checkbox.
        proc.VideoProcAmpEnable = False
        proc.VideoProcAmpCbEnable = True
        proc.VideoProcAmpCrEnable = True
        proc.VideoProcAmpLumaEnable = True
        proc.VideoProcAmpPhaseEnable = True
        proc.VideoProcAmpSplitScreenEnable = True
        proc.VideoProcAmpVectorscopeEnable = True
        proc.VideoProcAmpWaveformEnable = True
    End Sub

    Private Sub EnableProcAmp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableProcAmp.CheckedChanged
        proc.VideoProcAmpEnable = EnableProcAmp.Checked
    End Sub

    Private Sub Phase_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Phase.Scroll
        ' Negated only, so a slider value of 20 sends a shift of -20.
        proc.VideoProcAmpPhaseShift = -Phase.Value
    End Sub

    Private Sub SplitScreen_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SplitScreen.Scroll
        proc.VideoProcAmpSplitScreenPosition = SplitScreen.Value
    End Sub

    Private Sub LumaGain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles LumaGain.Scroll
        ' VB's / always returns a Double, so a slider value of 15 becomes -1.5.
        proc.VideoProcAmpLumaGain = CDbl(-LumaGain.Value / 10)
    End Sub

    Private Sub LumaOffset_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles LumaOffset.Scroll
        ' Offsets divide by 8.8 instead of 10, so a slider value of 44 gives -5.0.
        proc.VideoProcAmpLumaOffset = CDbl(-LumaOffset.Value / 8.8)
    End Sub

    Private Sub CrGain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CrGain.Scroll
        proc.VideoProcAmpCrGain = CDbl(-CrGain.Value / 10)
    End Sub

    Private Sub CrOffset_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CrOffset.Scroll
        proc.VideoProcAmpCrOffset = CDbl(-CrOffset.Value / 8.8)
    End Sub

    Private Sub CbGain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CbGain.Scroll
        proc.VideoProcAmpCbGain = CDbl(-CbGain.Value / 10)
    End Sub

    Private Sub CbOffset_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CbOffset.Scroll
        proc.VideoProcAmpCbOffset = CDbl(-CbOffset.Value / 8.8)
    End Sub
End Class
