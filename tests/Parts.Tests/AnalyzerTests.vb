Imports Form005 = AnalogAnalyzer.AnalogAnalyzer.Form1
Imports Form004 = AnalogAnalyzerArbFilter.AnalogAnalyzerArbFilter.Form1
Imports Category = Agilent.AgilentU8903x.Interop.AgilentU8903xFilterCategoryEnum

' Part 005 (analog analyzer) and part 004 (custom filter), each through its own form.
Public Class AnalyzerTests
    ''' <summary>
    ''' Clicks the button and requires that no dialog appears while it runs, then parses the result
    ''' box with CDbl, which uses the current culture, so the form must write its reading in a
    ''' format that culture can parse back.
    ''' </summary>
    Private Shared Function Shows(ByVal f As Form, ByVal button As String, ByVal box As String) As Double
        Assert.Empty(Dialogs(Sub() Click(f, button)))
        Return CDbl(Find(Of TextBox)(f, box).Text)
    End Function

    ' Reset signal: 1000 Hz and 3000 Hz dual sine, ratio 10, 1 V rms.
    <Fact>
    Public Sub FunctionReadingsComeFromTheChannelSignal()
        Using f As Form005 = Opened(Of Form005)()
            ' With ratio 10 and 1 V rms in total, the 1000 Hz tone holds 10/sqrt(101) V rms and
            ' the 3000 Hz tone holds 1/sqrt(101) V rms; the default first function reads the whole
            ' 1 V.
            Assert.Equal(1.0, Shows(f, "Func1Button", "Func1TextBox"), 6)
            ' 100/sqrt(101), about 9.95, is the 3000 Hz share of the 1 V total expressed in
            ' percent, which is what the default second function shows here.
            Assert.Equal(100 / Math.Sqrt(101), Shows(f, "Func2Button", "Func2TextBox"), 6)
            Choose(f, "Func1ComboBox", AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction1Frequency)
            Assert.Equal(1000.0, Shows(f, "Func1Button", "Func1TextBox"), 6)
            Choose(f, "Func2ComboBox", AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2THDdB)
            ' THD in dB compares the 3000 Hz tone with the 1000 Hz tone: 20*log10(1/10) gives -20.
            Assert.Equal(-20.0, Shows(f, "Func2Button", "Func2TextBox"), 6)
        End Using
    End Sub

    <Fact>
    Public Sub EverySettingComboReachesTheInstrument()
        Using f As Form005 = Opened(Of Form005)()
            Dim m As AgilentU8903xAnalogAnalyzerMeasurement = Driver(f).AnalogAnalyzer.Measurement
            Dim c As AgilentU8903xAnalogAnalyzerConfiguration = Driver(f).AnalogAnalyzer.Configuration
            Dim filter As AgilentU8903xAnalogAnalyzerFilter = Driver(f).AnalogAnalyzer.Filter
            ' Each combo box name is paired with a getter that reads back the driver property that
            ' box should write, mostly on channel "1".
            Dim boxes As New Dictionary(Of String, Func(Of Object)) From {
                {"Func2ComboBox", Function() m.Function2("1")},
                {"CouplingComboBox", Function() c.Coupling("1")},
                {"InputTypeComboBox", Function() c.InputType("1")},
                {"DetectorComboBox", Function() c.Detector("1")},
                {"MeasTimeComboBox", Function() m.MeasurementTime},
                {"BandwidthComboBox", Function() m.Bandwidth},
                {"LPFComboBox", Function() filter.LowPassFilter("1")},
                {"HPFComboBox", Function() filter.HighPassFilter("1")},
                {"WeightingComboBox", Function() filter.WeightingFilter("1")}}
            For Each box As KeyValuePair(Of String, Func(Of Object)) In boxes
                Dim list As ComboBox = Find(Of ComboBox)(f, box.Key)
                ' Flips between entries 0 and 1, so the index always changes and the change
                ' handler runs whatever the box started on.
                list.SelectedIndex = If(list.SelectedIndex = 1, 0, 1)
                ' The selected item and the driver value are compared as objects, so this holds
                ' only when the box lists the driver's own enum values.
                Assert.Equal(list.SelectedItem, box.Value.Invoke())
            Next
            Find(Of ComboBox)(f, "RangeComboBox").SelectedItem = "6.4V"
            ' Choosing a fixed range both sets 6.4 and switches auto range off; CDbl(False) is 0,
            ' which lets both checks share one Double array.
            Assert.Equal({6.4, 0}, {c.Range("1"), CDbl(c.AutoRange("1"))})
            Find(Of ComboBox)(f, "RangeComboBox").SelectedItem = "Auto"
            ' Choosing "Auto" must turn auto range back on.
            Assert.True(c.AutoRange("1"))
        End Using
    End Sub

    <Fact>
    Public Sub CouplingAndCutOffsChangeTheReading()
        Using f As Form005 = Opened(Of Form005)()
            Dim w As AgilentU8903xAnalogGeneratorWaveformConfig = Driver(f).AnalogGenerator.WaveformConfig
            ' The offset is written straight to the generator, so the analyzer sees the dual sine
            ' plus 1 V DC.
            w.DCOffset("1") = 1
            ' With the default coupling the reading stays at 1.0, the rms of the two tones alone,
            ' so the offset is not counted.
            Assert.Equal(1.0, Shows(f, "Func1Button", "Func1TextBox"), 6)
            Choose(f, "CouplingComboBox", AgilentU8903xAnalogAnalyzerCouplingEnum.AgilentU8903xAnalogAnalyzerCouplingDC)
            ' DC coupling adds the 1 V offset: sqrt(1^2 + 1^2) = sqrt(2), about 1.414.
            Assert.Equal(Math.Sqrt(2), Shows(f, "Func1Button", "Func1TextBox"), 6)
            w.Freq2("1") = 20000
            Choose(f, "LPFComboBox", AgilentU8903xAnalogAnalyzerLPFEnum.AgilentU8903xAnalogAnalyzerLPFEnum15kHz)
            ' Moving the weaker tone to 20 kHz puts it above the 15 kHz low pass, leaving the 1000
            ' Hz tone (100/101 V^2) plus the offset (1 V^2), so the reading is sqrt(1 + 100/101).
            Assert.Equal(Math.Sqrt(1 + 100 / 101), Shows(f, "Func1Button", "Func1TextBox"), 6)
            w.Freq1("1") = 100
            Choose(f, "HPFComboBox", AgilentU8903xAnalogAnalyzerHPFEnum.AgilentU8903xAnalogAnalyzerHPFEnum400Hz)
            Assert.Equal(1.0, Shows(f, "Func1Button", "Func1TextBox"), 6)
        End Using
    End Sub

    <Fact>
    Public Sub ExternalAndBusTriggerSourcesAskToConfirm()
        Using f As Form005 = Opened(Of Form005)()
            Dim m As AgilentU8903xAnalogAnalyzerMeasurement = Driver(f).AnalogAnalyzer.Measurement
            Dim list As ComboBox = Find(Of ComboBox)(f, "TrgSourceComboBox")
            ' The dialog is answered with Cancel, and the messages it shows are collected.
            Dim asked As List(Of String) = Dialogs(Sub() Choose(f, "TrgSourceComboBox", AgilentU8903xAnalogAnalyzerTriggerSourceEnum.AgilentU8903xAnalogAnalyzerTriggerSourceExternal), DialogResult.Cancel)
            Assert.StartsWith("You have change the trigger source to EXTERNAL.", asked.Single())
            ' After Cancel the box is at index 1, yet the next check shows that the instrument
            ' source is still internal.
            Assert.Equal(1, list.SelectedIndex)
            Assert.Equal(AgilentU8903xAnalogAnalyzerTriggerSourceEnum.AgilentU8903xAnalogAnalyzerTriggerSourceInternal, m.TriggerSource)
            ' Answering OK to the bus prompt is what lets the new source reach the instrument.
            asked = Dialogs(Sub() Choose(f, "TrgSourceComboBox", AgilentU8903xAnalogAnalyzerTriggerSourceEnum.AgilentU8903xAnalogAnalyzerTriggerSourceBus), DialogResult.OK)
            Assert.StartsWith("You have change the trigger source to BUS.", asked.Single())
            Assert.Equal(AgilentU8903xAnalogAnalyzerTriggerSourceEnum.AgilentU8903xAnalogAnalyzerTriggerSourceBus, m.TriggerSource)
            ' Going back to index 0 raises no prompt, and the instrument follows the box directly.
            Assert.Empty(Dialogs(Sub() list.SelectedIndex = 0))
            Assert.Equal(list.SelectedItem, m.TriggerSource)
        End Using
    End Sub

    <Fact>
    Public Sub DisableAllFilterTurnsTheThreeFiltersOff()
        Using f As Form005 = Opened(Of Form005)()
            Dim filter As AgilentU8903xAnalogAnalyzerFilter = Driver(f).AnalogAnalyzer.Filter
            For Each box As String In {"LPFComboBox", "WeightingComboBox"}
                ' Index 1 in each box puts a filter on, so the button has something to turn off.
                Find(Of ComboBox)(f, box).SelectedIndex = 1
            Next
            ' A filter whose box stays on its first entry is turned off by the instrument alone.
            filter.HighPassFilter("1") = AgilentU8903xAnalogAnalyzerHPFEnum.AgilentU8903xAnalogAnalyzerHPFEnum400Hz
            ' The button must finish without any dialog.
            Assert.Empty(Dialogs(Sub() Click(f, "DisableAllFilterButton")))
            ' Off is the value 0 for all three filter enums, which lets them share one Integer
            ' array.
            Assert.Equal({0, 0, 0}, {CInt(filter.LowPassFilter("1")), CInt(filter.HighPassFilter("1")), CInt(filter.WeightingFilter("1"))})
            For Each box As String In {"LPFComboBox", "HPFComboBox", "WeightingComboBox"}
                ' The boxes must also be reset to their first entry, not only the instrument.
                Assert.Equal(0, Find(Of ComboBox)(f, box).SelectedIndex)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChannelThreeIsRefused()
        Using f As Form005 = Opened(Of Form005)()
            ' The channel is free text, so a number outside 1 and 2 reaches the handler and must
            ' be refused with a message rather than sent on.
            Find(Of TextBox)(f, "ChannelTextBox").Text = "3"
            Assert.Equal({"Unknown channel '3': the instrument has channels 1 and 2."}, Dialogs(Sub() Click(f, "Func1Button")))
        End Using
    End Sub

    <Fact>
    Public Sub DownloadStoresTheCustomFilterOfTheChosenCategory()
        Using f As Form004 = Opened(Of Form004)()
            ' Download stores the filter under the category chosen in this box.
            Choose(f, "CategoryComboBox", Category.AgilentU8903xFilterCategoryHighPass)
            Assert.Empty(Dialogs(Sub() Click(f, "DownloadArbButton")))
            ' Held reads back what the driver stored for the high pass category: its section
            ' count, its group delay and its points, all taken from the form's own field values.
            Assert.Equal(4, Held(Driver(f), "ArbFilters", Category.AgilentU8903xFilterCategoryHighPass, "Sections"))
            Assert.Equal(2, Held(Driver(f), "ArbFilters", Category.AgilentU8903xFilterCategoryHighPass, "GroupDelay"))
            ' The points are compared as Single values, in the order they are written in the form.
            Assert.Equal({3.5F, 2.3F, 4.5F, 3.3F, 2.21F, 1.234F}, Held(Driver(f), "ArbFilters", Category.AgilentU8903xFilterCategoryHighPass, "Points"))
        End Using
    End Sub

    <Fact>
    Public Sub EachButtonSetsItsCustomFilterOnceOneOfItsCategoryIsDownloaded()
        Using f As Form004 = Opened(Of Form004)()
            Dim filter As AgilentU8903xAnalogAnalyzerFilter = Driver(f).AnalogAnalyzer.Filter
            ' All three custom filters go to channel 2, so the final check on channel 1 shows that
            ' nothing leaked there.
            SetValue(f, "ChannelNumericUpDown", 2)
            Dim buttons As New Dictionary(Of Category, String) From {
                {Category.AgilentU8903xFilterCategoryLowPass, "CustomLPFButton"},
                {Category.AgilentU8903xFilterCategoryHighPass, "CustomHPFButton"},
                {Category.AgilentU8903xFilterCategoryWeighting, "CustomWeightingButton"}}
            For Each b As KeyValuePair(Of Category, String) In buttons
                ' Before its category is downloaded, each button must refuse with a message that
                ' names the category by its enum name.
                Assert.Equal({"No custom filter of category " & b.Key.ToString() & " has been downloaded."}, Dialogs(Sub() Click(f, b.Value)))
                Choose(f, "CategoryComboBox", b.Key)
                ' Download and set run back to back under one dialog check, so neither step may
                ' raise a message.
                Assert.Empty(Dialogs(Sub()
                                         Click(f, "DownloadArbButton")
                                         Click(f, b.Value)
                                     End Sub))
            Next
            Assert.Equal(AgilentU8903xAnalogAnalyzerLPFEnum.AgilentU8903xAnalogAnalyzerLPFEnumArbFilter, filter.LowPassFilter("2"))
            Assert.Equal(AgilentU8903xAnalogAnalyzerHPFEnum.AgilentU8903xAnalogAnalyzerHPFEnumArbFilter, filter.HighPassFilter("2"))
            Assert.Equal(AgilentU8903xAnalogAnalyzerWeightingEnum.AgilentU8903xAnalogAnalyzerWeightingEnumArbFilter, filter.WeightingFilter("2"))
            ' Channel 1 keeps its low pass off, so each button writes only the channel chosen in
            ' the up-down box.
            Assert.Equal(AgilentU8903xAnalogAnalyzerLPFEnum.AgilentU8903xAnalogAnalyzerLPFEnumOff, filter.LowPassFilter("1"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrNonNumericDataIsRefusedAndNothingIsSent()
        Using f As Form004 = Opened(Of Form004)()
            Find(Of TextBox)(f, "DataPointsTextBox").Text = ""
            ' An empty box is refused with this message before anything is sent.
            Assert.Equal({"Total Points of data must greater than 1."}, Dialogs(Sub() Click(f, "DownloadArbButton")))
            ' A non-numeric line must also stop the download.
            Find(Of TextBox)(f, "DataPointsTextBox").Lines = {"3.5", "half"}
            ' Exactly one message is expected; its wording is not checked.
            Assert.Single(Dialogs(Sub() Click(f, "DownloadArbButton")))
            ' No filter of any category was stored by either refused attempt.
            Assert.Empty(Held(Driver(f), "ArbFilters"))
        End Using
    End Sub
End Class
