/*
 * Edits a bar chart at design time by copying its settings into a BarChartForm, showing that form
 * as a modal dialog and, on OK, copying them back and redrawing. The form and chart are kept in
 * fields during the dialog so the Apply handler can push the current settings mid-edit, and Apply
 * disables its button again until the next change. The two transfer methods mirror each other
 * field for field, so a setting added to one must be added to the other. Cancel copies nothing
 * back, but settings already applied stay on the chart.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;

using TalroRix.VI;

namespace TalroRix.VI
{
	[ObfuscationAttribute(Exclude=true,ApplyToMembers=true)]
	public class BarChartEditor : System.ComponentModel.ComponentEditor
	{
		/// <summary>
		/// Set for each edit and left set after the dialog closes; OnApply uses them only while
		/// both are non-null.
		/// </summary>
		private BarChartForm m_form;
		private BarChart m_barChart;
		public BarChartEditor()
		{}

		/// <summary>
		/// Returns true whatever comp is; a non-BarChart argument opens no dialog and changes
		/// nothing. The Apply handler is attached and the form loaded before ShowDialog, since
		/// ShowDialog blocks until the dialog closes.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, Object comp)
		{
	            if(comp is BarChart )
	            {
	            	m_barChart = comp as BarChart;
			m_form = new BarChartForm();
			m_form.StartPosition = FormStartPosition.CenterScreen;
			m_form.ApplyButton.Click += new System.EventHandler(OnApply);
			TransferDataToEditor(m_form, m_barChart);

			// OK copies every setting back and redraws; the form's Cancel button yields Cancel and
			// skips this.
			if(m_form.ShowDialog() == DialogResult.OK)
			{
				TransferDataToControl(m_form, m_barChart);
				m_barChart.Refresh();
			}

	            }
			return true;
		}

		/// <summary>
		/// Fills the form's settings objects from the chart. Caption, legend and grid values are
		/// assigned directly, while axis label fonts are cloned so form and chart never share those
		/// Font objects.
		/// </summary>
		private void TransferDataToEditor(BarChartForm form, BarChart barChart)
		{
			form.Caption.Text = barChart.Caption;
			form.Caption.Font = barChart.Font;
			form.Caption.Color = barChart.ForeColor;
			form.Border.Value = barChart.Border;
			form.PlotBackgroundColor.Value = barChart.PlotBackgroundColor;
			form.AutoScaling.Value  = barChart.AutoScale;
			form.BarColor.Value  = barChart.BarColor;
			form.HatchStyle.Value  = barChart.BarPattern;
			form.ControlSurface.Value  = barChart.ControlSurface;
			form.BackgroundColor.Value  = barChart.BackColor;
			form.ShowBackgroundMenu.Value = barChart.ShowBackgroundMenu;
			form.ShowPlotMenu.Value = barChart.ShowPlotMenu;
			form.ShowTitleMenu.Value = barChart.ShowTitleMenu;
			form.ShowXAxisMenu.Value = barChart.ShowXAxisMenu;
			form.ShowYAxisMenu.Value = barChart.ShowYAxisMenu;
			form.ShowLegendMenu.Value = barChart.ShowLegendMenu;
			// Orders the range writes so min never passes max midway, given that the chart's min
			// is below its max. Example: with a form axis of 0..10 and a chart axis of 20..50, 20
			// >= 10, so Max becomes 50 first and then Min becomes 20; writing Min first would
			// leave 20..10. For a chart axis of -5..5, -5 < 10, so Min is written first, giving
			// -5..10, and then Max gives -5..5.
			if(barChart.XAxis.MinValue >= form.XAxis.MaxValue)
			{
				form.XAxis.MaxValue = barChart.XAxis.MaxValue;
				form.XAxis.MinValue = barChart.XAxis.MinValue;
			}
			else
			{
				form.XAxis.MinValue = barChart.XAxis.MinValue;
				form.XAxis.MaxValue = barChart.XAxis.MaxValue;
			}
			form.XAxis.MajorTickCount = barChart.XAxis.MajorTickCount;
			form.XAxis.MinorTickCount = barChart.XAxis.MinorTickCount;
			form.XAxis.LabelPrecision = barChart.XAxis.LabelPrecision;
			// Cloned so the form edits its own Font.
			form.XAxis.LabelFont = (Font)barChart.XAxis.LabelFont.Clone();
			form.XAxis.MajorTickColor = barChart.XAxis.MajorTickColor;
			form.XAxis.MinorTickColor = barChart.XAxis.MinorTickColor;
			form.XAxis.TickLabelColor = barChart.XAxis.TickLabelColor;
			form.XAxis.TickLabelVisible = barChart.XAxis.TickLabelVisible;
			form.XAxis.Units = barChart.XAxis.Units;
			// Same write ordering as the X axis, compared against the form's current Y maximum.
			if(barChart.YAxis.MinValue >= form.YAxis.MaxValue)
			{
				form.YAxis.MaxValue = barChart.YAxis.MaxValue;
				form.YAxis.MinValue = barChart.YAxis.MinValue;
			}
			else
			{
				form.YAxis.MinValue = barChart.YAxis.MinValue;
				form.YAxis.MaxValue = barChart.YAxis.MaxValue;
			}
			form.YAxis.MajorTickCount = barChart.YAxis.MajorTickCount;
			form.YAxis.MinorTickCount = barChart.YAxis.MinorTickCount;
			form.YAxis.LabelPrecision = barChart.YAxis.LabelPrecision;
			form.YAxis.LabelFont = (Font)barChart.YAxis.LabelFont.Clone();
			form.YAxis.MajorTickColor = barChart.YAxis.MajorTickColor;
			form.YAxis.MinorTickColor = barChart.YAxis.MinorTickColor;
			form.YAxis.TickLabelColor = barChart.YAxis.TickLabelColor;
			form.YAxis.TickLabelVisible = barChart.YAxis.TickLabelVisible;
			form.YAxis.Units = barChart.YAxis.Units;

			form.MajorGrid.Visible = barChart.MajorGrid.Visible;
			form.MajorGrid.Color = barChart.MajorGrid.Color;
			form.MajorGrid.Style = barChart.MajorGrid.Style;
	
			form.MinorGrid.Visible = barChart.MinorGrid.Visible;
			form.MinorGrid.Color = barChart.MinorGrid.Color;
			form.MinorGrid.Style = barChart.MinorGrid.Style;
			form.Legend.BackColor = barChart.Legend.BackColor;
			form.Legend.Font = barChart.Legend.Font;
			form.Legend.ForeColor = barChart.Legend.ForeColor;
			form.Legend.Location = barChart.Legend.Location;
			form.Legend.Visible = barChart.Legend.Visible;
		}

		/// <summary>
		/// Reverse of TransferDataToEditor, used by both OK and Apply; values are written straight
		/// into the chart's own axis, grid and legend objects.
		/// </summary>
		private void TransferDataToControl(BarChartForm form, BarChart barChart)
		{
			barChart.Caption = form.Caption.Text;
			barChart.Font = form.Caption.Font;
			barChart.ForeColor = form.Caption.Color;
			barChart.Border =  form.Border.Value;
			barChart.PlotBackgroundColor = form.PlotBackgroundColor.Value;
			barChart.AutoScale = form.AutoScaling.Value;
			barChart.BarColor = form.BarColor.Value;
			barChart.BarPattern = form.HatchStyle.Value;
			barChart.ControlSurface = form.ControlSurface.Value;
			barChart.BackColor = form.BackgroundColor.Value;
			barChart.ShowBackgroundMenu = form.ShowBackgroundMenu.Value;
			barChart.ShowPlotMenu = form.ShowPlotMenu.Value;
			barChart.ShowTitleMenu = form.ShowTitleMenu.Value;
			barChart.ShowXAxisMenu = form.ShowXAxisMenu.Value;
			barChart.ShowYAxisMenu = form.ShowYAxisMenu.Value;
			barChart.ShowLegendMenu = form.ShowLegendMenu.Value;
			// Compared against the chart's current maximum, which is the value being replaced; the
			// same write order as when loading keeps the range ordered at each step.
			if(form.XAxis.MinValue >= barChart.XAxis.MaxValue)
			{
				barChart.XAxis.MaxValue = form.XAxis.MaxValue;
				barChart.XAxis.MinValue = form.XAxis.MinValue;
			}
			else
			{
				barChart.XAxis.MinValue = form.XAxis.MinValue;
				barChart.XAxis.MaxValue = form.XAxis.MaxValue;
			}
			barChart.XAxis.MajorTickCount = form.XAxis.MajorTickCount;
			barChart.XAxis.MinorTickCount = form.XAxis.MinorTickCount;
			barChart.XAxis.LabelPrecision = form.XAxis.LabelPrecision;
			// Cloned so the chart keeps a Font separate from the form's, which stays editable
			// after Apply.
			barChart.XAxis.LabelFont = (Font)form.XAxis.LabelFont.Clone();
			barChart.XAxis.MajorTickColor = form.XAxis.MajorTickColor;
			barChart.XAxis.MinorTickColor = form.XAxis.MinorTickColor;
			barChart.XAxis.TickLabelColor = form.XAxis.TickLabelColor;
			barChart.XAxis.TickLabelVisible = form.XAxis.TickLabelVisible;
			barChart.XAxis.Units = form.XAxis.Units;
			if(form.YAxis.MinValue >= barChart.YAxis.MaxValue)
			{
				barChart.YAxis.MaxValue = form.YAxis.MaxValue;
				barChart.YAxis.MinValue = form.YAxis.MinValue;
			}
			else
			{
				barChart.YAxis.MinValue = form.YAxis.MinValue;
				barChart.YAxis.MaxValue = form.YAxis.MaxValue;
			}
			barChart.YAxis.MajorTickCount = form.YAxis.MajorTickCount;
			barChart.YAxis.MinorTickCount = form.YAxis.MinorTickCount;
			barChart.YAxis.LabelPrecision = form.YAxis.LabelPrecision;
			barChart.YAxis.LabelFont = (Font)form.YAxis.LabelFont.Clone();
			barChart.YAxis.MajorTickColor = form.YAxis.MajorTickColor;
			barChart.YAxis.MinorTickColor = form.YAxis.MinorTickColor;
			barChart.YAxis.TickLabelColor = form.YAxis.TickLabelColor;
			barChart.YAxis.TickLabelVisible = form.YAxis.TickLabelVisible;
			barChart.YAxis.Units = form.YAxis.Units;

			barChart.MajorGrid.Visible = form.MajorGrid.Visible;
			barChart.MajorGrid.Color = form.MajorGrid.Color;
			barChart.MajorGrid.Style = form.MajorGrid.Style;
	
			barChart.MinorGrid.Visible = form.MinorGrid.Visible;
			barChart.MinorGrid.Color = form.MinorGrid.Color;
			barChart.MinorGrid.Style = form.MinorGrid.Style;
			barChart.Legend.BackColor = form.Legend.BackColor;
			barChart.Legend.Font = form.Legend.Font;
			barChart.Legend.ForeColor = form.Legend.ForeColor;
			barChart.Legend.Location = form.Legend.Location;
			barChart.Legend.Visible = form.Legend.Visible;
		}

		/// <summary>
		/// Runs on the Apply click while the dialog is still open, pushing the current settings and
		/// redrawing without closing it.
		/// </summary>
		protected void OnApply(Object sender, EventArgs e)
		{
			if(m_form != null && m_barChart != null)
			{
				TransferDataToControl(m_form, m_barChart);
				// sender is the form's Apply button, the only control this handler is attached to.
				// Disabling it keeps it off until OnPropertyChanged sees the next edit.
				Button button = (Button)sender;
				button.Enabled = false;
				m_barChart.Refresh();
			}
		}
	}
}
