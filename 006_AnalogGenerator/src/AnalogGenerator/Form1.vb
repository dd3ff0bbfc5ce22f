' Builds a Windows Forms front end that drives the analog generator of an AgilentU8903x instrument
' through its interop driver object. The open-session button creates and initializes one
' form-level Driver field, and every other handler shares it, so a session must be opened before
' any setting reaches the instrument. Combo boxes are filled with enum values. Their selection
' handlers parse the chosen item back to the enum and write it to the channel named in
' ChannelTextBox. Three numeric boxes are reused across waveforms: the waveform handler relabels
' them and shows or hides them, and their value handlers send each number to a different driver
' property depending on the current waveform.
Imports Agilent.AgilentU8903x.Interop

Namespace AnalogGenerator.AnalogGenerator
''' <summary>
''' The form owns a single driver instance in Driver, which is Nothing until a session is opened.
''' Any handler that touches Driver before then throws inside its Try block, and the Catch shows the
''' error text in a message box while the form keeps running.
''' </summary>
Public Class Form1
    '* Purpose: Analog generator commads usage sample code

    '* Instantiates Agilent instrument driver
    Dim Driver As AgilentU8903x = Nothing

    '*****************************************************************************
    '* Purpose: Main function
    '* Parameters: None
    '*****************************************************************************
    <STAThread()> Public Shared Sub Main()
        ' Main is marked STAThread because Windows Forms and COM interop expect a single-threaded
        ' apartment. Application.Run pumps messages for the new form and does not return until
        ' Application.Exit is called or the form closes.
        Application.Run(New Form1())
    End Sub

    '*****************************************************************************
    '* Purpose: Initialize GUI controls
    '*****************************************************************************
    Public Sub New()
        ' MyBase.New runs the Form constructor before InitializeComponent creates the controls
        ' that the rest of this constructor uses.
        MyBase.New()

        '* Required for Windows Form Designer support
        InitializeComponent()

        '* Initial value of controls
        WaveformComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogGeneratorWaveformEnum))
        UnitComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogGeneratorVoltageUnitEnum))
        OutputTypeComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogGeneratorOutputTypeEnum))
        ImpedanceComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogGeneratorOutputImpedanceEnum))

        ' The handlers are attached only after the DataSource assignments, so the selection
        ' changes caused by binding the lists do not run them. If they ran, they would call Driver
        ' while it is still Nothing.
        AddHandler WaveformComboBox.SelectedIndexChanged, AddressOf WaveformComboBox_SelectedIndexChanged
        AddHandler UnitComboBox.SelectedIndexChanged, AddressOf UnitComboBox_SelectedIndexChanged
        AddHandler OutputTypeComboBox.SelectedIndexChanged, AddressOf OutputTypeComboBox_SelectedIndexChanged
        AddHandler ImpedanceComboBox.SelectedIndexChanged, AddressOf ImpedanceComboBox_SelectedIndexChanged

        '* Initial value
        Freq1Label.Show()
        ' Starts with the same layout that the DC case of the waveform handler produces: one
        ' Frequency box plus DC offset, with the second frequency and ratio boxes hidden.
        Freq1Label.Text = "Frequency"
        Freq1NumericUpDown.Show()
        Freq2Label.Hide()
        Freq2NumericUpDown.Hide()
        RatioLabel.Hide()
        RatioNumericUpDown.Hide()
        DCOffsetLabel.Show()
        DCOffsetNumericUpDown.Show()
    End Sub

    '*****************************************************************************
    '* Purpose: Open session
    '*****************************************************************************
    Private Sub OpenSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An already initialized session is closed before a new object replaces it, so pressing
        ' the button again releases the previous connection. An earlier object that was never
        ' initialized is simply replaced.
        If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
        'Instantitate the U8903x Analog Generator object
        Driver = New AgilentU8903x()
        ' If Initialize throws, Driver still refers to the new object. The exit button checks that
        ' object's Initialized flag before closing it.
        Try
            'Initialize the instrument driver
            Driver.Initialize(Me.ResourceNameTextBox.Text, False, True, Me.DriverSetupTextBox.Text)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Close session
    '*****************************************************************************
    Private Sub CloseSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Close is called without checking Driver, so pressing this before any session exists
        ' raises an exception, and the Catch turns it into a message box.
        Try
            'Close instrument driver
            Driver.Close()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Get identity
    '*****************************************************************************
    Private Sub GetIdentityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The three Identity properties are read one after another, so a failure part-way leaves
        ' the earlier text boxes updated and the later ones unchanged.
        Try
            'Get identity information
            InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer
            SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels
            DescriptionTextBox.Text = Driver.Identity.Description

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Close the project
    '* Parameters: None
    '*****************************************************************************
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only an initialized driver is closed here, so exiting without a session goes straight to
        ' Application.Exit.
        If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
        ' Application.Exit ends the message loop started in Main, which then returns and ends the
        ' program.
        Application.Exit()
    End Sub

    '*****************************************************************************
    '* Purpose: Configures the voltage level of standard waveforms connected to
    '*          the analog generator
    '* Parameters: None
    '*****************************************************************************
    Private Sub UnitComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ConfigureVoltage sends amplitude and unit together, so changing the unit resends the
        ' current amplitude number in the new unit. For example, an amplitude box showing 1.5 is
        ' sent as 1.5 in whichever unit was just chosen. AmplitudeNumericUpDown_ValueChanged makes
        ' the same call for the other input.
        Dim unit As AgilentU8903xAnalogGeneratorVoltageUnitEnum

        ' Parse turns the member name produced by ToString back into the enum value; ignoreCase
        ' True also accepts differently cased text.
        unit = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorVoltageUnitEnum), _
          UnitComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorVoltageUnitEnum)

        Try
            ' ChannelTextBox.Text is read at call time, so editing the channel name only affects
            ' later calls. Settings already sent to another channel are not copied to the new one.
            Driver.AnalogGenerator.WaveformConfig.ConfigureVoltage(ChannelTextBox.Text, _
              Convert.ToDouble(AmplitudeNumericUpDown.Value), unit)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    '*****************************************************************************
    '* Purpose: The type of waveform to be generated by the analog generator
    '* Parameters: None
    '*****************************************************************************
    Private Sub WaveformComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The driver receives the new waveform type first, and only then are the shared boxes
        ' relabeled. If the driver call throws, the Select is skipped and the previous labels and
        ' visibility stay in place.
        Dim waveform As AgilentU8903xAnalogGeneratorWaveformEnum

        waveform = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorWaveformEnum), _
          WaveformComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorWaveformEnum)

        Try
            ' WaveformType is indexed by channel name, so the same handler can target any channel
            ' typed into ChannelTextBox.
            Driver.AnalogGenerator.WaveformConfig.WaveformType(ChannelTextBox.Text) = waveform
            ' Each case sets the visibility and caption of the shared Freq1, Freq2 and Ratio boxes
            ' to match the property their value handlers write for that waveform. For MultiTone,
            ' for example, Freq1 becomes Start Frequency, Freq2 becomes Count and Ratio becomes
            ' Multiplier.
            Select Case waveform
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDC
                    ' Frequency1 (display only)
                    Freq1Label.Show()
                    Freq1Label.Text = "Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (no display)
                    Freq2Label.Hide()
                    Freq2NumericUpDown.Hide()
                    ' Ratio   (no display)
                    RatioLabel.Hide()
                    RatioNumericUpDown.Hide()
                    ' DC offset
                    DCOffsetLabel.Show()
                    DCOffsetNumericUpDown.Show()

                ' Dual sine is the only case besides MultiTone that shows all three numeric boxes.
                ' Its ratio box feeds DualSineRatio, and both frequency boxes go to the plain
                ' Freq1 and Freq2 properties.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin

                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Freq1"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (display)
                    Freq2Label.Show()
                    Freq2Label.Text = "Freq2"
                    Freq2NumericUpDown.Show()
                    'Ratio   (display)
                    RatioLabel.Show()
                    RatioLabel.Text = "Ratio"
                    RatioNumericUpDown.Show()
                    ' DC offset
                    DCOffsetLabel.Show()
                    DCOffsetNumericUpDown.Show()

                ' PRBS reuses the ratio box as Ref Phase, which RatioNumericUpDown_ValueChanged
                ' sends to the Phase property. It also hides the DC offset box, leaving only
                ' Frequency and Ref Phase visible.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformPRBS
                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (no display)
                    Freq2Label.Hide()
                    ' The text is assigned to a label that stays hidden, so it has no visible
                    ' effect. Every case that shows this label sets its own caption first.
                    Freq2Label.Text = "Freq2"
                    Freq2NumericUpDown.Hide()
                    'Ratio   (display)
                    RatioLabel.Show()
                    RatioLabel.Text = "Ref Phase"
                    RatioNumericUpDown.Show()
                    ' DC offset
                    DCOffsetLabel.Hide()
                    DCOffsetNumericUpDown.Hide()

                ' The three SD tone variants share one layout. Lower and upper frequency are
                ' written to the plain Freq1 and Freq2 properties, and the Ratio handler ignores
                ' them.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone2, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone3
                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Lower Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (display)
                    Freq2Label.Show()
                    Freq2Label.Text = "Upper Frequency"
                    Freq2NumericUpDown.Show()
                    'Ratio   (no display)
                    RatioLabel.Hide()
                    RatioLabel.Text = "Ref Phase"
                    RatioNumericUpDown.Hide()
                    ' DC offset
                    DCOffsetLabel.Show()
                    DCOffsetNumericUpDown.Show()

                ' For DFD1 the first box holds the difference frequency, which is sent to
                ' DFDFreqDifference. The second box still goes to Freq2 as the upper frequency.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD1
                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Difference Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (display)
                    Freq2Label.Show()
                    Freq2Label.Text = "Upper Frequency"
                    Freq2NumericUpDown.Show()
                    'Ratio   (no display)
                    RatioLabel.Hide()
                    RatioLabel.Text = "Ref Phase"
                    RatioNumericUpDown.Hide()
                    ' DC offset
                    DCOffsetLabel.Show()
                    DCOffsetNumericUpDown.Show()

                ' DFD2 differs from DFD1 only in the second box, which is captioned Center
                ' Frequency and sent to DFDCenterFreq instead of Freq2.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD2
                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Difference Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (display)
                    Freq2Label.Show()
                    Freq2Label.Text = "Center Frequency"
                    Freq2NumericUpDown.Show()
                    'Ratio   (no display)
                    RatioLabel.Hide()
                    RatioLabel.Text = "Ref Phase"
                    RatioNumericUpDown.Hide()
                    ' DC offset
                    DCOffsetLabel.Show()
                    DCOffsetNumericUpDown.Show()

                ' All three noise variants hide the Freq1, Freq2, Ratio and DC offset boxes. The
                ' Freq1, Freq2 and Ratio value handlers take no action for them.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan1AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan2AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformAWGN
                    ' No display

                    ' Frequency1 (no display)
                    Freq1Label.Hide()
                    Freq1Label.Text = "Difference Frequency"
                    Freq1NumericUpDown.Hide()
                    ' Frequency2 (no display)
                    Freq2Label.Hide()
                    Freq2Label.Text = "Center Frequency"
                    Freq2NumericUpDown.Hide()
                    ' Ratio   (no display)
                    RatioLabel.Hide()
                    RatioLabel.Text = "Ref Phase"
                    RatioNumericUpDown.Hide()
                    ' DC offset
                    DCOffsetLabel.Hide()
                    DCOffsetNumericUpDown.Hide()

                ' Count and Multiplier reuse boxes that otherwise hold frequencies. Their handlers
                ' convert the value with Convert.ToInt32, which rounds halves to even: 2.5 becomes
                ' 2 and 3.5 becomes 4.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformMultiTone
                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Start Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (display)
                    Freq2Label.Show()
                    Freq2Label.Text = "Count"
                    Freq2NumericUpDown.Show()
                    ' Ratio   (display)
                    RatioLabel.Show()
                    RatioLabel.Text = "Multiplier"
                    RatioNumericUpDown.Show()
                    ' DC offset
                    DCOffsetLabel.Show()
                    DCOffsetNumericUpDown.Show()

                ' Arb shows only the first frequency box, whose handler writes Freq1. The Freq2
                ' and Ratio handlers take no action for Arb.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArb
                    ' Frequency1 (display)
                    Freq1Label.Show()
                    Freq1Label.Text = "Frequency"
                    Freq1NumericUpDown.Show()
                    ' Frequency2 (no display)
                    Freq2Label.Hide()
                    Freq2Label.Text = "Count"
                    Freq2NumericUpDown.Hide()
                    ' Ratio   (no display)
                    RatioLabel.Hide()
                    RatioLabel.Text = "Multiplier"
                    RatioNumericUpDown.Hide()
                    ' DC offset
                    DCOffsetLabel.Hide()
                    DCOffsetNumericUpDown.Hide()

                ' WaveformType has already been set to ARB1 above. Moving the selection to index 0
                ' re-enters this handler when ARB1 is not already first, which sends the first
                ' listed waveform to the driver and lays out the form for it.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformARB1
                    MessageBox.Show("This sample program not supported to Arbitrary waveform")
                    WaveformComboBox.SelectedIndex = 0
            End Select

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Sets waveform related Freq1 value
    '* Parameters: None
    '*****************************************************************************
    Private Sub Freq1NumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The waveform is read from the combo box rather than from the driver, so values are
        ' routed by whatever the list currently shows. The Freq2 and Ratio handlers use the same
        ' parse step.
        Dim waveform As AgilentU8903xAnalogGeneratorWaveformEnum
        waveform = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorWaveformEnum), _
          WaveformComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorWaveformEnum)

        Try
            ' Freq1 maps to three properties: plain Freq1 for DC, DSin, PRBS, the SD tones and
            ' Arb; DFDFreqDifference for both DFD variants; and MultitoneStartFreq for MultiTone.
            Select Case waveform
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDC, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformPRBS, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone2, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone3
                    Driver.AnalogGenerator.WaveformConfig.Freq1(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq1NumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD2
                    Driver.AnalogGenerator.WaveformConfig.DFDFreqDifference(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq1NumericUpDown.Value)

                ' Noise waveforms have no frequency setting here, so a value change is ignored.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan1AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan2AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformAWGN

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformMultiTone
                    Driver.AnalogGenerator.WaveformConfig.MultitoneStartFreq(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq1NumericUpDown.Value)

                ' Arb has its own case, separate from the first group, but writes the same Freq1
                ' property.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArb
                    Driver.AnalogGenerator.WaveformConfig.Freq1(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq1NumericUpDown.Value)

                ' Resetting SelectedIndex to 0 runs WaveformComboBox_SelectedIndexChanged for the
                ' first list entry, the same recovery that handler uses.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformARB1
                    MessageBox.Show("This sample program not supported to Arbitrary waveform")
                    WaveformComboBox.SelectedIndex = 0
            End Select
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    '*****************************************************************************
    '* Purpose: Sets waveform related Freq2 value
    '* Parameters: None
    '*****************************************************************************
    Private Sub Freq2NumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The second box goes to Freq2, DFDCenterFreq or MultitoneCount depending on the waveform.
        ' DC, PRBS, noise and Arb ignore it.
        Dim waveform As AgilentU8903xAnalogGeneratorWaveformEnum
        waveform = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorWaveformEnum), _
          WaveformComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorWaveformEnum)

        Try
            Select Case waveform
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDC

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin
                    Driver.AnalogGenerator.WaveformConfig.Freq2(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq2NumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformPRBS

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone2, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone3, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD1
                    ' DFD1 is grouped with the SD tones because all of them use the second box as
                    ' an upper frequency written to Freq2.
                    Driver.AnalogGenerator.WaveformConfig.Freq2(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq2NumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD2
                    Driver.AnalogGenerator.WaveformConfig.DFDCenterFreq(ChannelTextBox.Text) = _
                      Convert.ToDouble(Freq2NumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan1AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan2AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformAWGN

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformMultiTone
                    ' MultitoneCount takes an integer, so Convert.ToInt32 rounds the decimal box
                    ' value. For example, 4.5 is sent as 4 and 5.5 as 6.
                    Driver.AnalogGenerator.WaveformConfig.MultitoneCount(ChannelTextBox.Text) = _
                      Convert.ToInt32(Freq2NumericUpDown.Value)

                ' Arb has its own empty case so that it does nothing. A VB Select never falls
                ' through, so Arb does not reach the ARB1 case below.
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArb
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformARB1
                    MessageBox.Show("This sample program not supported to Arbitrary waveform")
                    WaveformComboBox.SelectedIndex = 0
            End Select

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Sets the amplitude of the standard waveform generation,
    '*          in the unit
    '* Parameters: None
    '*****************************************************************************
    Private Sub AmplitudeNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Mirrors UnitComboBox_SelectedIndexChanged: both send amplitude and unit in one
        ' ConfigureVoltage call, so a change to either control resends the pair.
        Dim unit As AgilentU8903xAnalogGeneratorVoltageUnitEnum

        unit = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorVoltageUnitEnum), _
            UnitComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorVoltageUnitEnum)

        Try
            Driver.AnalogGenerator.WaveformConfig.ConfigureVoltage(ChannelTextBox.Text, _
              Convert.ToDouble(AmplitudeNumericUpDown.Value), unit)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Sets the DC offset value of the standard waveform 
    '*          being generated
    '* Parameters: None
    '*****************************************************************************
    Private Sub DCOffsetNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the frequency and ratio handlers, this one makes no waveform check. Hiding the
        ' box for PRBS, noise and Arb is what keeps users from editing it for those waveforms.
        Try
            Driver.AnalogGenerator.WaveformConfig.DCOffset(ChannelTextBox.Text) = _
              Convert.ToDouble(DCOffsetNumericUpDown.Value)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Sets waveform related ratio/phase value
    '* Parameters: None
    '*****************************************************************************
    Private Sub RatioNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The ratio box carries three different settings: dual sine ratio, PRBS phase and
        ' multitone frequency multiplier. Every other waveform ignores it.
        Dim waveform As AgilentU8903xAnalogGeneratorWaveformEnum
        waveform = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorWaveformEnum), _
          WaveformComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorWaveformEnum)

        Try
            Select Case waveform
                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDC

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin
                    Driver.AnalogGenerator.WaveformConfig.DualSineRatio(ChannelTextBox.Text) = _
                      Convert.ToDouble(RatioNumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformPRBS
                    Driver.AnalogGenerator.WaveformConfig.Phase(ChannelTextBox.Text) = _
                      Convert.ToDouble(RatioNumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone2, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformSDTone3, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD1, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDFD2, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan1AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformChan2AWGN, _
                  AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformAWGN

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformMultiTone
                    ' MultitoneFreqMultiplier takes an integer, so Convert.ToInt32 rounds the
                    ' value half to even before it is sent.
                    Driver.AnalogGenerator.WaveformConfig.MultitoneFreqMultiplier(ChannelTextBox.Text) = _
                      Convert.ToInt32(RatioNumericUpDown.Value)

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArb

                Case AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformARB1
                    MessageBox.Show("This sample program not supported to Arbitrary waveform")
                    WaveformComboBox.SelectedIndex = 0
            End Select

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Enable output
    '*****************************************************************************
    Private Sub OutputButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The button text doubles as the output state. The driver call comes first and the text
        ' flips only if the call succeeds, so after an error the caption still offers the action
        ' that failed.
        Dim str As String = OutputButton.Text
        Try
            ' Text other than the two exact captions matches no case, and the click then does
            ' nothing.
            Select Case str
                Case "Output ON"
                    ' Turn on output with specify channel
                    Driver.AnalogGenerator.Output.Enabled(ChannelTextBox.Text) = True
                    OutputButton.Text = "Output OFF"

                Case "Output OFF"
                    'Turn off output with specify channel
                    Driver.AnalogGenerator.Output.Enabled(ChannelTextBox.Text) = False
                    OutputButton.Text = "Output ON"
            End Select

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Specifies Hi-Z or 50 ohms of the output
    '*****************************************************************************
    Private Sub ImpedanceComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' As in the other combo handlers, the list item's member name is parsed back to the enum
        ' and written to the channel named in ChannelTextBox.
        Dim impedance As AgilentU8903xAnalogGeneratorOutputImpedanceEnum

        impedance = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorOutputImpedanceEnum), _
        ImpedanceComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorOutputImpedanceEnum)

        Try
            Driver.AnalogGenerator.Output.Impedance(ChannelTextBox.Text) = impedance
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    '*****************************************************************************
    '* Purpose: Specifies the waveshape and powers
    '*          level at which the output is to be directed
    '*****************************************************************************
    Private Sub OutputTypeComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Output type is a per-channel property set as soon as it is selected. It is independent
        ' of the waveform choice and changes no layout.
        Dim outputType As AgilentU8903xAnalogGeneratorOutputTypeEnum

        outputType = CType([Enum].Parse(GetType(AgilentU8903xAnalogGeneratorOutputTypeEnum), _
         OutputTypeComboBox.SelectedItem.ToString(), True), AgilentU8903xAnalogGeneratorOutputTypeEnum)

        Try
            Driver.AnalogGenerator.Output.Type(ChannelTextBox.Text) = outputType
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

End Class
End Namespace
