/*
 * Edits an Led control at design time through a modal LedForm. EditComponent copies the Led's
 * caption, border, colours, surface and on/off text settings into a new form, shows it, and copies
 * the values back and refreshes the Led only when the dialog returns OK. The form's Apply button
 * runs the same copy-back while the dialog stays open. The current form and Led are kept in fields
 * so the Apply handler can reach them.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using TalroRix;

namespace TalroRix.VI
{
	public class LedEditor : System.ComponentModel.ComponentEditor
	{
		/// <summary>
		/// Replaced on each EditComponent call for a Led and read by OnApply, which does nothing
		/// while either field is null.
		/// </summary>
		private LedForm m_editor = null;
		private Led m_led = null;

		public LedEditor()
		{
		}

		
		/// <summary>
		/// Returns true whether or not comp is a Led and whether the dialog was confirmed or
		/// cancelled.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if (comp is Led)
			{
				m_led = comp as Led;
				m_editor = new LedForm();
				m_editor.StartPosition = FormStartPosition.CenterParent;
				m_editor.ApplyButton.Click += new EventHandler(this.OnApply);
				this.TransferDataToEditor(m_editor, m_led);

				// Cancelling after Apply keeps the applied values, because OnApply has already
				// written them to the Led.
				if (m_editor.ShowDialog() == DialogResult.OK )
				{
					this.TransferDataToControl(m_editor, m_led);
					m_led.Refresh();
				}
			}

			return true;
		}


		/// <summary>
		/// Must stay in step with TransferDataToControl, or a setting shown in the form will not be
		/// written back; Placement is copied for the caption only.
		/// </summary>
		private void TransferDataToEditor(LedForm editor, Led led)
		{
			editor.Caption.Visible			= led.Caption.Visible;
			editor.Caption.Color			= led.Caption.Color;
			editor.Caption.Font				= led.Caption.Font;
			editor.Caption.Style			= led.Caption.Style;
			editor.Caption.Text				= led.Caption.Text;
			editor.Caption.Placement		= led.Caption.Placement;

			editor.Border.Value				= led.Border;
			editor.BackgroundColor.Value	= led.BackColor;

			editor.OnColor.Value			= led.OnColor; 
			editor.OffColor.Value			= led.OffColor;
			editor.ControlSurface.Value		= led.ControlSurface;
		    

			editor.OnText.Visible			= led.OnText.Visible;
			editor.OnText.Color				= led.OnText.Color;
			editor.OnText.Font				= led.OnText.Font;
			editor.OnText.Style				= led.OnText.Style;
			editor.OnText.Text				= led.OnText.Text;


			editor.OffText.Visible			= led.OffText.Visible;
			editor.OffText.Color			= led.OffText.Color;
			editor.OffText.Font				= led.OffText.Font;
			editor.OffText.Style			= led.OffText.Style;
			editor.OffText.Text				= led.OffText.Text;

	
		}


		private void TransferDataToControl(LedForm editor, Led led)
		{
			led.Caption.Visible			= editor.Caption.Visible;
			led.Caption.Color			= editor.Caption.Color;
			led.Caption.Font			= editor.Caption.Font;
			led.Caption.Style			= editor.Caption.Style; 
			led.Caption.Text			= editor.Caption.Text;
			led.Caption.Placement		= editor.Caption.Placement;

			led.Border					= editor.Border.Value;
			led.BackColor				= editor.BackgroundColor.Value;

			led.OnColor					= editor.OnColor.Value;
			led.OffColor				= editor.OffColor.Value;
			led.ControlSurface			= editor.ControlSurface.Value;


			led.OnText.Visible			= editor.OnText.Visible;
			led.OnText.Color			= editor.OnText.Color;
			led.OnText.Font				= editor.OnText.Font;
			led.OnText.Style			= editor.OnText.Style;
			led.OnText.Text				= editor.OnText.Text;


			led.OffText.Visible		    = editor.OffText.Visible;
			led.OffText.Color		    = editor.OffText.Color;
			led.OffText.Font			= editor.OffText.Font;
			led.OffText.Style			= editor.OffText.Style;
			led.OffText.Text			= editor.OffText.Text; 
		
		}



		/// <summary>
		/// Writes the form's values to the Led, then disables the button that was clicked and
		/// repaints the Led.
		/// </summary>
		protected void OnApply(object sender, EventArgs e)
		{
			if ( (m_editor != null) && (m_led != null) )
			{
				this.TransferDataToControl(m_editor, m_led);
				(sender as System.Windows.Forms.Button).Enabled = false;
				m_led.Refresh();
			}
		}
	}
}
