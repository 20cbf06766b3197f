/*
 * Opens BarMeterForm for a BarMeter or a Thermometer, copies the control's settings into the
 * form's objects, and copies them back when the dialog closes with OK or when Apply is clicked.
 * The open form and its control are kept in fields, because the Apply handler receives only the
 * button and needs both. Each direction has one overload per control type with the same property
 * list. Both write-back overloads set the scale bounds in an order that keeps the minimum from
 * passing the maximum, then clip the control's value into the new range.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms.Design;
using System.Reflection;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class BarMeterEditor : ComponentEditor
	{
		//vars
		//This custom designer is shared by both the BarMeter and the Thermometer controls.
		//
		//In order to implement moreless a drop in replacement for the VI version of the BarMeter
		//style of control, this form has to hold the union of the properties exposed by
		//VI meter controls designed by the Designer tool in LabVIEW. These properties will then
		//be transfered to the matching properties in the control when the form is dismissed.
		BarMeterForm m_editor;
		/// <summary>
		/// Typed as Control so that one field can hold either meter type; OnApply casts it back
		/// after a type test. The field keeps its value after the dialog closes.
		/// </summary>
		System.Windows.Forms.Control	m_meter;

		//construction
		public BarMeterEditor()
		{
			//empty body
		}

		//methods
		public override bool EditComponent(System.ComponentModel.ITypeDescriptorContext context, object comp)
		{
			// A new form is built on each call, so settings from an earlier dialog never carry
			// over. Cancel skips the copy back, but anything already written by Apply stays on the
			// control.
			if( comp is BarMeter)
			{
				m_meter = comp as BarMeter;
				m_editor = new BarMeterForm();
				// The handler is attached only to this call's new form, so clicks on it always
				// refer to the m_meter set just above.
				m_editor.ApplyButton.Click += new EventHandler( OnApply );
				TransferDataToEditor(m_editor, (BarMeter) m_meter);
				if( m_editor.ShowDialog() == System.Windows.Forms.DialogResult.OK )
				{
					TransferDataToControl(m_editor, (BarMeter) m_meter);
					m_meter.Refresh();
				}
			}

			if( comp is Thermometer )
			{
				m_meter = comp as Thermometer;
				m_editor = new BarMeterForm();
				// Only the title differs from the BarMeter path; the form, tree and categories are
				// the same.
				m_editor.Text = "Thermometer Properties";
				m_editor.ApplyButton.Click +=new EventHandler(OnApply);
				TransferDataToEditor(m_editor, (Thermometer) m_meter);
				if( m_editor.ShowDialog() == System.Windows.Forms.DialogResult.OK )
				{
					TransferDataToControl(m_editor, (Thermometer) m_meter);
					m_meter.Refresh();
				}
			}

			// True is returned for every component, whether or not a dialog opened and whichever
			// button closed it.
			return true;
		}

		private void TransferDataToEditor( BarMeterForm editor, BarMeter meter)
		{
			//General Tab
			editor.Caption.Visible = meter.Caption.Visible;
			editor.Caption.Color = meter.Caption.Color;
			editor.Caption.Font = meter.Caption.Font;
			editor.Caption.Style = meter.Caption.Style;
			editor.Caption.Text = meter.Caption.Text;
			editor.Caption.Placement = meter.Caption.Placement;

			// Border, colours and control surface are single values, each copied into the Value of
			// its wrapper object.
			editor.Border.Value = meter.Border;
			editor.BackgroundColor.Value = meter.BackColor;
			editor.BarColor.Value = meter.BarColor;
			editor.ControlSurface.Value = meter.ControlSurface;
		            
			//Scaling
			if( meter.LinearScale.MinValue >= editor.LinearScale.MaxValue)
			{
				// When the meter's minimum is at or above the form's current maximum, the maximum
				// is set first. Example: form at 0..10, meter at 20..50: setting min to 20 first
				// would put it above max 10, so max becomes 50 and then min 20. In the other
				// branch, for a meter at -5..5, min is lowered first, then max is set.
				editor.LinearScale.MaxValue = meter.LinearScale.MaxValue;
				editor.LinearScale.MinValue = meter.LinearScale.MinValue;
			}
			else
			{
				editor.LinearScale.MinValue = meter.LinearScale.MinValue;
				editor.LinearScale.MaxValue = meter.LinearScale.MaxValue;
			}
			editor.LinearScale.MajorTickCount = meter.LinearScale.MajorTickCount;
			editor.LinearScale.MinorTickCount = meter.LinearScale.MinorTickCount;
			editor.LinearScale.MajorTickColor = meter.LinearScale.MajorTickColor;
			editor.LinearScale.MinorTickColor = meter.LinearScale.MinorTickColor;
			editor.LinearScale.LowAlarmEnable = meter.LinearScale.LowAlarmEnable;
			editor.LinearScale.HighAlarmEnable = meter.LinearScale.HighAlarmEnable;
			editor.LinearScale.LowAlarmValue = meter.LinearScale.LowAlarmValue;
			editor.LinearScale.HighAlarmValue = meter.LinearScale.HighAlarmValue;
			editor.LinearScale.LowAlarmColor = meter.LinearScale.LowAlarmColor;
			editor.LinearScale.HighAlarmColor = meter.LinearScale.HighAlarmColor;
			editor.LinearScale.LabelPrecision = meter.LinearScale.LabelPrecision;
			editor.LinearScale.LabelFont = meter.LinearScale.LabelFont;
			editor.LinearScale.TickLabelColor = meter.LinearScale.TickLabelColor;

			//Display Value
			editor.DisplayValue.Visible = meter.DisplayValue.Visible;
			editor.DisplayValue.Color = meter.DisplayValue.Color;
			editor.DisplayValue.Font = meter.DisplayValue.Font;
			editor.DisplayValue.Style = meter.DisplayValue.Style;
			editor.DisplayValue.Precision = meter.DisplayValue.Precision;
		}

		/// <summary>
		/// Writes the form's objects back to a BarMeter; OK and OnApply both call it, so it can run
		/// several times for one dialog.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToControl( BarMeterForm editor, BarMeter meter)
		{
			//General Tab
			meter.Caption.Visible = editor.Caption.Visible;
			meter.Caption.Color = editor.Caption.Color;
			meter.Caption.Font = editor.Caption.Font;
			meter.Caption.Style = editor.Caption.Style;
			meter.Caption.Text = editor.Caption.Text;
			meter.Caption.Placement = editor.Caption.Placement;
			
			meter.Border = editor.Border.Value;
			meter.BackColor = editor.BackgroundColor.Value;
			meter.BarColor = editor.BarColor.Value;
			meter.ControlSurface = editor.ControlSurface.Value;

			//Scaling
			if( editor.LinearScale.MinValue >= meter.LinearScale.MaxValue)
			{
				// The same ordering rule as when filling the form, now checked against the meter's
				// current maximum: a meter at 0..10 edited to 20..50 gets max 50 before min 20.
				meter.LinearScale.MaxValue = editor.LinearScale.MaxValue;
				meter.LinearScale.MinValue = editor.LinearScale.MinValue;
			}
			else
			{
				meter.LinearScale.MinValue = editor.LinearScale.MinValue;
				meter.LinearScale.MaxValue = editor.LinearScale.MaxValue;
			}

			//clip the value to be in range
			if( (decimal) meter.Value > meter.LinearScale.MaxValue)
				meter.Value = meter.LinearScale.MaxValue;
			// Both checks run after the two bounds are set, so Value is compared with the new
			// range: with the range edited to 0..100, a Value of 150 becomes 100 and a Value of -3
			// becomes 0.
			if( (decimal) meter.Value < meter.LinearScale.MinValue)
				meter.Value = meter.LinearScale.MinValue;

			// Ticks, alarms and labels are copied only after the range and the clip.
			meter.LinearScale.MajorTickCount = editor.LinearScale.MajorTickCount;
			meter.LinearScale.MinorTickCount = editor.LinearScale.MinorTickCount;
			meter.LinearScale.MajorTickColor = editor.LinearScale.MajorTickColor;
			meter.LinearScale.MinorTickColor = editor.LinearScale.MinorTickColor;
			meter.LinearScale.LowAlarmEnable = editor.LinearScale.LowAlarmEnable;
			meter.LinearScale.HighAlarmEnable = editor.LinearScale.HighAlarmEnable;
			meter.LinearScale.LowAlarmValue = editor.LinearScale.LowAlarmValue;
			meter.LinearScale.HighAlarmValue = editor.LinearScale.HighAlarmValue;
			meter.LinearScale.LowAlarmColor = editor.LinearScale.LowAlarmColor;
			meter.LinearScale.HighAlarmColor = editor.LinearScale.HighAlarmColor;
			meter.LinearScale.LabelPrecision = editor.LinearScale.LabelPrecision;
			meter.LinearScale.LabelFont = editor.LinearScale.LabelFont;
			meter.LinearScale.TickLabelColor = editor.LinearScale.TickLabelColor;

			//Display Value
			meter.DisplayValue.Visible = editor.DisplayValue.Visible;
			meter.DisplayValue.Color = editor.DisplayValue.Color;
			meter.DisplayValue.Font = editor.DisplayValue.Font;
			meter.DisplayValue.Style = editor.DisplayValue.Style;
			meter.DisplayValue.Precision = editor.DisplayValue.Precision;
		}

		/// <summary>
		/// This mirrors the BarMeter overload property for property, so adding or removing a copied
		/// property means changing all four transfer methods alike.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToEditor( BarMeterForm editor, Thermometer meter)
		{
			//General Tab
			editor.Caption.Visible = meter.Caption.Visible;
			editor.Caption.Color = meter.Caption.Color;
			editor.Caption.Font = meter.Caption.Font;
			editor.Caption.Style = meter.Caption.Style;
			editor.Caption.Text = meter.Caption.Text;
			editor.Caption.Placement = meter.Caption.Placement;

			editor.Border.Value = meter.Border;
			editor.BackgroundColor.Value = meter.BackColor;
			editor.BarColor.Value = meter.BarColor;
			editor.ControlSurface.Value = meter.ControlSurface;
		            
			//Scaling
			if( meter.LinearScale.MinValue >= editor.LinearScale.MaxValue)
			{
				editor.LinearScale.MaxValue = meter.LinearScale.MaxValue;
				editor.LinearScale.MinValue = meter.LinearScale.MinValue;
			}
			else
			{
				editor.LinearScale.MinValue = meter.LinearScale.MinValue;
				editor.LinearScale.MaxValue = meter.LinearScale.MaxValue;
			}
			editor.LinearScale.MajorTickCount = meter.LinearScale.MajorTickCount;
			editor.LinearScale.MinorTickCount = meter.LinearScale.MinorTickCount;
			editor.LinearScale.MajorTickColor = meter.LinearScale.MajorTickColor;
			editor.LinearScale.MinorTickColor = meter.LinearScale.MinorTickColor;
			editor.LinearScale.LowAlarmEnable = meter.LinearScale.LowAlarmEnable;
			editor.LinearScale.HighAlarmEnable = meter.LinearScale.HighAlarmEnable;
			editor.LinearScale.LowAlarmValue = meter.LinearScale.LowAlarmValue;
			editor.LinearScale.HighAlarmValue = meter.LinearScale.HighAlarmValue;
			editor.LinearScale.LowAlarmColor = meter.LinearScale.LowAlarmColor;
			editor.LinearScale.HighAlarmColor = meter.LinearScale.HighAlarmColor;
			editor.LinearScale.LabelPrecision = meter.LinearScale.LabelPrecision;
			editor.LinearScale.LabelFont = meter.LinearScale.LabelFont;
			editor.LinearScale.TickLabelColor = meter.LinearScale.TickLabelColor;

			//Display Value
			editor.DisplayValue.Visible = meter.DisplayValue.Visible;
			editor.DisplayValue.Color = meter.DisplayValue.Color;
			editor.DisplayValue.Font = meter.DisplayValue.Font;
			editor.DisplayValue.Style = meter.DisplayValue.Style;
			editor.DisplayValue.Precision = meter.DisplayValue.Precision;
		}

		/// <summary>
		/// Thermometer counterpart of the write-back, with the same bound ordering and value clip
		/// as the BarMeter version.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToControl( BarMeterForm editor, Thermometer meter)
		{
			//General Tab
			meter.Caption.Visible = editor.Caption.Visible;
			meter.Caption.Color = editor.Caption.Color;
			meter.Caption.Font = editor.Caption.Font;
			meter.Caption.Style = editor.Caption.Style;
			meter.Caption.Text = editor.Caption.Text;
			meter.Caption.Placement = editor.Caption.Placement;
			
			meter.Border = editor.Border.Value;
			meter.BackColor = editor.BackgroundColor.Value;
			meter.BarColor = editor.BarColor.Value;
			meter.ControlSurface = editor.ControlSurface.Value;

			//Scaling
			if( editor.LinearScale.MinValue >= meter.LinearScale.MaxValue)
			{
				// The ordering and the clip below keep the same example as the BarMeter version:
				// 0..10 edited to 20..50 sets max first, and a value outside the new range is
				// moved to the nearest bound.
				meter.LinearScale.MaxValue = editor.LinearScale.MaxValue;
				meter.LinearScale.MinValue = editor.LinearScale.MinValue;
			}
			else
			{
				meter.LinearScale.MinValue = editor.LinearScale.MinValue;
				meter.LinearScale.MaxValue = editor.LinearScale.MaxValue;
			}

			//clip the value to be in range
			if( (decimal) meter.Value > meter.LinearScale.MaxValue)
				meter.Value = meter.LinearScale.MaxValue;
			if( (decimal) meter.Value < meter.LinearScale.MinValue)
				meter.Value = meter.LinearScale.MinValue;

			meter.LinearScale.MajorTickCount = editor.LinearScale.MajorTickCount;
			meter.LinearScale.MinorTickCount = editor.LinearScale.MinorTickCount;
			meter.LinearScale.MajorTickColor = editor.LinearScale.MajorTickColor;
			meter.LinearScale.MinorTickColor = editor.LinearScale.MinorTickColor;
			meter.LinearScale.LowAlarmEnable = editor.LinearScale.LowAlarmEnable;
			meter.LinearScale.HighAlarmEnable = editor.LinearScale.HighAlarmEnable;
			meter.LinearScale.LowAlarmValue = editor.LinearScale.LowAlarmValue;
			meter.LinearScale.HighAlarmValue = editor.LinearScale.HighAlarmValue;
			meter.LinearScale.LowAlarmColor = editor.LinearScale.LowAlarmColor;
			meter.LinearScale.HighAlarmColor = editor.LinearScale.HighAlarmColor;
			meter.LinearScale.LabelPrecision = editor.LinearScale.LabelPrecision;
			meter.LinearScale.LabelFont = editor.LinearScale.LabelFont;
			meter.LinearScale.TickLabelColor = editor.LinearScale.TickLabelColor;

			//Display Value
			meter.DisplayValue.Visible = editor.DisplayValue.Visible;
			meter.DisplayValue.Color = editor.DisplayValue.Color;
			meter.DisplayValue.Font = editor.DisplayValue.Font;
			meter.DisplayValue.Style = editor.DisplayValue.Style;
			meter.DisplayValue.Precision = editor.DisplayValue.Precision;
		}

		protected void OnApply(object sender, System.EventArgs e)
		{
			// Both fields are set in EditComponent before the form's Apply handler is attached, so
			// during a dialog the guard always passes.
			if( m_editor != null && m_meter != null )
			{
				// The two type tests are separate ifs, and each calls the write-back overload for
				// its own control type.
				if( m_meter is BarMeter )
					TransferDataToControl( m_editor, (BarMeter) m_meter);
				if( m_meter is Thermometer )
					TransferDataToControl( m_editor, (Thermometer) m_meter);
				((System.Windows.Forms.Button) sender).Enabled = false;
				// The sender is the Apply button, disabled until the next grid change; Refresh
				// redraws the control while the dialog stays open.
				m_meter.Refresh();
			}
		}
	}
}
