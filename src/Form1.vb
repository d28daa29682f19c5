''' <summary>
''' Simulates a noisy sensor from slider settings on each timer tick and smooths it two ways: a
''' 20-sample moving average and a two-state Kalman filter that tracks a value and a bias. Each tick
''' writes the noisy input, both outputs and each output's scaled distance from the true input to
''' sliders clamped to 0–1000. The Start/Stop button toggles the timer, and the buffer and filter
''' state carry over across stops and restarts.
''' </summary>
Public Class Form1

    Dim oRand As Random
    Dim ticks As Integer = 0
    ''' <summary>
    ''' Last 20 noisy samples, oldest at index 0 and newest at 19.
    ''' </summary>
    Dim MA(0 To 19) As Integer


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        oRand = New Random(Date.Now.Millisecond)
        For i As Integer = 0 To 19
            MA(i) = 0
        Next
    End Sub


    Private Sub btnStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStop.Click
        If btnStartStop.Text = "Start" Then
            btnStartStop.Text = "Stop"
            Timer1.Start()
        Else
            btnStartStop.Text = "Start"
            Timer1.Stop()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim simbias As Integer
        Dim simscale As Single
        Dim simnoise As Integer
        Dim noiseNum As Integer
        Dim noisyInput As Integer
        Dim maSum As Integer
        Dim T As Integer
        Dim avg As Single
        Dim avgdiff As Integer
        Dim kaldiff As Integer
        Dim inputVal As Integer
        Dim disp As Single

        ticks += 1
        If ticks = 5 Then ticks = 0
        inputVal = sliderInput.Value

        simnoise = sliderNoiseLevel.Value
        simbias = sliderBias.Value
        ' A scale slider of 50 gives a gain of 1.5.
        simscale = ((sliderScale.Value / 100) + 1)

        ' The offset is centred on zero: a noise level of 100 draws 0–99, and subtracting 50 gives
        ' −50 to 49.
        noiseNum = oRand.Next(0, simnoise)
        noisyInput = CInt((inputVal * simscale) + simbias + noiseNum - (simnoise / 2))

        If noisyInput < 0 Then noisyInput = 0
        If noisyInput > 1000 Then noisyInput = 1000

        sliderNoisyInput.Value = noisyInput

        'FIFO
        maSum = noisyInput
        ' Shifting drops the oldest sample and sums the rest, so maSum covers all 20 slots. Until
        ' 20 ticks have passed, zero slots pull the average low.
        For T = 0 To 18
            MA(T) = MA(T + 1)
            maSum += MA(T)
        Next
        MA(19) = noisyInput

        avg = maSum / 20

        If avg < 0 Then avg = 0
        If avg > 1000 Then avg = 1000
        sliderAvgOutput.Value = avg

        ' Error is multiplied by 10, so being 100 units off fills the slider.
        avgdiff = CInt(Math.Abs(avg - inputVal) * 10)

        If avgdiff > 1000 Then avgdiff = 1000
        sliderAvgDiff.Value = avgdiff

        ' The prediction must run before the correction; the measurement also serves as the rate
        ' input.
        State_Update(noisyInput)
        Kalman_Update(noisyInput)
        disp = angle

        If disp < 0 Then disp = 0
        If disp > 1000 Then disp = 1000
        sliderKalmanOutput.Value = CInt(disp)

        kaldiff = Math.Abs(disp - inputVal) * 10
        If kaldiff > 1000 Then kaldiff = 1000
        sliderKalmanDiff.Value = kaldiff

    End Sub

    Private rate As Single, angle As Single
    Dim q_bias As Single, dt As Single = 0.05!
    Dim P(,) As Single = {{1, 0}, {0, 1}}
    Dim R_angle As Single = 0.002!
    Dim Q_angle As Single = 0.001!
    Dim Q_gyro As Single = 0.003 * 100


    Sub State_Update(ByVal q_m As Single)
        Dim Pdot() As Single = {Q_angle - P(0, 1) - P(1, 0), -P(1, 1), -P(1, 1), Q_gyro}

        rate = q_m - q_bias
        angle += rate * dt

        P(0, 0) += Pdot(0) * dt
        P(0, 1) += Pdot(1) * dt
        P(1, 0) += Pdot(2) * dt
        P(1, 1) += Pdot(3) * dt
    End Sub

    Sub Kalman_Update(ByVal measurement As Single)

        Dim err As Single, E As Single, PCt_0 As Single, PCt_1 As Single
        Dim K_0 As Single, K_1 As Single, CP_0 As Single, CP_1 As Single

        err = measurement - angle

        PCt_0 = 1 * P(0, 0)
        PCt_1 = 1 * P(1, 0)

        E = R_angle + 1 * PCt_0
        ' With P(0,0)=1, E=1.002 and K_0≈0.998, so the first correction almost snaps to the
        ' measurement.
        K_0 = PCt_0 / E        'Kalman gain
        K_1 = PCt_1 / E

        CP_0 = PCt_0
        CP_1 = 1 * P(0, 1)

        P(0, 0) -= K_0 * CP_0
        P(0, 1) -= K_0 * CP_1
        P(1, 0) -= K_1 * CP_0
        P(1, 1) -= K_1 * CP_1

        'angle
        angle += K_0 * err 'Kalman filtered angle
        ' The bias estimate is subtracted from the rate in the next prediction.
        q_bias += K_1 * err 'Kalman filtered gyro bias
    End Sub

End Class
