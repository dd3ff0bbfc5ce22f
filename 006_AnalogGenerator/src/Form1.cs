/*
 * Declares a Windows Forms window whose fields hold labels, buttons, text boxes, combo boxes and
 * numeric spinners for session, identity and signal settings, and which imports the Agilent U8903x
 * interop types. Its Dispose releases an optional component container before the base form
 * cleanup, and the Exit button ends the application's message loop.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Agilent.AgilentU8903x.Interop;
namespace AnalogGenerator
{
	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label label1;
    private System.Windows.Forms.Label Freq1Label;
    private System.Windows.Forms.Button OutputButton;
    private System.Windows.Forms.ComboBox UnitComboBox;
    private System.Windows.Forms.Label WaveformLabel;
    private System.Windows.Forms.NumericUpDown Freq1NumericUpDown;
    private System.Windows.Forms.ComboBox WaveformComboBox;
    private System.Windows.Forms.TextBox ChannelTextBox;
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
    private System.Windows.Forms.NumericUpDown Freq2NumericUpDown;
    private System.Windows.Forms.NumericUpDown AmplitudeNumericUpDown;
    private System.Windows.Forms.ComboBox OutputTypeComboBox;
    private System.Windows.Forms.ComboBox ImpedanceComboBox;
    private System.Windows.Forms.Label Freq2Label;
    private System.Windows.Forms.Label AmplitudeLabel;
    private System.Windows.Forms.Label UnitLabel;
    private System.Windows.Forms.Label OutputTypeLabel;
    private System.Windows.Forms.Label ImpedanceLabel;
    private System.Windows.Forms.NumericUpDown DCOffsetNumericUpDown;
    private System.Windows.Forms.Label DCOffsetLabel;
    private System.Windows.Forms.NumericUpDown RatioNumericUpDown;
    private System.Windows.Forms.Label RatioLabel;
    /// <summary>
    /// Stays null unless something assigns a container, which is why Dispose checks it before use.
    /// </summary>
    private System.ComponentModel.Container components = null;

    /// <summary>
    /// The container is disposed only when disposing is true, meaning a Dispose call rather than
    /// finalization, since managed objects must not be touched from a finalizer.
    /// </summary>
    protected override void Dispose( bool disposing ) {
      if( disposing ) {
        if( components != null ) {
          components.Dispose();
        }
      }
      // Runs on both paths so the base form always releases its own resources, including its
      // window handle and child controls.
      base.Dispose( disposing );
    }
  
    #region ButtonEvents
    /// <summary>
    /// Application.Exit closes the forms, so FormClosing handlers and this form's Dispose run.
    /// </summary>
    private void ExitButton_Click(object sender, System.EventArgs e) {
      // Exit does not stop the process at once; it closes the open forms and message loops, so
      // Application.Run returns to its caller.
      Application.Exit();
    }
    #endregion
	}
}
