Imports Form006 = AnalogGenerator.AnalogGenerator.Form1
Imports Form001 = AnalogGeneratorArbWaveform.AnalogGeneratorArbWaveform.Form1
Imports Wave = Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogGeneratorWaveformEnum
Imports Unit = Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogGeneratorVoltageUnitEnum

' Part 006 (analog generator) and part 001 (arbitrary waveform), each through its own form.
Public Class GeneratorTests
    ' The labels of the value boxes that are shown.
    Private Shared Function Layout(ByVal f As Form) As String
        ' Collects, in the fixed order Freq1, Freq2, Ratio, DCOffset, the text of each label that
        ' is visible.
        Dim shown As New List(Of String)
        For Each name As String In {"Freq1", "Freq2", "Ratio", "DCOffset"}
            Dim label As Label = Find(Of Label)(f, name & "Label")
            ' A label and its up-down box must be shown or hidden together, so the joined text
            ' also describes which boxes are usable.
            Assert.Equal(label.Visible, Find(Of NumericUpDown)(f, name & "NumericUpDown").Visible)
            If label.Visible Then shown.Add(label.Text)
        Next
        ' Joined with bare commas to match the expected strings in the waveform cases.
        Return String.Join(",", shown)
    End Function

    <Fact>
    Public Sub WaveformIsWrittenAndRelabelsTheBoxes()
        Using f As Form006 = Opened(Of Form006)()
            ' Each waveform maps to the labels the form must show for it; for example PRBS reuses
            ' the Freq1 and Ratio boxes as "Frequency" and "Ref Phase".
            Dim cases As New Dictionary(Of Wave, String) From {
                {Wave.AgilentU8903xAnalogGeneratorWaveformDSin, "Freq1,Freq2,Ratio,DC Offset"},
                {Wave.AgilentU8903xAnalogGeneratorWaveformPRBS, "Frequency,Ref Phase"},
                {Wave.AgilentU8903xAnalogGeneratorWaveformSDTone2, "Lower Frequency,Upper Frequency,DC Offset"},
                {Wave.AgilentU8903xAnalogGeneratorWaveformDFD2, "Difference Frequency,Center Frequency,DC Offset"},
                {Wave.AgilentU8903xAnalogGeneratorWaveformMultiTone, "Start Frequency,Count,Multiplier,DC Offset"},
                {Wave.AgilentU8903xAnalogGeneratorWaveformArb, "Frequency"},
                {Wave.AgilentU8903xAnalogGeneratorWaveformDC, "Frequency,DC Offset"}}
            For Each c As KeyValuePair(Of Wave, String) In cases
                ' Choosing any of these waveforms must raise no dialog.
                Assert.Empty(Dialogs(Sub() Choose(f, "WaveformComboBox", c.Key)))
                Assert.Equal(c.Key, Driver(f).AnalogGenerator.WaveformConfig.WaveformType("1"))
                Assert.Equal(c.Value, Layout(f))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Arb1IsNotSupportedAndTheListReturnsToTheFirstWaveform()
        Using f As Form006 = Opened(Of Form006)()
            Choose(f, "WaveformComboBox", Wave.AgilentU8903xAnalogGeneratorWaveformDSin)
            ' Only the ARB1 choice is refused with a message.
            Assert.Equal({"This sample program not supported to Arbitrary waveform"},
                         Dialogs(Sub() Choose(f, "WaveformComboBox", Wave.AgilentU8903xAnalogGeneratorWaveformARB1)))
            Assert.Equal(0, Find(Of ComboBox)(f, "WaveformComboBox").SelectedIndex)
            ' After the refusal the box returns to index 0, and the driver then holds DC, so DC is
            ' the first waveform in the list.
            Assert.Equal(Wave.AgilentU8903xAnalogGeneratorWaveformDC, Driver(f).AnalogGenerator.WaveformConfig.WaveformType("1"))
        End Using
    End Sub

    <Fact>
    Public Sub UnitAndAmplitudeReachTheChannelAsVoltsRms()
        Using f As Form006 = Opened(Of Form006)()
            SetValue(f, "AmplitudeNumericUpDown", 2)
            ' With the default unit, 2 is taken peak to peak: 2/(2*sqrt(2)) is about 0.707 V rms.
            Assert.Equal(2 / (2 * Math.Sqrt(2)), Reading(Driver(f), "1"), 6)
            Choose(f, "UnitComboBox", Unit.AgilentU8903xAnalogGeneratorVoltageUnitVrms)
            ' Under Vrms the same 2 reaches the channel unchanged.
            Assert.Equal(2.0, Reading(Driver(f), "1"), 6)
            Choose(f, "UnitComboBox", Unit.AgilentU8903xAnalogGeneratorVoltageUnitdBV)
            ' Under dBV, 2 dBV becomes 10^(2/20) = 10^0.1, about 1.259 V rms.
            Assert.Equal(Math.Pow(10, 0.1), Reading(Driver(f), "1"), 6)
        End Using
    End Sub

    <Fact>
    Public Sub ValueBoxesReachThePropertyOfTheirWaveform()
        Using f As Form006 = Opened(Of Form006)()
            Dim w As AgilentU8903xAnalogGeneratorWaveformConfig = Driver(f).AnalogGenerator.WaveformConfig
            Choose(f, "WaveformComboBox", Wave.AgilentU8903xAnalogGeneratorWaveformDFD2)
            SetValue(f, "Freq1NumericUpDown", 120)
            SetValue(f, "Freq2NumericUpDown", 5000)
            ' For DFD2 the Freq1 box sets the difference frequency and the Freq2 box sets the
            ' center frequency.
            Assert.Equal({120.0, 5000.0}, {w.DFDFreqDifference("1"), w.DFDCenterFreq("1")})
            Choose(f, "WaveformComboBox", Wave.AgilentU8903xAnalogGeneratorWaveformMultiTone)
            SetValue(f, "Freq1NumericUpDown", 200)
            SetValue(f, "Freq2NumericUpDown", 7)
            SetValue(f, "RatioNumericUpDown", 3)
            ' For MultiTone the three boxes hold start frequency, tone count and multiplier.
            Assert.Equal({200.0, 7.0, 3.0}, {w.MultitoneStartFreq("1"), w.MultitoneCount("1"), w.MultitoneFreqMultiplier("1")})
            Choose(f, "WaveformComboBox", Wave.AgilentU8903xAnalogGeneratorWaveformPRBS)
            SetValue(f, "RatioNumericUpDown", 45)
            ' For PRBS the Ratio box holds the reference phase.
            Assert.Equal(45.0, w.Phase("1"))
            Choose(f, "WaveformComboBox", Wave.AgilentU8903xAnalogGeneratorWaveformDSin)
            SetValue(f, "Freq1NumericUpDown", 1500)
            SetValue(f, "Freq2NumericUpDown", 4000)
            SetValue(f, "RatioNumericUpDown", 20)
            SetValue(f, "DCOffsetNumericUpDown", 2)
            Assert.Equal({1500.0, 4000.0, 20.0, 2.0}, {w.Freq1("1"), w.Freq2("1"), w.DualSineRatio("1"), w.DCOffset("1")})
        End Using
    End Sub

    <Fact>
    Public Sub OutputSwitchesAndImpedanceAndTypeReachTheChannel()
        Using f As Form006 = Opened(Of Form006)()
            Dim output As AgilentU8903xAnalogGeneratorOutput = Driver(f).AnalogGenerator.Output
            ' The one button toggles the output and shows the action the next click will take.
            Click(f, "OutputButton")
            Assert.True(output.Enabled("1"))
            Assert.Equal("Output OFF", Find(Of Button)(f, "OutputButton").Text)
            Click(f, "OutputButton")
            Assert.False(output.Enabled("1"))
            Assert.Equal("Output ON", Find(Of Button)(f, "OutputButton").Text)
            Choose(f, "ImpedanceComboBox", AgilentU8903xAnalogGeneratorOutputImpedanceEnum.AgilentU8903xAnalogGeneratorOutputImpedanceHighZ)
            Choose(f, "OutputTypeComboBox", AgilentU8903xAnalogGeneratorOutputTypeEnum.AgilentU8903xAnalogGeneratorOutputTypeBalanced)
            Assert.Equal(AgilentU8903xAnalogGeneratorOutputImpedanceEnum.AgilentU8903xAnalogGeneratorOutputImpedanceHighZ, output.Impedance("1"))
            Assert.Equal(AgilentU8903xAnalogGeneratorOutputTypeEnum.AgilentU8903xAnalogGeneratorOutputTypeBalanced, output.Type("1"))
        End Using
    End Sub

    <Fact>
    Public Sub ChannelOutsideOneAndTwoIsRefusedAndChangesNothing()
        Using f As Form006 = Opened(Of Form006)()
            Find(Of TextBox)(f, "ChannelTextBox").Text = "3"
            ' The output button must refuse channel 3 with this message before it toggles
            ' anything.
            Assert.Equal({"Unknown channel '3': the instrument has channels 1 and 2."}, Dialogs(Sub() Click(f, "OutputButton")))
            Assert.Equal("Output ON", Find(Of Button)(f, "OutputButton").Text)
            ' Neither real channel is switched on by the refused click.
            Assert.False(Driver(f).AnalogGenerator.Output.Enabled("1") Or Driver(f).AnalogGenerator.Output.Enabled("2"))
        End Using
    End Sub

    <Fact>
    Public Sub ArbOutputTypeAndImpedanceGoToTheChosenChannel()
        Using f As Form001 = Opened(Of Form001)()
            Dim output As AgilentU8903xAnalogGeneratorOutput = Driver(f).AnalogGenerator.Output
            ' The arbitrary-waveform form takes its channel from a numeric up-down rather than
            ' from text.
            SetValue(f, "ChannelNumericUpDown", 2)
            Click(f, "OutputButton")
            Choose(f, "ImpedanceComboBox", AgilentU8903xAnalogGeneratorOutputImpedanceEnum.AgilentU8903xAnalogGeneratorOutputImpedanceHighZ)
            Choose(f, "OutputTypeComboBox", AgilentU8903xAnalogGeneratorOutputTypeEnum.AgilentU8903xAnalogGeneratorOutputTypeBalanced)
            ' Only channel 2 is switched on.
            Assert.Equal({True, False}, {output.Enabled("2"), output.Enabled("1")})
            Assert.Equal(AgilentU8903xAnalogGeneratorOutputImpedanceEnum.AgilentU8903xAnalogGeneratorOutputImpedanceHighZ, output.Impedance("2"))
            Assert.Equal(AgilentU8903xAnalogGeneratorOutputTypeEnum.AgilentU8903xAnalogGeneratorOutputTypeBalanced, output.Type("2"))
            Click(f, "OutputButton")
            Assert.False(output.Enabled("2"))
        End Using
    End Sub

    ' With DC coupling the level is the rms of the table scaled by Vpeak (4) plus the offset (2).
    <Fact>
    Public Sub DownloadedTableIsPlayedOnceSetToTheChannel()
        Using f As Form001 = Opened(Of Form001)()
            ' Each line is read through CSng first, so the expected values carry the same single
            ' precision as the table that is sent.
            Dim table As Double() = Find(Of TextBoxBase)(f, "dataPointsTextBox").Lines.Select(Function(l) CDbl(CSng(l))).ToArray()
            Assert.Equal(32, table.Length)
            ' The table must be downloaded before it can be set to the channel.
            Assert.Empty(Dialogs(Sub()
                                     Click(f, "DownloadArbButton")
                                     Click(f, "SetToChannelButton")
                                 End Sub))
            Assert.Equal(Wave.AgilentU8903xAnalogGeneratorWaveformArbitrary, Driver(f).AnalogGenerator.WaveformConfig.WaveformType("1"))
            ' The analyzer is switched to DC coupling so that the 2 V offset is part of the
            ' reading.
            Driver(f).AnalogAnalyzer.Configuration.Coupling("1") = AgilentU8903xAnalogAnalyzerCouplingEnum.AgilentU8903xAnalogAnalyzerCouplingDC
            ' The expected level is the rms of each point scaled by 4 with 2 added; it is compared
            ' to 4 places.
            Assert.Equal(Math.Sqrt(table.Average(Function(x) (4 * x + 2) ^ 2)), Reading(Driver(f), "1"), 4)
        End Using
    End Sub

    <Fact>
    Public Sub ShortOrNonNumericDataIsRefusedAndNothingIsSent()
        Using f As Form001 = Opened(Of Form001)()
            Dim box As TextBoxBase = Find(Of TextBoxBase)(f, "dataPointsTextBox")
            ' 31 points is one short of the 32 that download accepts.
            box.Lines = Enumerable.Repeat("0.5", 31).ToArray()
            Assert.Equal({"Total Points of data must greater than 32."}, Dialogs(Sub() Click(f, "DownloadArbButton")))
            ' Reaching 32 lines with one non-numeric line is refused as well, with a single
            ' message.
            box.Lines = box.Lines.Concat({"half"}).ToArray()
            Assert.Single(Dialogs(Sub() Click(f, "DownloadArbButton")))
            ' Setting the channel after two refused downloads must not play anything.
            Click(f, "SetToChannelButton")
            Driver(f).AnalogAnalyzer.Configuration.Coupling("1") = AgilentU8903xAnalogAnalyzerCouplingEnum.AgilentU8903xAnalogAnalyzerCouplingDC
            ' A reading of 0.0 under DC coupling shows that no table or offset reached channel 1.
            Assert.Equal(0.0, Reading(Driver(f), "1"))
        End Using
    End Sub
End Class
