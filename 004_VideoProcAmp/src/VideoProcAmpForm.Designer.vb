<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VideoProcAmpForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EnableProcAmp = New System.Windows.Forms.CheckBox
        Me.SplitScreen = New System.Windows.Forms.HScrollBar
        Me.Phase = New System.Windows.Forms.VScrollBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LumaGain = New System.Windows.Forms.VScrollBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LumaOffset = New System.Windows.Forms.VScrollBar
        Me.Label5 = New System.Windows.Forms.Label
        Me.ChromaGain = New System.Windows.Forms.VScrollBar
        Me.ChromaOffset = New System.Windows.Forms.VScrollBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CrGain = New System.Windows.Forms.VScrollBar
        Me.CrOffset = New System.Windows.Forms.VScrollBar
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CbGain = New System.Windows.Forms.VScrollBar
        Me.CbOffset = New System.Windows.Forms.VScrollBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'EnableProcAmp
        '
        Me.EnableProcAmp.AutoSize = True
        Me.EnableProcAmp.Location = New System.Drawing.Point(13, 13)
        Me.EnableProcAmp.Name = "EnableProcAmp"
        Me.EnableProcAmp.Size = New System.Drawing.Size(108, 17)
        Me.EnableProcAmp.TabIndex = 0
        Me.EnableProcAmp.Text = "Enable Proc Amp"
        Me.EnableProcAmp.UseVisualStyleBackColor = True
        '
        'SplitScreen
        '
        Me.SplitScreen.LargeChange = 1
        Me.SplitScreen.Location = New System.Drawing.Point(11, 300)
        Me.SplitScreen.Maximum = 89
        Me.SplitScreen.Name = "SplitScreen"
        Me.SplitScreen.Size = New System.Drawing.Size(303, 14)
        Me.SplitScreen.TabIndex = 1
        Me.SplitScreen.Value = 44
        '
        'Phase
        '
        Me.Phase.LargeChange = 1
        Me.Phase.Location = New System.Drawing.Point(151, 61)
        Me.Phase.Maximum = 180
        Me.Phase.Minimum = -180
        Me.Phase.Name = "Phase"
        Me.Phase.Size = New System.Drawing.Size(17, 195)
        Me.Phase.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(139, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Phase"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(146, 266)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Shift"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LumaGain
        '
        Me.LumaGain.LargeChange = 1
        Me.LumaGain.Location = New System.Drawing.Point(22, 61)
        Me.LumaGain.Maximum = 400
        Me.LumaGain.Minimum = -200
        Me.LumaGain.Name = "LumaGain"
        Me.LumaGain.Size = New System.Drawing.Size(17, 195)
        Me.LumaGain.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Luma"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 266)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Gain"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LumaOffset
        '
        Me.LumaOffset.LargeChange = 1
        Me.LumaOffset.Location = New System.Drawing.Point(51, 61)
        Me.LumaOffset.Maximum = 512
        Me.LumaOffset.Minimum = -512
        Me.LumaOffset.Name = "LumaOffset"
        Me.LumaOffset.Size = New System.Drawing.Size(17, 195)
        Me.LumaOffset.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(45, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Offset"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChromaGain
        '
        Me.ChromaGain.Enabled = False
        Me.ChromaGain.LargeChange = 1
        Me.ChromaGain.Location = New System.Drawing.Point(85, 61)
        Me.ChromaGain.Maximum = 400
        Me.ChromaGain.Minimum = -200
        Me.ChromaGain.Name = "ChromaGain"
        Me.ChromaGain.Size = New System.Drawing.Size(17, 195)
        Me.ChromaGain.TabIndex = 2
        '
        'ChromaOffset
        '
        Me.ChromaOffset.Enabled = False
        Me.ChromaOffset.LargeChange = 1
        Me.ChromaOffset.Location = New System.Drawing.Point(114, 61)
        Me.ChromaOffset.Maximum = 512
        Me.ChromaOffset.Minimum = -512
        Me.ChromaOffset.Name = "ChromaOffset"
        Me.ChromaOffset.Size = New System.Drawing.Size(17, 195)
        Me.ChromaOffset.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(91, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Chroma"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(79, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Gain"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(108, 266)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Offset"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CrGain
        '
        Me.CrGain.LargeChange = 1
        Me.CrGain.Location = New System.Drawing.Point(192, 61)
        Me.CrGain.Maximum = 400
        Me.CrGain.Minimum = -200
        Me.CrGain.Name = "CrGain"
        Me.CrGain.Size = New System.Drawing.Size(17, 195)
        Me.CrGain.TabIndex = 2
        '
        'CrOffset
        '
        Me.CrOffset.LargeChange = 1
        Me.CrOffset.Location = New System.Drawing.Point(221, 61)
        Me.CrOffset.Maximum = 512
        Me.CrOffset.Minimum = -512
        Me.CrOffset.Name = "CrOffset"
        Me.CrOffset.Size = New System.Drawing.Size(17, 195)
        Me.CrOffset.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(206, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Cr"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(186, 266)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Gain"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(215, 266)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Offset"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CbGain
        '
        Me.CbGain.LargeChange = 1
        Me.CbGain.Location = New System.Drawing.Point(256, 61)
        Me.CbGain.Maximum = 400
        Me.CbGain.Minimum = -200
        Me.CbGain.Name = "CbGain"
        Me.CbGain.Size = New System.Drawing.Size(17, 195)
        Me.CbGain.TabIndex = 2
        '
        'CbOffset
        '
        Me.CbOffset.LargeChange = 1
        Me.CbOffset.Location = New System.Drawing.Point(285, 61)
        Me.CbOffset.Maximum = 512
        Me.CbOffset.Minimum = -512
        Me.CbOffset.Name = "CbOffset"
        Me.CbOffset.Size = New System.Drawing.Size(17, 195)
        Me.CbOffset.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(270, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Cb"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(250, 266)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Gain"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(279, 266)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Offset"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VideoProcAmpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(323, 323)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CbOffset)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CrOffset)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CbGain)
        Me.Controls.Add(Me.ChromaOffset)
        Me.Controls.Add(Me.CrGain)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ChromaGain)
        Me.Controls.Add(Me.LumaOffset)
        Me.Controls.Add(Me.LumaGain)
        Me.Controls.Add(Me.Phase)
        Me.Controls.Add(Me.SplitScreen)
        Me.Controls.Add(Me.EnableProcAmp)
        Me.Name = "VideoProcAmpForm"
        Me.Text = "Video Proc Amp"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EnableProcAmp As System.Windows.Forms.CheckBox
    Friend WithEvents SplitScreen As System.Windows.Forms.HScrollBar
    Friend WithEvents Phase As System.Windows.Forms.VScrollBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LumaGain As System.Windows.Forms.VScrollBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LumaOffset As System.Windows.Forms.VScrollBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChromaGain As System.Windows.Forms.VScrollBar
    Friend WithEvents ChromaOffset As System.Windows.Forms.VScrollBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CrGain As System.Windows.Forms.VScrollBar
    Friend WithEvents CrOffset As System.Windows.Forms.VScrollBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CbGain As System.Windows.Forms.VScrollBar
    Friend WithEvents CbOffset As System.Windows.Forms.VScrollBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
