/*
 * Edits a digital meter at design time through a modal dialog. EditComponent copies the meter's
 * caption, colours, unit and resolution into a new DVMForm, shows it, and copies the values back
 * only when the dialog closes with OK. The Apply button pushes the current dialog values into the
 * meter while the dialog stays open. The two transfer methods mirror each other, so a setting
 * added to one must be added to the other or it will not round-trip.
 */
#region Using
using System;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Reflection;
using System.Windows.Forms;
using System.Drawing;
#endregion

namespace TalroRix.VI
{
	[System.Reflection.Obfuscation(ApplyToMembers = true, Exclude = true)]
	public class DVMEditor : ComponentEditor
	{
		/// <summary>
		/// Hold the dialog and meter of the current edit so that OnApply, which only receives the
		/// sender, can reach them.
		/// </summary>
		private DVMForm m_editor;
		private DVM m_meter;

		public DVMEditor():base()
		{}
		
		/// <summary>
		/// Always returns true; when comp is not a DVM, no dialog is shown and nothing changes.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if(comp is DVM)
			{
				m_meter = comp as DVM;
				m_editor = new DVMForm();
				// The handler must be attached before ShowDialog, because ShowDialog blocks until
				// the dialog closes.
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
				TransferDataToEditor(m_editor, m_meter);
				// Cancel skips the copy-back, but values already pushed by Apply stay on the
				// meter.
				if(m_editor.ShowDialog() == DialogResult.OK)
				{
					TransferDataToControl(m_editor, m_meter);
					m_meter.Refresh();
				}
			}
			return true;
		}

		private void TransferDataToEditor(DVMForm editor, DVM meter)
		{
			editor.Caption.Visible = meter.Caption.Visible;
			editor.Caption.Color = meter.Caption.Color;
			editor.Caption.Font = meter.Caption.Font;
			editor.Caption.Style = meter.Caption.Style;
			editor.Caption.Text = meter.Caption.Text;
			editor.Caption.Placement = meter.Caption.Placement;

			editor.Border.Value = meter.Border;
			editor.DisplayColor.Value = meter.DisplayColor;
			editor.ForeColor.Value = meter.ForeColor;
			editor.ControlSurface.Value = meter.ControlSurface;
			editor.BackgroundSegment.Value = meter.BackgroundSegment;

			editor.Unit.Visible = meter.Unit.Visible;
			editor.Unit.Color = meter.Unit.Color;
			editor.Unit.Font = meter.Unit.Font;
			editor.Unit.Style = meter.Unit.Style;
			editor.Unit.Text = meter.Unit.Text;

			editor.Resolution.Value = meter.Resolution;
		}

		private void TransferDataToControl(DVMForm editor, DVM meter)
		{
			meter.Caption.Visible = editor.Caption.Visible;
			meter.Caption.Color = editor.Caption.Color;
			meter.Caption.Font = editor.Caption.Font;
			meter.Caption.Style = editor.Caption.Style;
			meter.Caption.Text = editor.Caption.Text;
			meter.Caption.Placement = editor.Caption.Placement;

			meter.Border = editor.Border.Value;
			meter.DisplayColor = editor.DisplayColor.Value;
			meter.ForeColor = editor.ForeColor.Value;
			meter.ControlSurface = editor.ControlSurface.Value;
			meter.BackgroundSegment = editor.BackgroundSegment.Value;

			meter.Unit.Visible = editor.Unit.Visible;
			meter.Unit.Color = editor.Unit.Color;
			meter.Unit.Font = editor.Unit.Font;
			meter.Unit.Style = editor.Unit.Style;
			meter.Unit.Text = editor.Unit.Text;

			meter.Resolution = editor.Resolution.Value;
		}
		
		protected void OnApply(Object sender, EventArgs e)
		{
			// Guards against a click before EditComponent has set both fields.
			if (m_editor!=null && m_meter!=null)
			{
				// Disabling the button after applying leaves it greyed out for the rest of this
				// dialog session.
				TransferDataToControl(m_editor, m_meter);
				((Button)sender).Enabled = false;
				m_meter.Refresh();
			}
		}
	}
}
