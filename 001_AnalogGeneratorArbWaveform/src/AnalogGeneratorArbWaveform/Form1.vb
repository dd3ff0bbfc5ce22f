' Drives an instrument's analog generator through its COM interop driver from a Windows Forms
' panel. Open Session creates and initializes the shared Driver field. Every other handler reads
' channel and setting values from the form and writes them through that driver, and driver
' exceptions are shown in a message box. A session must therefore be opened before any other
' button or list is used.
Imports Agilent.AgilentU8903x

Namespace AnalogGeneratorArbWaveform.AnalogGeneratorArbWaveform
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        OutputTypeComboBox.DataSource = [Enum].GetValues(GetType(Interop.AgilentU8903xAnalogGeneratorOutputTypeEnum))
        ImpedanceComboBox.DataSource = [Enum].GetValues(GetType(Interop.AgilentU8903xAnalogGeneratorOutputImpedanceEnum))


        ' The handlers are attached only after the data sources are set, so filling the lists does
        ' not send settings to the driver.
        AddHandler OutputTypeComboBox.SelectedIndexChanged, AddressOf OutputTypeComboBox_SelectedIndexChanged
        AddHandler ImpedanceComboBox.SelectedIndexChanged, AddressOf ImpedanceComboBox_SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The form and the COM driver run on a single-threaded apartment thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub


    Private Sub OpenSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any session that is already initialized is closed before Driver is replaced, so
        ' reopening does not leave the old session open.
        If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
        Driver = New Interop.AgilentU8903xClass()
        Try
            ' The resource name and setup string come from the text boxes, and the two middle
            ' flags are fixed.
            Driver.Initialize(ResourceNameTextBox.Text, False, True, DriverSetupTextBox.Text)
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub CloseSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Driver.Close()
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub GetIdentityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer
            SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels
            DescriptionTextBox.Text = Driver.Identity.Description
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The session is closed only if one is open, so Exit also works before Open Session.
        If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub OutputButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The button's caption holds the output state. "Output ON" means the output is off
            ' now, so a click enables it and flips the caption.
            Select Case OutputButton.Text
                Case "Output ON"
                    ' The channel is addressed by the text of the up-down value, for example 1
                    ' gives "1".
                    Driver.AnalogGenerator.Output.Enabled(ChannelNumericUpDown.Value.ToString()) = True
                    OutputButton.Text = "Output OFF"
                Case "Output OFF"
                    Driver.AnalogGenerator.Output.Enabled(ChannelNumericUpDown.Value.ToString()) = False
                    OutputButton.Text = "Output ON"
            End Select
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub ImpedanceComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ImpedanceVal As Interop.AgilentU8903xAnalogGeneratorOutputImpedanceEnum
        ' The parse ignores case and turns the selected name back into the enum value.
        ImpedanceVal = [Enum].Parse(GetType(Interop.AgilentU8903xAnalogGeneratorOutputImpedanceEnum), ImpedanceComboBox.SelectedItem.ToString, True)
        Try
            Driver.AnalogGenerator.Output.Impedance(ChannelNumericUpDown.Value.ToString()) = ImpedanceVal
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub OutputTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TypeVal As Interop.AgilentU8903xAnalogGeneratorOutputTypeEnum
        TypeVal = [Enum].Parse(GetType(Interop.AgilentU8903xAnalogGeneratorOutputTypeEnum), OutputTypeComboBox.SelectedItem.ToString, True)
        Try
            Driver.AnalogGenerator.Output.Type(ChannelNumericUpDown.Value.ToString()) = TypeVal
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    Private Sub SetToChannelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim WaveformType As Interop.AgilentU8903xAnalogGeneratorWaveformEnum
        ' The channel's waveform type is always set to arbitrary, and the points themselves are
        ' sent by the download button.
        WaveformType = Interop.AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformArbitrary
        Try
            Driver.AnalogGenerator.WaveformConfig.WaveformType(ChannelNumericUpDown.Value.ToString()) = WaveformType
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

    ''' <summary>
    ''' This field is shared by all handlers and stays Nothing until Open Session runs.
    ''' </summary>
    Dim Driver As Interop.AgilentU8903x = Nothing
    Private Sub DownloadArbButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nLen As Integer
        ' The point count is the number of text box lines, including blank ones.
        nLen = dataPointsTextBox.Lines.GetLength(0)

        ' Fewer than 32 lines are rejected, so exactly 32 lines are accepted.
        If nLen < 32 Then
            System.Windows.Forms.MessageBox.Show("Total Points of data must greater than 32.")
            Return
        End If

        Dim fData(0 To nLen - 1) As Single
        Dim i As Integer
        Dim strBuf As String
        strBuf = ""

        Try
            For i = 0 To nLen - 1
                strBuf = dataPointsTextBox.Lines.GetValue(i).ToString

                ' A blank line leaves its element at zero and still counts as a point. For
                ' example, 40 lines with 2 blank ones send 40 samples, 2 of them zero. Non-numeric
                ' text throws, so nothing is downloaded.
                If strBuf <> "" Then
                    fData(i) = Convert.ToSingle(strBuf)
                End If
            Next i

            ' The peak voltage and DC offset are taken from the up-downs as Double and sent
            ' together with the sample array.
            Driver.AnalogGenerator.WaveformConfig.DownloadArbWaveform(Convert.ToDouble(VPeakNumericUpDown.Value), Convert.ToDouble(DcOffsetNumericUpDown.Value), fData)
        Catch Ex As System.Exception
            System.Windows.Forms.MessageBox.Show(Ex.Message, "Error Message")
        End Try
    End Sub

End Class
End Namespace
