/*
 * Drives the perform-sweep form the way a user would and checks the instrument and the result
 * grid. Each test builds a form with Shown or Opened, changes controls through Find, Choose and
 * SetValue, and presses buttons with Click. Every click runs inside Dialogs, which answers any
 * message box and returns its text, so a test can require no boxes (Assert.Empty) or exact
 * messages. Driver reaches the form's private instrument field so tests can read settings back
 * from it, and Sweep chains the sweep, measurement and start buttons before reading the grid's
 * rows.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Agilent.AgilentU8903x.Interop;
using PerformSweepCustomPoints;
using Xunit;

// Part 007 (perform sweep) through its own form, as a user would: set the controls, click the buttons,
// answer the message boxes, and read the grid or the instrument through the form's Driver field.
public class PerformSweepTests
{
    static PerformSweep.Form1 Shown()
    {
        var f = new PerformSweep.Form1();
        f.Show();
        // Processes messages queued by Show, so the form has finished setting up before any test
        // clicks a button.
        Application.DoEvents();
        return f;
    }

    static PerformSweep.Form1 Opened()
    {
        var f = Shown();
        // An open that raises any message box fails here, so every test built on Opened starts
        // with a working session.
        Assert.Empty(Dialogs(() => Click(f, "OpenSessionButton")));
        return f;
    }

    /// <summary>
    /// Searches child controls too, because most controls sit inside group boxes; Single throws if
    /// the name matches no control or more than one.
    /// </summary>
    static T Find<T>(Form f, string name) where T : Control => (T)f.Controls.Find(name, true).Single();

    static void Click(Form f, string name) => Find<Button>(f, name).PerformClick();

    static void Choose(Form f, string box, object item) => Find<ComboBox>(f, box).SelectedItem = item;

    static void SetValue(Form f, string box, decimal value) => Find<NumericUpDown>(f, box).Value = value;

    /// <summary>
    /// Reads a private instance field by reflection; if the form has no field named Driver,
    /// GetField returns null and the call throws.
    /// </summary>
    static AgilentU8903x Driver(Form f) =>
        (AgilentU8903x)f.GetType().GetField("Driver", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f);

    // Runs the action, answering each message box it shows with OK; returns the boxes' texts.
    static List<string> Dialogs(Action action)
    {
        var texts = new List<string>();
        // This is a Windows Forms timer, so it ticks only while a message loop runs. A modal box
        // pumps its own loop, and that lets the tick close the box that is blocking action.
        using (var poll = new Timer { Interval = 20 })
        {
            poll.Tick += (s, e) =>
            {
                // ToList takes a snapshot first, because closing a box removes it from
                // Application.OpenForms during the loop.
                foreach (var box in Application.OpenForms.Cast<Form>().Where(o => o.Modal).ToList())
                {
                    texts.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
                    box.DialogResult = DialogResult.OK;
                }
            };
            poll.Start();
            // The action runs synchronously inside the using block, so boxes are answered only
            // while it runs; the timer is disposed afterwards.
            action();
        }
        return texts;
    }

    static SweepResult[] Sweep(Form f, decimal start, decimal stop, decimal step)
    {
        SetValue(f, "StartPointNumericUpDown", start);
        SetValue(f, "StopPointNumericUpDown", stop);
        SetValue(f, "StepSizeNumericUpDown", step);
        Assert.Empty(Dialogs(() =>
        {
            Click(f, "SweepSettingButton");
            Click(f, "MeasSettingButton");
            Click(f, "StartSweepButton");
        }));
        // The grid's data source is expected to be a SweepResult array; a different type fails the
        // cast.
        return (SweepResult[])Find<DataGrid>(f, "SweepResultDataGrid").DataSource;
    }

    [Fact]
    public void SessionOpensIdentifiesAndCloses()
    {
        using (var f = Shown())
        {
            Assert.Empty(Dialogs(() =>
            {
                Click(f, "OpenSessionButton");
                Click(f, "GetIdentityButton");
            }));
            Assert.Contains("Stand-in", Find<TextBox>(f, "InstrManufacturerTextBox").Text);
            Assert.Contains("U8903A", Find<TextBox>(f, "SupportedInstrModelTextBox").Text);
            Assert.Contains("stand-in", Find<TextBox>(f, "DescriptionTextBox").Text);
            // Exactly one box must appear across the two clicks, so closing itself raises none.
            Assert.Equal(new[] { "The session is closed." }, Dialogs(() =>
            {
                Click(f, "CloseSessionButton");
                Click(f, "GetIdentityButton");
            }));
        }
    }

    [Fact]
    public void EmptyResourceNameIsRefused()
    {
        using (var f = Shown())
        {
            Find<TextBox>(f, "ResourceNameTextBox").Text = "";
            // The form refuses an empty name before any session opens.
            Assert.Equal(new[] { "The VISA resource name is empty." }, Dialogs(() => Click(f, "OpenSessionButton")));
        }
    }

    [Fact]
    public void GeneratorSettingWritesWaveformAndAmplitudeInItsUnit()
    {
        using (var f = Opened())
        {
            Choose(f, "WaveformTypeComboBox", AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin);
            Choose(f, "UnitComboBox", AgilentU8903xAnalogGeneratorVoltageUnitEnum.AgilentU8903xAnalogGeneratorVoltageUnitVpp);
            SetValue(f, "AmplitudeNumericUpDown", 2);
            Assert.Empty(Dialogs(() => Click(f, "GeneratorButton")));
            var d = Driver(f);
            Assert.Equal(AgilentU8903xAnalogGeneratorWaveformEnum.AgilentU8903xAnalogGeneratorWaveformDSin, d.AnalogGenerator.WaveformConfig.get_WaveformType("1"));
            d.AnalogAnalyzer.Measurement.Initiate("1");
            // A 2 Vpp sine has 1 V peak, and 1 / √2 ≈ 0.707107 is the value matched to six decimal
            // places.
            Assert.Equal(1 / Math.Sqrt(2), d.AnalogAnalyzer.Measurement.Fetch(AgilentU8903xFetchScalarFunctionEnum.AgilentU8903xFetchScalarFunctionAnalogAnalyzerFunction1, "1")[0], 6);
        }
    }

    [Fact]
    public void SweepAndMeasurementSettingsReachTheChannel()
    {
        using (var f = Opened())
        {
            // Channel 2 is chosen here, so each read-back below passes "2" as its channel string.
            SetValue(f, "ChannelNumericUpDown", 2);
            Choose(f, "SweepModeComboBox", AgilentU8903xSweepModeEnum.AgilentU8903xSweepModeCustom);
            Choose(f, "SweepParamComboBox", AgilentU8903xSweepParamEnum.AgilentU8903xSweepParamAmplitude);
            Choose(f, "SpacingComboBox", AgilentU8903xSweepSpacingEnum.AgilentU8903xSweepSpacingLog);
            SetValue(f, "DwellTimeNumericUpDown", 40);
            SetValue(f, "StartPointNumericUpDown", 0.5m);
            SetValue(f, "StopPointNumericUpDown", 8);
            SetValue(f, "StepSizeNumericUpDown", 2);
            Choose(f, "MeasTimeComboBox", AgilentU8903xAnalogAnalyzerMeasurementTimeEnum.AgilentU8903xAnalogAnalyzerMeasurementTimeSlow);
            Choose(f, "Func2ComboBox", AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2Voltage);
            Assert.Empty(Dialogs(() =>
            {
                Click(f, "SweepSettingButton");
                Click(f, "MeasSettingButton");
            }));
            var sweep = Driver(f).Sweep;
            Assert.Equal(AgilentU8903xSweepModeEnum.AgilentU8903xSweepModeCustom, sweep.get_SweepMode("2"));
            Assert.Equal(AgilentU8903xSweepParamEnum.AgilentU8903xSweepParamAmplitude, sweep.get_SweepParam("2"));
            Assert.Equal(AgilentU8903xSweepSpacingEnum.AgilentU8903xSweepSpacingLog, sweep.get_Spacing("2"));
            // The decimal control values are compared exactly as doubles, including 0.5.
            Assert.Equal(new double[] { 40, 0.5, 8, 2 }, new double[] { sweep.get_DwellTime("2"), sweep.get_Start("2"), sweep.get_Stop("2"), sweep.get_Step("2") });
            Assert.Equal(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum.AgilentU8903xAnalogAnalyzerMeasurementTimeSlow, Driver(f).AnalogAnalyzer.Measurement.MeasurementTime);
            Assert.Equal(AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum.AgilentU8903xAnalogAnalyzerMeasurementFunction2Voltage, Driver(f).AnalogAnalyzer.Measurement.get_Function2("2"));
        }
    }

    // Frequency swept with frequency as Function 2 reads each point back: linear spacing adds the
    // step, log spacing multiplies by it, and a step that cannot reach the stop is refused.
    [Fact]
    public void StartSweepStepsFromStartToStopAndFillsTheTable()
    {
        using (var f = Opened())
        {
            // Linear spacing: 100, +100 each step, up to 500 gives five points. With frequency as
            // Function 2, each Data value equals its Point.
            var rows = Sweep(f, 100, 500, 100);
            Assert.Equal(new double[] { 100, 200, 300, 400, 500 }, rows.Select(r => r.Point));
            Assert.Equal(rows.Select(r => r.Point), rows.Select(r => r.Data));

            Choose(f, "SpacingComboBox", AgilentU8903xSweepSpacingEnum.AgilentU8903xSweepSpacingLog);
            // Log spacing multiplies by 2: 100, 200, 400, 800; the next value, 1600, is past 1000,
            // so four rows.
            rows = Sweep(f, 100, 1000, 2);
            Assert.Equal(new double[] { 100, 200, 400, 800 }, rows.Select(r => r.Point));
            Assert.Equal(rows.Select(r => r.Point), rows.Select(r => r.Data));

            // With log spacing still selected, a step of 1 could never grow from the start toward
            // the stop.
            SetValue(f, "StepSizeNumericUpDown", 1);
            // Only one message appears across both clicks, so the refusal comes from one place and
            // the other click shows nothing.
            Assert.Equal(new[] { "A log sweep needs a start above 0 and a step above 1." }, Dialogs(() =>
            {
                Click(f, "SweepSettingButton");
                Click(f, "StartSweepButton");
            }));
        }
    }
}
