' The session jobs of the six VB programs, each through its own form.
Public Class SessionTests
    ''' <summary>
    ''' Each theory below runs once per form type listed here, six forms in all, and each form is
    ''' created and shown by Shown.
    ''' </summary>
    Public Shared ReadOnly Forms As New TheoryData(Of Type) From {
        GetType(AnalogGeneratorArbWaveform.AnalogGeneratorArbWaveform.Form1),
        GetType(GraphAnalysis.GraphAnalysis.Form1),
        GetType(PerformSweepCustomPoints.PerformSweepCustomPoints.Form1),
        GetType(AnalogAnalyzerArbFilter.AnalogAnalyzerArbFilter.Form1),
        GetType(AnalogAnalyzer.AnalogAnalyzer.Form1),
        GetType(AnalogGenerator.AnalogGenerator.Form1)}

    <Theory, MemberData(NameOf(Forms))>
    Public Sub OpenIdentifyAndClose(ByVal formType As Type)
        ' Shown is used rather than Opened because opening the session is the step under test.
        Using f As Form = Shown(formType)
            Dim shownBoxes As List(Of String) = Dialogs(Sub()
                                                            Click(f, "OpenSessionButton")
                                                            Click(f, "GetIdentityButton")
                                                        End Sub)
            ' No box during open and identity means both succeeded, and the three checks then read
            ' the identity text boxes.
            Assert.Empty(shownBoxes)
            Assert.Contains("Stand-in", Find(Of TextBox)(f, "InstrManufacturerTextBox").Text)
            Assert.Contains("U8903A", Find(Of TextBox)(f, "SupportedInstrModelTextBox").Text)
            Assert.Contains("stand-in", Find(Of TextBox)(f, "DescriptionTextBox").Text)

            ' After closing, the two clicks together raise exactly one box, and its text reports
            ' the closed session instead of an identity.
            shownBoxes = Dialogs(Sub()
                                     Click(f, "CloseSessionButton")
                                     Click(f, "GetIdentityButton")
                                 End Sub)
            Assert.Equal({"The session is closed."}, shownBoxes)
        End Using
    End Sub

    <Theory, MemberData(NameOf(Forms))>
    Public Sub EmptyResourceNameIsRefused(ByVal formType As Type)
        Using f As Form = Shown(formType)
            ' An empty name makes the open click show exactly this one box and nothing more.
            Find(Of TextBox)(f, "ResourceNameTextBox").Text = ""
            Assert.Equal({"The VISA resource name is empty."}, Dialogs(Sub() Click(f, "OpenSessionButton")))
        End Using
    End Sub
End Class
