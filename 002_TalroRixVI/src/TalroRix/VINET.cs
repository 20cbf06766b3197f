/*
 * Lets a designer edit an XYGraph through a modal XYGraphEditor dialog, and declares the enums the
 * graph types use. EditComponent fills the dialog from the graph, shows it, and writes the values
 * back to the graph on OK. The Apply button can push the values to the graph while the dialog is
 * still open. Both copy methods move the same set of properties in opposite directions, so a
 * property added to one should be added to the other.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
namespace TalroRix
{
namespace VI
{
	/// <summary>
	/// Component editor that works only on XYGraph instances; any other component passed in is left
	/// untouched.
	/// </summary>
	public class XYGraphCompEditor : ComponentEditor
	{

		/// <summary>
		/// Dialog and graph of the most recent EditComponent call, kept in fields so OnApply can
		/// reach them from the button's Click event.
		/// </summary>
		private XYGraphEditor m_editor = null;
		private XYGraph m_XYGraph = null;

        public XYGraphCompEditor()
        {
        }

		/// <summary>
		/// Returns true in every case, even when comp is not an XYGraph or the dialog is cancelled.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context,object comp)
		{
			if(comp is XYGraph)
			{
				m_XYGraph = (XYGraph)comp;
				// A new dialog is built on each call, so the Apply handler below is attached to
				// that dialog's own button.
				m_editor = new XYGraphEditor();
				m_editor.StartPosition = FormStartPosition.CenterParent;
				m_editor.ApplyButton.Click += new EventHandler(this.OnApply);

				// The dialog is filled before ShowDialog so it opens showing the graph's current
				// settings.
				this.TransferDataToEditor(m_editor,m_XYGraph);
				// Cancelling skips this final copy, but anything already pushed to the graph by
				// Apply stays on the graph.
				if(m_editor.ShowDialog() == DialogResult.OK)
				{
					this.TransferDataToControl(m_editor,m_XYGraph);
					m_XYGraph.Refresh();
				}
			}

			return true;
		}

		/// <summary>
		/// Does nothing when Chart is not an XYGraph.
		/// </summary>
		private void TransferDataToEditor(XYGraphEditor editor,object Chart)
		{
			if(Chart is XYGraph)
			{
				XYGraph chart = (XYGraph)Chart;
				editor.Caption.Text = chart.Caption;
				editor.Caption.Font = chart.Font;
				editor.Caption.Color = chart.ForeColor;
				editor.Border.Value = (Border)chart.Border;
				editor.PlotBackgroundColor.Value = chart.PlotBackgroundColor;
				editor.AutoScaling.Value = (AutoScale)chart.AutoScale;
				editor.ControlSurface.Value = (ControlSurface)chart.ControlSurface;
				editor.BackgroundColor.Value = chart.BackColor;
				// Picks the order of the two writes so min never sits above max partway through,
				// as long as the incoming range is ordered. Example: editor axis at 0..10 and
				// chart at 20..30; 20 >= 10, so max becomes 30 first and then min becomes 20,
				// never giving 20..10. With a chart range of -5..5, min is set first to give
				// -5..10, then max is set to 5.
				if(chart.XAxis.MinValue >= editor.XAxis.MaxValue)
				{
					editor.XAxis.MaxValue = chart.XAxis.MaxValue;
					editor.XAxis.MinValue = chart.XAxis.MinValue;
				}
				else
				{
					editor.XAxis.MinValue = chart.XAxis.MinValue;
					editor.XAxis.MaxValue = chart.XAxis.MaxValue;
				}
				editor.XAxis.MajorTickCount = chart.XAxis.MajorTickCount;
				editor.XAxis.MinorTickCount = chart.XAxis.MinorTickCount;
				editor.XAxis.LabelPrecision = chart.XAxis.LabelPrecision;
				// Clones the font so the editor gets its own Font object instead of the chart's
				// instance.
				editor.XAxis.LabelFont = (Font)chart.XAxis.LabelFont.Clone();
				editor.XAxis.MajorTickColor = chart.XAxis.MajorTickColor;
				editor.XAxis.MinorTickColor = chart.XAxis.MinorTickColor;
				editor.XAxis.TickLabelColor = chart.XAxis.TickLabelColor;
				editor.XAxis.Units = chart.XAxis.Units;
				
				// Same min/max ordering as the X axis above.
				if(chart.YAxis.MinValue >= editor.YAxis.MaxValue)
				{
					editor.YAxis.MaxValue = chart.YAxis.MaxValue;
					editor.YAxis.MinValue = chart.YAxis.MinValue;
				}
				else
				{
					editor.YAxis.MinValue = chart.YAxis.MinValue;
					editor.YAxis.MaxValue = chart.YAxis.MaxValue;
				}
				editor.YAxis.MajorTickCount = chart.YAxis.MajorTickCount;
				editor.YAxis.MinorTickCount = chart.YAxis.MinorTickCount;
				editor.YAxis.LabelPrecision = chart.YAxis.LabelPrecision;
				editor.YAxis.LabelFont = (Font)chart.YAxis.LabelFont.Clone();
				editor.YAxis.MajorTickColor = chart.YAxis.MajorTickColor;
				editor.YAxis.MinorTickColor = chart.YAxis.MinorTickColor;
				editor.YAxis.TickLabelColor = chart.YAxis.TickLabelColor;
				editor.YAxis.Units = chart.YAxis.Units;

				editor.MajorGrid.Visible = chart.MajorGrid.Visible;
				editor.MajorGrid.Color = chart.MajorGrid.Color;
				editor.MajorGrid.Style = chart.MajorGrid.Style;

				editor.MinorGrid.Visible = chart.MinorGrid.Visible;
				editor.MinorGrid.Color = chart.MinorGrid.Color;
				editor.MinorGrid.Style = chart.MinorGrid.Style;
				
				// Copies exactly eight plot slots, so both editor.Plots and chart.Graphs must have
				// at least eight entries or the indexing throws.
				for(int i=0;i<8;i++)
				{
					editor.Plots[i].Visible = chart.Graphs[i].Visible;
					editor.Plots[i].Style = chart.Graphs[i].Style;
					editor.Plots[i].Width = chart.Graphs[i].Width;
					editor.Plots[i].Color = chart.Graphs[i].Color;
				}


			}
		}

        /// <summary>
        /// Mirror of TransferDataToEditor, with the dialog as the source and the graph as the
        /// target.
        /// </summary>
        private void TransferDataToControl(XYGraphEditor editor, object Chart)
        {
            if (Chart is XYGraph)
            {
                XYGraph chart = (XYGraph)Chart;
                chart.Caption = editor.Caption.Text;
                chart.Font = editor.Caption.Font;
                chart.ForeColor = editor.Caption.Color;
                chart.Border = (Border)editor.Border.Value;
                chart.PlotBackgroundColor = editor.PlotBackgroundColor.Value;
                chart.AutoScale = (AutoScale)editor.AutoScaling.Value;
                chart.ControlSurface = (ControlSurface)editor.ControlSurface.Value;
                chart.BackColor = editor.BackgroundColor.Value;
                // Compares the dialog's new min with the graph's current max, using the same
                // ordering rule as in TransferDataToEditor.
                if (editor.XAxis.MinValue >= chart.XAxis.MaxValue)
                {
                    chart.XAxis.MaxValue = editor.XAxis.MaxValue;
                    chart.XAxis.MinValue = editor.XAxis.MinValue;
                }
                else
                {
                    chart.XAxis.MinValue = editor.XAxis.MinValue;
                    chart.XAxis.MaxValue = editor.XAxis.MaxValue;
                }
                chart.XAxis.MajorTickCount = editor.XAxis.MajorTickCount;
                chart.XAxis.MinorTickCount = editor.XAxis.MinorTickCount;
                chart.XAxis.LabelPrecision = editor.XAxis.LabelPrecision;
                // Clones the font so the graph holds its own Font object, separate from the
                // dialog's.
                chart.XAxis.LabelFont = (Font)editor.XAxis.LabelFont.Clone();
                chart.XAxis.MajorTickColor = editor.XAxis.MajorTickColor;
                chart.XAxis.MinorTickColor = editor.XAxis.MinorTickColor;
                chart.XAxis.TickLabelColor = editor.XAxis.TickLabelColor;
                chart.XAxis.Units = editor.XAxis.Units;

                if (editor.YAxis.MinValue >= chart.YAxis.MaxValue)
                {
                    chart.YAxis.MaxValue = editor.YAxis.MaxValue;
                    chart.YAxis.MinValue = editor.YAxis.MinValue;
                }
                else
                {
                    chart.YAxis.MinValue = editor.YAxis.MinValue;
                    chart.YAxis.MaxValue = editor.YAxis.MaxValue;
                }
                chart.YAxis.MajorTickCount = editor.YAxis.MajorTickCount;
                chart.YAxis.MinorTickCount = editor.YAxis.MinorTickCount;
                chart.YAxis.LabelPrecision = editor.YAxis.LabelPrecision;
                chart.YAxis.LabelFont = (Font)editor.YAxis.LabelFont.Clone();
                chart.YAxis.MajorTickColor = editor.YAxis.MajorTickColor;
                chart.YAxis.MinorTickColor = editor.YAxis.MinorTickColor;
                chart.YAxis.TickLabelColor = editor.YAxis.TickLabelColor;
                chart.YAxis.Units = editor.YAxis.Units;

                chart.MajorGrid.Visible = editor.MajorGrid.Visible;
                chart.MajorGrid.Color = editor.MajorGrid.Color;
                chart.MajorGrid.Style = editor.MajorGrid.Style;

                chart.MinorGrid.Visible = editor.MinorGrid.Visible;
                chart.MinorGrid.Color = editor.MinorGrid.Color;
                chart.MinorGrid.Style = editor.MinorGrid.Style;

                // Same fixed count of eight as in TransferDataToEditor.
                for (int i = 0; i < 8; i++)
                {
                    chart.Graphs[i].Visible = editor.Plots[i].Visible;
                    chart.Graphs[i].Style = editor.Plots[i].Style;
                    chart.Graphs[i].Width = editor.Plots[i].Width;
                    chart.Graphs[i].Color = editor.Plots[i].Color;
                }
            }
        }

        /// <summary>
        /// Writes the dialog's values to the graph without closing the dialog. It then disables the
        /// clicked button and redraws the graph. The null check keeps the handler from doing
        /// anything before EditComponent has set both fields.
        /// </summary>
        protected void OnApply(object sender, EventArgs e)
        {
            if (m_editor != null && m_XYGraph != null)
            {
                TransferDataToControl(m_editor, m_XYGraph);
                ((Button)sender).Enabled = false;
                m_XYGraph.Refresh();
            }
        }

	}


#region "XYGraph Common Enums"
    /// <summary>
    /// Border, AutoScale and ControlSurface values are cast between the dialog and the graph in
    /// both copy methods.
    /// </summary>
    public enum Border { None, Raised, Sunken, Flat, Etched }
    public enum CaptionPlacement { Top, Bottom }
    public enum AxisPlacement { Top, Bottom, Right, Left }
    public enum AutoScale { Max, Min, Both, None }
    public enum ControlSurface { Flat, Highlighted }
    public enum DataTransferDirection { ToControl, ToEditor }
    public enum Effect3D { Sunken, Raised }
    public enum Symbol { Diamond, Circle, Square, Triangle, InvertedTriangle }
    public enum DrawingOptions { Lines, Symbols, Both }
    public enum TextDisplayStyle { Flat, Sunken, Raised }
    /// <summary>
    /// Numbered from 1 so that each value equals its clock hour, for example ThreeOClock = 3; the
    /// enum has no zero value.
    /// </summary>
    public enum Position { OneOClock = 1, TwoOClock = 2, ThreeOClock = 3, FourOClock = 4, FiveOClock = 5, SixOClock = 6, SevenOClock = 7, EightOClock = 8, NineOClock = 9, TenOClock = 10, ElevenOClock = 11, TwelveOClock = 12 }
    public enum Direction { CounterClockWise, ClockWise, Up, Down }
    public enum Shape3D { Circular, Rectangular }
    public enum Movement { Continuous, Discrete }
    public enum LabelFormat { Default, Custom }
#endregion
}

}
