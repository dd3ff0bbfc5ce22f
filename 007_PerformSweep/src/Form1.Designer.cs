namespace PerformSweep
{
	partial class Form1
	{
		/// <summary>
		/// Creates the controls the fields declare, laid out like part 003's form, with the start,
		/// stop and step boxes where that form has its custom sweep points.
		/// </summary>
		private void InitializeComponent()
		{
			this.ResourceNameLabel = new System.Windows.Forms.Label();
			this.ResourceNameTextBox = new System.Windows.Forms.TextBox();
			this.DriverSetupLabel = new System.Windows.Forms.Label();
			this.DriverSetupTextBox = new System.Windows.Forms.TextBox();
			this.OpenSessionButton = new System.Windows.Forms.Button();
			this.CloseSessionButton = new System.Windows.Forms.Button();
			this.GetIdentityButton = new System.Windows.Forms.Button();
			this.ExitButton = new System.Windows.Forms.Button();
			this.InstrManufacturerLabel = new System.Windows.Forms.Label();
			this.InstrManufacturerTextBox = new System.Windows.Forms.TextBox();
			this.SupportedInstrModelLabel = new System.Windows.Forms.Label();
			this.SupportedInstrModelTextBox = new System.Windows.Forms.TextBox();
			this.DescriptionLabel = new System.Windows.Forms.Label();
			this.DescriptionTextBox = new System.Windows.Forms.TextBox();
			this.label1 = new System.Windows.Forms.Label();
			this.ChannelLabel = new System.Windows.Forms.Label();
			this.ChannelNumericUpDown = new System.Windows.Forms.NumericUpDown();
			this.groupBox3 = new System.Windows.Forms.GroupBox();
			this.WaveformTypeLabel = new System.Windows.Forms.Label();
			this.WaveformTypeComboBox = new System.Windows.Forms.ComboBox();
			this.AmplitudeLabel = new System.Windows.Forms.Label();
			this.AmplitudeNumericUpDown = new System.Windows.Forms.NumericUpDown();
			this.UnitLabel = new System.Windows.Forms.Label();
			this.UnitComboBox = new System.Windows.Forms.ComboBox();
			this.GeneratorButton = new System.Windows.Forms.Button();
			this.richTextBox2 = new System.Windows.Forms.RichTextBox();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.SweepModeLabel = new System.Windows.Forms.Label();
			this.SweepModeComboBox = new System.Windows.Forms.ComboBox();
			this.SweepParamLabel = new System.Windows.Forms.Label();
			this.SweepParamComboBox = new System.Windows.Forms.ComboBox();
			this.SpacingLabel = new System.Windows.Forms.Label();
			this.SpacingComboBox = new System.Windows.Forms.ComboBox();
			this.DwellTimeLabel = new System.Windows.Forms.Label();
			this.DwellTimeNumericUpDown = new System.Windows.Forms.NumericUpDown();
			this.SweepSettingButton = new System.Windows.Forms.Button();
			this.StartPointLabel = new System.Windows.Forms.Label();
			this.StartPointNumericUpDown = new System.Windows.Forms.NumericUpDown();
			this.StopPointLabel = new System.Windows.Forms.Label();
			this.StopPointNumericUpDown = new System.Windows.Forms.NumericUpDown();
			this.StepSizeLabel = new System.Windows.Forms.Label();
			this.StepSizeNumericUpDown = new System.Windows.Forms.NumericUpDown();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.MeasTimeLabel = new System.Windows.Forms.Label();
			this.MeasTimeComboBox = new System.Windows.Forms.ComboBox();
			this.Func2Label = new System.Windows.Forms.Label();
			this.Func2ComboBox = new System.Windows.Forms.ComboBox();
			this.MeasSettingButton = new System.Windows.Forms.Button();
			this.StartSweepButton = new System.Windows.Forms.Button();
			this.PointsLabel = new System.Windows.Forms.Label();
			this.SweepResultDataGrid = new System.Windows.Forms.DataGrid();
			((System.ComponentModel.ISupportInitialize)(this.ChannelNumericUpDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.AmplitudeNumericUpDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.DwellTimeNumericUpDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.StartPointNumericUpDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.StopPointNumericUpDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.StepSizeNumericUpDown)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.SweepResultDataGrid)).BeginInit();
			this.groupBox3.SuspendLayout();
			this.groupBox1.SuspendLayout();
			this.groupBox2.SuspendLayout();
			this.SuspendLayout();
			// 
			// ResourceNameLabel
			// 
			this.ResourceNameLabel.Location = new System.Drawing.Point(8, 24);
			this.ResourceNameLabel.Name = "ResourceNameLabel";
			this.ResourceNameLabel.Size = new System.Drawing.Size(100, 16);
			this.ResourceNameLabel.Text = "Resource Name";
			// 
			// ResourceNameTextBox
			// 
			this.ResourceNameTextBox.Location = new System.Drawing.Point(8, 40);
			this.ResourceNameTextBox.Name = "ResourceNameTextBox";
			this.ResourceNameTextBox.Size = new System.Drawing.Size(240, 20);
			this.ResourceNameTextBox.Text = "USB0::2391::291::MY49020001::0::INSTR";
			// 
			// DriverSetupLabel
			// 
			this.DriverSetupLabel.Location = new System.Drawing.Point(8, 72);
			this.DriverSetupLabel.Name = "DriverSetupLabel";
			this.DriverSetupLabel.Size = new System.Drawing.Size(72, 16);
			this.DriverSetupLabel.Text = "Driver Setup";
			// 
			// DriverSetupTextBox
			// 
			this.DriverSetupTextBox.Location = new System.Drawing.Point(8, 88);
			this.DriverSetupTextBox.Name = "DriverSetupTextBox";
			this.DriverSetupTextBox.Size = new System.Drawing.Size(240, 20);
			this.DriverSetupTextBox.Text = "Simulate=false, Model=U8903A";
			// 
			// OpenSessionButton
			// 
			this.OpenSessionButton.Location = new System.Drawing.Point(256, 24);
			this.OpenSessionButton.Name = "OpenSessionButton";
			this.OpenSessionButton.Size = new System.Drawing.Size(88, 23);
			this.OpenSessionButton.Text = "Open Session";
			this.OpenSessionButton.Click += new System.EventHandler(this.OpenSessionButton_Click);
			// 
			// CloseSessionButton
			// 
			this.CloseSessionButton.Location = new System.Drawing.Point(256, 48);
			this.CloseSessionButton.Name = "CloseSessionButton";
			this.CloseSessionButton.Size = new System.Drawing.Size(88, 23);
			this.CloseSessionButton.Text = "Close Session";
			this.CloseSessionButton.Click += new System.EventHandler(this.CloseSessionButton_Click);
			// 
			// GetIdentityButton
			// 
			this.GetIdentityButton.Location = new System.Drawing.Point(256, 72);
			this.GetIdentityButton.Name = "GetIdentityButton";
			this.GetIdentityButton.Size = new System.Drawing.Size(88, 23);
			this.GetIdentityButton.Text = "Get Identity";
			this.GetIdentityButton.Click += new System.EventHandler(this.GetIdentityButton_Click);
			// 
			// ExitButton
			// 
			this.ExitButton.Location = new System.Drawing.Point(256, 96);
			this.ExitButton.Name = "ExitButton";
			this.ExitButton.Size = new System.Drawing.Size(88, 23);
			this.ExitButton.Text = "Exit";
			this.ExitButton.Click += new System.EventHandler(this.ExitButton_Click);
			// 
			// InstrManufacturerLabel
			// 
			this.InstrManufacturerLabel.Location = new System.Drawing.Point(352, 24);
			this.InstrManufacturerLabel.Name = "InstrManufacturerLabel";
			this.InstrManufacturerLabel.Size = new System.Drawing.Size(136, 16);
			this.InstrManufacturerLabel.Text = "Instrument Manufacturer";
			// 
			// InstrManufacturerTextBox
			// 
			this.InstrManufacturerTextBox.ReadOnly = true;
			this.InstrManufacturerTextBox.Location = new System.Drawing.Point(352, 40);
			this.InstrManufacturerTextBox.Name = "InstrManufacturerTextBox";
			this.InstrManufacturerTextBox.Size = new System.Drawing.Size(312, 20);
			// 
			// SupportedInstrModelLabel
			// 
			this.SupportedInstrModelLabel.Location = new System.Drawing.Point(352, 72);
			this.SupportedInstrModelLabel.Name = "SupportedInstrModelLabel";
			this.SupportedInstrModelLabel.Size = new System.Drawing.Size(152, 16);
			this.SupportedInstrModelLabel.Text = "Supported Instrument Model";
			// 
			// SupportedInstrModelTextBox
			// 
			this.SupportedInstrModelTextBox.ReadOnly = true;
			this.SupportedInstrModelTextBox.Location = new System.Drawing.Point(352, 88);
			this.SupportedInstrModelTextBox.Name = "SupportedInstrModelTextBox";
			this.SupportedInstrModelTextBox.Size = new System.Drawing.Size(144, 20);
			// 
			// DescriptionLabel
			// 
			this.DescriptionLabel.Location = new System.Drawing.Point(504, 72);
			this.DescriptionLabel.Name = "DescriptionLabel";
			this.DescriptionLabel.Size = new System.Drawing.Size(88, 16);
			this.DescriptionLabel.Text = "Description";
			// 
			// DescriptionTextBox
			// 
			this.DescriptionTextBox.ReadOnly = true;
			this.DescriptionTextBox.Location = new System.Drawing.Point(504, 88);
			this.DescriptionTextBox.Name = "DescriptionTextBox";
			this.DescriptionTextBox.Size = new System.Drawing.Size(160, 20);
			// 
			// label1
			// 
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 14F, System.Drawing.FontStyle.Bold);
			this.label1.Location = new System.Drawing.Point(144, 128);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(384, 32);
			this.label1.Text = "Perform Sweep";
			// 
			// ChannelLabel
			// 
			this.ChannelLabel.Location = new System.Drawing.Point(8, 160);
			this.ChannelLabel.Name = "ChannelLabel";
			this.ChannelLabel.Size = new System.Drawing.Size(48, 16);
			this.ChannelLabel.Text = "Channel";
			// 
			// ChannelNumericUpDown
			// 
			this.ChannelNumericUpDown.Minimum = 1;
			this.ChannelNumericUpDown.Maximum = 8;
			this.ChannelNumericUpDown.Value = 1;
			this.ChannelNumericUpDown.Location = new System.Drawing.Point(8, 176);
			this.ChannelNumericUpDown.Name = "ChannelNumericUpDown";
			this.ChannelNumericUpDown.Size = new System.Drawing.Size(40, 20);
			// 
			// groupBox3
			// 
			this.groupBox3.Controls.Add(this.WaveformTypeLabel);
			this.groupBox3.Controls.Add(this.WaveformTypeComboBox);
			this.groupBox3.Controls.Add(this.AmplitudeLabel);
			this.groupBox3.Controls.Add(this.AmplitudeNumericUpDown);
			this.groupBox3.Controls.Add(this.UnitLabel);
			this.groupBox3.Controls.Add(this.UnitComboBox);
			this.groupBox3.Controls.Add(this.GeneratorButton);
			this.groupBox3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold);
			this.groupBox3.Location = new System.Drawing.Point(56, 160);
			this.groupBox3.Name = "groupBox3";
			this.groupBox3.Size = new System.Drawing.Size(336, 120);
			this.groupBox3.Text = "Generator Setting";
			// 
			// WaveformTypeLabel
			// 
			this.WaveformTypeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.WaveformTypeLabel.Location = new System.Drawing.Point(8, 32);
			this.WaveformTypeLabel.Name = "WaveformTypeLabel";
			this.WaveformTypeLabel.Size = new System.Drawing.Size(128, 16);
			this.WaveformTypeLabel.Text = "Waveform Type";
			// 
			// WaveformTypeComboBox
			// 
			this.WaveformTypeComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.WaveformTypeComboBox.Location = new System.Drawing.Point(8, 48);
			this.WaveformTypeComboBox.Name = "WaveformTypeComboBox";
			this.WaveformTypeComboBox.Size = new System.Drawing.Size(320, 21);
			// 
			// AmplitudeLabel
			// 
			this.AmplitudeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.AmplitudeLabel.Location = new System.Drawing.Point(8, 72);
			this.AmplitudeLabel.Name = "AmplitudeLabel";
			this.AmplitudeLabel.Size = new System.Drawing.Size(64, 16);
			this.AmplitudeLabel.Text = "Amplitude";
			// 
			// AmplitudeNumericUpDown
			// 
			this.AmplitudeNumericUpDown.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.AmplitudeNumericUpDown.DecimalPlaces = 2;
			this.AmplitudeNumericUpDown.Value = 4;
			this.AmplitudeNumericUpDown.Location = new System.Drawing.Point(8, 88);
			this.AmplitudeNumericUpDown.Name = "AmplitudeNumericUpDown";
			this.AmplitudeNumericUpDown.Size = new System.Drawing.Size(64, 20);
			// 
			// UnitLabel
			// 
			this.UnitLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.UnitLabel.Location = new System.Drawing.Point(80, 72);
			this.UnitLabel.Name = "UnitLabel";
			this.UnitLabel.Size = new System.Drawing.Size(100, 16);
			this.UnitLabel.Text = "Unit";
			// 
			// UnitComboBox
			// 
			this.UnitComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.UnitComboBox.Location = new System.Drawing.Point(80, 88);
			this.UnitComboBox.Name = "UnitComboBox";
			this.UnitComboBox.Size = new System.Drawing.Size(248, 21);
			// 
			// GeneratorButton
			// 
			this.GeneratorButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.GeneratorButton.Location = new System.Drawing.Point(168, 16);
			this.GeneratorButton.Name = "GeneratorButton";
			this.GeneratorButton.Size = new System.Drawing.Size(160, 23);
			this.GeneratorButton.Text = "Apply Generator Setting";
			this.GeneratorButton.Click += new System.EventHandler(this.GeneratorButton_Click);
			// 
			// richTextBox2
			// 
			this.richTextBox2.BackColor = System.Drawing.SystemColors.Control;
			this.richTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.richTextBox2.Location = new System.Drawing.Point(400, 168);
			this.richTextBox2.Name = "richTextBox2";
			this.richTextBox2.Size = new System.Drawing.Size(240, 104);
			this.richTextBox2.Text = "Procedure:\r\n1. Select Channel.\r\n2. Enter Generator Setting and apply.\r\n3. Enter Sweep Setting with start, stop and step, and apply.\r\n4. Enter Measurement Setting and apply.\r\n5. Start Sweep. Measurement result will be shown after finished sweep.";
			// 
			// groupBox1
			// 
			this.groupBox1.Controls.Add(this.SweepModeLabel);
			this.groupBox1.Controls.Add(this.SweepModeComboBox);
			this.groupBox1.Controls.Add(this.SweepParamLabel);
			this.groupBox1.Controls.Add(this.SweepParamComboBox);
			this.groupBox1.Controls.Add(this.SpacingLabel);
			this.groupBox1.Controls.Add(this.SpacingComboBox);
			this.groupBox1.Controls.Add(this.DwellTimeLabel);
			this.groupBox1.Controls.Add(this.DwellTimeNumericUpDown);
			this.groupBox1.Controls.Add(this.SweepSettingButton);
			this.groupBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold);
			this.groupBox1.Location = new System.Drawing.Point(24, 288);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(296, 200);
			this.groupBox1.Text = "Sweep Setting";
			// 
			// SweepModeLabel
			// 
			this.SweepModeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SweepModeLabel.Location = new System.Drawing.Point(8, 32);
			this.SweepModeLabel.Name = "SweepModeLabel";
			this.SweepModeLabel.Size = new System.Drawing.Size(100, 16);
			this.SweepModeLabel.Text = "Sweep Mode";
			// 
			// SweepModeComboBox
			// 
			this.SweepModeComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SweepModeComboBox.Location = new System.Drawing.Point(8, 48);
			this.SweepModeComboBox.Name = "SweepModeComboBox";
			this.SweepModeComboBox.Size = new System.Drawing.Size(280, 21);
			// 
			// SweepParamLabel
			// 
			this.SweepParamLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SweepParamLabel.Location = new System.Drawing.Point(8, 72);
			this.SweepParamLabel.Name = "SweepParamLabel";
			this.SweepParamLabel.Size = new System.Drawing.Size(100, 16);
			this.SweepParamLabel.Text = "Sweep Parameter";
			// 
			// SweepParamComboBox
			// 
			this.SweepParamComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SweepParamComboBox.Location = new System.Drawing.Point(8, 88);
			this.SweepParamComboBox.Name = "SweepParamComboBox";
			this.SweepParamComboBox.Size = new System.Drawing.Size(280, 21);
			// 
			// SpacingLabel
			// 
			this.SpacingLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SpacingLabel.Location = new System.Drawing.Point(8, 112);
			this.SpacingLabel.Name = "SpacingLabel";
			this.SpacingLabel.Size = new System.Drawing.Size(100, 16);
			this.SpacingLabel.Text = "Spacing";
			// 
			// SpacingComboBox
			// 
			this.SpacingComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SpacingComboBox.Location = new System.Drawing.Point(8, 128);
			this.SpacingComboBox.Name = "SpacingComboBox";
			this.SpacingComboBox.Size = new System.Drawing.Size(280, 21);
			// 
			// DwellTimeLabel
			// 
			this.DwellTimeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.DwellTimeLabel.Location = new System.Drawing.Point(8, 152);
			this.DwellTimeLabel.Name = "DwellTimeLabel";
			this.DwellTimeLabel.Size = new System.Drawing.Size(64, 16);
			this.DwellTimeLabel.Text = "Dwell Time";
			// 
			// DwellTimeNumericUpDown
			// 
			this.DwellTimeNumericUpDown.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.DwellTimeNumericUpDown.Value = 100;
			this.DwellTimeNumericUpDown.Location = new System.Drawing.Point(8, 168);
			this.DwellTimeNumericUpDown.Name = "DwellTimeNumericUpDown";
			this.DwellTimeNumericUpDown.Size = new System.Drawing.Size(64, 20);
			// 
			// SweepSettingButton
			// 
			this.SweepSettingButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.SweepSettingButton.Location = new System.Drawing.Point(168, 16);
			this.SweepSettingButton.Name = "SweepSettingButton";
			this.SweepSettingButton.Size = new System.Drawing.Size(120, 23);
			this.SweepSettingButton.Text = "Apply Sweep Setting";
			this.SweepSettingButton.Click += new System.EventHandler(this.SweepSettingButton_Click);
			// 
			// StartPointLabel
			// 
			this.StartPointLabel.Location = new System.Drawing.Point(24, 496);
			this.StartPointLabel.Name = "StartPointLabel";
			this.StartPointLabel.Size = new System.Drawing.Size(88, 16);
			this.StartPointLabel.Text = "Start";
			// 
			// StartPointNumericUpDown
			// 
			this.StartPointNumericUpDown.DecimalPlaces = 2;
			this.StartPointNumericUpDown.Maximum = 100000;
			this.StartPointNumericUpDown.Value = 100;
			this.StartPointNumericUpDown.Location = new System.Drawing.Point(24, 512);
			this.StartPointNumericUpDown.Name = "StartPointNumericUpDown";
			this.StartPointNumericUpDown.Size = new System.Drawing.Size(88, 20);
			// 
			// StopPointLabel
			// 
			this.StopPointLabel.Location = new System.Drawing.Point(128, 496);
			this.StopPointLabel.Name = "StopPointLabel";
			this.StopPointLabel.Size = new System.Drawing.Size(88, 16);
			this.StopPointLabel.Text = "Stop";
			// 
			// StopPointNumericUpDown
			// 
			this.StopPointNumericUpDown.DecimalPlaces = 2;
			this.StopPointNumericUpDown.Maximum = 100000;
			this.StopPointNumericUpDown.Value = 1000;
			this.StopPointNumericUpDown.Location = new System.Drawing.Point(128, 512);
			this.StopPointNumericUpDown.Name = "StopPointNumericUpDown";
			this.StopPointNumericUpDown.Size = new System.Drawing.Size(88, 20);
			// 
			// StepSizeLabel
			// 
			this.StepSizeLabel.Location = new System.Drawing.Point(232, 496);
			this.StepSizeLabel.Name = "StepSizeLabel";
			this.StepSizeLabel.Size = new System.Drawing.Size(88, 16);
			this.StepSizeLabel.Text = "Step";
			// 
			// StepSizeNumericUpDown
			// 
			this.StepSizeNumericUpDown.DecimalPlaces = 2;
			this.StepSizeNumericUpDown.Maximum = 100000;
			this.StepSizeNumericUpDown.Value = 100;
			this.StepSizeNumericUpDown.Location = new System.Drawing.Point(232, 512);
			this.StepSizeNumericUpDown.Name = "StepSizeNumericUpDown";
			this.StepSizeNumericUpDown.Size = new System.Drawing.Size(88, 20);
			// 
			// groupBox2
			// 
			this.groupBox2.Controls.Add(this.MeasTimeLabel);
			this.groupBox2.Controls.Add(this.MeasTimeComboBox);
			this.groupBox2.Controls.Add(this.Func2Label);
			this.groupBox2.Controls.Add(this.Func2ComboBox);
			this.groupBox2.Controls.Add(this.MeasSettingButton);
			this.groupBox2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold);
			this.groupBox2.Location = new System.Drawing.Point(328, 288);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(320, 128);
			this.groupBox2.Text = "Measurement Setting";
			// 
			// MeasTimeLabel
			// 
			this.MeasTimeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.MeasTimeLabel.Location = new System.Drawing.Point(8, 32);
			this.MeasTimeLabel.Name = "MeasTimeLabel";
			this.MeasTimeLabel.Size = new System.Drawing.Size(104, 16);
			this.MeasTimeLabel.Text = "Measurement Time";
			// 
			// MeasTimeComboBox
			// 
			this.MeasTimeComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.MeasTimeComboBox.Location = new System.Drawing.Point(8, 48);
			this.MeasTimeComboBox.Name = "MeasTimeComboBox";
			this.MeasTimeComboBox.Size = new System.Drawing.Size(304, 21);
			// 
			// Func2Label
			// 
			this.Func2Label.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.Func2Label.Location = new System.Drawing.Point(8, 72);
			this.Func2Label.Name = "Func2Label";
			this.Func2Label.Size = new System.Drawing.Size(144, 16);
			this.Func2Label.Text = "Measurement Function 2";
			// 
			// Func2ComboBox
			// 
			this.Func2ComboBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.Func2ComboBox.Location = new System.Drawing.Point(8, 88);
			this.Func2ComboBox.Name = "Func2ComboBox";
			this.Func2ComboBox.Size = new System.Drawing.Size(304, 21);
			// 
			// MeasSettingButton
			// 
			this.MeasSettingButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.MeasSettingButton.Location = new System.Drawing.Point(160, 16);
			this.MeasSettingButton.Name = "MeasSettingButton";
			this.MeasSettingButton.Size = new System.Drawing.Size(152, 23);
			this.MeasSettingButton.Text = "Apply Measurement Setting";
			this.MeasSettingButton.Click += new System.EventHandler(this.MeasSettingButton_Click);
			// 
			// StartSweepButton
			// 
			this.StartSweepButton.Location = new System.Drawing.Point(552, 496);
			this.StartSweepButton.Name = "StartSweepButton";
			this.StartSweepButton.Size = new System.Drawing.Size(96, 23);
			this.StartSweepButton.Text = "Start Sweep";
			this.StartSweepButton.Click += new System.EventHandler(this.StartSweepButton_Click);
			// 
			// PointsLabel
			// 
			this.PointsLabel.Location = new System.Drawing.Point(336, 512);
			this.PointsLabel.Name = "PointsLabel";
			this.PointsLabel.Size = new System.Drawing.Size(112, 16);
			this.PointsLabel.Text = "Measurement Points:";
			// 
			// SweepResultDataGrid
			// 
			this.SweepResultDataGrid.Location = new System.Drawing.Point(336, 528);
			this.SweepResultDataGrid.Name = "SweepResultDataGrid";
			this.SweepResultDataGrid.Size = new System.Drawing.Size(312, 80);
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(672, 622);
			this.Controls.Add(this.ResourceNameLabel);
			this.Controls.Add(this.ResourceNameTextBox);
			this.Controls.Add(this.DriverSetupLabel);
			this.Controls.Add(this.DriverSetupTextBox);
			this.Controls.Add(this.OpenSessionButton);
			this.Controls.Add(this.CloseSessionButton);
			this.Controls.Add(this.GetIdentityButton);
			this.Controls.Add(this.ExitButton);
			this.Controls.Add(this.InstrManufacturerLabel);
			this.Controls.Add(this.InstrManufacturerTextBox);
			this.Controls.Add(this.SupportedInstrModelLabel);
			this.Controls.Add(this.SupportedInstrModelTextBox);
			this.Controls.Add(this.DescriptionLabel);
			this.Controls.Add(this.DescriptionTextBox);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.ChannelLabel);
			this.Controls.Add(this.ChannelNumericUpDown);
			this.Controls.Add(this.groupBox3);
			this.Controls.Add(this.richTextBox2);
			this.Controls.Add(this.groupBox1);
			this.Controls.Add(this.StartPointLabel);
			this.Controls.Add(this.StartPointNumericUpDown);
			this.Controls.Add(this.StopPointLabel);
			this.Controls.Add(this.StopPointNumericUpDown);
			this.Controls.Add(this.StepSizeLabel);
			this.Controls.Add(this.StepSizeNumericUpDown);
			this.Controls.Add(this.groupBox2);
			this.Controls.Add(this.StartSweepButton);
			this.Controls.Add(this.PointsLabel);
			this.Controls.Add(this.SweepResultDataGrid);
			this.Name = "Form1";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Perform Sweep";
			((System.ComponentModel.ISupportInitialize)(this.ChannelNumericUpDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.AmplitudeNumericUpDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.DwellTimeNumericUpDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.StartPointNumericUpDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.StopPointNumericUpDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.StepSizeNumericUpDown)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.SweepResultDataGrid)).EndInit();
			this.groupBox3.ResumeLayout(false);
			this.groupBox1.ResumeLayout(false);
			this.groupBox2.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
