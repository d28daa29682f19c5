' One test a job of Form1, driven through the form as the program runs it: shown, clicked, and
' its Timer1 raising Tick into the form's own handler.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance around each test, so every test starts from its own freshly
    ''' shown form, closed again in Dispose.
    ''' </summary>
    Private ReadOnly form As New TestKalman.Form1()

    Public Sub New()
        form.Show()
        ' Noise is zeroed here, off its designer value of 25, so tests that expect exact slider
        ' values get the same numbers on every run.
        form.sliderNoiseLevel.Value = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Sub Tick(Optional ByVal count As Integer = 1)
        ' OnTick is protected on the WinForms Timer; invoking it by reflection raises Tick at
        ' once, with no wait for the interval and whether or not the timer is enabled.
        Dim onTick = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        For i As Integer = 1 To count
            onTick.Invoke(form.Timer1, {EventArgs.Empty})
        Next
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowAtItsDesignerValues()
        Dim shown As Form = Nothing
        ' Application.Idle fires once the message loop started by the entry point has nothing to
        ' do. The newest open form is the one it created, not the fixture's form, and closing it
        ' ends the loop so Invoke returns.
        Dim closeIt As EventHandler = Sub()
                                          shown = Application.OpenForms(Application.OpenForms.Count - 1)
                                          shown.Close()
                                      End Sub
        AddHandler Application.Idle, closeIt
        Try
            GetType(TestKalman.Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Finally
            ' Removed even on failure, or later message loops in the run would have their forms
            ' closed too.
            RemoveHandler Application.Idle, closeIt
        End Try
        Dim started = DirectCast(shown, TestKalman.Form1)
        Assert.Equal("Kalman Filter Test", started.Text)
        Assert.Equal("Start", started.btnStartStop.Text)
        Assert.Equal({500, 25, 0, 0}, {started.sliderInput.Value, started.sliderNoiseLevel.Value, started.sliderBias.Value, started.sliderScale.Value})
    End Sub

    <Fact>
    Public Sub StartStopButtonRunsAndStopsTheTimer()
        form.btnStartStop.PerformClick()
        Assert.Equal("Stop", form.btnStartStop.Text)
        Assert.True(form.Timer1.Enabled)
        form.btnStartStop.PerformClick()
        Assert.Equal("Start", form.btnStartStop.Text)
        Assert.False(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub NoisyInputIsCentredOnTheInput()
        form.sliderNoiseLevel.Value = 25
        Dim seen As New HashSet(Of Integer)
        For i As Integer = 1 To 40
            Tick()
            seen.Add(form.sliderNoisyInput.Value)
        Next
        ' Both bounds must fall within 500 ± 12, while the count check proves the noise actually
        ' varies.
        Assert.InRange(seen.Min(), 488, 512)
        Assert.InRange(seen.Max(), 488, 512)
        Assert.True(seen.Count > 1)
    End Sub

    <Fact>
    Public Sub NoisyInputScalesBiasesAndClamps()
        form.sliderInput.Value = 400
        form.sliderScale.Value = 50
        form.sliderBias.Value = 20
        Tick()
        ' The expected 620 matches 400 raised by half to 600, plus the bias of 20.
        Assert.Equal(620, form.sliderNoisyInput.Value)

        form.sliderInput.Value = 1000
        form.sliderScale.Value = 100
        Tick()
        ' With scale 100 and bias 20 the value would pass 2000, so the clamp holds it at 1000.
        Assert.Equal(1000, form.sliderNoisyInput.Value)

        ' Input 0 with noise 100 gives -50..49 before the clamp.
        form.sliderInput.Value = 0
        form.sliderScale.Value = 0
        form.sliderBias.Value = 0
        form.sliderNoiseLevel.Value = 100
        For i As Integer = 1 To 50
            Tick()
            ' A lower bound of 0 shows that negative noisy values are clamped.
            Assert.InRange(form.sliderNoisyInput.Value, 0, 49)
        Next
    End Sub

    <Fact>
    Public Sub MovingAverageIsTheMeanOfTheLastTwentyValues()
        form.sliderInput.Value = 400
        Tick()
        ' One tick of 400 averaging to 20 (400 / 20) means the other 19 slots still hold zeros.
        Assert.Equal(20, form.sliderAvgOutput.Value)
        Assert.Equal(1000, form.sliderAvgDiff.Value)

        Tick(19)
        Assert.Equal(400, form.sliderAvgOutput.Value)
        Assert.Equal(0, form.sliderAvgDiff.Value)

        form.sliderInput.Value = 420
        Tick()
        ' (19 × 400 + 420) / 20 = 401. The difference of 190 for a gap of 19 shows a tenfold
        ' scale, so the first tick's gap of 380 pins at 1000.
        Assert.Equal(401, form.sliderAvgOutput.Value)
        Assert.Equal(190, form.sliderAvgDiff.Value)
    End Sub

    <Fact>
    Public Sub KalmanFilterFollowsTheInput()
        form.sliderInput.Value = 400
        Tick()
        Assert.Equal(399, form.sliderKalmanOutput.Value)
        Assert.Equal(8, form.sliderKalmanDiff.Value)

        Tick(10)
        Assert.InRange(form.sliderKalmanOutput.Value, 399, 401)
        Assert.InRange(form.sliderKalmanDiff.Value, 0, 10)

        ' Corrected by the noisy signal, not the true input, so a bias of 100 shows as error.
        form.sliderBias.Value = 100
        Tick(20)
        Assert.InRange(form.sliderKalmanOutput.Value, 499, 501)
        ' The filter settles near the biased noisy value of 500, and its gap of about 100 from the
        ' true 400, scaled tenfold, lands near 1000.
        Assert.InRange(form.sliderKalmanDiff.Value, 990, 1000)
    End Sub

    <Fact>
    Public Sub KalmanOutputAndDifferenceAreClamped()
        ' Once the gain has settled, a step to 1000 at scale 100 lags by more than 100, then
        ' overshoots past 1000; a step down with bias 100 swings below 0.
        form.sliderInput.Value = 400
        Tick(10)
        form.sliderInput.Value = 1000
        form.sliderScale.Value = 100
        Tick()
        ' The first tick after the step lags by more than 100, which scales past 1000 and is
        ' clamped.
        Assert.Equal(1000, form.sliderKalmanDiff.Value)
        Tick(6)
        Assert.Equal(1000, form.sliderKalmanOutput.Value)
        Assert.Equal(0, form.sliderKalmanDiff.Value)

        form.sliderInput.Value = 0
        form.sliderScale.Value = 0
        form.sliderBias.Value = 100
        Tick(6)
        ' The swing below 0 is clamped to 0 for both the output and the difference.
        Assert.Equal(0, form.sliderKalmanOutput.Value)
        Assert.Equal(0, form.sliderKalmanDiff.Value)
    End Sub
End Class
