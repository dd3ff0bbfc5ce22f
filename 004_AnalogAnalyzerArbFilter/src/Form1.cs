/*
 * Windows Forms window whose labels, buttons, text boxes and numeric selectors are created by
 * InitializeComponent, after which the constructor binds the category drop-down to every value of
 * the driver's filter category enum. Dispose releases the component container before the base
 * form's resources, and the exit button closes the whole application.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Agilent.AgilentU8903x.Interop;

namespace AnalogAnalyzerArbFilter
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Designer-created controls stay null until InitializeComponent runs, so the constructor
		/// must call it before touching any of them.
		/// </summary>
		private System.Windows.Forms.Label ResourceNameLabel;
		private System.Windows.Forms.Button OpenSessionButton;
		private System.Windows.Forms.TextBox DriverSetupTextBox;
		private System.Windows.Forms.Button CloseSessionButton;
		private System.Windows.Forms.Button GetIdentityButton;
		private System.Windows.Forms.Button ExitButton;
		private System.Windows.Forms.TextBox InstrManufacturerTextBox;
		private System.Windows.Forms.Label InstrManufacturerLabel;
		private System.Windows.Forms.TextBox SupportedInstrModelTextBox;
		private System.Windows.Forms.Label SupportedInstrModelLabel;
		private System.Windows.Forms.TextBox DescriptionTextBox;
		private System.Windows.Forms.Button CustomHPFButton;
		private System.Windows.Forms.Button CustomWeightingButton;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.NumericUpDown SectionNumericUpDown;
		private System.Windows.Forms.Label SectionLabel;
		private System.Windows.Forms.Label GroupDelayLabel;
		private System.Windows.Forms.NumericUpDown GroupDelayNumericUpDown;
		private System.Windows.Forms.RichTextBox richTextBox2;
		private System.Windows.Forms.Label DescriptionLabel;
		private System.Windows.Forms.RichTextBox richTextBox1;
		/// <summary>
		/// Its items are the enum values themselves, so SelectedItem yields a boxed enum value
		/// rather than text.
		/// </summary>
		private System.Windows.Forms.ComboBox CategoryComboBox;
		private System.Windows.Forms.Label DataPointsLabel;
		private System.Windows.Forms.NumericUpDown ChannelNumericUpDown;
		private System.Windows.Forms.Button DownloadArbButton;
		private System.Windows.Forms.TextBox DataPointsTextBox;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label ChannelLabel;
		private System.Windows.Forms.TextBox ResourceNameTextBox;
		private System.Windows.Forms.Label DriverSetupLabel;
		private System.Windows.Forms.Button CustomLPFButton;
		private System.Windows.Forms.Label CategoryLabel;

		/// <summary>
		/// Holds components owned by the form and stays null unless something is assigned to it.
		/// </summary>
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Main Form.
		/// </summary> 
		public Form1()
		{
		   // Required for Windows Form Designer support.
			InitializeComponent();

		   // Create an array of values from the FilterCategory enum to populate drop-down box.
			CategoryComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xFilterCategoryEnum));
		}

		/// <summary>
		/// Dispose.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// The container is freed only on explicit disposal, and the null check covers a form
			// that never created one.
			if(disposing && components != null)
			{
				components.Dispose();
			}
			// Runs on both paths so the base form always releases its own resources.
			base.Dispose(disposing);
		}

		/// <summary>
		/// Exit the program.
		/// </summary>
		private void ExitButton_Click(object sender, System.EventArgs e)
		{

			// Exit the program.
			Application.Exit();
		}
	}
}
