Namespace AnalogGenerator.AnalogGenerator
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
    Private WaveformComboBox As System.Windows.Forms.ComboBox
    Private Freq1NumericUpDown As System.Windows.Forms.NumericUpDown
    Private WaveformLabel As System.Windows.Forms.Label
    Private Freq2NumericUpDown As System.Windows.Forms.NumericUpDown
    Private AmplitudeNumericUpDown As System.Windows.Forms.NumericUpDown
    Private UnitComboBox As System.Windows.Forms.ComboBox
    Private OutputTypeComboBox As System.Windows.Forms.ComboBox
    Private ImpedanceComboBox As System.Windows.Forms.ComboBox
    Private OutputButton As System.Windows.Forms.Button
    Private Freq1Label As System.Windows.Forms.Label
    Private Freq2Label As System.Windows.Forms.Label
    Private AmplitudeLabel As System.Windows.Forms.Label
    Private UnitLabel As System.Windows.Forms.Label
    Private OutputTypeLabel As System.Windows.Forms.Label
    Private ImpedanceLabel As System.Windows.Forms.Label
    Private DCOffsetNumericUpDown As System.Windows.Forms.NumericUpDown
    Private DCOffsetLabel As System.Windows.Forms.Label
    Private RatioNumericUpDown As System.Windows.Forms.NumericUpDown
    Private RatioLabel As System.Windows.Forms.Label
    Private label1 As System.Windows.Forms.Label
    Private components As System.ComponentModel.Container = Nothing

    '*****************************************************************************
    '* Purpose: Clean up any resources being used
    '* Parameters: Disposeing
    '*****************************************************************************
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "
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
        Me.ChannelTextBox = New System.Windows.Forms.TextBox
        Me.WaveformComboBox = New System.Windows.Forms.ComboBox
        Me.Freq1NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.WaveformLabel = New System.Windows.Forms.Label
        Me.Freq2NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.AmplitudeNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.UnitComboBox = New System.Windows.Forms.ComboBox
        Me.OutputTypeComboBox = New System.Windows.Forms.ComboBox
        Me.ImpedanceComboBox = New System.Windows.Forms.ComboBox
        Me.OutputButton = New System.Windows.Forms.Button
        Me.Freq1Label = New System.Windows.Forms.Label
        Me.Freq2Label = New System.Windows.Forms.Label
        Me.AmplitudeLabel = New System.Windows.Forms.Label
        Me.UnitLabel = New System.Windows.Forms.Label
        Me.OutputTypeLabel = New System.Windows.Forms.Label
        Me.ImpedanceLabel = New System.Windows.Forms.Label
        Me.DCOffsetNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.DCOffsetLabel = New System.Windows.Forms.Label
        Me.RatioNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.RatioLabel = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        CType(Me.Freq1NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Freq2NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmplitudeNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DCOffsetNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatioNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ResourceNameTextBox
        '
        Me.ResourceNameTextBox.Location = New System.Drawing.Point(8, 40)
        Me.ResourceNameTextBox.Name = "ResourceNameTextBox"
        Me.ResourceNameTextBox.Size = New System.Drawing.Size(240, 20)
        Me.ResourceNameTextBox.TabIndex = 0
        Me.ResourceNameTextBox.Text = "USB0::2391::291::MY49020001::0::INSTR"
        '
        'DriverSetupTextBox
        '
        Me.DriverSetupTextBox.Location = New System.Drawing.Point(8, 88)
        Me.DriverSetupTextBox.Name = "DriverSetupTextBox"
        Me.DriverSetupTextBox.Size = New System.Drawing.Size(240, 20)
        Me.DriverSetupTextBox.TabIndex = 0
        Me.DriverSetupTextBox.Text = "Simulate=false, Model=U8903A"
        '
        'OpenSessionButton
        '
        Me.OpenSessionButton.Location = New System.Drawing.Point(256, 24)
        Me.OpenSessionButton.Name = "OpenSessionButton"
        Me.OpenSessionButton.Size = New System.Drawing.Size(88, 23)
        Me.OpenSessionButton.TabIndex = 1
        Me.OpenSessionButton.Text = "Open Session"
        AddHandler Me.OpenSessionButton.Click, AddressOf Me.OpenSessionButton_Click
        '
        'CloseSessionButton
        '
        Me.CloseSessionButton.Location = New System.Drawing.Point(256, 48)
        Me.CloseSessionButton.Name = "CloseSessionButton"
        Me.CloseSessionButton.Size = New System.Drawing.Size(88, 23)
        Me.CloseSessionButton.TabIndex = 1
        Me.CloseSessionButton.Text = "Close Session"
        AddHandler Me.CloseSessionButton.Click, AddressOf Me.CloseSessionButton_Click
        '
        'GetIdentityButton
        '
        Me.GetIdentityButton.Location = New System.Drawing.Point(256, 72)
        Me.GetIdentityButton.Name = "GetIdentityButton"
        Me.GetIdentityButton.Size = New System.Drawing.Size(88, 23)
        Me.GetIdentityButton.TabIndex = 1
        Me.GetIdentityButton.Text = "Get Identity"
        AddHandler Me.GetIdentityButton.Click, AddressOf Me.GetIdentityButton_Click
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(256, 96)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(88, 23)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "Exit"
        AddHandler Me.ExitButton.Click, AddressOf Me.ExitButton_Click
        '
        'ResourceNameLabel
        '
        Me.ResourceNameLabel.Location = New System.Drawing.Point(8, 24)
        Me.ResourceNameLabel.Name = "ResourceNameLabel"
        Me.ResourceNameLabel.Size = New System.Drawing.Size(100, 16)
        Me.ResourceNameLabel.TabIndex = 2
        Me.ResourceNameLabel.Text = "Resource Name"
        '
        'DriverSetupLabel
        '
        Me.DriverSetupLabel.Location = New System.Drawing.Point(8, 72)
        Me.DriverSetupLabel.Name = "DriverSetupLabel"
        Me.DriverSetupLabel.Size = New System.Drawing.Size(72, 16)
        Me.DriverSetupLabel.TabIndex = 2
        Me.DriverSetupLabel.Text = "Driver Setup"
        '
        'InstrManufacturerTextBox
        '
        Me.InstrManufacturerTextBox.Location = New System.Drawing.Point(352, 40)
        Me.InstrManufacturerTextBox.Name = "InstrManufacturerTextBox"
        Me.InstrManufacturerTextBox.ReadOnly = True
        Me.InstrManufacturerTextBox.Size = New System.Drawing.Size(312, 20)
        Me.InstrManufacturerTextBox.TabIndex = 0
        Me.InstrManufacturerTextBox.Text = ""
        '
        'InstrManufacturerLabel
        '
        Me.InstrManufacturerLabel.Location = New System.Drawing.Point(352, 24)
        Me.InstrManufacturerLabel.Name = "InstrManufacturerLabel"
        Me.InstrManufacturerLabel.Size = New System.Drawing.Size(136, 16)
        Me.InstrManufacturerLabel.TabIndex = 2
        Me.InstrManufacturerLabel.Text = "Instrument Manufacturer"
        '
        'SupportedInstrModelTextBox
        '
        Me.SupportedInstrModelTextBox.Location = New System.Drawing.Point(352, 88)
        Me.SupportedInstrModelTextBox.Name = "SupportedInstrModelTextBox"
        Me.SupportedInstrModelTextBox.ReadOnly = True
        Me.SupportedInstrModelTextBox.Size = New System.Drawing.Size(144, 20)
        Me.SupportedInstrModelTextBox.TabIndex = 0
        Me.SupportedInstrModelTextBox.Text = ""
        '
        'SupportedInstrModelLabel
        '
        Me.SupportedInstrModelLabel.Location = New System.Drawing.Point(352, 72)
        Me.SupportedInstrModelLabel.Name = "SupportedInstrModelLabel"
        Me.SupportedInstrModelLabel.Size = New System.Drawing.Size(152, 16)
        Me.SupportedInstrModelLabel.TabIndex = 2
        Me.SupportedInstrModelLabel.Text = "Supported Instrument Model"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(504, 88)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.ReadOnly = True
        Me.DescriptionTextBox.Size = New System.Drawing.Size(160, 20)
        Me.DescriptionTextBox.TabIndex = 0
        Me.DescriptionTextBox.Text = ""
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Location = New System.Drawing.Point(504, 72)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(88, 16)
        Me.DescriptionLabel.TabIndex = 2
        Me.DescriptionLabel.Text = "Description"
        '
        'ChannelLabel
        '
        Me.ChannelLabel.Location = New System.Drawing.Point(8, 144)
        Me.ChannelLabel.Name = "ChannelLabel"
        Me.ChannelLabel.Size = New System.Drawing.Size(48, 16)
        Me.ChannelLabel.TabIndex = 3
        Me.ChannelLabel.Text = "Channel"
        '
        'ChannelTextBox
        '
        Me.ChannelTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelTextBox.Location = New System.Drawing.Point(16, 160)
        Me.ChannelTextBox.Name = "ChannelTextBox"
        Me.ChannelTextBox.Size = New System.Drawing.Size(24, 32)
        Me.ChannelTextBox.TabIndex = 4
        Me.ChannelTextBox.Text = "1"
        '
        'WaveformComboBox
        '
        Me.WaveformComboBox.Location = New System.Drawing.Point(56, 168)
        Me.WaveformComboBox.Name = "WaveformComboBox"
        Me.WaveformComboBox.Size = New System.Drawing.Size(288, 21)
        Me.WaveformComboBox.TabIndex = 5
        '
        'Freq1NumericUpDown
        '
        Me.Freq1NumericUpDown.Location = New System.Drawing.Point(88, 224)
        Me.Freq1NumericUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Freq1NumericUpDown.Name = "Freq1NumericUpDown"
        Me.Freq1NumericUpDown.TabIndex = 6
        Me.Freq1NumericUpDown.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        AddHandler Me.Freq1NumericUpDown.ValueChanged, AddressOf Me.Freq1NumericUpDown_ValueChanged
        '
        'WaveformLabel
        '
        Me.WaveformLabel.Location = New System.Drawing.Point(56, 152)
        Me.WaveformLabel.Name = "WaveformLabel"
        Me.WaveformLabel.Size = New System.Drawing.Size(100, 16)
        Me.WaveformLabel.TabIndex = 7
        Me.WaveformLabel.Text = "Waveform"
        '
        'Freq2NumericUpDown
        '
        Me.Freq2NumericUpDown.Location = New System.Drawing.Point(240, 224)
        Me.Freq2NumericUpDown.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Freq2NumericUpDown.Name = "Freq2NumericUpDown"
        Me.Freq2NumericUpDown.TabIndex = 6
        Me.Freq2NumericUpDown.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        AddHandler Me.Freq2NumericUpDown.ValueChanged, AddressOf Me.Freq2NumericUpDown_ValueChanged
        '
        'AmplitudeNumericUpDown
        '
        Me.AmplitudeNumericUpDown.Location = New System.Drawing.Point(88, 264)
        Me.AmplitudeNumericUpDown.Name = "AmplitudeNumericUpDown"
        Me.AmplitudeNumericUpDown.TabIndex = 6
        AddHandler Me.AmplitudeNumericUpDown.ValueChanged, AddressOf Me.AmplitudeNumericUpDown_ValueChanged
        '
        'UnitComboBox
        '
        Me.UnitComboBox.Location = New System.Drawing.Point(240, 264)
        Me.UnitComboBox.Name = "UnitComboBox"
        Me.UnitComboBox.Size = New System.Drawing.Size(248, 21)
        Me.UnitComboBox.TabIndex = 8
        '
        'OutputTypeComboBox
        '
        Me.OutputTypeComboBox.Location = New System.Drawing.Point(8, 352)
        Me.OutputTypeComboBox.Name = "OutputTypeComboBox"
        Me.OutputTypeComboBox.Size = New System.Drawing.Size(280, 21)
        Me.OutputTypeComboBox.TabIndex = 8
        '
        'ImpedanceComboBox
        '
        Me.ImpedanceComboBox.Location = New System.Drawing.Point(296, 352)
        Me.ImpedanceComboBox.Name = "ImpedanceComboBox"
        Me.ImpedanceComboBox.Size = New System.Drawing.Size(288, 21)
        Me.ImpedanceComboBox.TabIndex = 8
        '
        'OutputButton
        '
        Me.OutputButton.Location = New System.Drawing.Point(584, 352)
        Me.OutputButton.Name = "OutputButton"
        Me.OutputButton.Size = New System.Drawing.Size(80, 24)
        Me.OutputButton.TabIndex = 9
        Me.OutputButton.Text = "Output ON"
        AddHandler Me.OutputButton.Click, AddressOf Me.OutputButton_Click
        '
        'Freq1Label
        '
        Me.Freq1Label.Location = New System.Drawing.Point(88, 208)
        Me.Freq1Label.Name = "Freq1Label"
        Me.Freq1Label.Size = New System.Drawing.Size(128, 16)
        Me.Freq1Label.TabIndex = 10
        Me.Freq1Label.Text = "Frequency"
        '
        'Freq2Label
        '
        Me.Freq2Label.Location = New System.Drawing.Point(240, 208)
        Me.Freq2Label.Name = "Freq2Label"
        Me.Freq2Label.Size = New System.Drawing.Size(128, 16)
        Me.Freq2Label.TabIndex = 10
        Me.Freq2Label.Text = "Frequency"
        '
        'AmplitudeLabel
        '
        Me.AmplitudeLabel.Location = New System.Drawing.Point(88, 248)
        Me.AmplitudeLabel.Name = "AmplitudeLabel"
        Me.AmplitudeLabel.Size = New System.Drawing.Size(100, 16)
        Me.AmplitudeLabel.TabIndex = 10
        Me.AmplitudeLabel.Text = "Amplitude"
        '
        'UnitLabel
        '
        Me.UnitLabel.Location = New System.Drawing.Point(240, 248)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(100, 16)
        Me.UnitLabel.TabIndex = 10
        Me.UnitLabel.Text = "Unit"
        '
        'OutputTypeLabel
        '
        Me.OutputTypeLabel.Location = New System.Drawing.Point(8, 336)
        Me.OutputTypeLabel.Name = "OutputTypeLabel"
        Me.OutputTypeLabel.Size = New System.Drawing.Size(100, 16)
        Me.OutputTypeLabel.TabIndex = 10
        Me.OutputTypeLabel.Text = "Output Type"
        '
        'ImpedanceLabel
        '
        Me.ImpedanceLabel.Location = New System.Drawing.Point(296, 336)
        Me.ImpedanceLabel.Name = "ImpedanceLabel"
        Me.ImpedanceLabel.Size = New System.Drawing.Size(100, 16)
        Me.ImpedanceLabel.TabIndex = 10
        Me.ImpedanceLabel.Text = "Impedance"
        '
        'DCOffsetNumericUpDown
        '
        Me.DCOffsetNumericUpDown.Location = New System.Drawing.Point(88, 304)
        Me.DCOffsetNumericUpDown.Name = "DCOffsetNumericUpDown"
        Me.DCOffsetNumericUpDown.TabIndex = 6
        AddHandler Me.DCOffsetNumericUpDown.ValueChanged, AddressOf Me.DCOffsetNumericUpDown_ValueChanged
        '
        'DCOffsetLabel
        '
        Me.DCOffsetLabel.Location = New System.Drawing.Point(88, 288)
        Me.DCOffsetLabel.Name = "DCOffsetLabel"
        Me.DCOffsetLabel.Size = New System.Drawing.Size(100, 16)
        Me.DCOffsetLabel.TabIndex = 10
        Me.DCOffsetLabel.Text = "DC Offset"
        '
        'RatioNumericUpDown
        '
        Me.RatioNumericUpDown.Location = New System.Drawing.Point(240, 304)
        Me.RatioNumericUpDown.Name = "RatioNumericUpDown"
        Me.RatioNumericUpDown.TabIndex = 6
        AddHandler Me.RatioNumericUpDown.ValueChanged, AddressOf Me.RatioNumericUpDown_ValueChanged
        '
        'RatioLabel
        '
        Me.RatioLabel.Location = New System.Drawing.Point(240, 288)
        Me.RatioLabel.Name = "RatioLabel"
        Me.RatioLabel.Size = New System.Drawing.Size(100, 16)
        Me.RatioLabel.TabIndex = 10
        Me.RatioLabel.Text = "Ratio"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(480, 152)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(168, 23)
        Me.label1.TabIndex = 11
        Me.label1.Text = "Analog Generator"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 390)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.Freq1Label)
        Me.Controls.Add(Me.OutputButton)
        Me.Controls.Add(Me.UnitComboBox)
        Me.Controls.Add(Me.WaveformLabel)
        Me.Controls.Add(Me.Freq1NumericUpDown)
        Me.Controls.Add(Me.WaveformComboBox)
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
        Me.Controls.Add(Me.Freq2NumericUpDown)
        Me.Controls.Add(Me.AmplitudeNumericUpDown)
        Me.Controls.Add(Me.OutputTypeComboBox)
        Me.Controls.Add(Me.ImpedanceComboBox)
        Me.Controls.Add(Me.Freq2Label)
        Me.Controls.Add(Me.AmplitudeLabel)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.OutputTypeLabel)
        Me.Controls.Add(Me.ImpedanceLabel)
        Me.Controls.Add(Me.DCOffsetNumericUpDown)
        Me.Controls.Add(Me.DCOffsetLabel)
        Me.Controls.Add(Me.RatioNumericUpDown)
        Me.Controls.Add(Me.RatioLabel)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analog Generator"
        CType(Me.Freq1NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Freq2NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmplitudeNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DCOffsetNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatioNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
