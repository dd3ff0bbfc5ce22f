/*
 * Windows Forms front end for an analog generator instrument, built on an instrument driver's
 * interop types. The constructor fills the output-type and impedance combo boxes with the driver's
 * enum values, then attaches their selection-change handlers. Main shows the form only when no
 * debugger is attached; otherwise it shows a warning and ends. The Exit button closes the
 * application.
 */
using System;
using Agilent.AgilentU8903x.Interop;
using System.Windows.Forms;

namespace AnalogGeneratorArbWaveform
{
	////////////////////////////////////////////////////////////////////////////
	/// <summary>Form1 is the main class.</summary>
	////////////////////////////////////////////////////////////////////////////
	public partial class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label DownloadDescLabel;
		private System.Windows.Forms.NumericUpDown ChannelNumericUpDown;
		private System.Windows.Forms.Button DownloadArbButton;
		private System.Windows.Forms.TextBox dataPointsTextBox;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label VPeakLabel;
		private System.Windows.Forms.Button OutputButton;
		private System.Windows.Forms.NumericUpDown VPeakNumericUpDown;
		private System.Windows.Forms.Label ChannelLabel;
		private System.Windows.Forms.Label ResourceNameLabel;
		private System.Windows.Forms.Button OpenSessionButton;
		private System.Windows.Forms.TextBox ResourceNameTextBox;
		private System.Windows.Forms.TextBox DriverSetupTextBox;
		private System.Windows.Forms.Button CloseSessionButton;
		private System.Windows.Forms.Button GetIdentityButton;
		private System.Windows.Forms.Button ExitButton;
		private System.Windows.Forms.Label DriverSetupLabel;
		private System.Windows.Forms.TextBox InstrManufacturerTextBox;
		private System.Windows.Forms.Label InstrManufacturerLabel;
		private System.Windows.Forms.TextBox SupportedInstrModelTextBox;
		private System.Windows.Forms.Label SupportedInstrModelLabel;
		private System.Windows.Forms.TextBox DescriptionTextBox;
		private System.Windows.Forms.Label DescriptionLabel;
		private System.Windows.Forms.NumericUpDown DcOffsetNumericUpDown;
		private System.Windows.Forms.ComboBox OutputTypeComboBox;
		private System.Windows.Forms.ComboBox ImpedanceComboBox;
		private System.Windows.Forms.Label DcOffsetLabel;
		private System.Windows.Forms.Label OutputTypeLabel;
		private System.Windows.Forms.Label ImpedanceLabel;
		private System.Windows.Forms.Button SetToChannelButton;
		private System.Windows.Forms.Label DownloadNoteLabel;
		private System.Windows.Forms.Label label2;
        /// <summary>
        /// Starts null, and Dispose releases it only when it has been set.
        /// </summary>
        private System.ComponentModel.Container components = null;

		public Form1()
		{
			// The control fields have no initializers and stay null until this call, so it must
			// run before the combo boxes are used below.
			InitializeComponent();

			//populate the combo boxes with enum values 
			OutputTypeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorOutputTypeEnum));
			// Binding to enum arrays makes each list item an enum member rather than a string.
			ImpedanceComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogGeneratorOutputImpedanceEnum));

			// register event handlers
			OutputTypeComboBox.SelectedIndexChanged += new System.EventHandler(OutputTypeComboBox_SelectedIndexChanged);
			// Handlers are attached after DataSource is set, so the selection change caused by
			// binding does not fire them during construction.
			ImpedanceComboBox.SelectedIndexChanged += new System.EventHandler(ImpedanceComboBox_SelectedIndexChanged);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
            // When disposing is false, the call comes from finalization, and managed components
            // are left alone.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
			// The base Form releases its own window and controls after the container is released.
			base.Dispose( disposing );
		}

		// Here is the entry point for the program.
		[STAThread]
		public static void Main() 
		{ 
            // Under an attached debugger the form is never created, and Main returns after the
            // message box closes.
            if (!System.Diagnostics.Debugger.IsAttached)
            {
                Application.Run(new Form1());
            }
            else
            {
                // A null owner is passed because no form exists at this point.
                MessageBox.Show(null, "This example program must be run without the Leak Detector tool enabled.  Pleaase open the Debug menu in Visual Studio and select Leak Detection Off and then select Start Without Debugging.", "Leak Detector Warning");
            }
		}

		// exit the application
		private void ExitButton_Click(object sender, System.EventArgs e)
		{
			// Closes all open forms, so Application.Run in Main returns and the program ends.
			Application.Exit();
		}
	}
}
