/*
 * A Windows Forms window for an Agilent U8903x audio analyzer driver, with controls for the
 * session, the generator, sweep and measurement settings, custom sweep points and the sweep result
 * grid. The constructor fills each settings combo box with the members of a driver enum, so a
 * selection is an enum value rather than text. It then picks default entries. Dispose releases the
 * designer component container, and the Exit button ends the application.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Agilent.AgilentU8903x.Interop;

namespace PerformSweepCustomPoints
{
	public partial class Form1 : System.Windows.Forms.Form
	{
        /// <summary>
        /// Control fields are grouped roughly by the group box or task they serve, such as sweep
        /// settings, measurement settings and generator settings.
        /// </summary>
        private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.NumericUpDown DwellTimeNumericUpDown;
		private System.Windows.Forms.Label DwellTimeLabel;
		private System.Windows.Forms.ComboBox SpacingComboBox;
		private System.Windows.Forms.Label SpacingLabel;
		private System.Windows.Forms.ComboBox SweepParamComboBox;
		private System.Windows.Forms.Label SweepParamLabel;
		private System.Windows.Forms.ComboBox SweepModeComboBox;
		private System.Windows.Forms.Label SweepModeLabel;
		private System.Windows.Forms.Button SweepSettingButton;
        private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.ComboBox MeasTimeComboBox;
		private System.Windows.Forms.Label MeasTimeLabel;
		private System.Windows.Forms.Label Func2Label;
		private System.Windows.Forms.ComboBox Func2ComboBox;
		private System.Windows.Forms.Button MeasSettingButton;
		private System.Windows.Forms.Label PointsLabel;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.NumericUpDown ChannelNumericUpDown;
        private System.Windows.Forms.Button StartSweepButton;
        private System.Windows.Forms.RichTextBox richTextBox2;
        private System.Windows.Forms.RichTextBox DownloadSweepPointsRichTextBox;
        private System.Windows.Forms.DataGrid SweepResultDataGrid;
        private System.Windows.Forms.GroupBox groupBox3;
        private System.Windows.Forms.Button GeneratorButton;
        private System.Windows.Forms.ComboBox UnitComboBox;
        private System.Windows.Forms.NumericUpDown AmplitudeNumericUpDown;
        private System.Windows.Forms.Label AmplitudeLabel;
        private System.Windows.Forms.Label UnitLabel;
        private System.Windows.Forms.ComboBox WaveformTypeComboBox;
        private System.Windows.Forms.Label WaveformTypeLabel;
        private System.Windows.Forms.Button OpenSessionButton;
        private System.Windows.Forms.TextBox ResourceNameTextBox;
		private System.Windows.Forms.TextBox DriverSetupTextBox;
		private System.Windows.Forms.Button CloseSessionButton;
		private System.Windows.Forms.Button GetIdentityButton;
		private System.Windows.Forms.Label DownloadSweepPointsLabel;
        private System.Windows.Forms.Button DownloadSweepPointsbutton;
        private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label ChannelLabel;
		private System.Windows.Forms.Label ResourceNameLabel;
		private System.Windows.Forms.Button ExitButton;
		private System.Windows.Forms.Label DriverSetupLabel;
		private System.Windows.Forms.TextBox InstrManufacturerTextBox;
		private System.Windows.Forms.Label InstrManufacturerLabel;
		private System.Windows.Forms.TextBox SupportedInstrModelTextBox;
		private System.Windows.Forms.Label SupportedInstrModelLabel;
		private System.Windows.Forms.TextBox DescriptionTextBox;
		private System.Windows.Forms.Label DescriptionLabel;
        /// <summary>
        /// Holds designer-owned components; it starts as null, which is why Dispose checks it
        /// before use.
        /// </summary>
        private System.ComponentModel.Container components = null;


        public Form1()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();

            // Enum.GetValues returns the enum's values sorted by their underlying numbers, so each
            // list shows the members by name in that order and SelectedItem yields a boxed enum
            // value. Binding comes after InitializeComponent so the combo boxes already exist.
            this.WaveformTypeComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorWaveformEnum));
            this.UnitComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorVoltageUnitEnum));
            this.SweepModeComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xSweepModeEnum));
            this.SweepParamComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xSweepParamEnum));
            this.SpacingComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xSweepSpacingEnum));
            this.MeasTimeComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerMeasurementTimeEnum));
            this.Func2ComboBox.DataSource = System.Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerMeasurementFunction2Enum));

            // Defaults are set only after DataSource is assigned, because the list is empty before
            // that. Index 2 picks the third voltage unit in GetValues order and throws
            // ArgumentOutOfRangeException if the enum has fewer than three members.
            UnitComboBox.SelectedIndex = 2;
            // Index 1 picks the second sweep mode, with the same ordering rule as above.
            SweepModeComboBox.SelectedIndex = 1;
        }


        protected override void Dispose(bool disposing)
        {
            // Managed components are released only on an explicit Dispose, not when disposing is
            // false.
            if (disposing && components != null)
            {
                components.Dispose();
            }
            // Always called so the base form releases its own resources and window handle.
            base.Dispose(disposing);
        }


        private void ExitButton_Click(object sender, System.EventArgs e)
        {
            // Application.Exit closes every form on this thread's message loop, not just this one.
            Application.Exit();
        }
   }
}
