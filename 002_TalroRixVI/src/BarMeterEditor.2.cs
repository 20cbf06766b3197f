/*
 * Runs the design-time editor for a BarMeter. EditComponent opens a BarMeterForm and copies the
 * meter's caption, border, colours, surface, linear scale and display-value settings into it. The
 * settings are copied back when the dialog closes with OK, or each time the form's Apply button is
 * clicked. TransferDataToEditor and TransferDataToControl mirror each other field by field. The
 * fields m_editor and m_meter carry the current form and meter from EditComponent to the Apply
 * handler.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Design;

namespace TalroRix.VI
{
	public class BarMeterEditor : System.ComponentModel.ComponentEditor
	{
		/// <summary>
		/// These two fields hold the form and meter from the latest EditComponent call so OnApply
		/// can reach them, and they stay set after the dialog closes.
		/// </summary>
		private BarMeterForm m_editor = null;
		private BarMeter m_meter = null;

		public BarMeterEditor()
		{
		}

		/// <summary>
		/// Builds a new form on each call and returns true in every case: when comp is not a
		/// BarMeter, when the dialog is cancelled and when it is accepted.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if (comp is BarMeter)
			{
				m_meter = comp as BarMeter;
				m_editor = new BarMeterForm();
				// The handler is wired before the modal dialog is shown, so Apply can push changes
				// to the meter while the form is still open.
				m_editor.ApplyButton.Click += new System.EventHandler(OnApply);
				TransferDataToEditor(m_editor, m_meter);
				// Cancel leaves the meter as it was after the last Apply, while OK copies
				// everything once more and repaints.
				if (m_editor.ShowDialog() == DialogResult.OK)
				{
					TransferDataToControl(m_editor, m_meter);
					m_meter.Refresh();
				}
			}
			return true;
		}

		private void TransferDataToEditor(BarMeterForm editor, BarMeter meter)
		{
			// CAPTION
			editor.Caption.Visible   = meter.Caption.Visible;
			editor.Caption.Color     = meter.Caption.Color;
			editor.Caption.Font      = meter.Caption.Font;
			editor.Caption.Style     = meter.Caption.Style;
			editor.Caption.Text      = meter.Caption.Text;
			editor.Caption.Placement = meter.Caption.Placement;

			// CONTROL
			editor.Border.Value           = meter.Border;
			editor.BackgroundColor.Value  = meter.BackColor;
			editor.BarColor.Value         = meter.BarColor;
			editor.ControlSurface.Value   = meter.ControlSurface;

			// The order keeps the minimum from ever being set at or above the maximum still in
			// place, e.g. editor 0..10 and meter 20..50 sets max 50 first, then min 20.
			if (meter.LinearScale.MinValue >= editor.LinearScale.MaxValue)
			{
				editor.LinearScale.MaxValue = meter.LinearScale.MaxValue;
				editor.LinearScale.MinValue = meter.LinearScale.MinValue;
			}
			else
			{
				editor.LinearScale.MinValue = meter.LinearScale.MinValue;
				editor.LinearScale.MaxValue = meter.LinearScale.MaxValue;
			}

			editor.LinearScale.MajorTickCount      = meter.LinearScale.MajorTickCount;
			editor.LinearScale.MinorTickCount      = meter.LinearScale.MinorTickCount;
			editor.LinearScale.MajorTickColor      = meter.LinearScale.MajorTickColor;
			editor.LinearScale.MinorTickColor      = meter.LinearScale.MinorTickColor;
			editor.LinearScale.LowAlarmEnable      = meter.LinearScale.LowAlarmEnable;
			editor.LinearScale.HighAlarmEnable     = meter.LinearScale.HighAlarmEnable;
			editor.LinearScale.LowAlarmValue       = meter.LinearScale.LowAlarmValue;
			editor.LinearScale.HighAlarmValue      = meter.LinearScale.HighAlarmValue;
			editor.LinearScale.LowAlarmColor       = meter.LinearScale.LowAlarmColor;
			editor.LinearScale.HighAlarmColor      = meter.LinearScale.HighAlarmColor;
			editor.LinearScale.LabelPrecision      = meter.LinearScale.LabelPrecision;
			editor.LinearScale.LabelFont           = meter.LinearScale.LabelFont;
			editor.LinearScale.TickLabelColor      = meter.LinearScale.TickLabelColor;
            
			// DISPLAY VALUE

			editor.DisplayValue.Visible    = meter.DisplayValue.Visible;
			editor.DisplayValue.Color      = meter.DisplayValue.Color;
			editor.DisplayValue.Font       = meter.DisplayValue.Font;
			editor.DisplayValue.Style      = meter.DisplayValue.Style;
			editor.DisplayValue.Precision  = meter.DisplayValue.Precision;
		}

		private void TransferDataToControl(BarMeterForm editor, BarMeter meter)
		{
			// CAPTION

			meter.Caption.Visible   = editor.Caption.Visible;
			meter.Caption.Color     = editor.Caption.Color;
			meter.Caption.Font      = editor.Caption.Font;
			meter.Caption.Style     = editor.Caption.Style;
			meter.Caption.Text      = editor.Caption.Text;
			meter.Caption.Placement = editor.Caption.Placement;

			// CONTROL

			meter.Border         = editor.Border.Value;
			meter.BackColor      = editor.BackgroundColor.Value;
			meter.BarColor       = editor.BarColor.Value;
			meter.ControlSurface = editor.ControlSurface.Value;

			// Same ordering as in TransferDataToEditor, tested against the meter's current maximum
			// rather than the editor's.
			if (editor.LinearScale.MinValue >= meter.LinearScale.MaxValue)
			{
				meter.LinearScale.MaxValue = editor.LinearScale.MaxValue;
				meter.LinearScale.MinValue = editor.LinearScale.MinValue;
			}
			else
			{
				meter.LinearScale.MinValue = editor.LinearScale.MinValue;
				meter.LinearScale.MaxValue = editor.LinearScale.MaxValue;
			}

			// After the range changes, the current value is clamped into it, e.g. value 150 with a
			// new range 0..100 becomes 100.
			if ((decimal) meter.Value > meter.LinearScale.MaxValue)
			{
				meter.Value = meter.LinearScale.MaxValue;
			}

			if ((decimal) meter.Value < meter.LinearScale.MinValue)
			{
				meter.Value = meter.LinearScale.MinValue;
			}

			meter.LinearScale.MajorTickCount       = editor.LinearScale.MajorTickCount;
			meter.LinearScale.MinorTickCount       = editor.LinearScale.MinorTickCount;
			meter.LinearScale.MajorTickColor       = editor.LinearScale.MajorTickColor;
			meter.LinearScale.MinorTickColor       = editor.LinearScale.MinorTickColor;
			meter.LinearScale.LowAlarmEnable       = editor.LinearScale.LowAlarmEnable;
			meter.LinearScale.HighAlarmEnable      = editor.LinearScale.HighAlarmEnable;
			meter.LinearScale.LowAlarmValue        = editor.LinearScale.LowAlarmValue;
			meter.LinearScale.HighAlarmValue       = editor.LinearScale.HighAlarmValue;
			meter.LinearScale.LowAlarmColor        = editor.LinearScale.LowAlarmColor;
			meter.LinearScale.HighAlarmColor       = editor.LinearScale.HighAlarmColor;
			meter.LinearScale.LabelPrecision       = editor.LinearScale.LabelPrecision;
			meter.LinearScale.LabelFont            = editor.LinearScale.LabelFont;
			meter.LinearScale.TickLabelColor       = editor.LinearScale.TickLabelColor;            

			// DISPLAY VALUE
			
			meter.DisplayValue.Visible    = editor.DisplayValue.Visible;
			meter.DisplayValue.Color      = editor.DisplayValue.Color;
			meter.DisplayValue.Font       = editor.DisplayValue.Font;
			meter.DisplayValue.Style      = editor.DisplayValue.Style;
			meter.DisplayValue.Precision  = editor.DisplayValue.Precision;
		}

		/// <summary>
		/// Apply button click event handler.
		/// </summary>
		protected void OnApply(object sender, System.EventArgs e)
		{
			// Both fields are set only inside EditComponent, so Apply does nothing before a
			// BarMeter has been edited.
			if (m_editor != null && m_meter != null)
			{
				TransferDataToControl(m_editor, m_meter);
				((Button) sender).Enabled = false;
				m_meter.Refresh();
			}
		}
	}
}
