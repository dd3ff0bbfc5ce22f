' Runs a Windows Forms front end that opens a driver session to an audio analyzer and configures
' its graph analysis: analysis mode, waveform point count, FFT window and trigger source. It then
' reads back harmonic, THD or raw waveform results. All handlers share the single Driver field.
' OpenSessionButton creates and initializes it, and the identity, setting and result buttons
' expect that to have happened first; their errors are shown in a message box. Each result button
' starts a measurement on the channel chosen in ChannelNumericUpDown and polls the operation
' status register every 500 ms until it reads zero, then reads results. Choosing an analysis mode
' enables or disables the controls that apply only to harmonic and spectrum modes.
Imports Ivi.Visa.Interop
Imports Agilent.AgilentU8903x.Interop

Namespace GraphAnalysis.GraphAnalysis
    Public Class Form1

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Initialize combo box selection
            AnalysisModeComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum))
            ' The combo boxes are bound to the enum values themselves, so
            ' MonitorSettingButton_Click can cast SelectedItem straight back to each enum type.
            WindowComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum))
            TrgSourceComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum))
            THDUnitComboBox.DataSource = [Enum].GetValues(GetType(AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum))
            AnalysisModeComboBox.SelectedItem = AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum.AgilentU8903xAnalogAnalyzerGraphAnalysisModeHarmonic
            ' The handler is attached only after the default selection above is set, so that
            ' initial assignment does not run AnalysisModeComboBox_SelectedIndexChanged.
            AddHandler AnalysisModeComboBox.SelectedIndexChanged, AddressOf AnalysisModeComboBox_SelectedIndexChanged
        End Sub

        ' Declare the driver - available to all member functions
        Dim Driver As AgilentU8903x = Nothing

        ''' <summary>
        ''' The main entry point for the application.
        ''' </summary>
        <STAThread()> _
        Public Shared Sub Main()
            Application.Run(New Form1())
        End Sub

        ''' <summary>
        ''' Any session that is already initialized is closed before Driver is replaced, so only one
        ''' session is open at a time.
        ''' </summary>
        Private Sub OpenSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
            ' Create a new driver instance
            Driver = New AgilentU8903x()

            ' Following the IVI Initialize signature, the arguments are the resource name, ID
            ' query off, reset on and the option string. If this throws, Driver stays a new,
            ' uninitialized instance, and later calls on it fail into their own message boxes.
            Try
                ' Initialize the driver.  See the driver constructor dialog 
                ' for more information.
                Driver.Initialize(ResourceNameTextBox.Text, False, True, _
                    DriverSetupTextBox.Text)

            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try
        End Sub

        ''' <summary>
        ''' If no session was ever opened, Driver is Nothing, and the resulting exception is
        ''' reported through the message box like any driver error.
        ''' </summary>
        Private Sub CloseSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                ' Close the driver session
                Driver.Close()

            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try
        End Sub


        Private Sub GetIdentityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Try
                InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer
                SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels
                DescriptionTextBox.Text = Driver.Identity.Description
            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try

        End Sub

        Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The session is closed only when one exists and is initialized, so Exit works even
            ' before Open was clicked.
            If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
            Application.Exit()
        End Sub

        Private Sub MonitorSettingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                ' create the variable to store user setting
                Dim myAnalysisMode As AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum = CType(AnalysisModeComboBox.SelectedItem, AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum)
                Dim myTrgSource As AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum = CType(TrgSourceComboBox.SelectedItem, AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum)
                Dim myWindowEnum As AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum = CType(WindowComboBox.SelectedItem, AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum)
                ' NumericUpDown.Value is a Decimal; Convert.ToInt32 rounds it to a whole point
                ' count.
                Dim myWaveformPoints As Integer = Convert.ToInt32(WaveformPointsNumericUpDown.Value)

                ' set up the analysis mode
                Driver.AnalogAnalyzer.Graph.AnalysisMode = myAnalysisMode

                ' set up the waveform points
                Driver.AnalogAnalyzer.Graph.WaveformPointCount = myWaveformPoints

                ' set up the window (FFT window type)
                Driver.AnalogAnalyzer.Graph.Window = myWindowEnum

                ' set up the triger source
                Driver.AnalogAnalyzer.Graph.TriggerSource = myTrgSource

                ' switch to graph view
                If Driver.DriverOperation.Simulate = False Then
                    ' The display command is sent only when the driver is not simulating. The
                    ' DirectIO object is cast to IFormattedIO488 to get WriteString, and True
                    ' flushes the write and ends the message.
                    Dim myIO As IMessage = Driver.System.DirectIO
                    Dim myFormatIO As IFormattedIO488 = CType(myIO, IFormattedIO488)
                    myFormatIO.WriteString("DISPLAY:VIEW GGRAPH", True)
                End If
            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try
        End Sub

        ''' <summary>
        ''' Get Harmonic Analysis Result
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub HarmonicResultButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                ' The channel goes to the driver as the text of the numeric control, for example 1
                ' becomes "1". The same string is used again below when the results are read.
                Driver.AnalogAnalyzer.Graph.Initiate(ChannelNumericUpDown.Value.ToString)
                ' Starting at -1 forces at least one status read. The loop ends only when the
                ' operation register reads 0, and it has no time limit. It runs on the UI thread,
                ' so the form does not respond while it waits.
                Dim mystatus As Integer = -1
                While mystatus <> 0
                    mystatus = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterStatus, AgilentU8903xStatusSubRegisterEnum.AgilentU8903xStatusSubRegisterOperation)
                    System.Threading.Thread.Sleep(500)
                End While
                ' The arrays are sized from the requested count. For example, a count of 5 gives
                ' indices 0 to 4, and a count of 0 gives empty arrays and an empty grid.
                Dim myHarmonicCount As Integer = Convert.ToInt32(HarmonicCountNumericUpDown.Value)
                Dim myHarmonicFrequencyArray(myHarmonicCount - 1) As Double
                Dim myHarmonicMagnitudeArray(myHarmonicCount - 1) As Double
                Driver.AnalogAnalyzer.Graph.GetHarmonicAnalysisResult(myHarmonicCount, myHarmonicFrequencyArray, myHarmonicMagnitudeArray, ChannelNumericUpDown.Value.ToString)
                ' The frequency and magnitude arrays are paired index by index into one
                ' HarmonicResult per harmonic, so the grid shows one row per harmonic.
                Dim myHarmonicResultArray(myHarmonicCount - 1) As HarmonicResult

                For i As Integer = 0 To myHarmonicCount - 1
                    myHarmonicResultArray(i) = New HarmonicResult(myHarmonicFrequencyArray(i), myHarmonicMagnitudeArray(i))
                Next

                HarmonicpResultDataGrid.DataSource = myHarmonicResultArray
            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try
        End Sub

        Private Sub FetchResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                ' The point count is read back from the driver rather than from the numeric
                ' control, so it reflects what was last sent by MonitorSettingButton_Click.
                Dim myNumberPoints As Integer = Driver.AnalogAnalyzer.Graph.WaveformPointCount
                Dim myWaveformArray(myNumberPoints - 1) As Single
                Driver.AnalogAnalyzer.Graph.Initiate(ChannelNumericUpDown.Value.ToString)
                Dim mystatus As Integer = -1
                While mystatus <> 0
                    mystatus = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterStatus, AgilentU8903xStatusSubRegisterEnum.AgilentU8903xStatusSubRegisterOperation)
                    System.Threading.Thread.Sleep(500)
                End While
                ' Fetch returns its own array, which replaces the preallocated one. The loop below
                ' still indexes it with myNumberPoints.
                myWaveformArray = Driver.AnalogAnalyzer.Graph.Fetch(ChannelNumericUpDown.Value.ToString)
                ' Values are joined with a line feed between them and none after the last. For
                ' example, three points give "a", LF, "b", LF, "c".
                Dim myResultString As String = ""
                FetchResultRichTextBox.Text = ""
                For i As Integer = 0 To myNumberPoints - 1
                    myResultString = myResultString + myWaveformArray(i).ToString
                    If i <> myNumberPoints - 1 Then
                        myResultString = myResultString + Chr(10)
                    End If
                Next
                FetchResultRichTextBox.Text = myResultString
            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try
        End Sub

        ' For Harmonic and Spectrum Analysis mode only
        Private Sub THDResultButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                ' The unit is read before the measurement starts and is passed to GetTHDResult
                ' after the status register reaches 0.
                Dim myTHDUnit As AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum = CType(THDUnitComboBox.SelectedItem, AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum)
                Driver.AnalogAnalyzer.Graph.Initiate(ChannelNumericUpDown.Value.ToString)
                Dim mystatus As Integer = -1
                While mystatus <> 0
                    mystatus = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterStatus, AgilentU8903xStatusSubRegisterEnum.AgilentU8903xStatusSubRegisterOperation)
                    System.Threading.Thread.Sleep(500)
                End While
                Dim myTHDResult As Double = Driver.AnalogAnalyzer.Graph.GetTHDResult(myTHDUnit, ChannelNumericUpDown.Value.ToString)

                THDResultTextBox.Text = myTHDResult.ToString

            Catch excep As Exception
                MessageBox.Show(excep.Message, "Error Message")
            End Try
        End Sub

        ''' <summary>
        ''' Harmonic and Spectrum enable the THD, harmonic and window controls, and Waveform
        ''' disables them. Any other enum value only shows a message and leaves the enabled states
        ''' unchanged.
        ''' </summary>
        Private Sub AnalysisModeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim myAnalysisMode As AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum = CType(AnalysisModeComboBox.SelectedItem, AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum)
            Select Case myAnalysisMode
                Case AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum.AgilentU8903xAnalogAnalyzerGraphAnalysisModeHarmonic, AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum.AgilentU8903xAnalogAnalyzerGraphAnalysisModeSpectrum
                    THDResultButton.Enabled = True
                    HarmonicResultButton.Enabled = True
                    WindowComboBox.Enabled = True
                Case AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum.AgilentU8903xAnalogAnalyzerGraphAnalysisModeWaveform
                    THDResultButton.Enabled = False
                    HarmonicResultButton.Enabled = False
                    WindowComboBox.Enabled = False
                Case Else
                    MessageBox.Show("Input Invalid", "Error Message")
            End Select
        End Sub
    End Class
End Namespace
