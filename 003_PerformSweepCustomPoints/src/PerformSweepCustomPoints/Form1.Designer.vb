Namespace PerformSweepCustomPoints.PerformSweepCustomPoints

	Partial Public Class Form1
		Inherits Form
		Private ResourceNameTextBox As TextBox
		Private DriverSetupTextBox As TextBox
		Private OpenSessionButton As Button
		Private CloseSessionButton as Button
		Private GetIdentityButton as Button
		Private ExitButton as Button
		Private ResourceNameLabel as Label
		Private DriverSetupLabel as Label
		Private InstrManufacturerTextBox as TextBox
		Private InstrManufacturerLabel as Label
		Private SupportedInstrModelTextBox as TextBox
		Private SupportedInstrModelLabel as Label
		Private DescriptionTextBox as TextBox
		Private DescriptionLabel as Label
		Private ChannelLabel as Label
		Private label1 As System.Windows.Forms.Label
		Private components As System.ComponentModel.Container = Nothing
		Private ChannelNumericUpDown As System.Windows.Forms.NumericUpDown
		Private WaveformTypeLabel As System.Windows.Forms.Label
		Private richTextBox2 As System.Windows.Forms.RichTextBox
		Private AmplitudeNumericUpDown As System.Windows.Forms.NumericUpDown
		Private AmplitudeLabel As System.Windows.Forms.Label
		Private GeneratorButton As System.Windows.Forms.Button
		Private SweepSettingButton As System.Windows.Forms.Button
		Private PointsLabel As System.Windows.Forms.Label
		Private WaveformTypeComboBox As System.Windows.Forms.ComboBox
		Private MeasSettingButton As System.Windows.Forms.Button
		Private StartSweepButton As System.Windows.Forms.Button
		Private UnitLabel As System.Windows.Forms.Label
		Private UnitComboBox As System.Windows.Forms.ComboBox
		Private groupBox1 As System.Windows.Forms.GroupBox
		Private SweepModeLabel As System.Windows.Forms.Label
		Private SweepModeComboBox As System.Windows.Forms.ComboBox
		Private SweepParamLabel As System.Windows.Forms.Label
		Private SweepParamComboBox As System.Windows.Forms.ComboBox
		Private SpacingLabel As System.Windows.Forms.Label
		Private SpacingComboBox As System.Windows.Forms.ComboBox
		Private DwellTimeLabel As System.Windows.Forms.Label
		Private DwellTimeNumericUpDown As System.Windows.Forms.NumericUpDown
		Private groupBox2 As System.Windows.Forms.GroupBox
		Private MeasTimeComboBox As System.Windows.Forms.ComboBox
		Private MeasTimeLabel As System.Windows.Forms.Label
		Private Func2Label As System.Windows.Forms.Label
		Private Func2ComboBox As System.Windows.Forms.ComboBox
		Private groupBox3 As System.Windows.Forms.GroupBox
		Private SweepResultDataGrid As System.Windows.Forms.DataGrid
		Private DownloadSweepPointsLabel As System.Windows.Forms.Label
		Private label2 As System.Windows.Forms.Label
		Private DownloadSweepPointsRichTextBox As System.Windows.Forms.RichTextBox
		Private DownloadSweepPointsbutton As System.Windows.Forms.Button

		Protected Overloads Overrides Sub Dispose ( disposing As Boolean )
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose( disposing )
		End Sub

		Private Sub InitializeComponent()
			Me.ResourceNameTextBox = New System.Windows.Forms.TextBox
			Me.DriverSetupTextBox = New System.Windows.Forms.TextBox
			Me.OpenSessionButton = New System.Windows.Forms.Button
			Me.CloseSessionButton = New System.Windows.Forms.Button
			Me.GetIdentityButton = New System.Windows.Forms.Button
			Me.ExitButton = New System.Windows.Forms.Button
			Me.ResourceNameLabel = New System.Windows.Forms.Label
			Me.DriverSetupLabel = New System.Windows.Forms.Label
			Me.InstrManufacturerTextBox = New System.Windows.Forms.TextBox
			Me.InstrManufacturerLabel = New System.Windows.Forms.Label
			Me.SupportedInstrModelTextBox = New System.Windows.Forms.TextBox
			Me.SupportedInstrModelLabel = New System.Windows.Forms.Label
			Me.DescriptionTextBox = New System.Windows.Forms.TextBox
			Me.DescriptionLabel = New System.Windows.Forms.Label
			Me.ChannelLabel = New System.Windows.Forms.Label
			Me.AmplitudeNumericUpDown = New System.Windows.Forms.NumericUpDown
			Me.AmplitudeLabel = New System.Windows.Forms.Label
			Me.label1 = New System.Windows.Forms.Label
			Me.GeneratorButton = New System.Windows.Forms.Button
			Me.SweepSettingButton = New System.Windows.Forms.Button
			Me.ChannelNumericUpDown = New System.Windows.Forms.NumericUpDown
			Me.PointsLabel = New System.Windows.Forms.Label
			Me.WaveformTypeComboBox = New System.Windows.Forms.ComboBox
			Me.WaveformTypeLabel = New System.Windows.Forms.Label
			Me.MeasSettingButton = New System.Windows.Forms.Button
			Me.StartSweepButton = New System.Windows.Forms.Button
			Me.richTextBox2 = New System.Windows.Forms.RichTextBox
			Me.UnitLabel = New System.Windows.Forms.Label
			Me.UnitComboBox = New System.Windows.Forms.ComboBox
			Me.groupBox1 = New System.Windows.Forms.GroupBox
			Me.DwellTimeNumericUpDown = New System.Windows.Forms.NumericUpDown
			Me.DwellTimeLabel = New System.Windows.Forms.Label
			Me.SpacingComboBox = New System.Windows.Forms.ComboBox
			Me.SpacingLabel = New System.Windows.Forms.Label
			Me.SweepParamComboBox = New System.Windows.Forms.ComboBox
			Me.SweepParamLabel = New System.Windows.Forms.Label
			Me.SweepModeComboBox = New System.Windows.Forms.ComboBox
			Me.SweepModeLabel = New System.Windows.Forms.Label
			Me.groupBox2 = New System.Windows.Forms.GroupBox
			Me.MeasTimeComboBox = New System.Windows.Forms.ComboBox
			Me.MeasTimeLabel = New System.Windows.Forms.Label
			Me.Func2Label = New System.Windows.Forms.Label
			Me.Func2ComboBox = New System.Windows.Forms.ComboBox
			Me.groupBox3 = New System.Windows.Forms.GroupBox
			Me.SweepResultDataGrid = New System.Windows.Forms.DataGrid
			Me.DownloadSweepPointsLabel = New System.Windows.Forms.Label
			Me.DownloadSweepPointsbutton = New System.Windows.Forms.Button
			Me.label2 = New System.Windows.Forms.Label
			Me.DownloadSweepPointsRichTextBox = New System.Windows.Forms.RichTextBox
			CType(Me.AmplitudeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit
			CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit
			Me.groupBox1.SuspendLayout
			CType(Me.DwellTimeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit
			Me.groupBox2.SuspendLayout
			Me.groupBox3.SuspendLayout
			CType(Me.SweepResultDataGrid, System.ComponentModel.ISupportInitialize).BeginInit
			Me.SuspendLayout
			' 
			' ResourceNameTextBox
			' 
			Me.ResourceNameTextBox.Location = New System.Drawing.Point(8, 40)
			Me.ResourceNameTextBox.Name = "ResourceNameTextBox"
			Me.ResourceNameTextBox.Size = New System.Drawing.Size(240, 20)
			Me.ResourceNameTextBox.TabIndex = 0
			Me.ResourceNameTextBox.Text = "USB0::2391::291::MY49020001::0::INSTR"
			' 
			' DriverSetupTextBox
			' 
			Me.DriverSetupTextBox.Location = New System.Drawing.Point(8, 88)
			Me.DriverSetupTextBox.Name = "DriverSetupTextBox"
			Me.DriverSetupTextBox.Size = New System.Drawing.Size(240, 20)
			Me.DriverSetupTextBox.TabIndex = 0
			Me.DriverSetupTextBox.Text = "Simulate=false, Model=U8903A"
			' 
			' OpenSessionButton
			' 
			Me.OpenSessionButton.Location = New System.Drawing.Point(256, 24)
			Me.OpenSessionButton.Name = "OpenSessionButton"
			Me.OpenSessionButton.Size = New System.Drawing.Size(88, 23)
			Me.OpenSessionButton.TabIndex = 1
			Me.OpenSessionButton.Text = "Open Session"
			AddHandler Me.OpenSessionButton.Click, AddressOf OpenSessionButton_Click
			' 
			' CloseSessionButton
			' 
			Me.CloseSessionButton.Location = New System.Drawing.Point(256, 48)
			Me.CloseSessionButton.Name = "CloseSessionButton"
			Me.CloseSessionButton.Size = New System.Drawing.Size(88, 23)
			Me.CloseSessionButton.TabIndex = 1
			Me.CloseSessionButton.Text = "Close Session"
			AddHandler Me.CloseSessionButton.Click, AddressOf CloseSessionButton_Click
			' 
			' GetIdentityButton
			' 
			Me.GetIdentityButton.Location = New System.Drawing.Point(256, 72)
			Me.GetIdentityButton.Name = "GetIdentityButton"
			Me.GetIdentityButton.Size = New System.Drawing.Size(88, 23)
			Me.GetIdentityButton.TabIndex = 1
			Me.GetIdentityButton.Text = "Get Identity"
			AddHandler Me.GetIdentityButton.Click, AddressOf GetIdentityButton_Click
			' 
			' ExitButton
			' 
			Me.ExitButton.Location = New System.Drawing.Point(256, 96)
			Me.ExitButton.Name = "ExitButton"
			Me.ExitButton.Size = New System.Drawing.Size(88, 23)
			Me.ExitButton.TabIndex = 1
			Me.ExitButton.Text = "Exit"
			AddHandler Me.ExitButton.Click, AddressOf ExitButton_Click
			' 
			' ResourceNameLabel
			' 
			Me.ResourceNameLabel.Location = New System.Drawing.Point(8, 24)
			Me.ResourceNameLabel.Name = "ResourceNameLabel"
			Me.ResourceNameLabel.Size = New System.Drawing.Size(100, 16)
			Me.ResourceNameLabel.TabIndex = 2
			Me.ResourceNameLabel.Text = "Resource Name"
			' 
			' DriverSetupLabel
			' 
			Me.DriverSetupLabel.Location = New System.Drawing.Point(8, 72)
			Me.DriverSetupLabel.Name = "DriverSetupLabel"
			Me.DriverSetupLabel.Size = New System.Drawing.Size(72, 16)
			Me.DriverSetupLabel.TabIndex = 2
			Me.DriverSetupLabel.Text = "Driver Setup"
			' 
			' InstrManufacturerTextBox
			' 
			Me.InstrManufacturerTextBox.Location = New System.Drawing.Point(352, 40)
			Me.InstrManufacturerTextBox.Name = "InstrManufacturerTextBox"
			Me.InstrManufacturerTextBox.ReadOnly = True
			Me.InstrManufacturerTextBox.Size = New System.Drawing.Size(312, 20)
			Me.InstrManufacturerTextBox.TabIndex = 0
			Me.InstrManufacturerTextBox.Text = ""
			' 
			' InstrManufacturerLabel
			' 
			Me.InstrManufacturerLabel.Location = New System.Drawing.Point(352, 24)
			Me.InstrManufacturerLabel.Name = "InstrManufacturerLabel"
			Me.InstrManufacturerLabel.Size = New System.Drawing.Size(136, 16)
			Me.InstrManufacturerLabel.TabIndex = 2
			Me.InstrManufacturerLabel.Text = "Instrument Manufacturer"
			' 
			' SupportedInstrModelTextBox
			' 
			Me.SupportedInstrModelTextBox.Location = New System.Drawing.Point(352, 88)
			Me.SupportedInstrModelTextBox.Name = "SupportedInstrModelTextBox"
			Me.SupportedInstrModelTextBox.ReadOnly = True
			Me.SupportedInstrModelTextBox.Size = New System.Drawing.Size(144, 20)
			Me.SupportedInstrModelTextBox.TabIndex = 0
			Me.SupportedInstrModelTextBox.Text = ""
			' 
			' SupportedInstrModelLabel
			' 
			Me.SupportedInstrModelLabel.Location = New System.Drawing.Point(352, 72)
			Me.SupportedInstrModelLabel.Name = "SupportedInstrModelLabel"
			Me.SupportedInstrModelLabel.Size = New System.Drawing.Size(152, 16)
			Me.SupportedInstrModelLabel.TabIndex = 2
			Me.SupportedInstrModelLabel.Text = "Supported Instrument Model"
			' 
			' DescriptionTextBox
			' 
			Me.DescriptionTextBox.Location = New System.Drawing.Point(504, 88)
			Me.DescriptionTextBox.Name = "DescriptionTextBox"
			Me.DescriptionTextBox.ReadOnly = True
			Me.DescriptionTextBox.Size = New System.Drawing.Size(160, 20)
			Me.DescriptionTextBox.TabIndex = 0
			Me.DescriptionTextBox.Text = ""
			' 
			' DescriptionLabel
			' 
			Me.DescriptionLabel.Location = New System.Drawing.Point(504, 72)
			Me.DescriptionLabel.Name = "DescriptionLabel"
			Me.DescriptionLabel.Size = New System.Drawing.Size(88, 16)
			Me.DescriptionLabel.TabIndex = 2
			Me.DescriptionLabel.Text = "Description"
			' 
			' ChannelLabel
			' 
			Me.ChannelLabel.Location = New System.Drawing.Point(8, 160)
			Me.ChannelLabel.Name = "ChannelLabel"
			Me.ChannelLabel.Size = New System.Drawing.Size(48, 16)
			Me.ChannelLabel.TabIndex = 3
			Me.ChannelLabel.Text = "Channel"
			' 
			' AmplitudeNumericUpDown
			' 
			Me.AmplitudeNumericUpDown.DecimalPlaces = 2
			Me.AmplitudeNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.AmplitudeNumericUpDown.Location = New System.Drawing.Point(8, 88)
			Me.AmplitudeNumericUpDown.Name = "AmplitudeNumericUpDown"
			Me.AmplitudeNumericUpDown.Size = New System.Drawing.Size(64, 20)
			Me.AmplitudeNumericUpDown.TabIndex = 6
			Me.AmplitudeNumericUpDown.Value = New System.Decimal(New Integer() {4, 0, 0, 0})
			' 
			' AmplitudeLabel
			' 
			Me.AmplitudeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.AmplitudeLabel.Location = New System.Drawing.Point(8, 72)
			Me.AmplitudeLabel.Name = "AmplitudeLabel"
			Me.AmplitudeLabel.Size = New System.Drawing.Size(64, 16)
			Me.AmplitudeLabel.TabIndex = 10
			Me.AmplitudeLabel.Text = "Amplitude"
			' 
			' label1
			' 
			Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.label1.Location = New System.Drawing.Point(144, 128)
			Me.label1.Name = "label1"
			Me.label1.Size = New System.Drawing.Size(384, 32)
			Me.label1.TabIndex = 11
			Me.label1.Text = "Perform Sweep - Custom Sweep Points"
			' 
			' GeneratorButton
			' 
			Me.GeneratorButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.GeneratorButton.Location = New System.Drawing.Point(168, 16)
			Me.GeneratorButton.Name = "GeneratorButton"
			Me.GeneratorButton.Size = New System.Drawing.Size(160, 23)
			Me.GeneratorButton.TabIndex = 13
			Me.GeneratorButton.Text = "Apply Generator Setting"
			AddHandler Me.GeneratorButton.Click, AddressOf GeneratorButton_Click
			' 
			' SweepSettingButton
			' 
			Me.SweepSettingButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SweepSettingButton.Location = New System.Drawing.Point(168, 16)
			Me.SweepSettingButton.Name = "SweepSettingButton"
			Me.SweepSettingButton.Size = New System.Drawing.Size(120, 23)
			Me.SweepSettingButton.TabIndex = 13
			Me.SweepSettingButton.Text = "Apply Sweep Setting"
			AddHandler Me.SweepSettingButton.Click, AddressOf SweepSettingButton_Click
			' 
			' ChannelNumericUpDown
			' 
			Me.ChannelNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.ChannelNumericUpDown.Location = New System.Drawing.Point(8, 176)
			Me.ChannelNumericUpDown.Maximum = New System.Decimal(New Integer() {8, 0, 0, 0})
			Me.ChannelNumericUpDown.Minimum = New System.Decimal(New Integer() {1, 0, 0, 0})
			Me.ChannelNumericUpDown.Name = "ChannelNumericUpDown"
			Me.ChannelNumericUpDown.Size = New System.Drawing.Size(40, 20)
			Me.ChannelNumericUpDown.TabIndex = 14
			Me.ChannelNumericUpDown.Value = New System.Decimal(New Integer() {1, 0, 0, 0})
			' 
			' PointsLabel
			' 
			Me.PointsLabel.Location = New System.Drawing.Point(336, 512)
			Me.PointsLabel.Name = "PointsLabel"
			Me.PointsLabel.Size = New System.Drawing.Size(112, 16)
			Me.PointsLabel.TabIndex = 15
			Me.PointsLabel.Text = "Measurement Points:"
			' 
			' WaveformTypeComboBox
			' 
			Me.WaveformTypeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.WaveformTypeComboBox.Location = New System.Drawing.Point(8, 48)
			Me.WaveformTypeComboBox.Name = "WaveformTypeComboBox"
			Me.WaveformTypeComboBox.Size = New System.Drawing.Size(320, 21)
			Me.WaveformTypeComboBox.TabIndex = 16
			' 
			' WaveformTypeLabel
			' 
			Me.WaveformTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.WaveformTypeLabel.Location = New System.Drawing.Point(8, 32)
			Me.WaveformTypeLabel.Name = "WaveformTypeLabel"
			Me.WaveformTypeLabel.Size = New System.Drawing.Size(128, 16)
			Me.WaveformTypeLabel.TabIndex = 10
			Me.WaveformTypeLabel.Text = "Waveform Type"
			' 
			' MeasSettingButton
			' 
			Me.MeasSettingButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.MeasSettingButton.Location = New System.Drawing.Point(160, 16)
			Me.MeasSettingButton.Name = "MeasSettingButton"
			Me.MeasSettingButton.Size = New System.Drawing.Size(152, 23)
			Me.MeasSettingButton.TabIndex = 13
			Me.MeasSettingButton.Text = "Apply Measurement Setting"
			AddHandler Me.MeasSettingButton.Click, AddressOf MeasSettingButton_Click
			' 
			' StartSweepButton
			' 
			Me.StartSweepButton.Location = New System.Drawing.Point(552, 496)
			Me.StartSweepButton.Name = "StartSweepButton"
			Me.StartSweepButton.Size = New System.Drawing.Size(96, 23)
			Me.StartSweepButton.TabIndex = 13
			Me.StartSweepButton.Text = "Start Sweep"
			AddHandler Me.StartSweepButton.Click, AddressOf StartSweepButton_Click
			' 
			' richTextBox2
			' 
			Me.richTextBox2.BackColor = System.Drawing.SystemColors.Control
			Me.richTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
			Me.richTextBox2.Location = New System.Drawing.Point(400, 168)
			Me.richTextBox2.Name = "richTextBox2"
			Me.richTextBox2.Size = New System.Drawing.Size(240, 104)
			Me.richTextBox2.TabIndex = 18
			Me.richTextBox2.Text = "Procedure:" & ControlChars.Cr & ControlChars.Lf & "1. Select Channel." & ControlChars.Cr & ControlChars.Lf & "2. Enter Generator Setting and apply." & ControlChars.Cr & ControlChars.Lf & "3. Download custom sweep points to instrument." & ControlChars.Cr & ControlChars.Lf & "4. Enter Sweep Setting and apply." & ControlChars.Cr & ControlChars.Lf & "5. Enter Measurement Setting and apply." & ControlChars.Cr & ControlChars.Lf & "6. Start Sweep. Measurement result will be shown after finished sweep."
			' 
			' UnitLabel
			' 
			Me.UnitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.UnitLabel.Location = New System.Drawing.Point(80, 72)
			Me.UnitLabel.Name = "UnitLabel"
			Me.UnitLabel.Size = New System.Drawing.Size(100, 16)
			Me.UnitLabel.TabIndex = 19
			Me.UnitLabel.Text = "Unit"
			' 
			' UnitComboBox
			' 
			Me.UnitComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.UnitComboBox.Location = New System.Drawing.Point(80, 88)
			Me.UnitComboBox.Name = "UnitComboBox"
			Me.UnitComboBox.Size = New System.Drawing.Size(248, 21)
			Me.UnitComboBox.TabIndex = 20
			' 
			' groupBox1
			' 
			Me.groupBox1.Controls.Add(Me.DwellTimeNumericUpDown)
			Me.groupBox1.Controls.Add(Me.DwellTimeLabel)
			Me.groupBox1.Controls.Add(Me.SpacingComboBox)
			Me.groupBox1.Controls.Add(Me.SpacingLabel)
			Me.groupBox1.Controls.Add(Me.SweepParamComboBox)
			Me.groupBox1.Controls.Add(Me.SweepParamLabel)
			Me.groupBox1.Controls.Add(Me.SweepModeComboBox)
			Me.groupBox1.Controls.Add(Me.SweepModeLabel)
			Me.groupBox1.Controls.Add(Me.SweepSettingButton)
			Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.groupBox1.Location = New System.Drawing.Point(24, 288)
			Me.groupBox1.Name = "groupBox1"
			Me.groupBox1.Size = New System.Drawing.Size(296, 200)
			Me.groupBox1.TabIndex = 21
			Me.groupBox1.TabStop = False
			Me.groupBox1.Text = "Sweep Setting"
			' 
			' DwellTimeNumericUpDown
			' 
			Me.DwellTimeNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.DwellTimeNumericUpDown.Location = New System.Drawing.Point(8, 168)
			Me.DwellTimeNumericUpDown.Name = "DwellTimeNumericUpDown"
			Me.DwellTimeNumericUpDown.Size = New System.Drawing.Size(64, 20)
			Me.DwellTimeNumericUpDown.TabIndex = 7
			Me.DwellTimeNumericUpDown.Value = New System.Decimal(New Integer() {100, 0, 0, 0})
			' 
			' DwellTimeLabel
			' 
			Me.DwellTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.DwellTimeLabel.Location = New System.Drawing.Point(8, 152)
			Me.DwellTimeLabel.Name = "DwellTimeLabel"
			Me.DwellTimeLabel.Size = New System.Drawing.Size(64, 16)
			Me.DwellTimeLabel.TabIndex = 6
			Me.DwellTimeLabel.Text = "Dwell Time"
			' 
			' SpacingComboBox
			' 
			Me.SpacingComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SpacingComboBox.Location = New System.Drawing.Point(8, 128)
			Me.SpacingComboBox.Name = "SpacingComboBox"
			Me.SpacingComboBox.Size = New System.Drawing.Size(280, 21)
			Me.SpacingComboBox.TabIndex = 5
			' 
			' SpacingLabel
			' 
			Me.SpacingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SpacingLabel.Location = New System.Drawing.Point(8, 112)
			Me.SpacingLabel.Name = "SpacingLabel"
			Me.SpacingLabel.Size = New System.Drawing.Size(100, 16)
			Me.SpacingLabel.TabIndex = 4
			Me.SpacingLabel.Text = "Spacing"
			' 
			' SweepParamComboBox
			' 
			Me.SweepParamComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SweepParamComboBox.Location = New System.Drawing.Point(8, 88)
			Me.SweepParamComboBox.Name = "SweepParamComboBox"
			Me.SweepParamComboBox.Size = New System.Drawing.Size(280, 21)
			Me.SweepParamComboBox.TabIndex = 3
			' 
			' SweepParamLabel
			' 
			Me.SweepParamLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SweepParamLabel.Location = New System.Drawing.Point(8, 72)
			Me.SweepParamLabel.Name = "SweepParamLabel"
			Me.SweepParamLabel.Size = New System.Drawing.Size(100, 16)
			Me.SweepParamLabel.TabIndex = 2
			Me.SweepParamLabel.Text = "Sweep Parameter"
			' 
			' SweepModeComboBox
			' 
			Me.SweepModeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SweepModeComboBox.Location = New System.Drawing.Point(8, 48)
			Me.SweepModeComboBox.Name = "SweepModeComboBox"
			Me.SweepModeComboBox.Size = New System.Drawing.Size(280, 21)
			Me.SweepModeComboBox.TabIndex = 1
			' 
			' SweepModeLabel
			' 
			Me.SweepModeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.SweepModeLabel.Location = New System.Drawing.Point(8, 32)
			Me.SweepModeLabel.Name = "SweepModeLabel"
			Me.SweepModeLabel.Size = New System.Drawing.Size(100, 16)
			Me.SweepModeLabel.TabIndex = 0
			Me.SweepModeLabel.Text = "Sweep Mode"
			' 
			' groupBox2
			' 
			Me.groupBox2.Controls.Add(Me.MeasTimeComboBox)
			Me.groupBox2.Controls.Add(Me.MeasTimeLabel)
			Me.groupBox2.Controls.Add(Me.Func2Label)
			Me.groupBox2.Controls.Add(Me.Func2ComboBox)
			Me.groupBox2.Controls.Add(Me.MeasSettingButton)
			Me.groupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.groupBox2.Location = New System.Drawing.Point(328, 288)
			Me.groupBox2.Name = "groupBox2"
			Me.groupBox2.Size = New System.Drawing.Size(320, 128)
			Me.groupBox2.TabIndex = 22
			Me.groupBox2.TabStop = False
			Me.groupBox2.Text = "Measurement Setting"
			' 
			' MeasTimeComboBox
			' 
			Me.MeasTimeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.MeasTimeComboBox.Location = New System.Drawing.Point(8, 48)
			Me.MeasTimeComboBox.Name = "MeasTimeComboBox"
			Me.MeasTimeComboBox.Size = New System.Drawing.Size(304, 21)
			Me.MeasTimeComboBox.TabIndex = 1
			' 
			' MeasTimeLabel
			' 
			Me.MeasTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.MeasTimeLabel.Location = New System.Drawing.Point(8, 32)
			Me.MeasTimeLabel.Name = "MeasTimeLabel"
			Me.MeasTimeLabel.Size = New System.Drawing.Size(104, 16)
			Me.MeasTimeLabel.TabIndex = 0
			Me.MeasTimeLabel.Text = "Measurement Time"
			' 
			' Func2Label
			' 
			Me.Func2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.Func2Label.Location = New System.Drawing.Point(8, 72)
			Me.Func2Label.Name = "Func2Label"
			Me.Func2Label.Size = New System.Drawing.Size(144, 16)
			Me.Func2Label.TabIndex = 0
			Me.Func2Label.Text = "Measurement Function 2"
			' 
			' Func2ComboBox
			' 
			Me.Func2ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.Func2ComboBox.Location = New System.Drawing.Point(8, 88)
			Me.Func2ComboBox.Name = "Func2ComboBox"
			Me.Func2ComboBox.Size = New System.Drawing.Size(304, 21)
			Me.Func2ComboBox.TabIndex = 1
			' 
			' groupBox3
			' 
			Me.groupBox3.Controls.Add(Me.GeneratorButton)
			Me.groupBox3.Controls.Add(Me.UnitComboBox)
			Me.groupBox3.Controls.Add(Me.AmplitudeNumericUpDown)
			Me.groupBox3.Controls.Add(Me.AmplitudeLabel)
			Me.groupBox3.Controls.Add(Me.UnitLabel)
			Me.groupBox3.Controls.Add(Me.WaveformTypeComboBox)
			Me.groupBox3.Controls.Add(Me.WaveformTypeLabel)
			Me.groupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Me.groupBox3.Location = New System.Drawing.Point(56, 160)
			Me.groupBox3.Name = "groupBox3"
			Me.groupBox3.Size = New System.Drawing.Size(336, 120)
			Me.groupBox3.TabIndex = 23
			Me.groupBox3.TabStop = False
			Me.groupBox3.Text = "Generator Setting"
			' 
			' SweepResultDataGrid
			' 
			Me.SweepResultDataGrid.DataMember = ""
			Me.SweepResultDataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
			Me.SweepResultDataGrid.Location = New System.Drawing.Point(336, 528)
			Me.SweepResultDataGrid.Name = "SweepResultDataGrid"
			Me.SweepResultDataGrid.Size = New System.Drawing.Size(312, 80)
			Me.SweepResultDataGrid.TabIndex = 24
			' 
			' DownloadSweepPointsLabel
			' 
			Me.DownloadSweepPointsLabel.Location = New System.Drawing.Point(24, 496)
			Me.DownloadSweepPointsLabel.Name = "DownloadSweepPointsLabel"
			Me.DownloadSweepPointsLabel.Size = New System.Drawing.Size(120, 16)
			Me.DownloadSweepPointsLabel.TabIndex = 15
			Me.DownloadSweepPointsLabel.Text = "Enter the sweep points "
			' 
			' DownloadSweepPointsbutton
			' 
			Me.DownloadSweepPointsbutton.Location = New System.Drawing.Point(184, 496)
			Me.DownloadSweepPointsbutton.Name = "DownloadSweepPointsbutton"
			Me.DownloadSweepPointsbutton.Size = New System.Drawing.Size(136, 24)
			Me.DownloadSweepPointsbutton.TabIndex = 13
			Me.DownloadSweepPointsbutton.Text = "Download Sweep Points"
			AddHandler Me.DownloadSweepPointsbutton.Click, AddressOf DownloadSweepPointsbutton_Click
			' 
			' label2
			' 
			Me.label2.Location = New System.Drawing.Point(24, 512)
			Me.label2.Name = "label2"
			Me.label2.Size = New System.Drawing.Size(160, 16)
			Me.label2.TabIndex = 15
			Me.label2.Text = "in the collection (one per line):"
			' 
			' DownloadSweepPointsRichTextBox
			' 
			Me.DownloadSweepPointsRichTextBox.Location = New System.Drawing.Point(24, 528)
			Me.DownloadSweepPointsRichTextBox.Name = "DownloadSweepPointsRichTextBox"
			Me.DownloadSweepPointsRichTextBox.Size = New System.Drawing.Size(296, 80)
			Me.DownloadSweepPointsRichTextBox.TabIndex = 25
			Me.DownloadSweepPointsRichTextBox.Text = "100" & ControlChars.Lf & "150" & ControlChars.Lf & "200" & ControlChars.Lf & "250" & ControlChars.Lf & "300" & ControlChars.Lf & "400" & ControlChars.Lf & "428" & ControlChars.Lf & "489" & ControlChars.Lf & "500" & ControlChars.Lf & "600" & ControlChars.Lf & "689" & ControlChars.Lf & "700" & ControlChars.Lf & "800" & ControlChars.Lf & "890" & ControlChars.Lf & "905" & ControlChars.Lf & "1024" & ControlChars.Lf & "1204" & ControlChars.Lf & "1357" & ControlChars.Lf & "2456" & ControlChars.Lf & "3670" & ControlChars.Lf & "4000" & ControlChars.Lf & "4500" & ControlChars.Lf & "5000"
			' 
			' Form1
			' 
			Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
			Me.ClientSize = New System.Drawing.Size(672, 622)
			Me.Controls.Add(Me.DownloadSweepPointsRichTextBox)
			Me.Controls.Add(Me.SweepResultDataGrid)
			Me.Controls.Add(Me.groupBox3)
			Me.Controls.Add(Me.groupBox2)
			Me.Controls.Add(Me.groupBox1)
			Me.Controls.Add(Me.PointsLabel)
			Me.Controls.Add(Me.ChannelNumericUpDown)
			Me.Controls.Add(Me.label1)
			Me.Controls.Add(Me.ChannelLabel)
			Me.Controls.Add(Me.ResourceNameLabel)
			Me.Controls.Add(Me.OpenSessionButton)
			Me.Controls.Add(Me.ResourceNameTextBox)
			Me.Controls.Add(Me.DriverSetupTextBox)
			Me.Controls.Add(Me.CloseSessionButton)
			Me.Controls.Add(Me.GetIdentityButton)
			Me.Controls.Add(Me.ExitButton)
			Me.Controls.Add(Me.DriverSetupLabel)
			Me.Controls.Add(Me.InstrManufacturerTextBox)
			Me.Controls.Add(Me.InstrManufacturerLabel)
			Me.Controls.Add(Me.SupportedInstrModelTextBox)
			Me.Controls.Add(Me.SupportedInstrModelLabel)
			Me.Controls.Add(Me.DescriptionTextBox)
			Me.Controls.Add(Me.DescriptionLabel)
			Me.Controls.Add(Me.StartSweepButton)
			Me.Controls.Add(Me.richTextBox2)
			Me.Controls.Add(Me.DownloadSweepPointsLabel)
			Me.Controls.Add(Me.DownloadSweepPointsbutton)
			Me.Controls.Add(Me.label2)
			Me.Name = "Form1"
			Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
			Me.Text = "Perform Sweep - Custom Sweep Points"
			CType(Me.AmplitudeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit
			Me.groupBox1.ResumeLayout(false)
			CType(Me.DwellTimeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit
			Me.groupBox2.ResumeLayout(false)
			Me.groupBox3.ResumeLayout(false)
			CType(Me.SweepResultDataGrid, System.ComponentModel.ISupportInitialize).EndInit
			Me.ResumeLayout(false)
		End Sub
	End Class
End Namespace
