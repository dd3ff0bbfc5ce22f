' A Windows Forms front end that runs a sweep over user-supplied custom points on an audio
' analyzer instrument driver. The constructor fills the combo boxes from the driver's enums. The
' open-session handler creates the shared `Driver` object, and every other handler uses that
' object. The expected order is: open a session, configure the generator, the sweep and the
' measurement, download the custom points, then start the sweep and show its paired results in the
' grid. Most handlers catch any exception and show its message in a dialog.
Imports Agilent.AgilentU8903x.Interop

Namespace PerformSweepCustomPoints.PerformSweepCustomPoints

	Partial Public Class Form1
		''' <summary>
		''' Stays Nothing until a session is opened. Handlers other than open and exit call it
		''' directly, so an earlier click ends in their catch block.
		''' </summary>
		Private Driver as AgilentU8903x = Nothing

		Public Sub New()
			MyBase.New()

			InitializeComponent()

			' Binding to `Enum.GetValues` makes each `SelectedItem` a boxed enum value, which the
			' click handlers convert back to the enum type.
			WaveformTypeComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xAnalogGeneratorWaveformEnum))
			UnitComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xAnalogGeneratorVoltageUnitEnum))
			SweepModeComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xSweepModeEnum))
			SweepParamComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xSweepParamEnum))
			SpacingComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xSweepSpacingEnum))
			MeasTimeComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum))
			Func2ComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum))

			' Selects Vrms and custom sweep mode as the starting defaults.
			UnitComboBox.SelectedItem = AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitVrms
			SweepModeComboBox.SelectedItem = AgilentU8903xSweepModeEnum.AgilentU8903xSweepModeCustom
		End Sub

		<STAThread()> _
		Shared Sub Main()
			Application.Run( New Form1 )
		End Sub

		Private Sub  OpenSessionButton_Click ( sender As Object ,  e As EventArgs )
			' Closes any session that is still open before the field is replaced, so reopening
			' does not leave the old connection active.
			If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
			Driver = New AgilentU8903xClass
			Try
				' Uses the standard IVI `Initialize` arguments: resource name, ID query (off
				' here), reset (on here), and the driver option string.
				Driver.Initialize(ResourceNameTextBox.Text, false, true, DriverSetupTextBox.Text)
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub


		Private Sub CloseSessionButton_Click(sender As Object, e As EventArgs)
			Try
				Driver.Close()
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub

		Private Sub GetIdentityButton_Click(sender As Object, e As EventArgs)
			try
				InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer 
				SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels 
				DescriptionTextBox.Text = Driver.Identity.Description 
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub



		''' <summary>
		''' Closes an open session first, because exiting does not do so on its own.
		''' </summary>
		Private Sub ExitButton_Click(sender As Object, e As EventArgs)
			If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
			Application.Exit
		End Sub

		Private Sub  GeneratorButton_Click ( sender As Object ,  e As EventArgs )
			Try	
				Dim waveformType As AgilentU8903xAnalogGeneratorWaveformEnum = WaveformTypeComboBox.SelectedItem 
				Dim unit As AgilentU8903xAnalogGeneratorVoltageUnitEnum = UnitComboBox.SelectedItem

				' The channel is passed as a string key, so a value of 1 becomes "1".
				Driver.AnalogGenerator.WaveformConfig.WaveformType(ChannelNumericUpDown.Value.ToString()) = waveformType
				Driver.AnalogGenerator.WaveformConfig.ConfigureVoltage ( _
					ChannelNumericUpDown.Value.ToString(), Convert.ToDouble(AmplitudeNumericUpDown.Value), unit)
			Catch ex As System.Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub


		Private Sub  SweepSettingButton_Click ( sender As Object ,  e As EventArgs ) 
			Try	
				Dim mode as AgilentU8903xSweepModeEnum = SweepModeComboBox.SelectedItem
				Dim param as AgilentU8903xSweepParamEnum = SweepParamComboBox.SelectedItem
				Dim spacing as AgilentU8903xSweepSpacingEnum = SpacingComboBox.SelectedItem	
				' The Decimal is implicitly converted to Integer with banker's rounding, so 2.5
				' becomes 2.
				Dim dwelltime as integer = DwellTimeNumericUpDown.Value

				Driver.Sweep.SweepMode(ChannelNumericUpDown.Value.ToString()) = mode
				Driver.Sweep.SweepParam(ChannelNumericUpDown.Value.ToString()) = param
				Driver.Sweep.Spacing(ChannelNumericUpDown.Value.ToString()) = spacing
				Driver.Sweep.DwellTime(ChannelNumericUpDown.Value.ToString()) = dwelltime
			Catch ex As System.Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub							

		Private Sub  MeasSettingButton_Click ( sender As Object ,  e As EventArgs )
			Try
				Dim meastime as AgilentU8903xAnalogAnalyzerMeasurementTimeEnum = MeasTimeComboBox.SelectedItem
				Dim func2 as AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum = Func2ComboBox.SelectedItem

				' Measurement time is set for the whole analyzer, while Function2 is set per
				' channel.
				Driver.AnalogAnalyzer.Measurement.MeasurementTime = meastime
				Driver.AnalogAnalyzer.Measurement.Function2(ChannelNumericUpDown.Value.ToString()) = func2

			Catch ex As System.Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub		

		Private Sub  StartSweepButton_Click ( sender As Object ,  e As EventArgs )
			Try
				Dim totalPoints as integer
				Driver.Sweep.StartSweep(ChannelNumericUpDown.Value.ToString())
				Dim OpcValue as Integer = - 1
				' Because `OpcValue` starts at -1, the register is read at least once. It is then
				' polled every 500 ms until the Event Status Register reads 0, which blocks the UI
				' thread while the sweep runs.
				While OpcValue <> 0
					OpcValue = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterESR, CType(0, AgilentU8903xStatusSubRegisterEnum))
					System.Threading.Thread.Sleep(500)
				End While

				totalPoints = Driver.Sweep.TotalPoints(ChannelNumericUpDown.Value.ToString())
				' In simulation mode the point count is forced to 25, so the arrays and the grid
				' still get a size.
				If ( Driver.DriverOperation.Simulate ) Then	
					totalPoints = 25
				End If	



				' In VB the bound is the upper index, so each array holds exactly `totalPoints`
				' values. `GetSweepResult` fills both arrays index by index.
				Dim SourceVoltage( totalPoints - 1 ) As Double
				Dim MeasurementResult( totalPoints - 1 ) As Double
				Driver.Sweep.GetSweepResult(SourceVoltage, MeasurementResult)

				' Pairs the source value and the measured value at the same index into one grid
				' row.
				Dim result( totalPoints - 1 ) As SweepResult
				Dim y As Integer
				For y = 0 To totalPoints - 1
					result(y) = New SweepResult(SourceVoltage(y), MeasurementResult(y))
				Next y	
				SweepResultDataGrid.DataSource = result

			Catch ex As System.Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub		

		Private Sub DownloadSweepPointsbutton_Click( ByVal sender As System.Object, ByVal e As System.EventArgs)
			Try 

				' Each line of the text box is one sweep point. A blank line keeps its slot as 0,
				' so the lines "1", "" and "3" give {1, 0, 3]. Non-numeric text throws and is
				' reported in the dialog.
				Dim size as integer = DownloadSweepPointsRichTextBox.Lines.GetLength(0)
				Dim arraysweeppts ( size - 1) As Single
				Dim textStr As String = ""
				Dim i As Integer
				For i = 0 To size - 1
					textStr = DownloadSweepPointsRichTextBox.Lines.GetValue(i).ToString()
					If textStr <> "" Then
						arraysweeppts(i) = Convert.ToSingle(textStr) 
					End If
				Next i

				' The whole array is sent, including any zeros left by blank lines.
				Driver.Sweep.DownloadSweepPoints(arraysweeppts)

			Catch ex As System.Exception
				MessageBox.Show(ex.Message, "Error Message")
			End Try
		End Sub			
	End Class
End Namespace
