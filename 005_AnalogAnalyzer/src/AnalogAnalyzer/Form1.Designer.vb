Namespace AnalogAnalyzer.AnalogAnalyzer
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private ResourceNameTextBox As System.Windows.Forms.TextBox
    Private DriverSetupTextBox As System.Windows.Forms.TextBox
    Private OpenSessionButton As System.Windows.Forms.Button
    Private CloseSessionButton As System.Windows.Forms.Button
    Private GetIdentityButton As System.Windows.Forms.Button
    Private ExitButton As System.Windows.Forms.Button
    Private ResourceNameLabel As System.Windows.Forms.Label
    Private DriverSetupLabel As System.Windows.Forms.Label
    Private InstrManufacturerTextBox As System.Windows.Forms.TextBox
    Private InstrManufacturerLabel As System.Windows.Forms.Label
    Private SupportedInstrModelTextBox As System.Windows.Forms.TextBox
    Private SupportedInstrModelLabel As System.Windows.Forms.Label
    Private DescriptionTextBox As System.Windows.Forms.TextBox
    Private DescriptionLabel As System.Windows.Forms.Label
    Private ChannelLabel As System.Windows.Forms.Label
    Private ChannelTextBox As System.Windows.Forms.TextBox
    Private label1 As System.Windows.Forms.Label
    Private components As System.ComponentModel.Container = Nothing
    Private Func1ComboBox As System.Windows.Forms.ComboBox
    Private Func1Label As System.Windows.Forms.Label
    Private Func2Label As System.Windows.Forms.Label
    Private Func2ComboBox As System.Windows.Forms.ComboBox
    Private Func1Button As System.Windows.Forms.Button
    Private Func2Button As System.Windows.Forms.Button
    Private Func1TextBox As System.Windows.Forms.TextBox
    Private Func2TextBox As System.Windows.Forms.TextBox
    Private CouplingLabel As System.Windows.Forms.Label
    Private CouplingComboBox As System.Windows.Forms.ComboBox
    Private InputTypeComboBox As System.Windows.Forms.ComboBox
    Private InputTypeLabel As System.Windows.Forms.Label
    Private DetectorLabel As System.Windows.Forms.Label
    Private DetectorComboBox As System.Windows.Forms.ComboBox
    Private RangeComboBox As System.Windows.Forms.ComboBox
    Private RangeLabel As System.Windows.Forms.Label
    Private BandwidthComboBox As System.Windows.Forms.ComboBox
    Private TrgSourceComboBox As System.Windows.Forms.ComboBox
    Private TrgSourceLabel As System.Windows.Forms.Label
    Private MeasTimeLabel As System.Windows.Forms.Label
    Private BandwidthLabel As System.Windows.Forms.Label
    Private MeasTimeComboBox As System.Windows.Forms.ComboBox
    Private WeightingComboBox As System.Windows.Forms.ComboBox
    Private HPFComboBox As System.Windows.Forms.ComboBox
    Private HPFLabel As System.Windows.Forms.Label
    Private LPFLabel As System.Windows.Forms.Label
    Private WeightingLabel As System.Windows.Forms.Label
    Private LPFComboBox As System.Windows.Forms.ComboBox
    Private richTextBox1 As System.Windows.Forms.RichTextBox
    Private DisableAllFilterButton As System.Windows.Forms.Button
    Private groupBox1 As System.Windows.Forms.GroupBox
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private groupBox3 As System.Windows.Forms.GroupBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.ResourceNameTextBox = New System.Windows.Forms.TextBox()
        Me.DriverSetupTextBox = New System.Windows.Forms.TextBox()
        Me.OpenSessionButton = New System.Windows.Forms.Button()
        Me.CloseSessionButton = New System.Windows.Forms.Button()
        Me.GetIdentityButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.ResourceNameLabel = New System.Windows.Forms.Label()
        Me.DriverSetupLabel = New System.Windows.Forms.Label()
        Me.InstrManufacturerTextBox = New System.Windows.Forms.TextBox()
        Me.InstrManufacturerLabel = New System.Windows.Forms.Label()
        Me.SupportedInstrModelTextBox = New System.Windows.Forms.TextBox()
        Me.SupportedInstrModelLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.ChannelLabel = New System.Windows.Forms.Label()
        Me.ChannelTextBox = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Func1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Func1Label = New System.Windows.Forms.Label()
        Me.Func2Label = New System.Windows.Forms.Label()
        Me.Func2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Func1Button = New System.Windows.Forms.Button()
        Me.Func2Button = New System.Windows.Forms.Button()
        Me.Func1TextBox = New System.Windows.Forms.TextBox()
        Me.Func2TextBox = New System.Windows.Forms.TextBox()
        Me.CouplingLabel = New System.Windows.Forms.Label()
        Me.CouplingComboBox = New System.Windows.Forms.ComboBox()
        Me.InputTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.InputTypeLabel = New System.Windows.Forms.Label()
        Me.DetectorLabel = New System.Windows.Forms.Label()
        Me.DetectorComboBox = New System.Windows.Forms.ComboBox()
        Me.RangeComboBox = New System.Windows.Forms.ComboBox()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.BandwidthComboBox = New System.Windows.Forms.ComboBox()
        Me.TrgSourceComboBox = New System.Windows.Forms.ComboBox()
        Me.TrgSourceLabel = New System.Windows.Forms.Label()
        Me.MeasTimeLabel = New System.Windows.Forms.Label()
        Me.BandwidthLabel = New System.Windows.Forms.Label()
        Me.MeasTimeComboBox = New System.Windows.Forms.ComboBox()
        Me.WeightingComboBox = New System.Windows.Forms.ComboBox()
        Me.HPFComboBox = New System.Windows.Forms.ComboBox()
        Me.HPFLabel = New System.Windows.Forms.Label()
        Me.LPFLabel = New System.Windows.Forms.Label()
        Me.WeightingLabel = New System.Windows.Forms.Label()
        Me.LPFComboBox = New System.Windows.Forms.ComboBox()
        Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.DisableAllFilterButton = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.groupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        AddHandler Me.OpenSessionButton.Click, AddressOf Me.OpenSessionButton_Click
        ' 
        ' CloseSessionButton
        ' 
        Me.CloseSessionButton.Location = New System.Drawing.Point(256, 48)
        Me.CloseSessionButton.Name = "CloseSessionButton"
        Me.CloseSessionButton.Size = New System.Drawing.Size(88, 23)
        Me.CloseSessionButton.TabIndex = 1
        Me.CloseSessionButton.Text = "Close Session"
        AddHandler Me.CloseSessionButton.Click, AddressOf Me.CloseSessionButton_Click
        ' 
        ' GetIdentityButton
        ' 
        Me.GetIdentityButton.Location = New System.Drawing.Point(256, 72)
        Me.GetIdentityButton.Name = "GetIdentityButton"
        Me.GetIdentityButton.Size = New System.Drawing.Size(88, 23)
        Me.GetIdentityButton.TabIndex = 1
        Me.GetIdentityButton.Text = "Get Identity"
        AddHandler Me.GetIdentityButton.Click, AddressOf Me.GetIdentityButton_Click
        ' 
        ' ExitButton
        ' 
        Me.ExitButton.Location = New System.Drawing.Point(256, 96)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(88, 23)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "Exit"
        AddHandler Me.ExitButton.Click, AddressOf Me.ExitButton_Click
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
        Me.ChannelLabel.Location = New System.Drawing.Point(8, 144)
        Me.ChannelLabel.Name = "ChannelLabel"
        Me.ChannelLabel.Size = New System.Drawing.Size(48, 16)
        Me.ChannelLabel.TabIndex = 3
        Me.ChannelLabel.Text = "Channel"
        ' 
        ' ChannelTextBox
        ' 
        Me.ChannelTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 16F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.ChannelTextBox.Location = New System.Drawing.Point(16, 160)
        Me.ChannelTextBox.Name = "ChannelTextBox"
        Me.ChannelTextBox.Size = New System.Drawing.Size(24, 32)
        Me.ChannelTextBox.TabIndex = 4
        Me.ChannelTextBox.Text = "1"
        ' 
        ' label1
        ' 
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.label1.Location = New System.Drawing.Point(480, 136)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(168, 23)
        Me.label1.TabIndex = 11
        Me.label1.Text = "Analog Analyzer"
        ' 
        ' Func1ComboBox
        ' 
        Me.Func1ComboBox.Location = New System.Drawing.Point(80, 176)
        Me.Func1ComboBox.Name = "Func1ComboBox"
        Me.Func1ComboBox.Size = New System.Drawing.Size(352, 21)
        Me.Func1ComboBox.TabIndex = 12
        ' 
        ' Func1Label
        ' 
        Me.Func1Label.Location = New System.Drawing.Point(80, 160)
        Me.Func1Label.Name = "Func1Label"
        Me.Func1Label.Size = New System.Drawing.Size(100, 16)
        Me.Func1Label.TabIndex = 13
        Me.Func1Label.Text = "Function1"
        ' 
        ' Func2Label
        ' 
        Me.Func2Label.Location = New System.Drawing.Point(80, 200)
        Me.Func2Label.Name = "Func2Label"
        Me.Func2Label.Size = New System.Drawing.Size(100, 16)
        Me.Func2Label.TabIndex = 13
        Me.Func2Label.Text = "Function2"
        ' 
        ' Func2ComboBox
        ' 
        Me.Func2ComboBox.Location = New System.Drawing.Point(80, 216)
        Me.Func2ComboBox.Name = "Func2ComboBox"
        Me.Func2ComboBox.Size = New System.Drawing.Size(352, 21)
        Me.Func2ComboBox.TabIndex = 12
        ' 
        ' Func1Button
        ' 
        Me.Func1Button.Location = New System.Drawing.Point(440, 176)
        Me.Func1Button.Name = "Func1Button"
        Me.Func1Button.Size = New System.Drawing.Size(104, 23)
        Me.Func1Button.TabIndex = 14
        Me.Func1Button.Text = "Get Measurement"
        AddHandler Me.Func1Button.Click, AddressOf Me.Func1Button_Click
        ' 
        ' Func2Button
        ' 
        Me.Func2Button.Location = New System.Drawing.Point(440, 216)
        Me.Func2Button.Name = "Func2Button"
        Me.Func2Button.Size = New System.Drawing.Size(104, 23)
        Me.Func2Button.TabIndex = 14
        Me.Func2Button.Text = "Get Measurement"
        AddHandler Me.Func2Button.Click, AddressOf Me.Func2Button_Click
        ' 
        ' Func1TextBox
        ' 
        Me.Func1TextBox.Location = New System.Drawing.Point(560, 176)
        Me.Func1TextBox.Name = "Func1TextBox"
        Me.Func1TextBox.ReadOnly = True
        Me.Func1TextBox.TabIndex = 15
        Me.Func1TextBox.Text = ""
        ' 
        ' Func2TextBox
        ' 
        Me.Func2TextBox.Location = New System.Drawing.Point(560, 216)
        Me.Func2TextBox.Name = "Func2TextBox"
        Me.Func2TextBox.ReadOnly = True
        Me.Func2TextBox.TabIndex = 15
        Me.Func2TextBox.Text = ""
        ' 
        ' CouplingLabel
        ' 
        Me.CouplingLabel.Location = New System.Drawing.Point(32, 288)
        Me.CouplingLabel.Name = "CouplingLabel"
        Me.CouplingLabel.Size = New System.Drawing.Size(100, 16)
        Me.CouplingLabel.TabIndex = 16
        Me.CouplingLabel.Text = "Coupling"
        ' 
        ' CouplingComboBox
        ' 
        Me.CouplingComboBox.Location = New System.Drawing.Point(32, 304)
        Me.CouplingComboBox.Name = "CouplingComboBox"
        Me.CouplingComboBox.Size = New System.Drawing.Size(272, 21)
        Me.CouplingComboBox.TabIndex = 17
        ' 
        ' InputTypeComboBox
        ' 
        Me.InputTypeComboBox.Location = New System.Drawing.Point(32, 344)
        Me.InputTypeComboBox.Name = "InputTypeComboBox"
        Me.InputTypeComboBox.Size = New System.Drawing.Size(272, 21)
        Me.InputTypeComboBox.TabIndex = 17
        ' 
        ' InputTypeLabel
        ' 
        Me.InputTypeLabel.Location = New System.Drawing.Point(32, 328)
        Me.InputTypeLabel.Name = "InputTypeLabel"
        Me.InputTypeLabel.Size = New System.Drawing.Size(100, 16)
        Me.InputTypeLabel.TabIndex = 16
        Me.InputTypeLabel.Text = "Input Type"
        ' 
        ' DetectorLabel
        ' 
        Me.DetectorLabel.Location = New System.Drawing.Point(32, 368)
        Me.DetectorLabel.Name = "DetectorLabel"
        Me.DetectorLabel.Size = New System.Drawing.Size(100, 16)
        Me.DetectorLabel.TabIndex = 16
        Me.DetectorLabel.Text = "Detector"
        ' 
        ' DetectorComboBox
        ' 
        Me.DetectorComboBox.Location = New System.Drawing.Point(32, 384)
        Me.DetectorComboBox.Name = "DetectorComboBox"
        Me.DetectorComboBox.Size = New System.Drawing.Size(272, 21)
        Me.DetectorComboBox.TabIndex = 17
        ' 
        ' RangeComboBox
        ' 
        Me.RangeComboBox.Items.AddRange(New Object() {"Auto", "400mV", "800mV", "1.6V", "3.2V", "6.4V", "12.8V", "25V", "50V", "100V", "140V"})
        Me.RangeComboBox.Location = New System.Drawing.Point(32, 424)
        Me.RangeComboBox.Name = "RangeComboBox"
        Me.RangeComboBox.Size = New System.Drawing.Size(272, 21)
        Me.RangeComboBox.TabIndex = 17
        AddHandler Me.RangeComboBox.SelectedIndexChanged, AddressOf Me.RangeComboBox_SelectedIndexChanged
        ' 
        ' RangeLabel
        ' 
        Me.RangeLabel.Location = New System.Drawing.Point(32, 408)
        Me.RangeLabel.Name = "RangeLabel"
        Me.RangeLabel.Size = New System.Drawing.Size(100, 16)
        Me.RangeLabel.TabIndex = 16
        Me.RangeLabel.Text = "Range"
        ' 
        ' BandwidthComboBox
        ' 
        Me.BandwidthComboBox.Location = New System.Drawing.Point(352, 384)
        Me.BandwidthComboBox.Name = "BandwidthComboBox"
        Me.BandwidthComboBox.Size = New System.Drawing.Size(288, 21)
        Me.BandwidthComboBox.TabIndex = 17
        ' 
        ' TrgSourceComboBox
        ' 
        Me.TrgSourceComboBox.Location = New System.Drawing.Point(352, 344)
        Me.TrgSourceComboBox.Name = "TrgSourceComboBox"
        Me.TrgSourceComboBox.Size = New System.Drawing.Size(288, 21)
        Me.TrgSourceComboBox.TabIndex = 17
        ' 
        ' TrgSourceLabel
        ' 
        Me.TrgSourceLabel.Location = New System.Drawing.Point(352, 328)
        Me.TrgSourceLabel.Name = "TrgSourceLabel"
        Me.TrgSourceLabel.Size = New System.Drawing.Size(100, 16)
        Me.TrgSourceLabel.TabIndex = 16
        Me.TrgSourceLabel.Text = "Trigger Source"
        ' 
        ' MeasTimeLabel
        ' 
        Me.MeasTimeLabel.Location = New System.Drawing.Point(352, 288)
        Me.MeasTimeLabel.Name = "MeasTimeLabel"
        Me.MeasTimeLabel.Size = New System.Drawing.Size(144, 16)
        Me.MeasTimeLabel.TabIndex = 16
        Me.MeasTimeLabel.Text = "Measurement Time"
        ' 
        ' BandwidthLabel
        ' 
        Me.BandwidthLabel.Location = New System.Drawing.Point(352, 368)
        Me.BandwidthLabel.Name = "BandwidthLabel"
        Me.BandwidthLabel.Size = New System.Drawing.Size(100, 16)
        Me.BandwidthLabel.TabIndex = 16
        Me.BandwidthLabel.Text = "Bandwidth"
        ' 
        ' MeasTimeComboBox
        ' 
        Me.MeasTimeComboBox.Location = New System.Drawing.Point(352, 304)
        Me.MeasTimeComboBox.Name = "MeasTimeComboBox"
        Me.MeasTimeComboBox.Size = New System.Drawing.Size(288, 21)
        Me.MeasTimeComboBox.TabIndex = 17
        ' 
        ' WeightingComboBox
        ' 
        Me.WeightingComboBox.Location = New System.Drawing.Point(32, 560)
        Me.WeightingComboBox.Name = "WeightingComboBox"
        Me.WeightingComboBox.Size = New System.Drawing.Size(272, 21)
        Me.WeightingComboBox.TabIndex = 17
        ' 
        ' HPFComboBox
        ' 
        Me.HPFComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.HPFComboBox.Location = New System.Drawing.Point(24, 72)
        Me.HPFComboBox.Name = "HPFComboBox"
        Me.HPFComboBox.Size = New System.Drawing.Size(272, 21)
        Me.HPFComboBox.TabIndex = 17
        ' 
        ' HPFLabel
        ' 
        Me.HPFLabel.Location = New System.Drawing.Point(32, 504)
        Me.HPFLabel.Name = "HPFLabel"
        Me.HPFLabel.Size = New System.Drawing.Size(100, 16)
        Me.HPFLabel.TabIndex = 16
        Me.HPFLabel.Text = "Highpass Filter"
        ' 
        ' LPFLabel
        ' 
        Me.LPFLabel.Location = New System.Drawing.Point(32, 464)
        Me.LPFLabel.Name = "LPFLabel"
        Me.LPFLabel.Size = New System.Drawing.Size(100, 16)
        Me.LPFLabel.TabIndex = 16
        Me.LPFLabel.Text = "Lowpass Filter"
        ' 
        ' WeightingLabel
        ' 
        Me.WeightingLabel.Location = New System.Drawing.Point(32, 544)
        Me.WeightingLabel.Name = "WeightingLabel"
        Me.WeightingLabel.Size = New System.Drawing.Size(100, 16)
        Me.WeightingLabel.TabIndex = 16
        Me.WeightingLabel.Text = "Weighting Filter"
        ' 
        ' LPFComboBox
        ' 
        Me.LPFComboBox.Location = New System.Drawing.Point(32, 480)
        Me.LPFComboBox.Name = "LPFComboBox"
        Me.LPFComboBox.Size = New System.Drawing.Size(272, 21)
        Me.LPFComboBox.TabIndex = 17
        ' 
        ' richTextBox1
        ' 
        Me.richTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.richTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.richTextBox1.Location = New System.Drawing.Point(320, 472)
        Me.richTextBox1.Name = "richTextBox1"
        Me.richTextBox1.Size = New System.Drawing.Size(272, 56)
        Me.richTextBox1.TabIndex = 18
        Me.richTextBox1.Text = "Note: This sample program not support to" & vbLf & "Custom filter. See AnalogAnalyzerArbFilter" & vbLf & "sample program"
        ' 
        ' DisableAllFilterButton
        ' 
        Me.DisableAllFilterButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.DisableAllFilterButton.Location = New System.Drawing.Point(304, 112)
        Me.DisableAllFilterButton.Name = "DisableAllFilterButton"
        Me.DisableAllFilterButton.Size = New System.Drawing.Size(112, 23)
        Me.DisableAllFilterButton.TabIndex = 19
        Me.DisableAllFilterButton.Text = "Disable All Filter"
        AddHandler Me.DisableAllFilterButton.Click, AddressOf Me.DisableAllFilterButton_Click
        ' 
        ' groupBox1
        ' 
        Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.groupBox1.Location = New System.Drawing.Point(328, 272)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(336, 168)
        Me.groupBox1.TabIndex = 20
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Common Setting"
        ' 
        ' groupBox2
        ' 
        Me.groupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.groupBox2.Location = New System.Drawing.Point(8, 272)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(312, 184)
        Me.groupBox2.TabIndex = 21
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Analyzer Setting"
        ' 
        ' groupBox3
        ' 
        Me.groupBox3.Controls.Add(Me.DisableAllFilterButton)
        Me.groupBox3.Controls.Add(Me.HPFComboBox)
        Me.groupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(0)))
        Me.groupBox3.Location = New System.Drawing.Point(8, 448)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(656, 144)
        Me.groupBox3.TabIndex = 22
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Filter"
        ' 
        ' Form1
        ' 
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 598)
        Me.Controls.Add(Me.richTextBox1)
        Me.Controls.Add(Me.CouplingComboBox)
        Me.Controls.Add(Me.CouplingLabel)
        Me.Controls.Add(Me.Func1TextBox)
        Me.Controls.Add(Me.Func1Button)
        Me.Controls.Add(Me.Func1Label)
        Me.Controls.Add(Me.Func1ComboBox)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.ChannelTextBox)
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
        Me.Controls.Add(Me.Func2Label)
        Me.Controls.Add(Me.Func2ComboBox)
        Me.Controls.Add(Me.Func2Button)
        Me.Controls.Add(Me.Func2TextBox)
        Me.Controls.Add(Me.InputTypeComboBox)
        Me.Controls.Add(Me.InputTypeLabel)
        Me.Controls.Add(Me.DetectorLabel)
        Me.Controls.Add(Me.DetectorComboBox)
        Me.Controls.Add(Me.RangeComboBox)
        Me.Controls.Add(Me.RangeLabel)
        Me.Controls.Add(Me.BandwidthComboBox)
        Me.Controls.Add(Me.TrgSourceComboBox)
        Me.Controls.Add(Me.TrgSourceLabel)
        Me.Controls.Add(Me.MeasTimeLabel)
        Me.Controls.Add(Me.BandwidthLabel)
        Me.Controls.Add(Me.MeasTimeComboBox)
        Me.Controls.Add(Me.WeightingComboBox)
        Me.Controls.Add(Me.HPFLabel)
        Me.Controls.Add(Me.LPFLabel)
        Me.Controls.Add(Me.WeightingLabel)
        Me.Controls.Add(Me.LPFComboBox)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analog Analyzer"
        Me.groupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
