/*
 * Builds the window for an analog analyzer. InitializeComponent creates and places the controls.
 * The constructor then fills most combo boxes with the values of driver interop enums, picks
 * starting selections, and only afterwards attaches their SelectedIndexChanged handlers. The
 * session buttons, the two Get Measurement buttons, Disable All Filter and the Range box are wired
 * inside InitializeComponent instead. The Range box holds fixed text entries rather than enum
 * values, and Exit ends the application.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace AnalogAnalyzer
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// InitializeComponent creates, places and adds these controls to the form, so the
		/// constructor must not touch them before that call returns.
		/// </summary>
		private System.Windows.Forms.RichTextBox richTextBox1;
		private System.Windows.Forms.ComboBox CouplingComboBox;
		private System.Windows.Forms.Label CouplingLabel;
		private System.Windows.Forms.TextBox Func1TextBox;
		private System.Windows.Forms.Button Func1Button;
		private System.Windows.Forms.Label Func1Label;
		private System.Windows.Forms.ComboBox Func1ComboBox;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TextBox ChannelTextBox;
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
		private System.Windows.Forms.TextBox SupportedInstrModelTextBox;
		private System.Windows.Forms.Label SupportedInstrModelLabel;
		private System.Windows.Forms.TextBox DescriptionTextBox;
		private System.Windows.Forms.Label DescriptionLabel;
		private System.Windows.Forms.Label Func2Label;
		private System.Windows.Forms.ComboBox Func2ComboBox;
		private System.Windows.Forms.Button Func2Button;
		private System.Windows.Forms.TextBox Func2TextBox;
		private System.Windows.Forms.ComboBox InputTypeComboBox;
		private System.Windows.Forms.Label InputTypeLabel;
		private System.Windows.Forms.Label DetectorLabel;
		private System.Windows.Forms.ComboBox DetectorComboBox;
		/// <summary>
		/// Unlike the other setting boxes this one gets no DataSource; InitializeComponent adds its
		/// eleven string items, running from "Auto" up to "140V".
		/// </summary>
		private System.Windows.Forms.ComboBox RangeComboBox;
		private System.Windows.Forms.Label RangeLabel;
		private System.Windows.Forms.ComboBox BandwidthComboBox;
		private System.Windows.Forms.ComboBox TrgSourceComboBox;
		private System.Windows.Forms.Label TrgSourceLabel;
		private System.Windows.Forms.Label MeasTimeLabel;
		private System.Windows.Forms.Label BandwidthLabel;
		private System.Windows.Forms.ComboBox MeasTimeComboBox;
		private System.Windows.Forms.ComboBox WeightingComboBox;
		private System.Windows.Forms.Label HPFLabel;
		private System.Windows.Forms.Label LPFLabel;
		private System.Windows.Forms.Label WeightingLabel;
		private System.Windows.Forms.ComboBox LPFComboBox;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.GroupBox groupBox3;
		private System.Windows.Forms.Button DisableAllFilterButton;
		private System.Windows.Forms.ComboBox HPFComboBox;
		private System.Windows.Forms.GroupBox groupBox2;

		/// <summary>
		/// Set to 1 at the end of the constructor, the same value given as the starting index of
		/// the Func2 and trigger source boxes.
		/// </summary>
		private int lastIndex;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		///************************************************
		/// Constructor and Destructor
		///************************************************
		public Form1()
		{

			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			// Binding to Enum.GetValues lists the enum members in order of their underlying
			// values. Each item shows as the member name, while SelectedItem returns the boxed
			// enum value itself. Setting DataSource also moves the selection to the first item.
			Func1ComboBox.DataSource = Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerMeasurementFunction1Enum));
    
			Func2ComboBox.DataSource = Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum));

			CouplingComboBox.DataSource = Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerCouplingEnum));

			InputTypeComboBox.DataSource = 
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerInputTypeEnum));

			DetectorComboBox.DataSource = 
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerDetectorEnum));

			MeasTimeComboBox.DataSource = 
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerMeasurementTimeEnum));

			TrgSourceComboBox.DataSource =
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerTriggerSourceEnum));
		
			BandwidthComboBox.DataSource =
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerBandwidthEnum));

			LPFComboBox.DataSource =
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerLPFEnum));

			HPFComboBox.DataSource =
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerHPFEnum));

			WeightingComboBox.DataSource =
				Enum.GetValues(typeof(Agilent.AgilentU8903x.Interop.AgilentU8903xAnalogAnalyzerWeightingEnum));

			// Index 1 picks the second enum member, so each of these two enums needs at least two
			// members or this throws ArgumentOutOfRangeException. Both selections run while no
			// handler is attached, so no setting change is triggered here.
			TrgSourceComboBox.SelectedIndex = 1;
			Func2ComboBox.SelectedIndex = 1;

			// Handlers are attached only after binding and the default selections above, so the
			// selection changes made while filling the boxes do not reach them; every later change
			// by the user does.
			Func1ComboBox.SelectedIndexChanged += new EventHandler(Func1ComboBox_SelectedIndexChanged);
			Func2ComboBox.SelectedIndexChanged += new EventHandler(Func2ComboBox_SelectedIndexChanged);
			CouplingComboBox.SelectedIndexChanged += new EventHandler(CouplingComboBox_SelectedIndexChanged);
			InputTypeComboBox.SelectedIndexChanged += new EventHandler(InputTypeComboBox_SelectedIndexChanged);
			DetectorComboBox.SelectedIndexChanged += new EventHandler(DetectorComboBox_SelectedIndexChanged);
			MeasTimeComboBox.SelectedIndexChanged += new EventHandler(MeasTimeComboBox_SelectedIndexChanged);
			TrgSourceComboBox.SelectedIndexChanged += new EventHandler(TrgSourceComboBox_SelectedIndexChanged);
			BandwidthComboBox.SelectedIndexChanged += new EventHandler(BandwidthComboBox_SelectedIndexChanged);
			LPFComboBox.SelectedIndexChanged += new EventHandler(LPFComboBox_SelectedIndexChanged);
			HPFComboBox.SelectedIndexChanged += new EventHandler(HPFComboBox_SelectedIndexChanged);
			WeightingComboBox.SelectedIndexChanged += new EventHandler(WeightingComboBox_SelectedIndexChanged);



			this.lastIndex = 1;

		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only a call through Dispose() passes true and releases managed components; a call
			// from the finalizer skips them.
			if( disposing )
			{
				// InitializeComponent never creates components, so it stays null and this check
				// keeps the call from throwing.
				if(components != null)
				{
					components.Dispose();
				}
			}
			// Always runs, so the base Form releases its own controls and window handle whichever
			// way Dispose was reached.
			base.Dispose( disposing );
		}
			
		///************************************************
		/// Initialize Component
		///************************************************
		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.richTextBox1 = new System.Windows.Forms.RichTextBox();
			this.CouplingComboBox = new System.Windows.Forms.ComboBox();
			this.CouplingLabel = new System.Windows.Forms.Label();
			this.Func1TextBox = new System.Windows.Forms.TextBox();
			this.Func1Button = new System.Windows.Forms.Button();
			this.Func1Label = new System.Windows.Forms.Label();
			this.Func1ComboBox = new System.Windows.Forms.ComboBox();
			this.label1 = new System.Windows.Forms.Label();
			this.ChannelTextBox = new System.Windows.Forms.TextBox();
			this.ChannelLabel = new System.Windows.Forms.Label();
			this.ResourceNameLabel = new System.Windows.Forms.Label();
			this.OpenSessionButton = new System.Windows.Forms.Button();
			this.ResourceNameTextBox = new System.Windows.Forms.TextBox();
			this.DriverSetupTextBox = new System.Windows.Forms.TextBox();
			this.CloseSessionButton = new System.Windows.Forms.Button();
			this.GetIdentityButton = new System.Windows.Forms.Button();
			this.ExitButton = new System.Windows.Forms.Button();
			this.DriverSetupLabel = new System.Windows.Forms.Label();
			this.InstrManufacturerTextBox = new System.Windows.Forms.TextBox();
			this.InstrManufacturerLabel = new System.Windows.Forms.Label();
			this.SupportedInstrModelTextBox = new System.Windows.Forms.TextBox();
			this.SupportedInstrModelLabel = new System.Windows.Forms.Label();
			this.DescriptionTextBox = new System.Windows.Forms.TextBox();
			this.DescriptionLabel = new System.Windows.Forms.Label();
			this.Func2Label = new System.Windows.Forms.Label();
			this.Func2ComboBox = new System.Windows.Forms.ComboBox();
			this.Func2Button = new System.Windows.Forms.Button();
			this.Func2TextBox = new System.Windows.Forms.TextBox();
			this.InputTypeComboBox = new System.Windows.Forms.ComboBox();
			this.InputTypeLabel = new System.Windows.Forms.Label();
			this.DetectorLabel = new System.Windows.Forms.Label();
			this.DetectorComboBox = new System.Windows.Forms.ComboBox();
			this.RangeComboBox = new System.Windows.Forms.ComboBox();
			this.RangeLabel = new System.Windows.Forms.Label();
			this.BandwidthComboBox = new System.Windows.Forms.ComboBox();
			this.TrgSourceComboBox = new System.Windows.Forms.ComboBox();
			this.TrgSourceLabel = new System.Windows.Forms.Label();
			this.MeasTimeLabel = new System.Windows.Forms.Label();
			this.BandwidthLabel = new System.Windows.Forms.Label();
			this.MeasTimeComboBox = new System.Windows.Forms.ComboBox();
			this.WeightingComboBox = new System.Windows.Forms.ComboBox();
			this.HPFLabel = new System.Windows.Forms.Label();
			this.LPFLabel = new System.Windows.Forms.Label();
			this.WeightingLabel = new System.Windows.Forms.Label();
			this.LPFComboBox = new System.Windows.Forms.ComboBox();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.groupBox3 = new System.Windows.Forms.GroupBox();
			this.DisableAllFilterButton = new System.Windows.Forms.Button();
			this.HPFComboBox = new System.Windows.Forms.ComboBox();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.groupBox3.SuspendLayout();
			this.SuspendLayout();
			// 
			// richTextBox1
			// 
			this.richTextBox1.BackColor = System.Drawing.SystemColors.Control;
			this.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.richTextBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.richTextBox1.Location = new System.Drawing.Point(320, 463);
			this.richTextBox1.Name = "richTextBox1";
			this.richTextBox1.Size = new System.Drawing.Size(272, 56);
			this.richTextBox1.TabIndex = 67;
			this.richTextBox1.Text = "Note: This sample program not support to\nCustom filter. See AnalogAnalyzerArbFil" +
				"ter\nsample program";
			// 
			// CouplingComboBox
			// 
			this.CouplingComboBox.Location = new System.Drawing.Point(32, 295);
			this.CouplingComboBox.Name = "CouplingComboBox";
			this.CouplingComboBox.Size = new System.Drawing.Size(272, 21);
			this.CouplingComboBox.TabIndex = 60;
			// 
			// CouplingLabel
			// 
			this.CouplingLabel.Location = new System.Drawing.Point(32, 279);
			this.CouplingLabel.Name = "CouplingLabel";
			this.CouplingLabel.Size = new System.Drawing.Size(100, 16);
			this.CouplingLabel.TabIndex = 57;
			this.CouplingLabel.Text = "Coupling";
			// 
			// Func1TextBox
			// 
			this.Func1TextBox.Location = new System.Drawing.Point(560, 167);
			this.Func1TextBox.Name = "Func1TextBox";
			this.Func1TextBox.ReadOnly = true;
			this.Func1TextBox.TabIndex = 47;
			this.Func1TextBox.Text = "";
			// 
			// Func1Button
			// 
			this.Func1Button.Location = new System.Drawing.Point(440, 167);
			this.Func1Button.Name = "Func1Button";
			this.Func1Button.Size = new System.Drawing.Size(104, 23);
			this.Func1Button.TabIndex = 44;
			this.Func1Button.Text = "Get Measurement";
			this.Func1Button.Click += new System.EventHandler(this.Func1Button_Click);
			// 
			// Func1Label
			// 
			this.Func1Label.Location = new System.Drawing.Point(80, 151);
			this.Func1Label.Name = "Func1Label";
			this.Func1Label.Size = new System.Drawing.Size(100, 16);
			this.Func1Label.TabIndex = 43;
			this.Func1Label.Text = "Function1";
			// 
			// Func1ComboBox
			// 
			this.Func1ComboBox.Location = new System.Drawing.Point(80, 167);
			this.Func1ComboBox.Name = "Func1ComboBox";
			this.Func1ComboBox.Size = new System.Drawing.Size(352, 21);
			this.Func1ComboBox.TabIndex = 41;
			// 
			// label1
			// 
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 14F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label1.Location = new System.Drawing.Point(480, 127);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(168, 23);
			this.label1.TabIndex = 39;
			this.label1.Text = "Analog Analyzer";
			// 
			// ChannelTextBox
			// 
			this.ChannelTextBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 16F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.ChannelTextBox.Location = new System.Drawing.Point(16, 151);
			this.ChannelTextBox.Name = "ChannelTextBox";
			this.ChannelTextBox.Size = new System.Drawing.Size(24, 32);
			this.ChannelTextBox.TabIndex = 38;
			this.ChannelTextBox.Text = "1";
			// 
			// ChannelLabel
			// 
			this.ChannelLabel.Location = new System.Drawing.Point(8, 135);
			this.ChannelLabel.Name = "ChannelLabel";
			this.ChannelLabel.Size = new System.Drawing.Size(48, 16);
			this.ChannelLabel.TabIndex = 37;
			this.ChannelLabel.Text = "Channel";
			// 
			// ResourceNameLabel
			// 
			this.ResourceNameLabel.Location = new System.Drawing.Point(8, 15);
			this.ResourceNameLabel.Name = "ResourceNameLabel";
			this.ResourceNameLabel.Size = new System.Drawing.Size(100, 16);
			this.ResourceNameLabel.TabIndex = 36;
			this.ResourceNameLabel.Text = "Resource Name";
			// 
			// OpenSessionButton
			// 
			this.OpenSessionButton.Location = new System.Drawing.Point(256, 15);
			this.OpenSessionButton.Name = "OpenSessionButton";
			this.OpenSessionButton.Size = new System.Drawing.Size(88, 23);
			this.OpenSessionButton.TabIndex = 30;
			this.OpenSessionButton.Text = "Open Session";
			this.OpenSessionButton.Click += new System.EventHandler(this.OpenSessionButton_Click);
			// 
			// ResourceNameTextBox
			// 
			this.ResourceNameTextBox.Location = new System.Drawing.Point(8, 31);
			this.ResourceNameTextBox.Name = "ResourceNameTextBox";
			this.ResourceNameTextBox.Size = new System.Drawing.Size(240, 20);
			this.ResourceNameTextBox.TabIndex = 26;
			this.ResourceNameTextBox.Text = "USB0::2391::291::MY49020001::0::INSTR";
			// 
			// DriverSetupTextBox
			// 
			this.DriverSetupTextBox.Location = new System.Drawing.Point(8, 79);
			this.DriverSetupTextBox.Name = "DriverSetupTextBox";
			this.DriverSetupTextBox.Size = new System.Drawing.Size(240, 20);
			this.DriverSetupTextBox.TabIndex = 24;
			this.DriverSetupTextBox.Text = "Simulate=false, Model=U8903A";
			// 
			// CloseSessionButton
			// 
			this.CloseSessionButton.Location = new System.Drawing.Point(256, 39);
			this.CloseSessionButton.Name = "CloseSessionButton";
			this.CloseSessionButton.Size = new System.Drawing.Size(88, 23);
			this.CloseSessionButton.TabIndex = 31;
			this.CloseSessionButton.Text = "Close Session";
			this.CloseSessionButton.Click += new System.EventHandler(this.CloseSessionButton_Click);
			// 
			// GetIdentityButton
			// 
			this.GetIdentityButton.Location = new System.Drawing.Point(256, 63);
			this.GetIdentityButton.Name = "GetIdentityButton";
			this.GetIdentityButton.Size = new System.Drawing.Size(88, 23);
			this.GetIdentityButton.TabIndex = 29;
			this.GetIdentityButton.Text = "Get Identity";
			this.GetIdentityButton.Click += new System.EventHandler(this.GetIdentityButton_Click);
			// 
			// ExitButton
			// 
			this.ExitButton.Location = new System.Drawing.Point(256, 87);
			this.ExitButton.Name = "ExitButton";
			this.ExitButton.Size = new System.Drawing.Size(88, 23);
			this.ExitButton.TabIndex = 28;
			this.ExitButton.Text = "Exit";
			this.ExitButton.Click += new System.EventHandler(this.ExitButton_Click);
			// 
			// DriverSetupLabel
			// 
			this.DriverSetupLabel.Location = new System.Drawing.Point(8, 63);
			this.DriverSetupLabel.Name = "DriverSetupLabel";
			this.DriverSetupLabel.Size = new System.Drawing.Size(72, 16);
			this.DriverSetupLabel.TabIndex = 34;
			this.DriverSetupLabel.Text = "Driver Setup";
			// 
			// InstrManufacturerTextBox
			// 
			this.InstrManufacturerTextBox.Location = new System.Drawing.Point(352, 31);
			this.InstrManufacturerTextBox.Name = "InstrManufacturerTextBox";
			this.InstrManufacturerTextBox.ReadOnly = true;
			this.InstrManufacturerTextBox.Size = new System.Drawing.Size(312, 20);
			this.InstrManufacturerTextBox.TabIndex = 25;
			this.InstrManufacturerTextBox.Text = "";
			// 
			// InstrManufacturerLabel
			// 
			this.InstrManufacturerLabel.Location = new System.Drawing.Point(352, 15);
			this.InstrManufacturerLabel.Name = "InstrManufacturerLabel";
			this.InstrManufacturerLabel.Size = new System.Drawing.Size(136, 16);
			this.InstrManufacturerLabel.TabIndex = 35;
			this.InstrManufacturerLabel.Text = "Instrument Manufacturer";
			// 
			// SupportedInstrModelTextBox
			// 
			this.SupportedInstrModelTextBox.Location = new System.Drawing.Point(352, 79);
			this.SupportedInstrModelTextBox.Name = "SupportedInstrModelTextBox";
			this.SupportedInstrModelTextBox.ReadOnly = true;
			this.SupportedInstrModelTextBox.Size = new System.Drawing.Size(144, 20);
			this.SupportedInstrModelTextBox.TabIndex = 23;
			this.SupportedInstrModelTextBox.Text = "";
			// 
			// SupportedInstrModelLabel
			// 
			this.SupportedInstrModelLabel.Location = new System.Drawing.Point(352, 63);
			this.SupportedInstrModelLabel.Name = "SupportedInstrModelLabel";
			this.SupportedInstrModelLabel.Size = new System.Drawing.Size(152, 16);
			this.SupportedInstrModelLabel.TabIndex = 32;
			this.SupportedInstrModelLabel.Text = "Supported Instrument Model";
			// 
			// DescriptionTextBox
			// 
			this.DescriptionTextBox.Location = new System.Drawing.Point(504, 79);
			this.DescriptionTextBox.Name = "DescriptionTextBox";
			this.DescriptionTextBox.ReadOnly = true;
			this.DescriptionTextBox.Size = new System.Drawing.Size(160, 20);
			this.DescriptionTextBox.TabIndex = 27;
			this.DescriptionTextBox.Text = "";
			// 
			// DescriptionLabel
			// 
			this.DescriptionLabel.Location = new System.Drawing.Point(504, 63);
			this.DescriptionLabel.Name = "DescriptionLabel";
			this.DescriptionLabel.Size = new System.Drawing.Size(88, 16);
			this.DescriptionLabel.TabIndex = 33;
			this.DescriptionLabel.Text = "Description";
			// 
			// Func2Label
			// 
			this.Func2Label.Location = new System.Drawing.Point(80, 191);
			this.Func2Label.Name = "Func2Label";
			this.Func2Label.Size = new System.Drawing.Size(100, 16);
			this.Func2Label.TabIndex = 42;
			this.Func2Label.Text = "Function2";
			// 
			// Func2ComboBox
			// 
			this.Func2ComboBox.Location = new System.Drawing.Point(80, 207);
			this.Func2ComboBox.Name = "Func2ComboBox";
			this.Func2ComboBox.Size = new System.Drawing.Size(352, 21);
			this.Func2ComboBox.TabIndex = 40;
			// 
			// Func2Button
			// 
			this.Func2Button.Location = new System.Drawing.Point(440, 207);
			this.Func2Button.Name = "Func2Button";
			this.Func2Button.Size = new System.Drawing.Size(104, 23);
			this.Func2Button.TabIndex = 45;
			this.Func2Button.Text = "Get Measurement";
			this.Func2Button.Click += new System.EventHandler(this.Func2Button_Click);
			// 
			// Func2TextBox
			// 
			this.Func2TextBox.Location = new System.Drawing.Point(560, 207);
			this.Func2TextBox.Name = "Func2TextBox";
			this.Func2TextBox.ReadOnly = true;
			this.Func2TextBox.TabIndex = 46;
			this.Func2TextBox.Text = "";
			// 
			// InputTypeComboBox
			// 
			this.InputTypeComboBox.Location = new System.Drawing.Point(32, 335);
			this.InputTypeComboBox.Name = "InputTypeComboBox";
			this.InputTypeComboBox.Size = new System.Drawing.Size(272, 21);
			this.InputTypeComboBox.TabIndex = 65;
			// 
			// InputTypeLabel
			// 
			this.InputTypeLabel.Location = new System.Drawing.Point(32, 319);
			this.InputTypeLabel.Name = "InputTypeLabel";
			this.InputTypeLabel.Size = new System.Drawing.Size(100, 16);
			this.InputTypeLabel.TabIndex = 55;
			this.InputTypeLabel.Text = "Input Type";
			// 
			// DetectorLabel
			// 
			this.DetectorLabel.Location = new System.Drawing.Point(32, 359);
			this.DetectorLabel.Name = "DetectorLabel";
			this.DetectorLabel.Size = new System.Drawing.Size(100, 16);
			this.DetectorLabel.TabIndex = 56;
			this.DetectorLabel.Text = "Detector";
			// 
			// DetectorComboBox
			// 
			this.DetectorComboBox.Location = new System.Drawing.Point(32, 375);
			this.DetectorComboBox.Name = "DetectorComboBox";
			this.DetectorComboBox.Size = new System.Drawing.Size(272, 21);
			this.DetectorComboBox.TabIndex = 63;
			// 
			// RangeComboBox
			// 
			this.RangeComboBox.Items.AddRange(new object[] {
															   "Auto",
															   "400mV",
															   "800mV",
															   "1.6V",
															   "3.2V",
															   "6.4V",
															   "12.8V",
															   "25V",
															   "50V",
															   "100V",
															   "140V"});
			this.RangeComboBox.Location = new System.Drawing.Point(32, 415);
			this.RangeComboBox.Name = "RangeComboBox";
			this.RangeComboBox.Size = new System.Drawing.Size(272, 21);
			this.RangeComboBox.TabIndex = 64;
			this.RangeComboBox.SelectedIndexChanged += new System.EventHandler(this.RangeComboBox_SelectedIndexChanged);
			// 
			// RangeLabel
			// 
			this.RangeLabel.Location = new System.Drawing.Point(32, 399);
			this.RangeLabel.Name = "RangeLabel";
			this.RangeLabel.Size = new System.Drawing.Size(100, 16);
			this.RangeLabel.TabIndex = 48;
			this.RangeLabel.Text = "Range";
			// 
			// BandwidthComboBox
			// 
			this.BandwidthComboBox.Location = new System.Drawing.Point(352, 375);
			this.BandwidthComboBox.Name = "BandwidthComboBox";
			this.BandwidthComboBox.Size = new System.Drawing.Size(288, 21);
			this.BandwidthComboBox.TabIndex = 62;
			// 
			// TrgSourceComboBox
			// 
			this.TrgSourceComboBox.Location = new System.Drawing.Point(352, 335);
			this.TrgSourceComboBox.Name = "TrgSourceComboBox";
			this.TrgSourceComboBox.Size = new System.Drawing.Size(288, 21);
			this.TrgSourceComboBox.TabIndex = 66;
			// 
			// TrgSourceLabel
			// 
			this.TrgSourceLabel.Location = new System.Drawing.Point(352, 319);
			this.TrgSourceLabel.Name = "TrgSourceLabel";
			this.TrgSourceLabel.Size = new System.Drawing.Size(100, 16);
			this.TrgSourceLabel.TabIndex = 50;
			this.TrgSourceLabel.Text = "Trigger Source";
			// 
			// MeasTimeLabel
			// 
			this.MeasTimeLabel.Location = new System.Drawing.Point(352, 279);
			this.MeasTimeLabel.Name = "MeasTimeLabel";
			this.MeasTimeLabel.Size = new System.Drawing.Size(144, 16);
			this.MeasTimeLabel.TabIndex = 49;
			this.MeasTimeLabel.Text = "Measurement Time";
			// 
			// BandwidthLabel
			// 
			this.BandwidthLabel.Location = new System.Drawing.Point(352, 359);
			this.BandwidthLabel.Name = "BandwidthLabel";
			this.BandwidthLabel.Size = new System.Drawing.Size(100, 16);
			this.BandwidthLabel.TabIndex = 51;
			this.BandwidthLabel.Text = "Bandwidth";
			// 
			// MeasTimeComboBox
			// 
			this.MeasTimeComboBox.Location = new System.Drawing.Point(352, 295);
			this.MeasTimeComboBox.Name = "MeasTimeComboBox";
			this.MeasTimeComboBox.Size = new System.Drawing.Size(288, 21);
			this.MeasTimeComboBox.TabIndex = 58;
			// 
			// WeightingComboBox
			// 
			this.WeightingComboBox.Location = new System.Drawing.Point(32, 551);
			this.WeightingComboBox.Name = "WeightingComboBox";
			this.WeightingComboBox.Size = new System.Drawing.Size(272, 21);
			this.WeightingComboBox.TabIndex = 61;
			// 
			// HPFLabel
			// 
			this.HPFLabel.Location = new System.Drawing.Point(32, 495);
			this.HPFLabel.Name = "HPFLabel";
			this.HPFLabel.Size = new System.Drawing.Size(100, 16);
			this.HPFLabel.TabIndex = 54;
			this.HPFLabel.Text = "Highpass Filter";
			// 
			// LPFLabel
			// 
			this.LPFLabel.Location = new System.Drawing.Point(32, 455);
			this.LPFLabel.Name = "LPFLabel";
			this.LPFLabel.Size = new System.Drawing.Size(100, 16);
			this.LPFLabel.TabIndex = 53;
			this.LPFLabel.Text = "Lowpass Filter";
			// 
			// WeightingLabel
			// 
			this.WeightingLabel.Location = new System.Drawing.Point(32, 535);
			this.WeightingLabel.Name = "WeightingLabel";
			this.WeightingLabel.Size = new System.Drawing.Size(100, 16);
			this.WeightingLabel.TabIndex = 52;
			this.WeightingLabel.Text = "Weighting Filter";
			// 
			// LPFComboBox
			// 
			this.LPFComboBox.Location = new System.Drawing.Point(32, 471);
			this.LPFComboBox.Name = "LPFComboBox";
			this.LPFComboBox.Size = new System.Drawing.Size(272, 21);
			this.LPFComboBox.TabIndex = 59;
			// 
			// groupBox1
			// 
			this.groupBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.groupBox1.Location = new System.Drawing.Point(328, 263);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(336, 168);
			this.groupBox1.TabIndex = 68;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "Common Setting";
			// 
			// groupBox3
			// 
			this.groupBox3.Controls.Add(this.DisableAllFilterButton);
			this.groupBox3.Controls.Add(this.HPFComboBox);
			this.groupBox3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.groupBox3.Location = new System.Drawing.Point(8, 439);
			this.groupBox3.Name = "groupBox3";
			this.groupBox3.Size = new System.Drawing.Size(656, 144);
			this.groupBox3.TabIndex = 70;
			this.groupBox3.TabStop = false;
			this.groupBox3.Text = "Filter";
			// 
			// DisableAllFilterButton
			// 
			this.DisableAllFilterButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.DisableAllFilterButton.Location = new System.Drawing.Point(304, 112);
			this.DisableAllFilterButton.Name = "DisableAllFilterButton";
			this.DisableAllFilterButton.Size = new System.Drawing.Size(112, 23);
			this.DisableAllFilterButton.TabIndex = 19;
			this.DisableAllFilterButton.Text = "Disable All Filter";
			this.DisableAllFilterButton.Click += new System.EventHandler(this.DisableAllFilterButton_Click);
			// 
			// HPFComboBox
			// 
			this.HPFComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.HPFComboBox.Location = new System.Drawing.Point(24, 72);
			this.HPFComboBox.Name = "HPFComboBox";
			this.HPFComboBox.Size = new System.Drawing.Size(272, 21);
			this.HPFComboBox.TabIndex = 17;
			// 
			// groupBox2
			// 
			this.groupBox2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.groupBox2.Location = new System.Drawing.Point(8, 263);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(312, 184);
			this.groupBox2.TabIndex = 69;
			this.groupBox2.TabStop = false;
			this.groupBox2.Text = "Analyzer Setting";
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(672, 598);
			this.Controls.Add(this.richTextBox1);
			this.Controls.Add(this.CouplingComboBox);
			this.Controls.Add(this.CouplingLabel);
			this.Controls.Add(this.Func1TextBox);
			this.Controls.Add(this.Func1Button);
			this.Controls.Add(this.Func1Label);
			this.Controls.Add(this.Func1ComboBox);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.ChannelTextBox);
			this.Controls.Add(this.ChannelLabel);
			this.Controls.Add(this.ResourceNameLabel);
			this.Controls.Add(this.OpenSessionButton);
			this.Controls.Add(this.ResourceNameTextBox);
			this.Controls.Add(this.DriverSetupTextBox);
			this.Controls.Add(this.CloseSessionButton);
			this.Controls.Add(this.GetIdentityButton);
			this.Controls.Add(this.ExitButton);
			this.Controls.Add(this.DriverSetupLabel);
			this.Controls.Add(this.InstrManufacturerTextBox);
			this.Controls.Add(this.InstrManufacturerLabel);
			this.Controls.Add(this.SupportedInstrModelTextBox);
			this.Controls.Add(this.SupportedInstrModelLabel);
			this.Controls.Add(this.DescriptionTextBox);
			this.Controls.Add(this.DescriptionLabel);
			this.Controls.Add(this.Func2Label);
			this.Controls.Add(this.Func2ComboBox);
			this.Controls.Add(this.Func2Button);
			this.Controls.Add(this.Func2TextBox);
			this.Controls.Add(this.InputTypeComboBox);
			this.Controls.Add(this.InputTypeLabel);
			this.Controls.Add(this.DetectorLabel);
			this.Controls.Add(this.DetectorComboBox);
			this.Controls.Add(this.RangeComboBox);
			this.Controls.Add(this.RangeLabel);
			this.Controls.Add(this.BandwidthComboBox);
			this.Controls.Add(this.TrgSourceComboBox);
			this.Controls.Add(this.TrgSourceLabel);
			this.Controls.Add(this.MeasTimeLabel);
			this.Controls.Add(this.BandwidthLabel);
			this.Controls.Add(this.MeasTimeComboBox);
			this.Controls.Add(this.WeightingComboBox);
			this.Controls.Add(this.HPFLabel);
			this.Controls.Add(this.LPFLabel);
			this.Controls.Add(this.WeightingLabel);
			this.Controls.Add(this.LPFComboBox);
			this.Controls.Add(this.groupBox1);
			this.Controls.Add(this.groupBox3);
			this.Controls.Add(this.groupBox2);
			this.Name = "Form1";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Analog Analyzer";
			this.groupBox3.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion		
		/// <summary>
		/// The Exit button closes the forms and ends the program.
		/// </summary>
		private void ExitButton_Click(object sender, System.EventArgs e)
		{
			// Application.Exit closes every open form and stops the message loop, so the program
			// ends once this handler returns.
			Application.Exit();
		}
	}
}
