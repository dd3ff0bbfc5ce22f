Namespace AnalogGeneratorArbWaveform.AnalogGeneratorArbWaveform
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
    Private OutputTypeComboBox As System.Windows.Forms.ComboBox
    Private ImpedanceComboBox As System.Windows.Forms.ComboBox
    Private OutputButton As System.Windows.Forms.Button
    Private DcOffsetLabel As System.Windows.Forms.Label
    Private OutputTypeLabel As System.Windows.Forms.Label
    Private ImpedanceLabel As System.Windows.Forms.Label
    Private label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    Private VPeakNumericUpDown As System.Windows.Forms.NumericUpDown
    Private DcOffsetNumericUpDown As System.Windows.Forms.NumericUpDown
    Private VPeakLabel As System.Windows.Forms.Label
    Private DownloadArbButton As System.Windows.Forms.Button
    Private SetToChannelButton As System.Windows.Forms.Button
    Private ChannelNumericUpDown As System.Windows.Forms.NumericUpDown
    Private DownloadDescLabel As System.Windows.Forms.Label
    Private DownloadNoteLabel As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private dataPointsTextBox As System.Windows.Forms.TextBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Me.VPeakNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.DcOffsetNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.OutputTypeComboBox = New System.Windows.Forms.ComboBox
        Me.ImpedanceComboBox = New System.Windows.Forms.ComboBox
        Me.OutputButton = New System.Windows.Forms.Button
        Me.VPeakLabel = New System.Windows.Forms.Label
        Me.DcOffsetLabel = New System.Windows.Forms.Label
        Me.OutputTypeLabel = New System.Windows.Forms.Label
        Me.ImpedanceLabel = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.dataPointsTextBox = New System.Windows.Forms.TextBox
        Me.DownloadArbButton = New System.Windows.Forms.Button
        Me.SetToChannelButton = New System.Windows.Forms.Button
        Me.ChannelNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.DownloadDescLabel = New System.Windows.Forms.Label
        Me.DownloadNoteLabel = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        CType(Me.VPeakNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcOffsetNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ChannelLabel.Location = New System.Drawing.Point(296, 280)
        Me.ChannelLabel.Name = "ChannelLabel"
        Me.ChannelLabel.Size = New System.Drawing.Size(48, 16)
        Me.ChannelLabel.TabIndex = 3
        Me.ChannelLabel.Text = "Channel"
        '
        'VPeakNumericUpDown
        '
        Me.VPeakNumericUpDown.Location = New System.Drawing.Point(16, 184)
        Me.VPeakNumericUpDown.Name = "VPeakNumericUpDown"
        Me.VPeakNumericUpDown.TabIndex = 6
        Me.VPeakNumericUpDown.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'DcOffsetNumericUpDown
        '
        Me.DcOffsetNumericUpDown.Location = New System.Drawing.Point(168, 184)
        Me.DcOffsetNumericUpDown.Name = "DcOffsetNumericUpDown"
        Me.DcOffsetNumericUpDown.TabIndex = 6
        Me.DcOffsetNumericUpDown.Value = New Decimal(New Integer() {2, 0, 0, 0})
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
        'VPeakLabel
        '
        Me.VPeakLabel.Location = New System.Drawing.Point(16, 168)
        Me.VPeakLabel.Name = "VPeakLabel"
        Me.VPeakLabel.Size = New System.Drawing.Size(128, 16)
        Me.VPeakLabel.TabIndex = 10
        Me.VPeakLabel.Text = "Vpeak"
        '
        'DcOffsetLabel
        '
        Me.DcOffsetLabel.Location = New System.Drawing.Point(168, 168)
        Me.DcOffsetLabel.Name = "DcOffsetLabel"
        Me.DcOffsetLabel.Size = New System.Drawing.Size(128, 16)
        Me.DcOffsetLabel.TabIndex = 10
        Me.DcOffsetLabel.Text = "DC Offset"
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
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(136, 136)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(392, 32)
        Me.label1.TabIndex = 11
        Me.label1.Text = "Analog Generator - Arbitrary Waveform"
        '
        'dataPointsTextBox
        '
        Me.dataPointsTextBox.Location = New System.Drawing.Point(16, 264)
        Me.dataPointsTextBox.Multiline = True
        Me.dataPointsTextBox.Name = "dataPointsTextBox"
        Me.dataPointsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dataPointsTextBox.Size = New System.Drawing.Size(272, 64)
        Me.dataPointsTextBox.TabIndex = 12
        Me.dataPointsTextBox.Text = "0.52" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.524" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.784" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.431" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.42" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.34" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.45" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.432" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.234" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.947" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.321" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.23" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.9078" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.087" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.786" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.892" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.432" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.054" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0.8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-0.7"
        '
        'DownloadArbButton
        '
        Me.DownloadArbButton.Location = New System.Drawing.Point(368, 184)
        Me.DownloadArbButton.Name = "DownloadArbButton"
        Me.DownloadArbButton.Size = New System.Drawing.Size(296, 23)
        Me.DownloadArbButton.TabIndex = 13
        Me.DownloadArbButton.Text = "Press To Download Arbitrary Waveform to Instrument"
        AddHandler Me.DownloadArbButton.Click, AddressOf Me.DownloadArbButton_Click
        '
        'SetToChannelButton
        '
        Me.SetToChannelButton.Location = New System.Drawing.Point(368, 216)
        Me.SetToChannelButton.Name = "SetToChannelButton"
        Me.SetToChannelButton.Size = New System.Drawing.Size(296, 23)
        Me.SetToChannelButton.TabIndex = 13
        Me.SetToChannelButton.Text = "Press To Set Arbitrary Waveform To Specified Channel"
        AddHandler Me.SetToChannelButton.Click, AddressOf Me.SetToChannelButton_Click
        '
        'ChannelNumericUpDown
        '
        Me.ChannelNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelNumericUpDown.Location = New System.Drawing.Point(296, 296)
        Me.ChannelNumericUpDown.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.ChannelNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ChannelNumericUpDown.Name = "ChannelNumericUpDown"
        Me.ChannelNumericUpDown.Size = New System.Drawing.Size(40, 29)
        Me.ChannelNumericUpDown.TabIndex = 14
        Me.ChannelNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DownloadDescLabel
        '
        Me.DownloadDescLabel.Location = New System.Drawing.Point(16, 216)
        Me.DownloadDescLabel.Name = "DownloadDescLabel"
        Me.DownloadDescLabel.Size = New System.Drawing.Size(272, 16)
        Me.DownloadDescLabel.TabIndex = 15
        Me.DownloadDescLabel.Text = "Enter the data points in the collection (one per line):"
        '
        'DownloadNoteLabel
        '
        Me.DownloadNoteLabel.Location = New System.Drawing.Point(16, 232)
        Me.DownloadNoteLabel.Name = "DownloadNoteLabel"
        Me.DownloadNoteLabel.Size = New System.Drawing.Size(248, 16)
        Me.DownloadNoteLabel.TabIndex = 15
        Me.DownloadNoteLabel.Text = "Note: Number of points must be more than 32"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(16, 248)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(264, 16)
        Me.label2.TabIndex = 15
        Me.label2.Text = " Data Point value should be between -1 to 1"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 390)
        Me.Controls.Add(Me.DownloadDescLabel)
        Me.Controls.Add(Me.ChannelNumericUpDown)
        Me.Controls.Add(Me.DownloadArbButton)
        Me.Controls.Add(Me.dataPointsTextBox)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.VPeakLabel)
        Me.Controls.Add(Me.OutputButton)
        Me.Controls.Add(Me.VPeakNumericUpDown)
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
        Me.Controls.Add(Me.DcOffsetNumericUpDown)
        Me.Controls.Add(Me.OutputTypeComboBox)
        Me.Controls.Add(Me.ImpedanceComboBox)
        Me.Controls.Add(Me.DcOffsetLabel)
        Me.Controls.Add(Me.OutputTypeLabel)
        Me.Controls.Add(Me.ImpedanceLabel)
        Me.Controls.Add(Me.SetToChannelButton)
        Me.Controls.Add(Me.DownloadNoteLabel)
        Me.Controls.Add(Me.label2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analog Generator Arbitrary Waveform"
        CType(Me.VPeakNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcOffsetNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
