' Drives a program's own Form1 as a user would: shows it, finds its controls by name, clicks its
' buttons, answers its message boxes, and reaches the instrument through the form's Driver field.
Friend Module Ui
    Friend Function Shown(ByVal formType As Type) As Form
        Dim f As Form = DirectCast(Activator.CreateInstance(formType), Form)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Friend Function Shown(Of T As {Form, New})() As T
        Return DirectCast(Shown(GetType(T)), T)
    End Function

    Friend Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return DirectCast(f.Controls.Find(name, True).Single(), T)
    End Function

    Friend Sub Click(ByVal f As Form, ByVal name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Friend Sub SetValue(ByVal f As Form, ByVal box As String, ByVal value As Decimal)
        Find(Of NumericUpDown)(f, box).Value = value
    End Sub

    Friend Sub Choose(ByVal f As Form, ByVal box As String, ByVal item As Object)
        Find(Of ComboBox)(f, box).SelectedItem = item
    End Sub

    Friend Function Driver(ByVal f As Form) As AgilentU8903x
        Return f.GetType().GetField("Driver", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Opens a session with the form's own Resource Name and Driver Setup.
    Friend Function Opened(Of T As {Form, New})() As T
        Dim f As T = Shown(Of T)()
        Assert.Empty(Dialogs(Sub() Click(f, "OpenSessionButton")))
        Return f
    End Function

    ' Runs the action, answering each message box it shows; returns the boxes' texts.
    Friend Function Dialogs(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Dim poll As New Timer With {.Interval = 20}
        AddHandler poll.Tick, Sub()
                                  For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).ToList()
                                      texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                      box.DialogResult = answer
                                  Next
                              End Sub
        poll.Start()
        Try
            action()
        Finally
            poll.Stop()
            poll.Dispose()
        End Try
        Return texts
    End Function

    ' Takes a Function 1 reading (Voltage after reset) through the instrument's own analyzer.
    Friend Function Reading(ByVal d As AgilentU8903x, ByVal channel As String) As Double
        d.AnalogAnalyzer.Measurement.Initiate(channel)
        Return d.AnalogAnalyzer.Measurement.Fetch(AgilentU8903xFetchScalarFunctionEnum.AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction1, channel)(0)
    End Function

    ' What the stand-in holds where no driver member reads it back, by a path of field names.
    Friend Function Held(ByVal d As AgilentU8903x, ByVal ParamArray path() As Object) As Object
        Dim value As Object = GetType(AgilentU8903x).GetField("Instr", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
        For Each name As Object In New Object() {"S"}.Concat(path)
            value = If(TypeOf value Is System.Collections.IDictionary, value(name), value.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(value))
        Next
        Return value
    End Function
End Module
