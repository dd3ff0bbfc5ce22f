' Stand-in instrument behind the driver stand-in (Driver.vb): one in-process two-channel audio
' generator/analyzer per session. It keeps every setting, per channel or for the whole instrument, and
' computes its readings from a loopback: each analyzer channel sees the same channel's generator signal.
Namespace Agilent.AgilentU8903x.Interop

    Friend Class Instrument
        Friend Const Models As String = "U8903A,U8903B,U8903C"
        Friend State As String = "never opened"
        Friend Simulate As Boolean
        Friend S As Settings

        ' Options are Name=value pairs split by commas: Simulate and Model.
        Friend Sub Open(ByVal resource As String, ByVal reset As Boolean, ByVal options As String)
            Dim simulateOption As Boolean = False, model As String = "U8903A"
            For Each pair As String In If(options, "").Split(","c)
                If pair.Trim() = "" Then Continue For
                Dim nameValue() As String = pair.Split("="c)
                If nameValue.Length <> 2 Then Throw New ArgumentException("Driver setup: '" & pair.Trim() & "' is not a Name=value pair.")
                ' Only Simulate and Model are accepted, and any other name throws. An IVI driver
                ' also accepts the standard options, such as RangeCheck, Cache, QueryInstrStatus,
                ' RecordCoercions, InterchangeCheck and DriverSetup.
                Select Case nameValue(0).Trim().ToLowerInvariant()
                    Case "simulate"
                        simulateOption = Boolean.Parse(nameValue(1).Trim())
                    Case "model"
                        model = nameValue(1).Trim()
                    Case Else
                        Throw New ArgumentException("Driver setup: unknown option '" & nameValue(0).Trim() & "'.")
                End Select
            Next
            If Array.IndexOf(Models.Split(","c), model.ToUpperInvariant()) < 0 Then
                Throw New ArgumentException("Model '" & model & "' is not supported; the supported models are " & Models & ".")
            End If
            If Not simulateOption Then
                If String.IsNullOrWhiteSpace(resource) Then Throw New ArgumentException("The VISA resource name is empty.")
                ' This pattern refuses resource names without the ::INSTR suffix, and it refuses
                ' VISA aliases. VISA itself treats INSTR as the default resource class, so a name
                ' like GPIB0::22 is valid there.
                If Not Regex.IsMatch(resource.Trim(), "^[A-Za-z]+\d*(::[^:]+)+::INSTR$", RegexOptions.IgnoreCase) Then
                    Throw New ArgumentException("'" & resource & "' is not a VISA resource name (such as USB0::...::INSTR).")
                End If
            End If
            Simulate = simulateOption
            If reset OrElse S Is Nothing Then S = New Settings()
            State = "open"
        End Sub

        Friend Sub Close()
            Check()
            State = "closed"
        End Sub

        ' Every call but Initialized goes through here: refused before Initialize and after Close.
        Friend Function Check() As Settings
            If State = "never opened" Then Throw New InvalidOperationException("No session: call Initialize first.")
            If State = "closed" Then Throw New InvalidOperationException("The session is closed.")
            Return S
        End Function

        Friend Function Ch(ByVal name As String) As Channel
            Dim found As Channel = Nothing
            If Not Check().Channels.TryGetValue(If(name, ""), found) Then
                Throw New ArgumentException("Unknown channel '" & name & "': the instrument has channels 1 and 2.")
            End If
            Return found
        End Function
    End Class

    ' The settings of the whole instrument at their reset values.
    Friend Class Settings
        Friend Channels As New Dictionary(Of String, Channel) From {{"1", New Channel()}, {"2", New Channel()}}
        Friend MeasurementTime As AgilentU8903xAnalogAnalyzerMeasurementTimeEnum
        Friend TriggerSource As AgilentU8903xAnalogAnalyzerTriggerSourceEnum = AgilentU8903xAnalogAnalyzerTriggerSourceEnum.AgilentU8903xAnalogAnalyzerTriggerSourceInternal
        Friend Bandwidth As AgilentU8903xAnalogAnalyzerBandwidthEnum
        Friend GraphMode As AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum = AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum.AgilentU8903xAnalogAnalyzerGraphAnalysisModeHarmonic
        Friend GraphPoints As Integer = 256
        Friend GraphWindow As AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum
        Friend GraphTrigger As AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum
        Friend ArbVpeak As Double
        Friend ArbOffset As Double
        Friend ArbTable As Single() = {}
        Friend ArbFilters As New Dictionary(Of AgilentU8903xFilterCategoryEnum, ArbFilter)
        Friend SweepPoints As Single()
        Friend LastSweep As Channel
        Friend DisplayView As String = ""
    End Class

    Friend Class ArbFilter
        Friend Sections As Integer
        Friend GroupDelay As Integer
        Friend Points As Single()
    End Class

    ' The settings of one channel at their reset values, and its last reading, capture and sweep.
    Friend Class Channel
        Friend OutputEnabled As Boolean
        Friend Impedance As AgilentU8903xAnalogGeneratorOutputImpedanceEnum
        Friend OutputType As AgilentU8903xAnalogGeneratorOutputTypeEnum
        Friend Waveform As AgilentU8903xAnalogGeneratorWaveformEnum = AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin
        Friend Amplitude As Double = 1
        Friend Unit As AgilentU8903xAnalogGeneratorVoltageUnitEnum = AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitVrms
        Friend DCOffset As Double
        Friend Freq1 As Double = 1000
        Friend Freq2 As Double = 3000
        Friend DualSineRatio As Double = 10
        Friend Phase As Double
        Friend DFDFreqDifference As Double = 80
        Friend DFDCenterFreq As Double = 7000
        Friend MultitoneStartFreq As Double = 100
        Friend MultitoneCount As Integer = 5
        Friend MultitoneFreqMultiplier As Integer = 2

        Friend Function1 As AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum
        Friend Function2 As AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum = AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2THDNPercent
        Friend Coupling As AgilentU8903xAnalogAnalyzerCouplingEnum
        Friend InputType As AgilentU8903xAnalogAnalyzerInputTypeEnum
        Friend Detector As AgilentU8903xAnalogAnalyzerDetectorEnum
        Friend Range As Double = 140
        Friend AutoRange As Boolean = True
        Friend LPF As AgilentU8903xAnalogAnalyzerLPFEnum
        Friend HPF As AgilentU8903xAnalogAnalyzerHPFEnum
        Friend Weighting As AgilentU8903xAnalogAnalyzerWeightingEnum
        Friend Readings As Double()
        Friend Captured As Signal
        Friend Capture As Single()

        Friend SweepMode As AgilentU8903xSweepModeEnum
        Friend SweepParam As AgilentU8903xSweepParamEnum
        Friend Spacing As AgilentU8903xSweepSpacingEnum
        Friend DwellTime As Integer = 100
        Friend Start As Double = 100
        Friend [Stop] As Double = 1000
        Friend [Step] As Double = 100
        Friend SweepPoints As Double() = {}
        Friend SweepReadings As Double() = {}

        Friend Function Copy() As Channel
            Return DirectCast(MemberwiseClone(), Channel)
        End Function
    End Class

    ' A signal: a DC level, tones (frequency in Hz, V rms) and a noise level (V rms).
    Friend Class Signal
        Friend Dc As Double
        Friend Tones As New List(Of Double())
        Friend Noise As Double

        Friend Sub Add(ByVal frequency As Double, ByVal voltsRms As Double)
            Tones.Add(New Double() {frequency, voltsRms})
        End Sub
    End Class

    Friend Module Loopback
        Private ReadOnly Sqrt2 As Double = Math.Sqrt(2)

        ' The amplitude as total V rms (peak and peak-to-peak as for a sine).
        Friend Function VoltsRms(ByVal c As Channel) As Double
            Select Case c.Unit
                Case AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitVpp
                    Return c.Amplitude / (2 * Sqrt2)
                Case AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitVpk
                    Return c.Amplitude / Sqrt2
                Case AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitdBV
                    Return Math.Pow(10, c.Amplitude / 20)
            End Select
            Return c.Amplitude
        End Function

        ' The generator signal of a channel, made from its generator settings.
        Friend Function Generate(ByVal c As Channel, ByVal s As Settings) As Signal
            Dim g As New Signal With {.Dc = c.DCOffset}
            Dim v As Double = VoltsRms(c)
            Select Case c.Waveform
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDC
                    g.Dc += v
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin
                    Dim r As Double = c.DualSineRatio
                    g.Add(c.Freq1, v * r / Math.Sqrt(r * r + 1))
                    g.Add(c.Freq2, v / Math.Sqrt(r * r + 1))
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone2, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone3
                    g.Add(c.Freq1, v / Sqrt2)
                    g.Add(c.Freq2, v / Sqrt2)
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD1
                    g.Add(c.Freq2, v / Sqrt2)
                    g.Add(c.Freq2 + c.DFDFreqDifference, v / Sqrt2)
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD2
                    g.Add(c.DFDCenterFreq - c.DFDFreqDifference / 2, v / Sqrt2)
                    g.Add(c.DFDCenterFreq + c.DFDFreqDifference / 2, v / Sqrt2)
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformMultiTone
                    For k As Integer = 0 To c.MultitoneCount - 1
                        g.Add(c.MultitoneStartFreq * Math.Pow(c.MultitoneFreqMultiplier, k), v / Math.Sqrt(c.MultitoneCount))
                    Next
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArb, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformARB1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArbitrary
                    ArbTones(g, c.Freq1, s)
                Case Else
                    ' PRBS and the AWGN kinds
                    g.Noise = v
            End Select
            Return g
        End Function

        ' The downloaded table, scaled by Vpeak plus its offset, repeated at the frequency: its
        ' tones are the table's DFT bins.
        Private Sub ArbTones(ByVal g As Signal, ByVal frequency As Double, ByVal s As Settings)
            Dim n As Integer = s.ArbTable.Length
            g.Dc = s.ArbOffset
            If n = 0 Then Return
            For k As Integer = 0 To n \ 2
                Dim re As Double = 0, im As Double = 0
                For i As Integer = 0 To n - 1
                    re += s.ArbTable(i) * Math.Cos(2 * Math.PI * k * i / n)
                    im -= s.ArbTable(i) * Math.Sin(2 * Math.PI * k * i / n)
                Next
                Dim peak As Double = s.ArbVpeak * Math.Sqrt(re * re + im * im) / n
                If k = 0 Then
                    g.Dc += s.ArbVpeak * re / n
                ElseIf 2 * k = n Then
                    g.Add(k * frequency, peak)
                Else
                    g.Add(k * frequency, peak * Sqrt2)
                End If
            Next
        End Sub

        ' What an analyzer channel sees of its generator: AC coupling leaves the DC out, and the
        ' lowpass and highpass cut-offs drop the tones outside them.
        Friend Function Analyze(ByVal c As Channel, ByVal s As Settings) As Signal
            Dim g As Signal = Generate(c, s)
            If c.Coupling = AgilentU8903xAnalogAnalyzerCouplingEnum.AgilentU8903xAnalogAnalyzerCouplingAC Then g.Dc = 0
            Dim low As Double = New Double() {Double.MaxValue, 15000, 30000, Double.MaxValue}(c.LPF)
            Dim high As Double = New Double() {0, 20, 400, 0}(c.HPF)
            g.Tones.RemoveAll(Function(t) t(0) > low OrElse t(0) < high)
            Return g
        End Function

        Friend Function Level(ByVal g As Signal) As Double
            Return Math.Sqrt(g.Dc * g.Dc + AcPower(g))
        End Function

        Private Function AcPower(ByVal g As Signal) As Double
            Return g.Noise * g.Noise + g.Tones.Sum(Function(t) t(1) * t(1))
        End Function

        ' The frequency of the largest tone; 0 when there is none.
        Friend Function Fundamental(ByVal g As Signal) As Double
            Return g.Tones.OrderByDescending(Function(t) t(1)).Select(Function(t) t(0)).FirstOrDefault()
        End Function

        ' V rms of the tones at k times the fundamental.
        Friend Function Harmonic(ByVal g As Signal, ByVal k As Double) As Double
            Dim f As Double = Fundamental(g)
            Return Math.Sqrt(g.Tones.Where(Function(t) Math.Abs(t(0) - k * f) <= 0.000001 * f).Sum(Function(t) t(1) * t(1)))
        End Function

        ' Harmonics 2..n of the fundamental over the fundamental, as a ratio.
        Friend Function Thd(ByVal g As Signal) As Double
            Dim f As Double = Fundamental(g)
            Dim orders As IEnumerable(Of Double) = g.Tones.Select(Function(t) Math.Round(t(0) / f)).Where(Function(k) k >= 2).Distinct()
            Return Math.Sqrt(orders.Sum(Function(k) Harmonic(g, k) ^ 2)) / Harmonic(g, 1)
        End Function

        ' Noise and distortion over the whole AC signal, as a ratio.
        Friend Function ThdN(ByVal g As Signal) As Double
            Dim ac As Double = AcPower(g)
            Return Math.Sqrt(Math.Max(0, ac - Harmonic(g, 1) ^ 2) / ac)
        End Function

        Friend Function Read(ByVal f As AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum, ByVal g As Signal) As Double
            Select Case f
                Case AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2Frequency
                    Return Fundamental(g)
                Case AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2THDNPercent
                    Return 100 * ThdN(g)
                Case AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2SINAD
                    Return -20 * Math.Log10(ThdN(g))
                Case AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2THDPercent
                    Return 100 * Thd(g)
                Case AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2THDdB
                    Return 20 * Math.Log10(Thd(g))
            End Select
            Return Level(g)
        End Function

        Friend Function Read(ByVal f As AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum, ByVal g As Signal) As Double
            If f = AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction1Frequency Then
                Return Fundamental(g)
            End If
            Return Level(g)
        End Function

        ' Samples of the signal at a fixed rate; the noise comes from a seeded generator so that
        ' captures repeat.
        Friend Function Capture(ByVal g As Signal, ByVal count As Integer) As Single()
            Const Rate As Double = 48000
            Dim noise As New Random(1)
            Dim samples(count - 1) As Single
            For i As Integer = 0 To count - 1
                Dim v As Double = g.Dc + g.Noise * Math.Sqrt(3) * (2 * noise.NextDouble() - 1)
                For Each t As Double() In g.Tones
                    v += t(1) * Sqrt2 * Math.Sin(2 * Math.PI * t(0) * i / Rate)
                Next
                samples(i) = CSng(v)
            Next
            Return samples
        End Function

        ' Steps the swept parameter through the points and takes the Function 2 reading at each.
        Friend Sub Sweep(ByVal c As Channel, ByVal s As Settings)
            Dim points As New List(Of Double)
            If c.SweepMode = AgilentU8903xSweepModeEnum.AgilentU8903xSweepModeCustom Then
                If s.SweepPoints Is Nothing Then Throw New InvalidOperationException("No custom sweep points have been downloaded.")
                points.AddRange(s.SweepPoints.Select(Function(p) CDbl(p)))
            ElseIf c.Spacing = AgilentU8903xSweepSpacingEnum.AgilentU8903xSweepSpacingLinear Then
                If c.Step <= 0 Then Throw New ArgumentException("A linear sweep needs a step above 0.")
                For i As Integer = 0 To CInt(Math.Floor((c.Stop - c.Start) / c.Step + 0.000000001))
                    points.Add(c.Start + i * c.Step)
                Next
            Else
                If c.Step <= 1 OrElse c.Start <= 0 Then Throw New ArgumentException("A log sweep needs a start above 0 and a step above 1.")
                For i As Integer = 0 To CInt(Math.Floor(Math.Log(c.Stop / c.Start) / Math.Log(c.Step) + 0.000000001))
                    points.Add(c.Start * Math.Pow(c.Step, i))
                Next
            End If
            c.SweepPoints = points.ToArray()
            c.SweepReadings = points.Select(Function(p) Read(c.Function2, Analyze(At(c, p), s))).ToArray()
            s.LastSweep = c
        End Sub

        Private Function At(ByVal c As Channel, ByVal point As Double) As Channel
            Dim moved As Channel = c.Copy()
            If c.SweepParam = AgilentU8903xSweepParamEnum.AgilentU8903xSweepParamFrequency Then
                moved.Freq1 = point
            Else
                moved.Amplitude = point
            End If
            Return moved
        End Function
    End Module

End Namespace
