Imports Form003 = PerformSweepCustomPoints.PerformSweepCustomPoints.Form1
Imports Func2 = Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum

' Part 003 (custom-points sweep) through its own form.
Public Class SweepTests
    ''' <summary>
    ''' Replaces the whole points text with the given lines joined by line feeds and then downloads
    ''' it, so each argument becomes one line and an empty string becomes a blank line.
    ''' </summary>
    Private Shared Sub Download(ByVal f As Form, ByVal ParamArray lines() As String)
        Find(Of RichTextBox)(f, "DownloadSweepPointsRichTextBox").Text = String.Join(Chr(10), lines)
        Click(f, "DownloadSweepPointsbutton")
    End Sub

    <Fact>
    Public Sub GeneratorSettingWritesWaveformAndAmplitudeInItsUnit()
        Using f As Form003 = Opened(Of Form003)()
            Choose(f, "WaveformTypeComboBox", AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1)
            Choose(f, "UnitComboBox", AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitVpk)
            SetValue(f, "AmplitudeNumericUpDown", 3)
            Assert.Empty(Dialogs(Sub() Click(f, "GeneratorButton")))
            Assert.Equal(AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1, Driver(f).AnalogGenerator.WaveformConfig.WaveformType("1"))
            ' A 3 Vpk amplitude reads 3/sqrt(2) ≈ 2.1213 V rms on Function 1, so the value set in
            ' Vpk became that peak level.
            Assert.Equal(3 / Math.Sqrt(2), Reading(Driver(f), "1"), 6)
        End Using
    End Sub

    <Fact>
    Public Sub DownloadKeepsBlankLinesAsZeroAndRefusesALineThatIsNoNumber()
        Using f As Form003 = Opened(Of Form003)()
            ' The blank middle line is stored as 0, which gives three points rather than two.
            Assert.Empty(Dialogs(Sub() Download(f, "100", "", "150")))
            Assert.Equal({100.0F, 0.0F, 150.0F}, Held(Driver(f), "SweepPoints"))
            ' A line that does not parse raises this one box, and the stored points stay those of
            ' the earlier download, so even the valid 200 before it is not kept.
            Assert.Equal({"Input string was not in a correct format."}, Dialogs(Sub() Download(f, "200", "abc")))
            Assert.Equal({100.0F, 0.0F, 150.0F}, Held(Driver(f), "SweepPoints"))
        End Using
    End Sub

    <Fact>
    Public Sub SweepAndMeasurementSettingsReachTheChannel()
        Using f As Form003 = Opened(Of Form003)()
            Dim sweep As AgilentU8903xSweep = Driver(f).Sweep
            Choose(f, "SweepParamComboBox", AgilentU8903xSweepParamEnum.AgilentU8903xSweepParamAmplitude)
            Choose(f, "SpacingComboBox", AgilentU8903xSweepSpacingEnum.AgilentU8903xSweepSpacingLog)
            SetValue(f, "DwellTimeNumericUpDown", 40)
            Choose(f, "MeasTimeComboBox", AgilentU8903xAnalogAnalyzerMeasurementTimeEnum.AgilentU8903xAnalogAnalyzerMeasurementTimeSlow)
            Choose(f, "Func2ComboBox", Func2.AgilentU8903xAnalogAnalyzerMeasurementFunction2SINAD)
            Assert.Empty(Dialogs(Sub()
                                     Click(f, "SweepSettingButton")
                                     Click(f, "MeasSettingButton")
                                 End Sub))
            ' Custom mode is checked here even though no control chose it in this test.
            Assert.Equal(AgilentU8903xSweepModeEnum.AgilentU8903xSweepModeCustom, sweep.SweepMode("1"))
            Assert.Equal(AgilentU8903xSweepParamEnum.AgilentU8903xSweepParamAmplitude, sweep.SweepParam("1"))
            Assert.Equal(AgilentU8903xSweepSpacingEnum.AgilentU8903xSweepSpacingLog, sweep.Spacing("1"))
            ' Dwell time and the other sweep settings are read on channel 1, while measurement
            ' time is read without a channel.
            Assert.Equal(40, sweep.DwellTime("1"))
            Assert.Equal(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum.AgilentU8903xAnalogAnalyzerMeasurementTimeSlow, Driver(f).AnalogAnalyzer.Measurement.MeasurementTime)
            Assert.Equal(Func2.AgilentU8903xAnalogAnalyzerMeasurementFunction2SINAD, Driver(f).AnalogAnalyzer.Measurement.Function2("1"))
        End Using
    End Sub

    ' Sweeping frequency with frequency as Function 2, then amplitude (V rms) with a level function,
    ' reads each point back.
    <Fact>
    Public Sub CustomSweepFillsOneRowPerPointWithItsReading()
        Using f As Form003 = Opened(Of Form003)()
            ' The expected points come from the form's default text, one Single per line, so every
            ' default line must parse, and the grid is compared to these in order.
            Dim points As Single() = Find(Of RichTextBox)(f, "DownloadSweepPointsRichTextBox").Lines.Select(Function(l) CSng(l)).ToArray()
            Click(f, "DownloadSweepPointsbutton")
            Click(f, "SweepSettingButton")
            Click(f, "MeasSettingButton")
            Assert.Empty(Dialogs(Sub() Click(f, "StartSweepButton")))
            Dim rows As PerformSweepCustomPoints.SweepResult() = Find(Of DataGrid)(f, "SweepResultDataGrid").DataSource
            Assert.Equal(points.Select(Function(p) CDbl(p)), rows.Select(Function(r) r.Point))
            ' With frequency as Function 2, each point's reading is the swept frequency itself, so
            ' Data equals Point exactly.
            Assert.Equal(rows.Select(Function(r) r.Point), rows.Select(Function(r) r.Data))

            ' This second pass runs on the same session with new points, amplitude as the swept
            ' parameter and voltage as Function 2, and each setting is applied again before
            ' starting.
            Download(f, "0.5", "1", "2.5")
            Choose(f, "SweepParamComboBox", AgilentU8903xSweepParamEnum.AgilentU8903xSweepParamAmplitude)
            Choose(f, "Func2ComboBox", Func2.AgilentU8903xAnalogAnalyzerMeasurementFunction2Voltage)
            Click(f, "SweepSettingButton")
            Click(f, "MeasSettingButton")
            Click(f, "StartSweepButton")
            rows = Find(Of DataGrid)(f, "SweepResultDataGrid").DataSource
            Assert.Equal({0.5, 1.0, 2.5}, rows.Select(Function(r) r.Point))
            ' Rounding to nine decimals lets a reading differ from its point by tiny floating
            ' error, while the points themselves, 0.5, 1 and 2.5, are exact in binary and compare
            ' directly.
            Assert.Equal({0.5, 1.0, 2.5}, rows.Select(Function(r) Math.Round(r.Data, 9)))
        End Using
    End Sub
End Class
