Namespace GraphAnalysis.GraphAnalysis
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
        Private label1 As System.Windows.Forms.Label
        ''' <summary>
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.Container = Nothing
        Private ChannelNumericUpDown As System.Windows.Forms.NumericUpDown
        Private groupBox1 As System.Windows.Forms.GroupBox
        Private MonitorSettingButton As System.Windows.Forms.Button
        Private HarmonicResultLabel As System.Windows.Forms.Label
        Private HarmonicResultButton As System.Windows.Forms.Button
        Private WaveformPointsNumericUpDown As System.Windows.Forms.NumericUpDown
        Private TrgSourceComboBox As System.Windows.Forms.ComboBox
        Private TrgSourceLabel As System.Windows.Forms.Label
        Private WindowComboBox As System.Windows.Forms.ComboBox
        Private WindowLabel As System.Windows.Forms.Label
        Private AnalysisModeComboBox As System.Windows.Forms.ComboBox
        Private AnalysisModeLabel As System.Windows.Forms.Label
        Private HarmonicpResultDataGrid As System.Windows.Forms.DataGrid
        Private FetchResultLabel As System.Windows.Forms.Label
        Private FetchResultButton As System.Windows.Forms.Button
        Private FetchResultRichTextBox As System.Windows.Forms.RichTextBox
        Private WaveformPointsLabel As System.Windows.Forms.Label
        Private HarmonicCountNumericUpDown As System.Windows.Forms.NumericUpDown
        Private HarmonicCountLabel As System.Windows.Forms.Label
        Private THDResultButton As System.Windows.Forms.Button
        Private THDUnitComboBox As System.Windows.Forms.ComboBox
        Private THDResultTextBox As System.Windows.Forms.TextBox

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If (Not (components) Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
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
            Me.label1 = New System.Windows.Forms.Label
            Me.MonitorSettingButton = New System.Windows.Forms.Button
            Me.ChannelNumericUpDown = New System.Windows.Forms.NumericUpDown
            Me.HarmonicResultLabel = New System.Windows.Forms.Label
            Me.HarmonicResultButton = New System.Windows.Forms.Button
            Me.groupBox1 = New System.Windows.Forms.GroupBox
            Me.WaveformPointsNumericUpDown = New System.Windows.Forms.NumericUpDown
            Me.WaveformPointsLabel = New System.Windows.Forms.Label
            Me.TrgSourceComboBox = New System.Windows.Forms.ComboBox
            Me.TrgSourceLabel = New System.Windows.Forms.Label
            Me.WindowComboBox = New System.Windows.Forms.ComboBox
            Me.WindowLabel = New System.Windows.Forms.Label
            Me.AnalysisModeComboBox = New System.Windows.Forms.ComboBox
            Me.AnalysisModeLabel = New System.Windows.Forms.Label
            Me.HarmonicpResultDataGrid = New System.Windows.Forms.DataGrid
            Me.FetchResultLabel = New System.Windows.Forms.Label
            Me.FetchResultButton = New System.Windows.Forms.Button
            Me.FetchResultRichTextBox = New System.Windows.Forms.RichTextBox
            Me.HarmonicCountNumericUpDown = New System.Windows.Forms.NumericUpDown
            Me.HarmonicCountLabel = New System.Windows.Forms.Label
            Me.THDResultButton = New System.Windows.Forms.Button
            Me.THDUnitComboBox = New System.Windows.Forms.ComboBox
            Me.THDResultTextBox = New System.Windows.Forms.TextBox
            CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.groupBox1.SuspendLayout()
            CType(Me.WaveformPointsNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.HarmonicpResultDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.HarmonicCountNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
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
            Me.ChannelLabel.Location = New System.Drawing.Point(24, 160)
            Me.ChannelLabel.Name = "ChannelLabel"
            Me.ChannelLabel.Size = New System.Drawing.Size(48, 16)
            Me.ChannelLabel.TabIndex = 3
            Me.ChannelLabel.Text = "Channel"
            '
            'label1
            '
            Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label1.Location = New System.Drawing.Point(240, 128)
            Me.label1.Name = "label1"
            Me.label1.Size = New System.Drawing.Size(160, 32)
            Me.label1.TabIndex = 11
            Me.label1.Text = "Graph Analysis"
            '
            'MonitorSettingButton
            '
            Me.MonitorSettingButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MonitorSettingButton.Location = New System.Drawing.Point(432, 16)
            Me.MonitorSettingButton.Name = "MonitorSettingButton"
            Me.MonitorSettingButton.Size = New System.Drawing.Size(120, 23)
            Me.MonitorSettingButton.TabIndex = 13
            Me.MonitorSettingButton.Text = "Apply Monitor Setting"
            AddHandler Me.MonitorSettingButton.Click, AddressOf Me.MonitorSettingButton_Click
            '
            'ChannelNumericUpDown
            '
            Me.ChannelNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ChannelNumericUpDown.Location = New System.Drawing.Point(24, 176)
            Me.ChannelNumericUpDown.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
            Me.ChannelNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.ChannelNumericUpDown.Name = "ChannelNumericUpDown"
            Me.ChannelNumericUpDown.Size = New System.Drawing.Size(40, 20)
            Me.ChannelNumericUpDown.TabIndex = 14
            Me.ChannelNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
            '
            'HarmonicResultLabel
            '
            Me.HarmonicResultLabel.Location = New System.Drawing.Point(336, 344)
            Me.HarmonicResultLabel.Name = "HarmonicResultLabel"
            Me.HarmonicResultLabel.Size = New System.Drawing.Size(112, 16)
            Me.HarmonicResultLabel.TabIndex = 15
            Me.HarmonicResultLabel.Text = "Result:"
            '
            'HarmonicResultButton
            '
            Me.HarmonicResultButton.Location = New System.Drawing.Point(552, 328)
            Me.HarmonicResultButton.Name = "HarmonicResultButton"
            Me.HarmonicResultButton.Size = New System.Drawing.Size(96, 23)
            Me.HarmonicResultButton.TabIndex = 13
            Me.HarmonicResultButton.Text = "Harmonic Result"
            AddHandler Me.HarmonicResultButton.Click, AddressOf Me.HarmonicResultButton_Click
            '
            'groupBox1
            '
            Me.groupBox1.Controls.Add(Me.WaveformPointsNumericUpDown)
            Me.groupBox1.Controls.Add(Me.WaveformPointsLabel)
            Me.groupBox1.Controls.Add(Me.TrgSourceComboBox)
            Me.groupBox1.Controls.Add(Me.TrgSourceLabel)
            Me.groupBox1.Controls.Add(Me.WindowComboBox)
            Me.groupBox1.Controls.Add(Me.WindowLabel)
            Me.groupBox1.Controls.Add(Me.AnalysisModeComboBox)
            Me.groupBox1.Controls.Add(Me.AnalysisModeLabel)
            Me.groupBox1.Controls.Add(Me.MonitorSettingButton)
            Me.groupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.groupBox1.Location = New System.Drawing.Point(80, 160)
            Me.groupBox1.Name = "groupBox1"
            Me.groupBox1.Size = New System.Drawing.Size(568, 160)
            Me.groupBox1.TabIndex = 21
            Me.groupBox1.TabStop = False
            Me.groupBox1.Text = "Monitor Setting"
            '
            'WaveformPointsNumericUpDown
            '
            Me.WaveformPointsNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.WaveformPointsNumericUpDown.Location = New System.Drawing.Point(432, 128)
            Me.WaveformPointsNumericUpDown.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
            Me.WaveformPointsNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.WaveformPointsNumericUpDown.Name = "WaveformPointsNumericUpDown"
            Me.WaveformPointsNumericUpDown.Size = New System.Drawing.Size(96, 20)
            Me.WaveformPointsNumericUpDown.TabIndex = 7
            Me.WaveformPointsNumericUpDown.Value = New Decimal(New Integer() {256, 0, 0, 0})
            '
            'WaveformPointsLabel
            '
            Me.WaveformPointsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.WaveformPointsLabel.Location = New System.Drawing.Point(432, 112)
            Me.WaveformPointsLabel.Name = "WaveformPointsLabel"
            Me.WaveformPointsLabel.Size = New System.Drawing.Size(96, 16)
            Me.WaveformPointsLabel.TabIndex = 6
            Me.WaveformPointsLabel.Text = "Waveform Points"
            '
            'TrgSourceComboBox
            '
            Me.TrgSourceComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TrgSourceComboBox.Location = New System.Drawing.Point(40, 128)
            Me.TrgSourceComboBox.Name = "TrgSourceComboBox"
            Me.TrgSourceComboBox.Size = New System.Drawing.Size(368, 21)
            Me.TrgSourceComboBox.TabIndex = 5
            '
            'TrgSourceLabel
            '
            Me.TrgSourceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TrgSourceLabel.Location = New System.Drawing.Point(40, 112)
            Me.TrgSourceLabel.Name = "TrgSourceLabel"
            Me.TrgSourceLabel.Size = New System.Drawing.Size(100, 16)
            Me.TrgSourceLabel.TabIndex = 4
            Me.TrgSourceLabel.Text = "Trigger Source"
            '
            'WindowComboBox
            '
            Me.WindowComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.WindowComboBox.Location = New System.Drawing.Point(40, 88)
            Me.WindowComboBox.Name = "WindowComboBox"
            Me.WindowComboBox.Size = New System.Drawing.Size(368, 21)
            Me.WindowComboBox.TabIndex = 3
            '
            'WindowLabel
            '
            Me.WindowLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.WindowLabel.Location = New System.Drawing.Point(40, 72)
            Me.WindowLabel.Name = "WindowLabel"
            Me.WindowLabel.Size = New System.Drawing.Size(100, 16)
            Me.WindowLabel.TabIndex = 2
            Me.WindowLabel.Text = "Window"
            '
            'AnalysisModeComboBox
            '
            Me.AnalysisModeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AnalysisModeComboBox.Location = New System.Drawing.Point(40, 48)
            Me.AnalysisModeComboBox.Name = "AnalysisModeComboBox"
            Me.AnalysisModeComboBox.Size = New System.Drawing.Size(368, 21)
            Me.AnalysisModeComboBox.TabIndex = 1
            AddHandler Me.AnalysisModeComboBox.SelectedIndexChanged, AddressOf Me.AnalysisModeComboBox_SelectedIndexChanged
            '
            'AnalysisModeLabel
            '
            Me.AnalysisModeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AnalysisModeLabel.Location = New System.Drawing.Point(40, 32)
            Me.AnalysisModeLabel.Name = "AnalysisModeLabel"
            Me.AnalysisModeLabel.Size = New System.Drawing.Size(100, 16)
            Me.AnalysisModeLabel.TabIndex = 0
            Me.AnalysisModeLabel.Text = "Analysis Mode"
            '
            'HarmonicpResultDataGrid
            '
            Me.HarmonicpResultDataGrid.DataMember = ""
            Me.HarmonicpResultDataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
            Me.HarmonicpResultDataGrid.Location = New System.Drawing.Point(336, 360)
            Me.HarmonicpResultDataGrid.Name = "HarmonicpResultDataGrid"
            Me.HarmonicpResultDataGrid.Size = New System.Drawing.Size(248, 136)
            Me.HarmonicpResultDataGrid.TabIndex = 24
            '
            'FetchResultLabel
            '
            Me.FetchResultLabel.Location = New System.Drawing.Point(24, 344)
            Me.FetchResultLabel.Name = "FetchResultLabel"
            Me.FetchResultLabel.Size = New System.Drawing.Size(120, 16)
            Me.FetchResultLabel.TabIndex = 15
            Me.FetchResultLabel.Text = "Result:"
            '
            'FetchResultButton
            '
            Me.FetchResultButton.Location = New System.Drawing.Point(184, 328)
            Me.FetchResultButton.Name = "FetchResultButton"
            Me.FetchResultButton.Size = New System.Drawing.Size(136, 24)
            Me.FetchResultButton.TabIndex = 13
            Me.FetchResultButton.Text = "Fetch Result"
            AddHandler Me.FetchResultButton.Click, AddressOf Me.FetchResult_Click
            '
            'FetchResultRichTextBox
            '
            Me.FetchResultRichTextBox.BackColor = System.Drawing.SystemColors.Control
            Me.FetchResultRichTextBox.Location = New System.Drawing.Point(24, 360)
            Me.FetchResultRichTextBox.Name = "FetchResultRichTextBox"
            Me.FetchResultRichTextBox.ReadOnly = True
            Me.FetchResultRichTextBox.Size = New System.Drawing.Size(296, 200)
            Me.FetchResultRichTextBox.TabIndex = 25
            Me.FetchResultRichTextBox.Text = ""
            '
            'HarmonicCountNumericUpDown
            '
            Me.HarmonicCountNumericUpDown.Location = New System.Drawing.Point(592, 376)
            Me.HarmonicCountNumericUpDown.Maximum = New Decimal(New Integer() {21, 0, 0, 0})
            Me.HarmonicCountNumericUpDown.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
            Me.HarmonicCountNumericUpDown.Name = "HarmonicCountNumericUpDown"
            Me.HarmonicCountNumericUpDown.Size = New System.Drawing.Size(56, 20)
            Me.HarmonicCountNumericUpDown.TabIndex = 26
            Me.HarmonicCountNumericUpDown.Value = New Decimal(New Integer() {6, 0, 0, 0})
            '
            'HarmonicCountLabel
            '
            Me.HarmonicCountLabel.Location = New System.Drawing.Point(592, 360)
            Me.HarmonicCountLabel.Name = "HarmonicCountLabel"
            Me.HarmonicCountLabel.Size = New System.Drawing.Size(48, 16)
            Me.HarmonicCountLabel.TabIndex = 27
            Me.HarmonicCountLabel.Text = "Count:"
            '
            'THDResultButton
            '
            Me.THDResultButton.Location = New System.Drawing.Point(552, 504)
            Me.THDResultButton.Name = "THDResultButton"
            Me.THDResultButton.Size = New System.Drawing.Size(96, 23)
            Me.THDResultButton.TabIndex = 13
            Me.THDResultButton.Text = "Get THD Result"
            AddHandler Me.THDResultButton.Click, AddressOf Me.THDResultButton_Click
            '
            'THDUnitComboBox
            '
            Me.THDUnitComboBox.Location = New System.Drawing.Point(400, 536)
            Me.THDUnitComboBox.Name = "THDUnitComboBox"
            Me.THDUnitComboBox.Size = New System.Drawing.Size(248, 21)
            Me.THDUnitComboBox.TabIndex = 28
            '
            'THDResultTextBox
            '
            Me.THDResultTextBox.Location = New System.Drawing.Point(336, 536)
            Me.THDResultTextBox.Name = "THDResultTextBox"
            Me.THDResultTextBox.ReadOnly = True
            Me.THDResultTextBox.Size = New System.Drawing.Size(64, 20)
            Me.THDResultTextBox.TabIndex = 29
            Me.THDResultTextBox.Text = ""
            '
            'Form1
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(672, 574)
            Me.Controls.Add(Me.THDResultTextBox)
            Me.Controls.Add(Me.THDUnitComboBox)
            Me.Controls.Add(Me.HarmonicCountLabel)
            Me.Controls.Add(Me.HarmonicCountNumericUpDown)
            Me.Controls.Add(Me.FetchResultRichTextBox)
            Me.Controls.Add(Me.HarmonicpResultDataGrid)
            Me.Controls.Add(Me.groupBox1)
            Me.Controls.Add(Me.HarmonicResultLabel)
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
            Me.Controls.Add(Me.HarmonicResultButton)
            Me.Controls.Add(Me.FetchResultLabel)
            Me.Controls.Add(Me.FetchResultButton)
            Me.Controls.Add(Me.THDResultButton)
            Me.Name = "Form1"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Graph Analysis"
            CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
            Me.groupBox1.ResumeLayout(False)
            CType(Me.WaveformPointsNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.HarmonicpResultDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.HarmonicCountNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
