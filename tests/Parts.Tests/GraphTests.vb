Imports Form002 = GraphAnalysis.GraphAnalysis.Form1
Imports Mode = Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum

' Part 002 (graph analysis) through its own form. Reset signal: 1000 Hz and 3000 Hz dual sine,
' ratio 10, 1 V rms.
Public Class GraphTests
    ''' <summary>
    ''' The 1 V rms splits between tones in ratio 10, so the 1000 Hz tone is a = 10/sqrt(101) ≈
    ''' 0.995 V rms, since a² + (a/10)² = 1, and the 3000 Hz tone is a/10 ≈ 0.0995 V rms.
    ''' </summary>
    Private Shared ReadOnly Fundamental As Double = 10 / Math.Sqrt(101)

    <Fact>
    Public Sub ApplySendsTheMonitorSettingAndTheDisplayCommand()
        Using f As Form002 = Opened(Of Form002)()
            Dim graph As AgilentU8903xAnalogAnalyzerGraph = Driver(f).AnalogAnalyzer.Graph
            Choose(f, "AnalysisModeComboBox", Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeSpectrum)
            Choose(f, "WindowComboBox", AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum.AgilentU8903xAnalogAnalyzerGraphFFTWindowFlatTop)
            Choose(f, "TrgSourceComboBox", AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum.AgilentU8903xAnalogAnalyzerGraphTriggerSourceExternal)
            SetValue(f, "WaveformPointsNumericUpDown", 128)
            ' An empty list means the click raised no message box, and the asserts after it read
            ' each selection back from the driver's graph.
            Assert.Empty(Dialogs(Sub() Click(f, "MonitorSettingButton")))
            Assert.Equal(Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeSpectrum, graph.AnalysisMode)
            Assert.Equal(128, graph.WaveformPointCount)
            Assert.Equal(AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum.AgilentU8903xAnalogAnalyzerGraphFFTWindowFlatTop, graph.Window)
            Assert.Equal(AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum.AgilentU8903xAnalogAnalyzerGraphTriggerSourceExternal, graph.TriggerSource)
            ' No driver member reads the display view back, so Held takes it from the session's
            ' stored fields.
            Assert.Equal("GGRAPH", Held(Driver(f), "DisplayView"))
        End Using
        Using f As Form002 = Shown(Of Form002)()
            ' With this Driver Setup instead of the form's own, the same clicks raise no box but
            ' leave DisplayView empty.
            Find(Of TextBox)(f, "DriverSetupTextBox").Text = "Simulate=true, Model=U8903A"
            Assert.Empty(Dialogs(Sub()
                                     Click(f, "OpenSessionButton")
                                     Click(f, "MonitorSettingButton")
                                 End Sub))
            Assert.Equal("", Held(Driver(f), "DisplayView"))
        End Using
    End Sub

    <Fact>
    Public Sub WaveformModeDisablesTheAnalysisControls()
        Using f As Form002 = Shown(Of Form002)()
            ' Waveform appears twice so the controls are checked both entering Waveform from
            ' Harmonic and leaving it for Spectrum.
            For Each m As Mode In {Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeWaveform, Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeHarmonic,
                                   Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeWaveform, Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeSpectrum}
                Choose(f, "AnalysisModeComboBox", m)
                Dim enabled As Boolean = m <> Mode.AgilentU8903xAnalogAnalyzerGraphAnalysisModeWaveform
                Assert.Equal({enabled, enabled, enabled}, {Find(Of Button)(f, "THDResultButton").Enabled, Find(Of Button)(f, "HarmonicResultButton").Enabled, Find(Of ComboBox)(f, "WindowComboBox").Enabled})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub HarmonicResultFillsTheTableWithTheCountAsked()
        Using f As Form002 = Opened(Of Form002)()
            SetValue(f, "HarmonicCountNumericUpDown", 4)
            Assert.Empty(Dialogs(Sub() Click(f, "HarmonicResultButton")))
            Dim rows As GraphAnalysis.HarmonicResult() = Find(Of DataGrid)(f, "HarmonicpResultDataGrid").DataSource
            Assert.Equal({1000.0, 2000.0, 3000.0, 4000.0}, rows.Select(Function(r) r.Frequency))
            ' The 3000 Hz tone lands on harmonic 3 at a tenth of the fundamental, while 2000 Hz
            ' and 4000 Hz carry nothing; values are compared to six decimals.
            Dim expected As Double() = {Fundamental, 0, Fundamental / 10, 0}
            For k As Integer = 0 To 3
                Assert.Equal(expected(k), rows(k).Result, 6)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ThdResultInPercentAndDecibelsAgree()
        Using f As Form002 = Opened(Of Form002)()
            Click(f, "THDResultButton")
            ' THD is 0.0995/0.995 = 10 %, and in decibels the same ratio is 20·log10(0.1) = -20
            ' dB.
            Assert.Equal(10.0, CDbl(Find(Of TextBox)(f, "THDResultTextBox").Text), 6)
            Choose(f, "THDUnitComboBox", AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum.AgilentU8903xAnalogAnalyzerGraphTHDUnitdB)
            Click(f, "THDResultButton")
            Assert.Equal(-20.0, CDbl(Find(Of TextBox)(f, "THDResultTextBox").Text), 6)
        End Using
    End Sub

    ' Samples at 48 kHz: sample 12 is a quarter period of 1000 Hz and three quarters of 3000 Hz.
    <Fact>
    Public Sub FetchListsTheAppliedPointCountOfCapturedSamples()
        Using f As Form002 = Opened(Of Form002)()
            SetValue(f, "WaveformPointsNumericUpDown", 100)
            Click(f, "MonitorSettingButton")
            ' This value is changed but never applied, so the fetch must still list the 100 points
            ' applied by the click above.
            SetValue(f, "WaveformPointsNumericUpDown", 50)
            Assert.Empty(Dialogs(Sub() Click(f, "FetchResultButton")))
            Dim lines As String() = Find(Of RichTextBox)(f, "FetchResultRichTextBox").Text.Split(Chr(10))
            ' Splitting on line feeds gives one entry per point, so 100 entries also means there
            ' is no trailing empty line.
            Assert.Equal(100, lines.Length)
            Assert.Equal(0.0, CDbl(lines(0)), 6)
            ' At sample 12 the 1000 Hz sine is at +1 and the 3000 Hz sine at -1, so the value is
            ' sqrt(2)·(a - a/10), which is the rms levels taken as peaks; sample 0 is zero.
            Assert.Equal(Math.Sqrt(2) * (Fundamental - Fundamental / 10), CDbl(lines(12)), 5)
        End Using
    End Sub
End Class
