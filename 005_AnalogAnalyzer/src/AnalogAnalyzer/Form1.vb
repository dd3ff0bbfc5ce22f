' A Windows Forms panel that drives the analog analyzer of an instrument through the AgilentU8903x
' IVI driver object held in the Driver field. The constructor fills each setting combo box with
' the values of a driver enum, picks the defaults, and only then attaches the change handlers.
' Each handler writes one driver property, mostly for the channel named in ChannelTextBox. A
' session must be opened first; until then Driver is Nothing, and every driver call throws into
' the handler's Try, which shows the message. The two measurement buttons initiate a measurement,
' poll a status register until it reads zero, then fetch and show the first result.
Imports Agilent.AgilentU8903x.Interop

Namespace AnalogAnalyzer.AnalogAnalyzer
Public Class Form1

    ''' <summary>
    ''' Nothing until the first OpenSessionButton_Click, and replaced by a new instance on every
    ''' open. Every handler reads this one shared field.
    ''' </summary>
    Private Driver As AgilentU8903x = Nothing
    ''' <summary>
    ''' Trigger source index last accepted. It starts at 1 to match the default chosen in the
    ''' constructor, and TrgSourceComboBox_SelectedIndexChanged uses it to restore the selection
    ''' when the user cancels.
    ''' </summary>
    Private lastIndex As Integer = 1

    Public Sub New()

        '
        ' Required for supporting the New() call to InitializeComponent
        '
        InitializeComponent()
        ' Binding to Enum.GetValues makes each SelectedItem a boxed enum value, so the handlers
        ' can CType it straight back to the driver's enum type.
        Func1ComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum))
        Func2ComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum))
        CouplingComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerCouplingEnum))
        InputTypeComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerInputTypeEnum))
        DetectorComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerDetectorEnum))
        MeasTimeComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum))
        TrgSourceComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerTriggerSourceEnum))
        BandwidthComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerBandwidthEnum))
        LPFComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerLPFEnum))
        HPFComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerHPFEnum))
        WeightingComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerWeightingEnum))
        ' Defaults are set before any handler is attached, so these index changes and the binding
        ' above make no driver call while Driver is still Nothing.
        TrgSourceComboBox.SelectedIndex = 1
        Func2ComboBox.SelectedIndex = 1
        ' From here on, every index change, including ones made in code, goes to the driver.
        AddHandler Me.Func1ComboBox.SelectedIndexChanged, AddressOf Me.Func1ComboBox_SelectedIndexChanged
        AddHandler Me.Func2ComboBox.SelectedIndexChanged, AddressOf Me.Func2ComboBox_SelectedIndexChanged
        AddHandler Me.CouplingComboBox.SelectedIndexChanged, AddressOf Me.CouplingComboBox_SelectedIndexChanged
        AddHandler Me.InputTypeComboBox.SelectedIndexChanged, AddressOf Me.InputTypeComboBox_SelectedIndexChanged
        AddHandler Me.DetectorComboBox.SelectedIndexChanged, AddressOf Me.DetectorComboBox_SelectedIndexChanged
        AddHandler Me.MeasTimeComboBox.SelectedIndexChanged, AddressOf Me.MeasTimeComboBox_SelectedIndexChanged
        AddHandler Me.TrgSourceComboBox.SelectedIndexChanged, AddressOf Me.TrgSourceComboBox_SelectedIndexChanged
        AddHandler Me.BandwidthComboBox.SelectedIndexChanged, AddressOf Me.BandwidthComboBox_SelectedIndexChanged
        AddHandler Me.LPFComboBox.SelectedIndexChanged, AddressOf Me.LPFComboBox_SelectedIndexChanged
        AddHandler Me.HPFComboBox.SelectedIndexChanged, AddressOf Me.HPFComboBox_SelectedIndexChanged
        AddHandler Me.WeightingComboBox.SelectedIndexChanged, AddressOf Me.WeightingComboBox_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Windows Forms needs the UI thread in a single-threaded apartment. Main runs the message loop
    ''' until Application.Exit.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub


#Region "IVI Session Management"

    Private Sub OpenSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any open session is closed before the field is overwritten, so the old session does not
        ' stay open without a reference.
        If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
        ' The instance is assigned before Initialize. If Initialize throws, Driver holds an
        ' uninitialized object, and the Initialized check above skips Close for it on the next
        ' open.
        Driver = New AgilentU8903x()
        ' Initialize takes the IVI arguments in order: resource name, ID query, reset, option
        ' string. Here the identity query is skipped, the instrument is reset, and the driver
        ' setup text is passed as the option string.
        Try
            'Opening IVI session to the device using Driver setups
            Driver.Initialize(ResourceNameTextBox.Text, False, True, DriverSetupTextBox.Text)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub CloseSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Has no Nothing check. Closing before any open throws, and the message is shown.
            Driver.Close()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub GetIdentityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The identity values come from the open session. Without one, the first line throws
            ' and none of the three boxes changes.
            InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer
            SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels()
            DescriptionTextBox.Text = Driver.Identity.Description()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes only a session that initialized, then ends the message loop started in Main.
        If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
        Application.Exit()
    End Sub

#End Region

#Region "Analog Analyzer Function"


    'Function 1 and Function 2
    Private Sub Func1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Fetch's return replaces this array. Only element 0 is displayed.
            Dim function1measresults(1) As Double
            ' Starts one measurement on the channel named in ChannelTextBox. The Function1 setting
            ' chosen earlier decides what is measured.
            Driver.AnalogAnalyzer.Measurement.Initiate(ChannelTextBox.Text)
            ' Starting at -1 forces at least one status read. index counts reads since the last
            ' prompt.
            Dim iStatusRegValue As Integer = -1, index As Integer = 0
            ' Any nonzero summary value counts as not finished. For example: index reaches 21
            ' after 21 reads and 21 half-second sleeps, about 10.5 s, and the prompt appears.
            While Not iStatusRegValue = 0
                If index > 20 Then
                    Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("No measurement read." & Microsoft.VisualBasic.ChrW(13) & "Please make sure your connection/setting is right." & Microsoft.VisualBasic.ChrW(13) & "To continue, press ""OK"".", "Measurement Error", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Warning)
                    ' Cancel leaves without fetching, so Func1TextBox keeps its previous text. OK
                    ' restarts the count for another 21 reads.
                    If Not result = System.Windows.Forms.DialogResult.OK Then
                        Return
                    Else
                        index = 0
                    End If
                End If
                ' Reads the summary of the operation status register. Only this value ends the
                ' loop.
                iStatusRegValue = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterStatusOperation, AgilentU8903xStatusSubRegisterEnum.AgilentU8903xStatusSubRegisterStatusOperationSummary)
                ' The wait runs on the UI thread, so the form takes no input until the loop ends.
                System.Threading.Thread.Sleep(500)
                index += 1
            End While

            ' Selecting Function1 fetches the result of the measurement started above, for the
            ' same channel.
            function1measresults = Driver.AnalogAnalyzer.Measurement.Fetch(AgilentU8903xFetchScalarFunctionEnum.AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction1, ChannelTextBox.Text)
            Func1TextBox.Text = function1measresults(0).ToString
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub Func1ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The cast works because the list was bound to this enum's values in the constructor.
            Dim function1Value As AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum = CType(Me.Func1ComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum)
            ' Function1 is indexed by channel name, so the setting goes only to the channel typed
            ' at the time of the change.
            Driver.AnalogAnalyzer.Measurement.Function1(ChannelTextBox.Text) = function1Value
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    Private Sub Func2ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim function2Value As AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum = CType(Me.Func2ComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum)
            ' Like Function1, this goes only to the channel currently typed in ChannelTextBox.
            Driver.AnalogAnalyzer.Measurement.Function2(ChannelTextBox.Text) = function2Value
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    ''' <summary>
    ''' Same initiate, poll and fetch sequence as Func1Button_Click, but it fetches with the
    ''' Function2 selector into Func2TextBox. A change to either copy must be made in both.
    ''' </summary>
    Private Sub Func2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim function2measresults(1) As Double
            Driver.AnalogAnalyzer.Measurement.Initiate(ChannelTextBox.Text)
            Dim iStatusRegValue As Integer = -1, index As Integer = 0
            While Not iStatusRegValue = 0
                If index > 20 Then
                    Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("No measurement read." & Microsoft.VisualBasic.ChrW(13) & "Please make sure your connection/setting is right." & Microsoft.VisualBasic.ChrW(13) & "To continue, press ""OK"".", "Measurement Error", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Warning)
                    If Not result = System.Windows.Forms.DialogResult.OK Then
                        Return
                    Else
                        index = 0
                    End If
                End If
                iStatusRegValue = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterStatusOperation, AgilentU8903xStatusSubRegisterEnum.AgilentU8903xStatusSubRegisterStatusOperationSummary)
                System.Threading.Thread.Sleep(500)
                index += 1
            End While

            function2measresults = Driver.AnalogAnalyzer.Measurement.Fetch(AgilentU8903xFetchScalarFunctionEnum.AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction2, ChannelTextBox.Text)
            Func2TextBox.Text = function2measresults(0).ToString
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    'Coupling
    Private Sub CouplingComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim couplingValue As AgilentU8903xAnalogAnalyzerCouplingEnum = CType(Me.CouplingComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerCouplingEnum)
            ' Coupling is per channel. Changing ChannelTextBox afterwards does not resend it.
            Driver.AnalogAnalyzer.Configuration.Coupling(ChannelTextBox.Text) = couplingValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    'Input Type
    Private Sub InputTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim inputtypeValue As AgilentU8903xAnalogAnalyzerInputTypeEnum = CType(Me.InputTypeComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerInputTypeEnum)
            ' Input type is per channel and is written only when the selection changes.
            Driver.AnalogAnalyzer.Configuration.InputType(ChannelTextBox.Text) = inputtypeValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    'Detector
    Private Sub DetectorComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim detectorValue As AgilentU8903xAnalogAnalyzerDetectorEnum = CType(Me.DetectorComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerDetectorEnum)
            ' Detector is per channel, like the other Configuration properties.
            Driver.AnalogAnalyzer.Configuration.Detector(ChannelTextBox.Text) = detectorValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    'Range and Auto Range
    Private Sub RangeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim rangeMode As String = ""
            Dim rangeValue As Double
            ' These items are plain strings, not enum values, so each Case must match the item
            ' text exactly.
            rangeMode = RangeComboBox.SelectedItem.ToString
            Select Case rangeMode
                ' "Auto" writes only AutoRange. The fixed cases below write only Range, in volts:
                ' for example, "800mV" sends 0.8 and "25V" sends 25.
                Case "Auto"
                    Driver.AnalogAnalyzer.Configuration.AutoRange(ChannelTextBox.Text) = True
                Case "400mV"
                    rangeValue = 0.4
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "800mV"
                    rangeValue = 0.8
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "1.6V"
                    rangeValue = 1.6
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "3.2V"
                    rangeValue = 3.2
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "6.4V"
                    rangeValue = 6.4
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "12.8V"
                    rangeValue = 12.8
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "25V"
                    rangeValue = 25
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "50V"
                    rangeValue = 50
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "100V"
                    rangeValue = 100
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                Case "140V"
                    rangeValue = 140
                    Driver.AnalogAnalyzer.Configuration.Range(ChannelTextBox.Text) = rangeValue
                ' Any item text not listed reports an error and sends nothing to the driver.
                Case Else
                    MessageBox.Show("Error input.", "Error Message")
            End Select
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    'Measurement Time Control
    Private Sub MeasTimeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim measTimeValue As AgilentU8903xAnalogAnalyzerMeasurementTimeEnum = CType(Me.MeasTimeComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerMeasurementTimeEnum)
            ' MeasurementTime takes no channel, so it applies whatever ChannelTextBox holds.
            Driver.AnalogAnalyzer.Measurement.MeasurementTime() = measTimeValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    'Trigger Source
    Private Sub TrgSourceComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim str As String = cmb.SelectedItem.ToString()
        ' Strips the enum type prefix from the value's name, so only the member suffix is left for
        ' the comparison below.
        str = str.Remove(0, "AgilentU8903xAnalogAnalyzerTriggerSource".Length)

        ' Only External and Bus need confirmation. Every other source is applied at once.
        If str = "External" OrElse str = "Bus" Then
            Dim result As DialogResult = DialogResult.OK
            result = MessageBox.Show("You have change the trigger source to " & str.ToUpper & "." & Microsoft.VisualBasic.ChrW(13) & "Make sure you have right connection before you continue." & Microsoft.VisualBasic.ChrW(13) & "Press ""OK"" to continue.", "Analog Analyzer Trigger Source", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Warning)
            If Not result = System.Windows.Forms.DialogResult.OK Then
                ' The handler is detached while the old index is restored. Otherwise the restore
                ' would run this handler again, prompt again for an External or Bus entry, and
                ' write the old value to the driver.
                RemoveHandler Me.TrgSourceComboBox.SelectedIndexChanged, AddressOf Me.TrgSourceComboBox_SelectedIndexChanged
                ' Restores the last accepted source, so the driver's trigger source is left
                ' unchanged.
                TrgSourceComboBox.SelectedIndex = lastIndex
                AddHandler Me.TrgSourceComboBox.SelectedIndexChanged, AddressOf Me.TrgSourceComboBox_SelectedIndexChanged
                Return
            End If
        End If
        ' Updated before the driver write, so a write that throws still counts as the accepted
        ' selection for a later cancel.
        lastIndex = TrgSourceComboBox.SelectedIndex
        Try
            Dim trgSourceValue As AgilentU8903xAnalogAnalyzerTriggerSourceEnum = CType(Me.TrgSourceComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerTriggerSourceEnum)
            ' TriggerSource takes no channel, unlike the filter and configuration settings.
            Driver.AnalogAnalyzer.Measurement.TriggerSource() = trgSourceValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    'Bandwidth Control
    Private Sub BandwidthComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim bandwidthValue As AgilentU8903xAnalogAnalyzerBandwidthEnum = CType(Me.BandwidthComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerBandwidthEnum)
            ' Bandwidth takes no channel, so it applies regardless of ChannelTextBox.
            Driver.AnalogAnalyzer.Measurement.Bandwidth() = bandwidthValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try

    End Sub

    'LPF Control
    Private Sub LPFComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim lpfValue As AgilentU8903xAnalogAnalyzerLPFEnum = CType(Me.LPFComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerLPFEnum)
            ' Low-pass filter is set per channel.
            Driver.AnalogAnalyzer.Filter.LowPassFilter(ChannelTextBox.Text) = lpfValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    'HPF Control
    Private Sub HPFComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim hpfValue As AgilentU8903xAnalogAnalyzerHPFEnum = CType(Me.HPFComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerHPFEnum)
            ' High-pass filter is set per channel.
            Driver.AnalogAnalyzer.Filter.HighPassFilter(ChannelTextBox.Text) = hpfValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub WeightingComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Weighting is cast from the bound enum and set per channel, like the other two
            ' filters.
            Dim weightValue As AgilentU8903xAnalogAnalyzerWeightingEnum = CType(Me.WeightingComboBox.SelectedItem(), AgilentU8903xAnalogAnalyzerWeightingEnum)
            Driver.AnalogAnalyzer.Filter.WeightingFilter(ChannelTextBox.Text) = weightValue
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub

    'DisableAllFilter
    Private Sub DisableAllFilterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Disables the filters first, then moves the three combos to their first entries.
            Driver.AnalogAnalyzer.Filter.DisableAllFilter(ChannelTextBox.Text)
            ' The handlers are attached, so each index that actually changes writes the first enum
            ' value of its filter type back to the driver after the disable call. An index already
            ' at 0 writes nothing.
            Me.LPFComboBox.SelectedIndex = 0
            Me.HPFComboBox.SelectedIndex = 0
            Me.WeightingComboBox.SelectedIndex = 0
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Error Message")
        End Try
    End Sub
#End Region


End Class
End Namespace
