' Windows Forms front end for an AgilentU8903x driver session that loads a user-defined
' (arbitrary) filter and selects it as a channel's low-pass, high-pass or weighting filter. All
' handlers share the single Driver field. Open Session creates it, and the other instrument
' buttons use it without a null check, so any error (including a missing session) is caught and
' shown in a message box. The expected order is to open the session, download the filter data, and
' then choose the custom filter for a channel.
Imports System
Imports Agilent.AgilentU8903x.Interop


Namespace AnalogAnalyzerArbFilter.AnalogAnalyzerArbFilter

    Public Class Form1
        Inherits System.Windows.Forms.Form

        Dim Driver As AgilentU8903x = Nothing

        Public Sub New()
            MyBase.New()

            '
            ' Required for Windows Form Designer support
            '
            InitializeComponent()

            '
            ' Additional initialization code
            '
            CategoryComboBox.DataSource = System.Enum.GetValues(GetType(AgilentU8903xFilterCategoryEnum))
        End Sub

        <System.STAThread()> _
        Public Shared Sub Main()
            System.Windows.Forms.Application.Run(New Form1())
        End Sub

        Private Sub OpenSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Closes any initialized session before replacing it, so reopening does not leave the
            ' earlier connection open.
            If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
            Driver = New AgilentU8903x
            Try
                ' Following the IVI Initialize parameter order, this skips the ID query, resets
                ' the instrument and passes the option string from the text box.
                Driver.Initialize(ResourceNameTextBox.Text, False, True, DriverSetupTextBox.Text)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try
        End Sub


        Private Sub CloseSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                Driver.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try
        End Sub

        Private Sub GetIdentityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                InstrManufacturerTextBox.Text = Driver.Identity.InstrumentManufacturer
                SupportedInstrModelTextBox.Text = Driver.Identity.SupportedInstrumentModels
                DescriptionTextBox.Text = Driver.Identity.Description
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try
        End Sub


        Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Driver IsNot Nothing AndAlso Driver.Initialized Then Driver.Close()
            Windows.Forms.Application.Exit()
        End Sub

        Private Sub DownloadArbButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)

            Dim CountLines As Integer
            ' An empty text box yields zero lines, so the download stops here before anything is
            ' sent.
            CountLines = DataPointsTextBox.Lines.GetLength(0)

            If CountLines < 1 Then
                MessageBox.Show("Total Points of data must greater than 1.")
                Exit Sub
            End If

            Dim sDataPoints As String
            ' Each line maps to the element at the same index, and blank lines stay 0.0; for
            ' example, the lines "0.5", "" and "0.25" become {0.5, 0, 0.25}.
            Dim dDataPoints(CountLines - 1) As Single
            sDataPoints = ""

            Dim i As Integer
            Try
                For i = 0 To CountLines - 1
                    sDataPoints = DataPointsTextBox.Lines.GetValue(i).ToString
                    If sDataPoints <> "" Then
                        ' Non-numeric text throws here and is reported by the Catch block, so the
                        ' filter is never downloaded.
                        dDataPoints(i) = Convert.ToSingle(sDataPoints)
                    End If
                Next i

                ' The section and group-delay spinner values are converted from Decimal to Int32
                ' before the points array is sent under the selected category.
                Driver.AnalogAnalyzer.Filter.DownloadArbFilter(CType(CategoryComboBox.SelectedItem, AgilentU8903xFilterCategoryEnum), Convert.ToInt32(SectionNumericUpDown.Value), Convert.ToInt32(GroupDelayNumericUpDown.Value), dDataPoints)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try

        End Sub

        Private Sub CustomLPFButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)

            Try
                ' The channel index is passed as the spinner's text, so a value of 1 becomes "1".
                Driver.AnalogAnalyzer.Filter.LowPassFilter(ChannelNumericUpDown.Value.ToString) = AgilentU8903xAnalogAnalyzerLPFEnum.AgilentU8903xAnalogAnalyzerLPFEnumArbFilter
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try
        End Sub

        Private Sub CustomHPFButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                ' This selects the downloaded arbitrary filter as the high-pass filter for the
                ' chosen channel.
                Driver.AnalogAnalyzer.Filter.HighPassFilter(ChannelNumericUpDown.Value.ToString) = AgilentU8903xAnalogAnalyzerHPFEnum.AgilentU8903xAnalogAnalyzerHPFEnumArbFilter
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try
        End Sub

        Private Sub CustomWeightingButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)

            Try
                ' This selects the downloaded arbitrary filter as the weighting filter for the
                ' chosen channel.
                Driver.AnalogAnalyzer.Filter.WeightingFilter(ChannelNumericUpDown.Value.ToString) = AgilentU8903xAnalogAnalyzerWeightingEnum.AgilentU8903xAnalogAnalyzerWeightingEnumArbFilter
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error Message")
            End Try

        End Sub

    End Class

End Namespace
