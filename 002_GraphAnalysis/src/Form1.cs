/*
 * Windows Forms front end for graph analysis on an Agilent U8903x audio analyzer, driven through
 * its interop driver. The constructor builds the designer-laid-out controls, fills four drop-downs
 * with the values of the driver's graph-analysis enums, and preselects an analysis mode before
 * wiring the mode-change handler. The other fields are the session, identity, setup and result
 * controls that the form's handlers read and fill.
 */
using System;
using System.Windows.Forms;
using Agilent.AgilentU8903x.Interop;

namespace GraphAnalysis
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public partial class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.NumericUpDown WaveformPointsNumericUpDown;
		private System.Windows.Forms.Label WaveformPointsLabel;
		private System.Windows.Forms.ComboBox TrgSourceComboBox;
		private System.Windows.Forms.Label TrgSourceLabel;
		private System.Windows.Forms.ComboBox WindowComboBox;
		private System.Windows.Forms.Label WindowLabel;
		private System.Windows.Forms.ComboBox AnalysisModeComboBox;
		private System.Windows.Forms.Label AnalysisModeLabel;

		private System.Windows.Forms.Button MonitorSettingButton;
		private System.Windows.Forms.Label HarmonicResultLabel;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label ChannelLabel;
		private System.Windows.Forms.Label ResourceNameLabel;
		private System.Windows.Forms.Button OpenSessionButton;
		private System.Windows.Forms.TextBox DriverSetupTextBox;
		private System.Windows.Forms.Button CloseSessionButton;
		private System.Windows.Forms.Button GetIdentityButton;
		private System.Windows.Forms.Label DriverSetupLabel;
		private System.Windows.Forms.TextBox InstrManufacturerTextBox;
		private System.Windows.Forms.TextBox SupportedInstrModelTextBox;
		private System.Windows.Forms.Label SupportedInstrModelLabel;
		private System.Windows.Forms.TextBox DescriptionTextBox;
		private System.Windows.Forms.Label DescriptionLabel;
		private System.Windows.Forms.Button HarmonicResultButton;
		private System.Windows.Forms.TextBox THDResultTextBox;
		private System.Windows.Forms.ComboBox THDUnitComboBox;
		private System.Windows.Forms.Label HarmonicCountLabel;
		private System.Windows.Forms.NumericUpDown HarmonicCountNumericUpDown;
		private System.Windows.Forms.RichTextBox FetchResultRichTextBox;
		private System.Windows.Forms.DataGrid HarmonicpResultDataGrid;
		private System.Windows.Forms.NumericUpDown ChannelNumericUpDown;
		private System.Windows.Forms.TextBox ResourceNameTextBox;
		private System.Windows.Forms.Button ExitButton;
		private System.Windows.Forms.Label InstrManufacturerLabel;
		private System.Windows.Forms.Label FetchResultLabel;
		private System.Windows.Forms.Button FetchResultButton;
		private System.Windows.Forms.Button THDResultButton;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components;
	
		/// <summary>
		/// InitializeComponent must run first, since every control used below is created there and
		/// would still be null before it.
		/// </summary>
		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

		    //
			// Insert lists' value of Combo Box
			//
			AnalysisModeComboBox.DataSource = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerGraphAnalysisModeEnum));
			// Binding a DataSource to the array from Enum.GetValues lists every enum member as an
			// item, so each SelectedItem is the boxed enum value itself and needs no string
			// parsing.
			WindowComboBox.DataSource       = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerGraphFFTWindowEnum));
			TrgSourceComboBox.DataSource    = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerGraphTriggerSourceEnum));
			THDUnitComboBox.DataSource      = Enum.GetValues(typeof(AgilentU8903xAnalogAnalyzerGraphTHDUnitEnum));
			// Index 1 picks the second member in the enum's value order; an enum with fewer than
			// two members would make this throw ArgumentOutOfRangeException.
			AnalysisModeComboBox.SelectedIndex  = 1;

			// The handler is attached after the preselection, so setting SelectedIndex above does
			// not raise it during construction.
			AnalysisModeComboBox.SelectedIndexChanged += new System.EventHandler(this.AnalysisModeComboBox_SelectedIndexChanged);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// components stays null unless the designer added components that need a
				// container, hence the check.
				if (components != null) 
				{
					components.Dispose();
				}
			}
			// The base call runs whether disposing is true or false, so the form's own handle and
			// controls are always released.
			base.Dispose( disposing );
		}

		private void ExitButton_Click(object sender, System.EventArgs e)
		{
			// Application.Exit closes every open form and ends the message loop rather than
			// closing just this window.
			Application.Exit();
		}
	}
}
