Namespace AnalogAnalyzerArbFilter.AnalogAnalyzerArbFilter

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

        Private components As System.ComponentModel.Container = Nothing
        Private DownloadArbButton As System.Windows.Forms.Button
        Private ChannelNumericUpDown As System.Windows.Forms.NumericUpDown
        Private SectionNumericUpDown As System.Windows.Forms.NumericUpDown
        Private GroupDelayNumericUpDown As System.Windows.Forms.NumericUpDown
        Private SectionLabel As System.Windows.Forms.Label
        Private GroupDelayLabel As System.Windows.Forms.Label
        Private DataPointsTextBox As System.Windows.Forms.TextBox
        Private CustomLPFButton As System.Windows.Forms.Button
        Private DataPointsLabel As System.Windows.Forms.Label
        Private CategoryComboBox As System.Windows.Forms.ComboBox
        Private CategoryLabel As System.Windows.Forms.Label
        Private CustomHPFButton As System.Windows.Forms.Button
        Private CustomWeightingButton As System.Windows.Forms.Button
        Private groupBox1 As System.Windows.Forms.GroupBox
        Private richTextBox1 As System.Windows.Forms.RichTextBox
        Private richTextBox2 As System.Windows.Forms.RichTextBox

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region " Windows Form Designer generated code "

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
            Me.SectionNumericUpDown = New System.Windows.Forms.NumericUpDown()
            Me.GroupDelayNumericUpDown = New System.Windows.Forms.NumericUpDown()
            Me.SectionLabel = New System.Windows.Forms.Label()
            Me.GroupDelayLabel = New System.Windows.Forms.Label()
            Me.label1 = New System.Windows.Forms.Label()
            Me.DataPointsTextBox = New System.Windows.Forms.TextBox()
            Me.DownloadArbButton = New System.Windows.Forms.Button()
            Me.CustomLPFButton = New System.Windows.Forms.Button()
            Me.ChannelNumericUpDown = New System.Windows.Forms.NumericUpDown()
            Me.DataPointsLabel = New System.Windows.Forms.Label()
            Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
            Me.CategoryLabel = New System.Windows.Forms.Label()
            Me.CustomHPFButton = New System.Windows.Forms.Button()
            Me.CustomWeightingButton = New System.Windows.Forms.Button()
            Me.groupBox1 = New System.Windows.Forms.GroupBox()
            Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
            Me.richTextBox2 = New System.Windows.Forms.RichTextBox()
            CType(Me.SectionNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GroupDelayNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.groupBox1.SuspendLayout()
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
            Me.ChannelLabel.Location = New System.Drawing.Point(264, 304)
            Me.ChannelLabel.Name = "ChannelLabel"
            Me.ChannelLabel.Size = New System.Drawing.Size(48, 16)
            Me.ChannelLabel.TabIndex = 3
            Me.ChannelLabel.Text = "Channel"
            '
            'SectionNumericUpDown
            '
            Me.SectionNumericUpDown.Location = New System.Drawing.Point(320, 32)
            Me.SectionNumericUpDown.Name = "SectionNumericUpDown"
            Me.SectionNumericUpDown.TabIndex = 6
            Me.SectionNumericUpDown.Value = New Decimal(New Integer() {4, 0, 0, 0})
            '
            'GroupDelayNumericUpDown
            '
            Me.GroupDelayNumericUpDown.Location = New System.Drawing.Point(472, 32)
            Me.GroupDelayNumericUpDown.Name = "GroupDelayNumericUpDown"
            Me.GroupDelayNumericUpDown.TabIndex = 6
            Me.GroupDelayNumericUpDown.Value = New Decimal(New Integer() {2, 0, 0, 0})
            '
            'SectionLabel
            '
            Me.SectionLabel.Location = New System.Drawing.Point(320, 16)
            Me.SectionLabel.Name = "SectionLabel"
            Me.SectionLabel.Size = New System.Drawing.Size(128, 16)
            Me.SectionLabel.TabIndex = 10
            Me.SectionLabel.Text = "Section"
            '
            'GroupDelayLabel
            '
            Me.GroupDelayLabel.Location = New System.Drawing.Point(472, 16)
            Me.GroupDelayLabel.Name = "GroupDelayLabel"
            Me.GroupDelayLabel.Size = New System.Drawing.Size(72, 16)
            Me.GroupDelayLabel.TabIndex = 10
            Me.GroupDelayLabel.Text = "Group Delay"
            '
            'label1
            '
            Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label1.Location = New System.Drawing.Point(152, 128)
            Me.label1.Name = "label1"
            Me.label1.Size = New System.Drawing.Size(304, 32)
            Me.label1.TabIndex = 11
            Me.label1.Text = "Analog Analyzer - Custom Filter"
            '
            'DataPointsTextBox
            '
            Me.DataPointsTextBox.Location = New System.Drawing.Point(40, 232)
            Me.DataPointsTextBox.Multiline = True
            Me.DataPointsTextBox.Name = "DataPointsTextBox"
            Me.DataPointsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.DataPointsTextBox.Size = New System.Drawing.Size(272, 56)
            Me.DataPointsTextBox.TabIndex = 12
            Me.DataPointsTextBox.Text = "3.5" & ChrW(13) & ChrW(10) & "2.3" & ChrW(13) & ChrW(10) & "4.5" & ChrW(13) & ChrW(10) & "3.3" & ChrW(13) & ChrW(10) & "2.21" & ChrW(13) & _
            ChrW(10) & "1.234"
            '
            'DownloadArbButton
            '
            Me.DownloadArbButton.Location = New System.Drawing.Point(344, 264)
            Me.DownloadArbButton.Name = "DownloadArbButton"
            Me.DownloadArbButton.Size = New System.Drawing.Size(272, 23)
            Me.DownloadArbButton.TabIndex = 13
            Me.DownloadArbButton.Text = "Press To Download Custon Filter to Instrument"
            AddHandler Me.DownloadArbButton.Click, AddressOf Me.DownloadArbButton_Click
            '
            'CustomLPFButton
            '
            Me.CustomLPFButton.Location = New System.Drawing.Point(344, 304)
            Me.CustomLPFButton.Name = "CustomLPFButton"
            Me.CustomLPFButton.Size = New System.Drawing.Size(272, 23)
            Me.CustomLPFButton.TabIndex = 13
            Me.CustomLPFButton.Text = "Press To Set Custom Lowpass Filter"
            AddHandler Me.CustomLPFButton.Click, AddressOf Me.CustomLPFButton_Click
            '
            'ChannelNumericUpDown
            '
            Me.ChannelNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ChannelNumericUpDown.Location = New System.Drawing.Point(264, 320)
            Me.ChannelNumericUpDown.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
            Me.ChannelNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
            Me.ChannelNumericUpDown.Name = "ChannelNumericUpDown"
            Me.ChannelNumericUpDown.Size = New System.Drawing.Size(40, 29)
            Me.ChannelNumericUpDown.TabIndex = 14
            Me.ChannelNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
            '
            'DataPointsLabel
            '
            Me.DataPointsLabel.Location = New System.Drawing.Point(40, 216)
            Me.DataPointsLabel.Name = "DataPointsLabel"
            Me.DataPointsLabel.Size = New System.Drawing.Size(272, 16)
            Me.DataPointsLabel.TabIndex = 15
            Me.DataPointsLabel.Text = "Enter the data points in the collection (one per line):"
            '
            'CategoryComboBox
            '
            Me.CategoryComboBox.Location = New System.Drawing.Point(40, 192)
            Me.CategoryComboBox.Name = "CategoryComboBox"
            Me.CategoryComboBox.Size = New System.Drawing.Size(272, 21)
            Me.CategoryComboBox.TabIndex = 16
            '
            'CategoryLabel
            '
            Me.CategoryLabel.Location = New System.Drawing.Point(40, 176)
            Me.CategoryLabel.Name = "CategoryLabel"
            Me.CategoryLabel.Size = New System.Drawing.Size(128, 16)
            Me.CategoryLabel.TabIndex = 10
            Me.CategoryLabel.Text = "Category"
            '
            'CustomHPFButton
            '
            Me.CustomHPFButton.Location = New System.Drawing.Point(344, 336)
            Me.CustomHPFButton.Name = "CustomHPFButton"
            Me.CustomHPFButton.Size = New System.Drawing.Size(272, 23)
            Me.CustomHPFButton.TabIndex = 13
            Me.CustomHPFButton.Text = "Press To Set Custom Highpass Filter"
            AddHandler Me.CustomHPFButton.Click, AddressOf Me.CustomHPFButton_Click
            '
            'CustomWeightingButton
            '
            Me.CustomWeightingButton.Location = New System.Drawing.Point(344, 368)
            Me.CustomWeightingButton.Name = "CustomWeightingButton"
            Me.CustomWeightingButton.Size = New System.Drawing.Size(272, 23)
            Me.CustomWeightingButton.TabIndex = 13
            Me.CustomWeightingButton.Text = "Press To Set Custom Weighting Filter"
            AddHandler Me.CustomWeightingButton.Click, AddressOf Me.CustomWeightingButton_Click
            '
            'groupBox1
            '
            Me.groupBox1.Controls.Add(Me.SectionNumericUpDown)
            Me.groupBox1.Controls.Add(Me.SectionLabel)
            Me.groupBox1.Controls.Add(Me.GroupDelayLabel)
            Me.groupBox1.Controls.Add(Me.GroupDelayNumericUpDown)
            Me.groupBox1.Controls.Add(Me.richTextBox2)
            Me.groupBox1.Location = New System.Drawing.Point(24, 160)
            Me.groupBox1.Name = "groupBox1"
            Me.groupBox1.Size = New System.Drawing.Size(624, 136)
            Me.groupBox1.TabIndex = 17
            Me.groupBox1.TabStop = False
            Me.groupBox1.Text = "Custom Filter"
            '
            'richTextBox1
            '
            Me.richTextBox1.BackColor = System.Drawing.SystemColors.Control
            Me.richTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.richTextBox1.Location = New System.Drawing.Point(72, 304)
            Me.richTextBox1.Name = "richTextBox1"
            Me.richTextBox1.Size = New System.Drawing.Size(184, 48)
            Me.richTextBox1.TabIndex = 18
            Me.richTextBox1.Text = "3. Specific the channel." & ChrW(10) & "4. Press on relevant button which you wish to set the custom " & _
            "filter."
            '
            'richTextBox2
            '
            Me.richTextBox2.BackColor = System.Drawing.SystemColors.Control
            Me.richTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.richTextBox2.Location = New System.Drawing.Point(320, 56)
            Me.richTextBox2.Name = "richTextBox2"
            Me.richTextBox2.Size = New System.Drawing.Size(272, 40)
            Me.richTextBox2.TabIndex = 18
            Me.richTextBox2.Text = "1. Enter the parameters and data points on the left." & ChrW(10) & "2. Press the bu" & _
            "tton below to download this custom filter to instrument."
            '
            'Form1
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(672, 398)
            Me.Controls.Add(Me.richTextBox1)
            Me.Controls.Add(Me.CategoryComboBox)
            Me.Controls.Add(Me.DataPointsLabel)
            Me.Controls.Add(Me.ChannelNumericUpDown)
            Me.Controls.Add(Me.DownloadArbButton)
            Me.Controls.Add(Me.DataPointsTextBox)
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
            Me.Controls.Add(Me.CustomLPFButton)
            Me.Controls.Add(Me.CategoryLabel)
            Me.Controls.Add(Me.CustomHPFButton)
            Me.Controls.Add(Me.CustomWeightingButton)
            Me.Controls.Add(Me.groupBox1)
            Me.Name = "Form1"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Analog Generator Arbitrary Waveform"
            CType(Me.SectionNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GroupDelayNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ChannelNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
            Me.groupBox1.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
