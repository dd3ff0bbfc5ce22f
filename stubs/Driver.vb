' Stand-in for the instrument driver the programs import (Agilent.AgilentU8903x.Interop) and for its
' I/O library (Ivi.Visa.Interop). It is not the maker's driver: every type and member is written from
' what the programs call, and no hardware is reached. Behind it stands an in-process instrument
' (Instrument.vb) whose readings come from a loopback of its own generator.
Namespace Agilent.AgilentU8903x.Interop

    Public Class AgilentU8903x
        Friend ReadOnly Instr As New Instrument()
        Public ReadOnly Property Identity As New AgilentU8903xIdentity With {.I = Instr}
        Public ReadOnly Property DriverOperation As New AgilentU8903xDriverOperation With {.I = Instr}
        Public ReadOnly Property Status As New AgilentU8903xStatus With {.I = Instr}
        Public ReadOnly Property System As New AgilentU8903xSystem With {.I = Instr}
        Public ReadOnly Property AnalogGenerator As New AgilentU8903xAnalogGenerator With {.I = Instr}
        Public ReadOnly Property AnalogAnalyzer As New AgilentU8903xAnalogAnalyzer With {.I = Instr}
        Public ReadOnly Property Sweep As New AgilentU8903xSweep With {.I = Instr}

        Public Sub Initialize(ByVal ResourceName As String, ByVal IdQuery As Boolean, ByVal Reset As Boolean, ByVal OptionString As String)
            ' IdQuery is ignored in this stub. In an IVI driver, IdQuery set to True asks the
            ' instrument for its identity and fails if the model is not supported. Here the model
            ' check is made only on the Model option.
            Instr.Open(ResourceName, Reset, OptionString)
        End Sub

        Public Sub Close()
            Instr.Close()
        End Sub

        Public ReadOnly Property Initialized As Boolean
            Get
                Return Instr.State = "open"
            End Get
        End Property
    End Class

    Public Class AgilentU8903xClass
        Inherits AgilentU8903x
    End Class

    ' Each part of the driver reaches the session's instrument through I.
    Public MustInherit Class DriverPart
        Friend I As Instrument
    End Class

    Public Class AgilentU8903xIdentity
        Inherits DriverPart

        Public ReadOnly Property InstrumentManufacturer As String
            Get
                I.Check()
                Return "Stand-in (no instrument attached)"
            End Get
        End Property

        Public ReadOnly Property SupportedInstrumentModels As String
            Get
                I.Check()
                Return Instrument.Models
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                I.Check()
                Return "In-process stand-in for the audio generator/analyzer driver; readings come from a simulated loopback"
            End Get
        End Property
    End Class

    Public Class AgilentU8903xDriverOperation
        Inherits DriverPart

        Public ReadOnly Property Simulate As Boolean
            Get
                I.Check()
                Return I.Simulate
            End Get
        End Property
    End Class

    Public Class AgilentU8903xStatus
        Inherits DriverPart

        ' The stand-in finishes each Initiate and StartSweep at once, so the register reads 0.
        Public Function Register(ByVal RegisterName As AgilentU8903xStatusRegisterEnum, ByVal SubRegister As AgilentU8903xStatusSubRegisterEnum) As Integer
            I.Check()
            Return 0
        End Function
    End Class

    Public Class AgilentU8903xSystem
        Inherits DriverPart

        Public ReadOnly Property DirectIO As Ivi.Visa.Interop.IMessage
            Get
                I.Check()
                Return New DirectIOSession With {.I = I}
            End Get
        End Property
    End Class

    Friend Class DirectIOSession
        Inherits DriverPart
        Implements Ivi.Visa.Interop.IMessage, Ivi.Visa.Interop.IFormattedIO488

        ' Only DISPLAY:VIEW <name> is understood; it sets the display view.
        Public Sub WriteString(ByVal data As String, ByVal flushAndEND As Boolean) Implements Ivi.Visa.Interop.IFormattedIO488.WriteString
            ' flushAndEND is ignored here. In VISA COM it decides whether the write buffer is
            ' flushed and END is sent. A real DirectIO session passes any command string on to the
            ' instrument. This stub throws on anything but DISPLAY:VIEW.
            Dim words() As String = data.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length <> 2 OrElse Not words(0).Equals("DISPLAY:VIEW", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("Command not understood by the stand-in: " & data)
            End If
            I.Check().DisplayView = words(1)
        End Sub
    End Class

    Public Class AgilentU8903xAnalogGenerator
        Inherits DriverPart

        Public ReadOnly Property Output As AgilentU8903xAnalogGeneratorOutput
            Get
                Return New AgilentU8903xAnalogGeneratorOutput With {.I = I}
            End Get
        End Property

        Public ReadOnly Property WaveformConfig As AgilentU8903xAnalogGeneratorWaveformConfig
            Get
                Return New AgilentU8903xAnalogGeneratorWaveformConfig With {.I = I}
            End Get
        End Property
    End Class

    Public Class AgilentU8903xAnalogGeneratorOutput
        Inherits DriverPart

        Public Property Enabled(ByVal Channel As String) As Boolean
            Get
                Return I.Ch(Channel).OutputEnabled
            End Get
            Set(ByVal value As Boolean)
                I.Ch(Channel).OutputEnabled = value
            End Set
        End Property

        Public Property Impedance(ByVal Channel As String) As AgilentU8903xAnalogGeneratorOutputImpedanceEnum
            Get
                Return I.Ch(Channel).Impedance
            End Get
            Set(ByVal value As AgilentU8903xAnalogGeneratorOutputImpedanceEnum)
                I.Ch(Channel).Impedance = value
            End Set
        End Property

        Public Property [Type](ByVal Channel As String) As AgilentU8903xAnalogGeneratorOutputTypeEnum
            Get
                Return I.Ch(Channel).OutputType
            End Get
            Set(ByVal value As AgilentU8903xAnalogGeneratorOutputTypeEnum)
                I.Ch(Channel).OutputType = value
            End Set
        End Property
    End Class

    Public Class AgilentU8903xAnalogGeneratorWaveformConfig
        Inherits DriverPart

        Public Property WaveformType(ByVal Channel As String) As AgilentU8903xAnalogGeneratorWaveformEnum
            Get
                Return I.Ch(Channel).Waveform
            End Get
            Set(ByVal value As AgilentU8903xAnalogGeneratorWaveformEnum)
                I.Ch(Channel).Waveform = value
            End Set
        End Property

        Public Sub ConfigureVoltage(ByVal Channel As String, ByVal Amplitude As Double, ByVal Unit As AgilentU8903xAnalogGeneratorVoltageUnitEnum)
            Dim c As Channel = I.Ch(Channel)
            c.Amplitude = Amplitude
            c.Unit = Unit
        End Sub

        ' The table (values -1..1) is kept for the whole instrument and played by the Arb kinds.
        Public Sub DownloadArbWaveform(ByVal Vpeak As Double, ByVal DCOffset As Double, ByVal Data() As Single)
            Dim s As Settings = I.Check()
            s.ArbVpeak = Vpeak
            s.ArbOffset = DCOffset
            s.ArbTable = CType(Data.Clone(), Single())
        End Sub

        Public Property DCOffset(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).DCOffset
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).DCOffset = value
            End Set
        End Property

        Public Property DFDCenterFreq(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).DFDCenterFreq
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).DFDCenterFreq = value
            End Set
        End Property

        Public Property DFDFreqDifference(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).DFDFreqDifference
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).DFDFreqDifference = value
            End Set
        End Property

        Public Property DualSineRatio(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).DualSineRatio
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).DualSineRatio = value
            End Set
        End Property

        Public Property Freq1(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Freq1
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Freq1 = value
            End Set
        End Property

        Public Property Freq2(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Freq2
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Freq2 = value
            End Set
        End Property

        Public Property MultitoneCount(ByVal Channel As String) As Integer
            Get
                Return I.Ch(Channel).MultitoneCount
            End Get
            Set(ByVal value As Integer)
                I.Ch(Channel).MultitoneCount = value
            End Set
        End Property

        Public Property MultitoneFreqMultiplier(ByVal Channel As String) As Integer
            Get
                Return I.Ch(Channel).MultitoneFreqMultiplier
            End Get
            Set(ByVal value As Integer)
                I.Ch(Channel).MultitoneFreqMultiplier = value
            End Set
        End Property

        Public Property MultitoneStartFreq(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).MultitoneStartFreq
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).MultitoneStartFreq = value
            End Set
        End Property

        Public Property Phase(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Phase
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Phase = value
            End Set
        End Property
    End Class

    Public Class AgilentU8903xAnalogAnalyzer
        Inherits DriverPart

        Public ReadOnly Property Measurement As AgilentU8903xAnalogAnalyzerMeasurement
            Get
                Return New AgilentU8903xAnalogAnalyzerMeasurement With {.I = I}
            End Get
        End Property

        Public ReadOnly Property Configuration As AgilentU8903xAnalogAnalyzerConfiguration
            Get
                Return New AgilentU8903xAnalogAnalyzerConfiguration With {.I = I}
            End Get
        End Property

        Public ReadOnly Property Filter As AgilentU8903xAnalogAnalyzerFilter
            Get
                Return New AgilentU8903xAnalogAnalyzerFilter With {.I = I}
            End Get
        End Property

        Public ReadOnly Property Graph As AgilentU8903xAnalogAnalyzerGraph
            Get
                Return New AgilentU8903xAnalogAnalyzerGraph With {.I = I}
            End Get
        End Property
    End Class

    Public Class AgilentU8903xAnalogAnalyzerMeasurement
        Inherits DriverPart

        ' Takes a reading of the channel's Function 1 and Function 2.
        Public Sub Initiate(ByVal Channel As String)
            Dim c As Channel = I.Ch(Channel)
            Dim seen As Signal = Analyze(c, I.S)
            c.Readings = New Double() {Read(c.Function1, seen), Read(c.Function2, seen)}
        End Sub

        Public Function Fetch(ByVal FetchFunction As AgilentU8903xFetchScalarFunctionEnum, ByVal Channel As String) As Double()
            Dim c As Channel = I.Ch(Channel)
            If c.Readings Is Nothing Then Throw New InvalidOperationException("No reading on channel " & Channel & ": call Initiate first.")
            Return New Double() {c.Readings(If(FetchFunction = AgilentU8903xFetchScalarFunctionEnum.AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction1, 0, 1))}
        End Function

        Public Property Function1(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum
            Get
                Return I.Ch(Channel).Function1
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum)
                I.Ch(Channel).Function1 = value
            End Set
        End Property

        Public Property Function2(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum
            Get
                Return I.Ch(Channel).Function2
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum)
                I.Ch(Channel).Function2 = value
            End Set
        End Property

        Public Property MeasurementTime As AgilentU8903xAnalogAnalyzerMeasurementTimeEnum
            Get
                Return I.Check().MeasurementTime
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerMeasurementTimeEnum)
                I.Check().MeasurementTime = value
            End Set
        End Property

        Public Property TriggerSource As AgilentU8903xAnalogAnalyzerTriggerSourceEnum
            Get
                Return I.Check().TriggerSource
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerTriggerSourceEnum)
                I.Check().TriggerSource = value
            End Set
        End Property

        Public Property Bandwidth As AgilentU8903xAnalogAnalyzerBandwidthEnum
            Get
                Return I.Check().Bandwidth
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerBandwidthEnum)
                I.Check().Bandwidth = value
            End Set
        End Property
    End Class

    Public Class AgilentU8903xAnalogAnalyzerConfiguration
        Inherits DriverPart

        Public Property AutoRange(ByVal Channel As String) As Boolean
            Get
                Return I.Ch(Channel).AutoRange
            End Get
            Set(ByVal value As Boolean)
                I.Ch(Channel).AutoRange = value
            End Set
        End Property

        ' A fixed range turns auto range off.
        Public Property Range(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Range
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Range = value
                I.Ch(Channel).AutoRange = False
            End Set
        End Property

        Public Property Coupling(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerCouplingEnum
            Get
                Return I.Ch(Channel).Coupling
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerCouplingEnum)
                I.Ch(Channel).Coupling = value
            End Set
        End Property

        Public Property Detector(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerDetectorEnum
            Get
                Return I.Ch(Channel).Detector
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerDetectorEnum)
                I.Ch(Channel).Detector = value
            End Set
        End Property

        Public Property InputType(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerInputTypeEnum
            Get
                Return I.Ch(Channel).InputType
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerInputTypeEnum)
                I.Ch(Channel).InputType = value
            End Set
        End Property
    End Class

    Public Class AgilentU8903xAnalogAnalyzerFilter
        Inherits DriverPart

        Public Sub DownloadArbFilter(ByVal Category As AgilentU8903xFilterCategoryEnum, ByVal Sections As Integer, ByVal GroupDelay As Integer, ByVal Data() As Single)
            Dim s As Settings = I.Check()
            If Data Is Nothing OrElse Data.Length < 1 Then Throw New ArgumentException("A custom filter needs at least one point.")
            s.ArbFilters(Category) = New ArbFilter With {.Sections = Sections, .GroupDelay = GroupDelay, .Points = CType(Data.Clone(), Single())}
        End Sub

        ' Sets the channel's lowpass, highpass and weighting filters to "no filter".
        Public Sub DisableAllFilter(ByVal Channel As String)
            Dim c As Channel = I.Ch(Channel)
            c.LPF = 0
            c.HPF = 0
            c.Weighting = 0
        End Sub

        Public Property LowPassFilter(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerLPFEnum
            Get
                Return I.Ch(Channel).LPF
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerLPFEnum)
                If value = AgilentU8903xAnalogAnalyzerLPFEnum.AgilentU8903xAnalogAnalyzerLPFEnumArbFilter Then NeedArbFilter(AgilentU8903xFilterCategoryEnum.AgilentU8903xFilterCategoryLowPass)
                I.Ch(Channel).LPF = value
            End Set
        End Property

        Public Property HighPassFilter(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerHPFEnum
            Get
                Return I.Ch(Channel).HPF
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerHPFEnum)
                If value = AgilentU8903xAnalogAnalyzerHPFEnum.AgilentU8903xAnalogAnalyzerHPFEnumArbFilter Then NeedArbFilter(AgilentU8903xFilterCategoryEnum.AgilentU8903xFilterCategoryHighPass)
                I.Ch(Channel).HPF = value
            End Set
        End Property

        Public Property WeightingFilter(ByVal Channel As String) As AgilentU8903xAnalogAnalyzerWeightingEnum
            Get
                Return I.Ch(Channel).Weighting
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerWeightingEnum)
                If value = AgilentU8903xAnalogAnalyzerWeightingEnum.AgilentU8903xAnalogAnalyzerWeightingEnumArbFilter Then NeedArbFilter(AgilentU8903xFilterCategoryEnum.AgilentU8903xFilterCategoryWeighting)
                I.Ch(Channel).Weighting = value
            End Set
        End Property

        Private Sub NeedArbFilter(ByVal category As AgilentU8903xFilterCategoryEnum)
            If Not I.Check().ArbFilters.ContainsKey(category) Then
                Throw New InvalidOperationException("No custom filter of category " & category.ToString() & " has been downloaded.")
            End If
        End Sub
    End Class

    Public Class AgilentU8903xAnalogAnalyzerGraph
        Inherits DriverPart

        Public Property AnalysisMode As AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum
            Get
                Return I.Check().GraphMode
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum)
                I.Check().GraphMode = value
            End Set
        End Property

        Public Property WaveformPointCount As Integer
            Get
                Return I.Check().GraphPoints
            End Get
            Set(ByVal value As Integer)
                I.Check().GraphPoints = value
            End Set
        End Property

        Public Property Window As AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum
            Get
                Return I.Check().GraphWindow
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum)
                I.Check().GraphWindow = value
            End Set
        End Property

        Public Property TriggerSource As AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum
            Get
                Return I.Check().GraphTrigger
            End Get
            Set(ByVal value As AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum)
                I.Check().GraphTrigger = value
            End Set
        End Property

        ' Captures WaveformPointCount samples of what the channel sees.
        Public Sub Initiate(ByVal Channel As String)
            Dim c As Channel = I.Ch(Channel)
            c.Captured = Analyze(c, I.S)
            c.Capture = Loopback.Capture(c.Captured, I.S.GraphPoints)
        End Sub

        Public Function Fetch(ByVal Channel As String) As Single()
            Return Captured(Channel).Capture
        End Function

        ' Fills the first Count harmonics, fundamental first: frequency and V rms.
        Public Sub GetHarmonicAnalysisResult(ByVal Count As Integer, ByVal Frequencies() As Double, ByVal Magnitudes() As Double, ByVal Channel As String)
            Dim seen As Signal = Captured(Channel).Captured
            For k As Integer = 1 To Count
                Frequencies(k - 1) = k * Fundamental(seen)
                Magnitudes(k - 1) = Harmonic(seen, k)
            Next
        End Sub

        Public Function GetTHDResult(ByVal Unit As AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum, ByVal Channel As String) As Double
            Dim ratio As Double = Thd(Captured(Channel).Captured)
            If Unit = AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum.AgilentU8903xAnalogAnalyzerGraphTHDUnitdB Then Return 20 * Math.Log10(ratio)
            Return 100 * ratio
        End Function

        Private Function Captured(ByVal Channel As String) As Channel
            Dim c As Channel = I.Ch(Channel)
            If c.Capture Is Nothing Then Throw New InvalidOperationException("Nothing captured on channel " & Channel & ": call Initiate first.")
            Return c
        End Function
    End Class

    Public Class AgilentU8903xSweep
        Inherits DriverPart

        Public Property SweepMode(ByVal Channel As String) As AgilentU8903xSweepModeEnum
            Get
                Return I.Ch(Channel).SweepMode
            End Get
            Set(ByVal value As AgilentU8903xSweepModeEnum)
                I.Ch(Channel).SweepMode = value
            End Set
        End Property

        Public Property SweepParam(ByVal Channel As String) As AgilentU8903xSweepParamEnum
            Get
                Return I.Ch(Channel).SweepParam
            End Get
            Set(ByVal value As AgilentU8903xSweepParamEnum)
                I.Ch(Channel).SweepParam = value
            End Set
        End Property

        Public Property Spacing(ByVal Channel As String) As AgilentU8903xSweepSpacingEnum
            Get
                Return I.Ch(Channel).Spacing
            End Get
            Set(ByVal value As AgilentU8903xSweepSpacingEnum)
                I.Ch(Channel).Spacing = value
            End Set
        End Property

        Public Property DwellTime(ByVal Channel As String) As Integer
            Get
                Return I.Ch(Channel).DwellTime
            End Get
            Set(ByVal value As Integer)
                I.Ch(Channel).DwellTime = value
            End Set
        End Property

        Public Property Start(ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Start
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Start = value
            End Set
        End Property

        Public Property [Stop](ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Stop
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Stop = value
            End Set
        End Property

        Public Property [Step](ByVal Channel As String) As Double
            Get
                Return I.Ch(Channel).Step
            End Get
            Set(ByVal value As Double)
                I.Ch(Channel).Step = value
            End Set
        End Property

        ' The custom points are kept for the whole instrument.
        Public Sub DownloadSweepPoints(ByVal Points() As Single)
            I.Check().SweepPoints = CType(Points.Clone(), Single())
        End Sub

        Public Sub StartSweep(ByVal Channel As String)
            Loopback.Sweep(I.Ch(Channel), I.S)
        End Sub

        Public ReadOnly Property TotalPoints(ByVal Channel As String) As Integer
            Get
                Return I.Ch(Channel).SweepPoints.Length
            End Get
        End Property

        ' Fills the arrays with the last sweep's points and readings, as many as they hold.
        Public Sub GetSweepResult(ByVal Points() As Double, ByVal Readings() As Double)
            Dim last As Channel = I.Check().LastSweep
            If last Is Nothing Then Throw New InvalidOperationException("No sweep has run: call StartSweep first.")
            Array.Copy(last.SweepPoints, Points, Math.Min(Points.Length, last.SweepPoints.Length))
            Array.Copy(last.SweepReadings, Readings, Math.Min(Readings.Length, last.SweepReadings.Length))
        End Sub
    End Class

End Namespace

Namespace Ivi.Visa.Interop

    ''' <summary>
    ''' Both interfaces have only the members the programs call. The VISA COM IMessage and
    ''' IFormattedIO488 also declare reading, writing and other members that do not exist here.
    ''' </summary>
    Public Interface IMessage
    End Interface

    Public Interface IFormattedIO488
        Sub WriteString(ByVal data As String, ByVal flushAndEND As Boolean)
    End Interface

End Namespace
