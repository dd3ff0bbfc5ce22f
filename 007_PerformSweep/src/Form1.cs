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
		private System.Windows.Forms.Label CategoryLabel;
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
		private System.ComponentModel.Container components = null;
		#endregion

		#region # フォーム要素を管理するためのメソッド #
		#region # コンストラクタ #
        /// <summary>
        /// The data sources must be assigned after InitializeComponent, because the combo boxes do
        /// not exist until the designer code creates them.
        /// </summary>
        public Form1()
		{
			InitializeComponent();

            // Each selector lists every member of its driver enum, so a choice reads back as the
            // enum value itself and can be handed to the driver with only a cast, not a string
            // lookup.
            WaveformTypeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorWaveformEnum));            
            UnitComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorVoltageUnitEnum));
            SweepModeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xSweepModeEnum));
            SweepParamComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xSweepParamEnum));
            SpacingComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xSweepSpacingEnum)); 
            MeasTimeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum));
            Func2ComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum));

            // Index 2 is a position in the order Enum.GetValues returns, which is sorted by the
            // underlying value; if the enum gains or reorders members, this preselects a different
            // unit, and it throws if the enum has fewer than three members.
            UnitComboBox.SelectedIndex = 2;
            // Setting the index explicitly makes the first sweep mode the visible choice before
            // any session is opened, so a sweep can be configured without touching this box.
            SweepModeComboBox.SelectedIndex = 0;
		}
		#endregion
		#region # 使用後処理 #
		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Managed components are released only when called from Dispose, not from the
			// finalizer, where they may already have been collected.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			// The base call must run on both paths so the form's own window handle is released.
			base.Dispose( disposing );
		}
		#endregion
		#endregion		

		#region # EventHandler #
		#region # Exitボタンが押されたときの動作 #
		private void ExitButton_Click(object sender, System.EventArgs e)
		{
			// Environment.Exit ends the process at once with exit code 1, skipping the normal form
			// close events, so nothing registered on FormClosing runs, and an open instrument
			// session is not closed here.
			Environment.Exit(1);
		}
		#endregion
		#endregion
	}
}
