' Stand-in enums for the instrument driver (see Driver.vb). The members the programs name are spelled as
' they write them; the others are plain names of the stand-in's own. Values run from 0 in the order
' written, which is the order the programs' lists show.
Namespace Agilent.AgilentU8903x.Interop

    Public Enum AgilentU8903xAnalogGeneratorWaveformEnum
        AgilentU8903xAnalogGeneratorWaveformDC
        AgilentU8903xAnalogGeneratorWaveformDSin
        AgilentU8903xAnalogGeneratorWaveformPRBS
        AgilentU8903xAnalogGeneratorWaveformSDTone1
        AgilentU8903xAnalogGeneratorWaveformSDTone2
        AgilentU8903xAnalogGeneratorWaveformSDTone3
        AgilentU8903xAnalogGeneratorWaveformDFD1
        AgilentU8903xAnalogGeneratorWaveformDFD2
        AgilentU8903xAnalogGeneratorWaveformChan1AWGN
        AgilentU8903xAnalogGeneratorWaveformChan2AWGN
        AgilentU8903xAnalogGeneratorWaveformAWGN
        AgilentU8903xAnalogGeneratorWaveformMultiTone
        AgilentU8903xAnalogGeneratorWaveformArb
        AgilentU8903xAnalogGeneratorWaveformARB1
        AgilentU8903xAnalogGeneratorWaveformArbitrary
    End Enum

    Public Enum AgilentU8903xAnalogGeneratorVoltageUnitEnum
        AgilentU8903xAnalogGeneratorVoltageUnitVpp
        AgilentU8903xAnalogGeneratorVoltageUnitVpk
        AgilentU8903xAnalogGeneratorVoltageUnitVrms
        AgilentU8903xAnalogGeneratorVoltageUnitdBV
    End Enum

    Public Enum AgilentU8903xAnalogGeneratorOutputTypeEnum
        AgilentU8903xAnalogGeneratorOutputTypeUnbalanced
        AgilentU8903xAnalogGeneratorOutputTypeBalanced
    End Enum

    Public Enum AgilentU8903xAnalogGeneratorOutputImpedanceEnum
        AgilentU8903xAnalogGeneratorOutputImpedance50Ohm
        AgilentU8903xAnalogGeneratorOutputImpedanceHighZ
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum
        AgilentU8903xAnalogAnalyzerMeasurementFunction1Voltage
        AgilentU8903xAnalogAnalyzerMeasurementFunction1Frequency
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum
        AgilentU8903xAnalogAnalyzerMeasurementFunction2Frequency
        AgilentU8903xAnalogAnalyzerMeasurementFunction2THDNPercent
        AgilentU8903xAnalogAnalyzerMeasurementFunction2SINAD
        AgilentU8903xAnalogAnalyzerMeasurementFunction2THDPercent
        AgilentU8903xAnalogAnalyzerMeasurementFunction2THDdB
        AgilentU8903xAnalogAnalyzerMeasurementFunction2Voltage
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerCouplingEnum
        AgilentU8903xAnalogAnalyzerCouplingAC
        AgilentU8903xAnalogAnalyzerCouplingDC
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerInputTypeEnum
        AgilentU8903xAnalogAnalyzerInputTypeBalanced
        AgilentU8903xAnalogAnalyzerInputTypeUnbalanced
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerDetectorEnum
        AgilentU8903xAnalogAnalyzerDetectorRMS
        AgilentU8903xAnalogAnalyzerDetectorPeak
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerMeasurementTimeEnum
        AgilentU8903xAnalogAnalyzerMeasurementTimeFast
        AgilentU8903xAnalogAnalyzerMeasurementTimeMedium
        AgilentU8903xAnalogAnalyzerMeasurementTimeSlow
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerTriggerSourceEnum
        AgilentU8903xAnalogAnalyzerTriggerSourceImmediate
        AgilentU8903xAnalogAnalyzerTriggerSourceInternal
        AgilentU8903xAnalogAnalyzerTriggerSourceExternal
        AgilentU8903xAnalogAnalyzerTriggerSourceBus
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerBandwidthEnum
        AgilentU8903xAnalogAnalyzerBandwidth30kHz
        AgilentU8903xAnalogAnalyzerBandwidth100kHz
    End Enum

    ' Index 0 of the three filter lists is "no filter".
    Public Enum AgilentU8903xAnalogAnalyzerLPFEnum
        AgilentU8903xAnalogAnalyzerLPFEnumOff
        AgilentU8903xAnalogAnalyzerLPFEnum15kHz
        AgilentU8903xAnalogAnalyzerLPFEnum30kHz
        AgilentU8903xAnalogAnalyzerLPFEnumArbFilter
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerHPFEnum
        AgilentU8903xAnalogAnalyzerHPFEnumOff
        AgilentU8903xAnalogAnalyzerHPFEnum20Hz
        AgilentU8903xAnalogAnalyzerHPFEnum400Hz
        AgilentU8903xAnalogAnalyzerHPFEnumArbFilter
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerWeightingEnum
        AgilentU8903xAnalogAnalyzerWeightingEnumOff
        AgilentU8903xAnalogAnalyzerWeightingEnumAWeighting
        AgilentU8903xAnalogAnalyzerWeightingEnumArbFilter
    End Enum

    Public Enum AgilentU8903xFilterCategoryEnum
        AgilentU8903xFilterCategoryLowPass
        AgilentU8903xFilterCategoryHighPass
        AgilentU8903xFilterCategoryWeighting
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum
        AgilentU8903xAnalogAnalyzerGraphAnalysisModeWaveform
        AgilentU8903xAnalogAnalyzerGraphAnalysisModeHarmonic
        AgilentU8903xAnalogAnalyzerGraphAnalysisModeSpectrum
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum
        AgilentU8903xAnalogAnalyzerGraphFFTWindowHann
        AgilentU8903xAnalogAnalyzerGraphFFTWindowFlatTop
        AgilentU8903xAnalogAnalyzerGraphFFTWindowRectangular
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum
        AgilentU8903xAnalogAnalyzerGraphTriggerSourceImmediate
        AgilentU8903xAnalogAnalyzerGraphTriggerSourceExternal
    End Enum

    Public Enum AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum
        AgilentU8903xAnalogAnalyzerGraphTHDUnitPercent
        AgilentU8903xAnalogAnalyzerGraphTHDUnitdB
    End Enum

    Public Enum AgilentU8903xFetchScalarFunctionEnum
        AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction1
        AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction2
    End Enum

    Public Enum AgilentU8903xStatusRegisterEnum
        AgilentU8903xStatusRegisterStatus
        AgilentU8903xStatusRegisterStatusOperation
        AgilentU8903xStatusRegisterESR
    End Enum

    Public Enum AgilentU8903xStatusSubRegisterEnum
        AgilentU8903xStatusSubRegisterOperation
        AgilentU8903xStatusSubRegisterStatusOperationSummary
    End Enum

    Public Enum AgilentU8903xSweepModeEnum
        AgilentU8903xSweepModeStartStop
        AgilentU8903xSweepModeCustom
    End Enum

    Public Enum AgilentU8903xSweepParamEnum
        AgilentU8903xSweepParamFrequency
        AgilentU8903xSweepParamAmplitude
    End Enum

    Public Enum AgilentU8903xSweepSpacingEnum
        AgilentU8903xSweepSpacingLinear
        AgilentU8903xSweepSpacingLog
    End Enum

End Namespace
