<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.sliderInput = New System.Windows.Forms.TrackBar()
        Me.sliderNoisyInput = New System.Windows.Forms.TrackBar()
        Me.sliderKalmanOutput = New System.Windows.Forms.TrackBar()
        Me.sliderNoiseLevel = New System.Windows.Forms.TrackBar()
        Me.btnStartStop = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.sliderKalmanDiff = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.sliderAvgOutput = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.sliderAvgDiff = New System.Windows.Forms.TrackBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.sliderBias = New System.Windows.Forms.TrackBar()
        Me.sliderScale = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        CType(Me.sliderInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderNoisyInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderKalmanOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderNoiseLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderKalmanDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderAvgOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderAvgDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderBias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'sliderInput
        '
        Me.sliderInput.Location = New System.Drawing.Point(187, 135)
        Me.sliderInput.Maximum = 1000
        Me.sliderInput.Name = "sliderInput"
        Me.sliderInput.Size = New System.Drawing.Size(576, 45)
        Me.sliderInput.TabIndex = 0
        Me.sliderInput.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sliderInput.Value = 500
        '
        'sliderNoisyInput
        '
        Me.sliderNoisyInput.Enabled = False
        Me.sliderNoisyInput.Location = New System.Drawing.Point(187, 186)
        Me.sliderNoisyInput.Maximum = 1000
        Me.sliderNoisyInput.Name = "sliderNoisyInput"
        Me.sliderNoisyInput.Size = New System.Drawing.Size(576, 45)
        Me.sliderNoisyInput.TabIndex = 1
        Me.sliderNoisyInput.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sliderNoisyInput.Value = 500
        '
        'sliderKalmanOutput
        '
        Me.sliderKalmanOutput.Enabled = False
        Me.sliderKalmanOutput.Location = New System.Drawing.Point(187, 328)
        Me.sliderKalmanOutput.Maximum = 1000
        Me.sliderKalmanOutput.Name = "sliderKalmanOutput"
        Me.sliderKalmanOutput.Size = New System.Drawing.Size(576, 45)
        Me.sliderKalmanOutput.TabIndex = 2
        Me.sliderKalmanOutput.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sliderKalmanOutput.Value = 500
        '
        'sliderNoiseLevel
        '
        Me.sliderNoiseLevel.LargeChange = 25
        Me.sliderNoiseLevel.Location = New System.Drawing.Point(635, 12)
        Me.sliderNoiseLevel.Maximum = 100
        Me.sliderNoiseLevel.Name = "sliderNoiseLevel"
        Me.sliderNoiseLevel.Size = New System.Drawing.Size(128, 45)
        Me.sliderNoiseLevel.TabIndex = 3
        Me.sliderNoiseLevel.TickFrequency = 25
        Me.sliderNoiseLevel.Value = 25
        '
        'btnStartStop
        '
        Me.btnStartStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartStop.Location = New System.Drawing.Point(13, 12)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(78, 31)
        Me.btnStartStop.TabIndex = 4
        Me.btnStartStop.Text = "Start"
        Me.btnStartStop.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(79, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Manual Input"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(59, 186)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Input with Noise"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 328)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Kalman Filtered Output"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(505, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Simulated Noise"
        '
        'sliderKalmanDiff
        '
        Me.sliderKalmanDiff.Enabled = False
        Me.sliderKalmanDiff.Location = New System.Drawing.Point(187, 462)
        Me.sliderKalmanDiff.Maximum = 1000
        Me.sliderKalmanDiff.Name = "sliderKalmanDiff"
        Me.sliderKalmanDiff.Size = New System.Drawing.Size(576, 45)
        Me.sliderKalmanDiff.TabIndex = 9
        Me.sliderKalmanDiff.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(41, 462)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Kalman Difference"
        '
        'sliderAvgOutput
        '
        Me.sliderAvgOutput.Enabled = False
        Me.sliderAvgOutput.Location = New System.Drawing.Point(187, 277)
        Me.sliderAvgOutput.Maximum = 1000
        Me.sliderAvgOutput.Name = "sliderAvgOutput"
        Me.sliderAvgOutput.Size = New System.Drawing.Size(576, 45)
        Me.sliderAvgOutput.TabIndex = 12
        Me.sliderAvgOutput.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sliderAvgOutput.Value = 500
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(151, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "20 Point Avg Output"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 411)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "20 Pt Avg Difference"
        '
        'sliderAvgDiff
        '
        Me.sliderAvgDiff.Enabled = False
        Me.sliderAvgDiff.Location = New System.Drawing.Point(187, 411)
        Me.sliderAvgDiff.Maximum = 1000
        Me.sliderAvgDiff.Name = "sliderAvgDiff"
        Me.sliderAvgDiff.Size = New System.Drawing.Size(576, 45)
        Me.sliderAvgDiff.TabIndex = 15
        Me.sliderAvgDiff.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(108, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(233, 26)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Kalman Filter Example"
        '
        'sliderBias
        '
        Me.sliderBias.LargeChange = 25
        Me.sliderBias.Location = New System.Drawing.Point(635, 48)
        Me.sliderBias.Maximum = 100
        Me.sliderBias.Name = "sliderBias"
        Me.sliderBias.Size = New System.Drawing.Size(128, 45)
        Me.sliderBias.TabIndex = 18
        Me.sliderBias.TickFrequency = 25
        '
        'sliderScale
        '
        Me.sliderScale.LargeChange = 25
        Me.sliderScale.Location = New System.Drawing.Point(635, 84)
        Me.sliderScale.Maximum = 100
        Me.sliderScale.Name = "sliderScale"
        Me.sliderScale.Size = New System.Drawing.Size(128, 45)
        Me.sliderScale.TabIndex = 19
        Me.sliderScale.TickFrequency = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(514, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Simulated Bias"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(505, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 20)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Simulated Scale"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(775, 513)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.sliderScale)
        Me.Controls.Add(Me.sliderBias)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.sliderAvgDiff)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.sliderAvgOutput)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.sliderKalmanDiff)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnStartStop)
        Me.Controls.Add(Me.sliderNoiseLevel)
        Me.Controls.Add(Me.sliderKalmanOutput)
        Me.Controls.Add(Me.sliderNoisyInput)
        Me.Controls.Add(Me.sliderInput)
        Me.Name = "Form1"
        Me.Text = "Kalman Filter Test"
        CType(Me.sliderInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderNoisyInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderKalmanOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderNoiseLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderKalmanDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderAvgOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderAvgDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents sliderInput As System.Windows.Forms.TrackBar
    Friend WithEvents sliderNoisyInput As System.Windows.Forms.TrackBar
    Friend WithEvents sliderKalmanOutput As System.Windows.Forms.TrackBar
    Friend WithEvents sliderNoiseLevel As System.Windows.Forms.TrackBar
    Friend WithEvents btnStartStop As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents sliderKalmanDiff As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents sliderAvgOutput As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents sliderAvgDiff As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents sliderBias As System.Windows.Forms.TrackBar
    Friend WithEvents sliderScale As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
