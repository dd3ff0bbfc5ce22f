/*
 * Runs one audio-analyzer sweep from a Windows Forms window through the U8903x driver's interop
 * assembly and shows the results in a grid. The constructor fills the combo boxes from driver
 * enums. Each button sends one group of settings to the shared Driver object, using the channel
 * taken from the numeric box. The intended order is open session, then generator, sweep and
 * measurement settings, then start sweep. Apart from Exit and Open Session, the handlers use
 * Driver without a null check and show any failure in a message box.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using Agilent.AgilentU8903x.Interop;   //U8903A部分

namespace PerformSweep
{
	/// <summary>
	/// Form1 の概要の説明
	/// 
	/// この例は、Measurement Plug-In出力付き機器の使い方を簡単な掃引を行うことで説明するものです。
	/// プロジェクトの作成の際に「Agilent U8903A/B/C Portable Audio Analyzer · Generator Measurement Plug-In *.*」に
	/// チェックを入れて他のクラスライブラリのプロジェクトに追加し、ドライバをインストールした状態で
	/// ビルドして使ってください。
	/// 作成環境の都合等で前もって「Agilent U8903A/B/C Portable Audio Analyzer · Generator Measurement Plug-In *.*」に
	/// チェックを入れておけない場合には手動で参照設定を追加してください。
	/// </summary>
	public partial class Form1 : System.Windows.Forms.Form
	{
		#region # コンポーネント定義 # 定義順 # ここから #
		/// <summary>
		/// 必要なデザイナ変数です。
		/// </summary>
		#region # フォーム要素定義 # ここから #
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.NumericUpDown DwellTimeNumericUpDown;
		private System.Windows.Forms.Label DwellTimeLabel;
		private System.Windows.Forms.ComboBox SpacingComboBox;
		private System.Windows.Forms.Label SpacingLabel;
		private System.Windows.Forms.ComboBox SweepParamComboBox;
		private System.Windows.Forms.Label SweepParamLabel;
		private System.Windows.Forms.ComboBox SweepModeComboBox;
		private System.Windows.Forms.Label SweepModeLabel;
		private System.Windows.Forms.Label StartPointLabel;
		private System.Windows.Forms.NumericUpDown StartPointNumericUpDown;
		private System.Windows.Forms.NumericUpDown StopPointNumericUpDown;
		private System.Windows.Forms.Label StopPointLabel;		
		private System.Windows.Forms.Label StepSizeLabel;
		private System.Windows.Forms.NumericUpDown StepSizeNumericUpDown;
		private System.Windows.Forms.Button SweepSettingButton;
		private System.Windows.Forms.GroupBox groupBox3;
		private System.Windows.Forms.Button GeneratorButton;
		private System.Windows.Forms.ComboBox UnitComboBox;
		private System.Windows.Forms.NumericUpDown AmplitudeNumericUpDown;
		private System.Windows.Forms.Label AmplitudeLabel;
		private System.Windows.Forms.Label UnitLabel;
		private System.Windows.Forms.ComboBox WaveformTypeComboBox;
		private System.Windows.Forms.Label WaveformTypeLabel;
		private System.Windows.Forms.DataGrid SweepResultDataGrid;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.ComboBox MeasTimeComboBox;
		private System.Windows.Forms.Label MeasTimeLabel;
		private System.Windows.Forms.Label Func2Label;
		private System.Windows.Forms.ComboBox Func2ComboBox;
		private System.Windows.Forms.Button MeasSettingButton;
		private System.Windows.Forms.Label PointsLabel;		
		private System.Windows.Forms.NumericUpDown ChannelNumericUpDown;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label ChannelLabel;
		private System.Windows.Forms.Label ResourceNameLabel;
		private System.Windows.Forms.Button OpenSessionButton;
		private System.Windows.Forms.TextBox ResourceNameTextBox;
		private System.Windows.Forms.TextBox DriverSetupTextBox;
		private System.Windows.Forms.Button CloseSessionButton;
		private System.Windows.Forms.Button GetIdentityButton;
		private System.Windows.Forms.Button ExitButton;
		private System.Windows.Forms.Label DriverSetupLabel;        
		private System.Windows.Forms.TextBox InstrManufacturerTextBox;
		private System.Windows.Forms.Label InstrManufacturerLabel;
		private System.Windows.Forms.Button StartSweepButton;
		private System.Windows.Forms.RichTextBox richTextBox2;
		private System.Windows.Forms.TextBox SupportedInstrModelTextBox;
		private System.Windows.Forms.Label SupportedInstrModelLabel;
		private System.Windows.Forms.TextBox DescriptionTextBox;
		private System.Windows.Forms.Label DescriptionLabel;	
		#endregion
		/// <summary>
		/// Designer container for non-control components; Dispose releases it.
		/// </summary>
		private System.ComponentModel.Container components = null;
		#endregion
		/// <summary>
		/// Stays null until Open Session, so a button clicked before it shows its error in a message box.
		/// </summary>
		private AgilentU8903x Driver = null;

		#region # フォーム要素を管理するためのメソッド #
		#region # コンストラクタ #
        public Form1()
		{
			InitializeComponent();

            // Each combo box holds boxed values of a driver enum, so the click handlers can cast
            // SelectedItem straight back to that enum type.
            WaveformTypeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorWaveformEnum));            
            UnitComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorVoltageUnitEnum));
            SweepModeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xSweepModeEnum));
            SweepParamComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xSweepParamEnum));
            SpacingComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xSweepSpacingEnum)); 
            MeasTimeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum));
            Func2ComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum));

            // Enum.GetValues returns values sorted by their underlying numbers, so index 2 selects
            // the third value in that order, which is not necessarily the third one declared.
            UnitComboBox.SelectedIndex = 2;
            SweepModeComboBox.SelectedIndex = 0;
		}
		#endregion
		#region # Main #
		/// <summary>
		/// Windows Forms needs a single-threaded apartment on its UI thread, and the driver is
		/// reached through COM interop on that same thread.
		/// </summary>
		[STAThread]
		static void Main()
		{
			// Blocks until the form closes or Application.Exit is called.
			Application.Run(new Form1());
		}
		#endregion
		#region # 使用後処理 #
		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only the explicit-dispose path touches managed components; the finalizer path leaves
			// them alone.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		#endregion
		#endregion		

		#region # EventHandler #
		#region # Exitボタンが押されたときの動作 #
		private void ExitButton_Click(object sender, System.EventArgs e)
		{
			// Initialized is checked so that Close is called only on a session that is actually
			// open.
			if (Driver != null && Driver.Initialized) Driver.Close();
			Application.Exit();
		}
		#endregion
		#region # Open Session #
		private void OpenSessionButton_Click(object sender, System.EventArgs e)
		{
			// Closes any session that is still open before the reference is replaced, so reopening
			// does not leave the previous session open.
			if (Driver != null && Driver.Initialized) Driver.Close();
			// A new driver object is created on every click; if Initialize then fails, Driver
			// still refers to this uninitialized object, not null.
			Driver = new AgilentU8903xClass();
			try
			{
				// Resource name, ID query (off), reset (on) and the option string.
				Driver.Initialize(ResourceNameTextBox.Text, false, true, DriverSetupTextBox.Text);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#region # Close Session #
		private void CloseSessionButton_Click(object sender, System.EventArgs e)
		{
			try
			{
				// Driver is left assigned after closing, so a later Open Session creates a fresh
				// object.
				Driver.Close();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#region # Get Identity #
		private void GetIdentityButton_Click(object sender, System.EventArgs e)
		{
			try
			{
				// Each Identity property is read from the driver in turn; if one read throws, the
				// text boxes already filled keep their new values.
				InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer;
				SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels;
				DescriptionTextBox.Text = Driver.Identity.Description;
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#region # Apply Generator Setting #
		private void GeneratorButton_Click(object sender, System.EventArgs e)
		{
			try
			{
				// If no item is selected, SelectedItem is null and unboxing throws; the catch
				// below reports that like a driver error.
				AgilentU8903xAnalogGeneratorWaveformEnum waveformType = (AgilentU8903xAnalogGeneratorWaveformEnum)WaveformTypeComboBox.SelectedItem;
				AgilentU8903xAnalogGeneratorVoltageUnitEnum unit = (AgilentU8903xAnalogGeneratorVoltageUnitEnum)UnitComboBox.SelectedItem;
				// The channel is passed as the text of the numeric value, for example 1 becomes
				// "1"; all the handlers build it the same way.
				string channel = ChannelNumericUpDown.Value.ToString();

				Driver.AnalogGenerator.WaveformConfig.set_WaveformType(channel, waveformType);
				// The amplitude is converted from decimal to double and sent together with the
				// selected unit, so the number is read in that unit.
				Driver.AnalogGenerator.WaveformConfig.ConfigureVoltage(channel, Convert.ToDouble(AmplitudeNumericUpDown.Value), unit);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#region # Apply Sweep Setting #
		private void SweepSettingButton_Click(object sender, System.EventArgs e)
		{
			try
			{
				AgilentU8903xSweepModeEnum mode = (AgilentU8903xSweepModeEnum)SweepModeComboBox.SelectedItem;
				AgilentU8903xSweepParamEnum param = (AgilentU8903xSweepParamEnum)SweepParamComboBox.SelectedItem;
				AgilentU8903xSweepSpacingEnum spacing = (AgilentU8903xSweepSpacingEnum)SpacingComboBox.SelectedItem;
				string channel = ChannelNumericUpDown.Value.ToString();

				Driver.Sweep.set_SweepMode(channel, mode);
				Driver.Sweep.set_SweepParam(channel, param);
				Driver.Sweep.set_Spacing(channel, spacing);
				// Convert.ToInt32 on a decimal rounds to the nearest integer, with ties going to
				// the even one, so 2.5 becomes 2 and 3.5 becomes 4.
				Driver.Sweep.set_DwellTime(channel, Convert.ToInt32(DwellTimeNumericUpDown.Value));
				// Linear spacing adds the step from start to stop; log spacing multiplies by it.
				Driver.Sweep.set_Start(channel, Convert.ToDouble(StartPointNumericUpDown.Value));
				Driver.Sweep.set_Stop(channel, Convert.ToDouble(StopPointNumericUpDown.Value));
				// The settings are sent one at a time, so a failure partway leaves the earlier
				// ones already applied on the instrument.
				Driver.Sweep.set_Step(channel, Convert.ToDouble(StepSizeNumericUpDown.Value));
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#region # Apply Measurement Setting #
		private void MeasSettingButton_Click(object sender, System.EventArgs e)
		{
			try
			{
				// Measurement time is set for the whole instrument, Function 2 for the channel.
				Driver.AnalogAnalyzer.Measurement.MeasurementTime = (AgilentU8903xAnalogAnalyzerMeasurementTimeEnum)MeasTimeComboBox.SelectedItem;
				Driver.AnalogAnalyzer.Measurement.set_Function2(ChannelNumericUpDown.Value.ToString(), (AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum)Func2ComboBox.SelectedItem);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#region # Start Sweep #
		private void StartSweepButton_Click(object sender, System.EventArgs e)
		{
			try
			{
				string channel = ChannelNumericUpDown.Value.ToString();
				Driver.Sweep.StartSweep(channel);
				// Polls every 500 ms until the sweep has finished; the form does not respond meanwhile.
				int opcValue = -1;
				while (opcValue != 0)
				{
					// Reads the standard event status register; the loop ends only when it returns
					// 0. The sub-register argument is cast from 0.
					opcValue = Driver.Status.Register(AgilentU8903xStatusRegisterEnum.AgilentU8903xStatusRegisterESR, (AgilentU8903xStatusSubRegisterEnum)0);
					// The sleep runs after each read, so even a first read of 0 costs 500 ms.
					System.Threading.Thread.Sleep(500);
				}

				// The point count is read after the sweep finishes and sets the size of both
				// arrays, which GetSweepResult then fills.
				int totalPoints = Driver.Sweep.get_TotalPoints(channel);
				double[] sourcePoints = new double[totalPoints];
				double[] measurementResult = new double[totalPoints];
				Driver.Sweep.GetSweepResult(sourcePoints, measurementResult);

				PerformSweepCustomPoints.SweepResult[] result = new PerformSweepCustomPoints.SweepResult[totalPoints];
				for (int i = 0; i < totalPoints; i++)
				{
					// The same index pairs each source point with its measurement, for example
					// element 3 of both arrays becomes row 3 of the grid.
					result[i] = new PerformSweepCustomPoints.SweepResult(sourcePoints[i], measurementResult[i]);
				}
				// Binding the array replaces whatever the grid showed before; each public property
				// of SweepResult becomes a column.
				SweepResultDataGrid.DataSource = result;
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error Message");
			}
		}
		#endregion
		#endregion
	}
}
