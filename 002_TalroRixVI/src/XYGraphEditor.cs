/*
 * Provides the chart's property dialog: a form that reuses a base editor's tree and property grid,
 * and a component editor that moves settings between that form and a live XYGraph. EditComponent
 * builds the form, copies every chart setting into it, shows it modally and copies everything back
 * only on OK. The Apply button copies back at once without closing the form. The form keeps its
 * own X axis and X auto-scale objects, so edits in the grid stay off the chart until a transfer.
 * The two transfer methods list the same properties in opposite directions and must be changed
 * together.
 */
namespace TalroRix.VI
{
	using System;
	using System.Windows.Forms;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Drawing.Drawing2D;
	using System.ComponentModel;
	using System.Media;
	using System.Reflection;

	/// <summary>
	/// Property editor form for the XYGraph control.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class XYGraphEditor : Editor
	{
		/// <summary>
		/// Axis owned by the editor. The transfer methods fill it and read it field by field and
		/// never store the chart's axis object here, so the two stay separate objects.
		/// </summary>
		protected Axis				m_xAxis;
		/// <summary>
		/// Follows the same pattern for X auto-scaling: only its Value is copied in and out.
		/// </summary>
		protected AutoScaleProperty m_XAutoScale;

		public XYGraphEditor()
		{
			m_xAxis		= new Axis(AxisPlacement.Bottom);
			// The cast assumes the converter registered for Axis is an AxisTypeConverter; any
			// other converter type makes this constructor throw InvalidCastException. The flag is
			// set on that converter before the form is shown.
			AxisTypeConverter converter = (AxisTypeConverter) TypeDescriptor.GetConverter(typeof(Axis));
			converter.IsCustomPropertyPage=true;
			m_xAxis.DesignMode=true;
			m_XAutoScale=new AutoScaleProperty();
		}

		/// <summary>
		/// Runs the base layout first, then edits it by position. RemoveAt(2) needs at least three
		/// top-level nodes and Insert(3) needs at least three children under the first node, or an
		/// ArgumentOutOfRangeException is thrown. The inserted node's text must stay equal to the
		/// case label in treeView1_AfterSelect.
		/// </summary>
		protected override void InitializeComponent()
		{
			base.InitializeComponent();
			treeView1.Nodes.RemoveAt(2);
			treeView1.Nodes[0].Nodes.Insert(3,new TreeNode("X Axis Auto Scaling"));
			this.Text="XYGraph Properties";
		}

		public Axis XAxis{
			get{ return m_xAxis;}
			set{m_xAxis=value;}
		}
	
		public AutoScaleProperty XAutoScaling{
			get{return m_XAutoScale;}
			set{m_XAutoScale=value;}
		}

		/// <summary>
		/// The base handler runs first, and the cases below then replace the grid's selected
		/// object, matching node text exactly. Any other node keeps whatever the base handler
		/// chose. Selecting "Axes" also relabels label1 and shows the X axis.
		/// </summary>
		protected override void treeView1_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			base.treeView1_AfterSelect (sender, e);
			switch(e.Node.Text)
			{
				case "X Axis Auto Scaling":
					propertyGrid1.SelectedObject=XAutoScaling;
					break;
				case "Axes":
					label1.Text="X Axis";
					propertyGrid1.SelectedObject=XAxis;
					break;
				case "X Axis":
					propertyGrid1.SelectedObject=XAxis;
					break;
			}
		}

	}

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class XYGraphCompEditor : ComponentEditor
	{

		private	XYGraphEditor	m_editor;
		private XYGraph			m_XYGraph;

		public XYGraphCompEditor()
		{
		}

		/// <summary>
		/// Returns false and shows nothing when comp is not an XYGraph. For a chart it returns true
		/// whether the user pressed OK or cancelled. A cancel does not undo values already written
		/// by Apply, because OnApply writes them to the chart directly.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if(comp is XYGraph) 
			{
				// The chart and form are kept in fields so OnApply, which only receives the button
				// as sender, can reach both.
				m_XYGraph = comp as XYGraph;
				m_editor				= new XYGraphEditor();
				m_editor.StartPosition	= FormStartPosition.CenterScreen;
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
	
				// Copying before ShowDialog makes the form open with the chart's current values;
				// ShowDialog blocks until the form closes.
				TransferDataToEditor(m_editor, m_XYGraph);
				if(m_editor.ShowDialog() == DialogResult.OK)
				{
					TransferDataToControl(m_editor, m_XYGraph);
					m_XYGraph.Refresh();
				}
				return true;
			}
			return false;
		}

		/// <summary>
		/// Copies chart settings into the form one by one, grouped as caption and surface, context
		/// menus, each axis, grids, legend and plots.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToEditor(XYGraphEditor editor, Object Chart)
		{

			if(Chart is XYGraph)
			{
				XYGraph chart = (XYGraph) Chart;
		
				// Control composition
				editor.Caption.Text			= chart.Caption;
				editor.Caption.Font			= chart.Font;
				editor.Caption.Color		= chart.ForeColor;
				editor.Border.Value			= chart.Border;
				editor.PlotBackgroundColor.Value	= chart.PlotBackgroundColor;
				editor.AutoScaling.Value	= chart.AutoScale;
				editor.XAutoScaling.Value	= chart.XAutoScale;
				editor.ControlSurface.Value = chart.ControlSurface;
				editor.BackgroundColor.Value= chart.BackColor;
			
				// Context Menu
				editor.ShowBackgroundMenu.Value=chart.ShowBackgroundMenu;
				editor.ShowPlotMenu.Value=chart.ShowPlotMenu;
				editor.ShowTitleMenu.Value=chart.ShowTitleMenu;
				editor.ShowXAxisMenu.Value=chart.ShowXAxisMenu;
				editor.ShowYAxisMenu.Value=chart.ShowYAxisMenu;
				editor.ShowLegendMenu.Value=chart.ShowLegendMenu;

				// X Axis
				editor.XAxis.Logarithmic= chart.XAxis.Logarithmic;
				// Min and max are assigned in an order that never leaves the destination axis with
				// min above max, judged against the destination's current max. Example: editor
				// axis 0..10 and chart axis 20..50 give 20 >= 10, so max becomes 50 first (0..50),
				// then min becomes 20. Loading chart 0..10 into an editor at 20..50 gives 0 < 50,
				// so min is set first (0..50), then max 10.
				if( chart.XAxis.MinValue >= editor.XAxis.MaxValue )
				{
					editor.XAxis.MaxValue= chart.XAxis.MaxValue;
					editor.XAxis.MinValue= chart.XAxis.MinValue;
				}
				else
				{
					editor.XAxis.MinValue	= chart.XAxis.MinValue;
					editor.XAxis.MaxValue	= chart.XAxis.MaxValue;
				}
				editor.XAxis.MajorTickCount	= chart.XAxis.MajorTickCount;
				editor.XAxis.MinorTickCount	= chart.XAxis.MinorTickCount;
				editor.XAxis.LabelPrecision	= chart.XAxis.LabelPrecision;			
				// Clone gives the editor its own Font object, so disposing the editor's label font
				// leaves the chart's font intact.
				editor.XAxis.LabelFont		= (Font) chart.XAxis.LabelFont.Clone();
				editor.XAxis.MajorTickColor	= chart.XAxis.MajorTickColor;
				editor.XAxis.MinorTickColor	= chart.XAxis.MinorTickColor;
				editor.XAxis.TickLabelColor	= chart.XAxis.TickLabelColor;
				editor.XAxis.TickLabelVisible	= chart.XAxis.TickLabelVisible;
				editor.XAxis.Units			= chart.XAxis.Units;

				// Y Axis
				editor.YAxis.Logarithmic= chart.YAxis.Logarithmic;
				// Applies the same min and max ordering rule as the X axis block.
				if( chart.YAxis.MinValue >= editor.YAxis.MaxValue )
				{
					editor.YAxis.MaxValue= chart.YAxis.MaxValue;
					editor.YAxis.MinValue= chart.YAxis.MinValue;
				}
				else
				{
					editor.YAxis.MinValue	= chart.YAxis.MinValue;
					editor.YAxis.MaxValue	= chart.YAxis.MaxValue;
				}
				editor.YAxis.MajorTickCount	= chart.YAxis.MajorTickCount;
				editor.YAxis.MinorTickCount	= chart.YAxis.MinorTickCount;
				editor.YAxis.LabelPrecision	= chart.YAxis.LabelPrecision;
				editor.YAxis.LabelFont		= (Font) chart.YAxis.LabelFont.Clone();
				editor.YAxis.MajorTickColor	= chart.YAxis.MajorTickColor;
				editor.YAxis.MinorTickColor	= chart.YAxis.MinorTickColor;
				editor.YAxis.TickLabelColor	= chart.YAxis.TickLabelColor;
				editor.YAxis.TickLabelVisible = chart.YAxis.TickLabelVisible;
				editor.YAxis.Units			= chart.YAxis.Units;

				// Major Grid
				editor.MajorGrid.Visible	= chart.MajorGrid.Visible;
				editor.MajorGrid.Color		= chart.MajorGrid.Color;
				editor.MajorGrid.Style		= chart.MajorGrid.Style;
				// Minor Grid
				editor.MinorGrid.Visible	= chart.MinorGrid.Visible;
				editor.MinorGrid.Color		= chart.MinorGrid.Color;
				editor.MinorGrid.Style		= chart.MinorGrid.Style;
			
				// Legend
				editor.Legend.BackColor		= chart.Legend.BackColor;
				editor.Legend.Font			= chart.Legend.Font;
				editor.Legend.ForeColor		= chart.Legend.ForeColor;
				editor.Legend.Location		= chart.Legend.Location;
				editor.Legend.Visible		= chart.Legend.Visible;


				// Copies exactly eight plots by index. Both Plots and Graphs must have at least
				// eight entries or an exception ends the transfer part way. Entries past the
				// eighth are not copied.
				for(int i=0; i<8;++i)
				{
					editor.Plots[i].Visible = chart.Graphs[i].Visible;
					editor.Plots[i].Style	= chart.Graphs[i].Style;
					editor.Plots[i].Width	= chart.Graphs[i].Width;
					editor.Plots[i].Color	= chart.Graphs[i].Color;
				}
			}
		}
	
		/// <summary>
		/// Reverses TransferDataToEditor, writing the form's values onto the chart. It runs on OK
		/// and on every Apply click, and both callers call Refresh afterwards.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToControl(XYGraphEditor editor, Object Chart)
		{
			if(Chart is XYGraph)
			{
				XYGraph chart = (XYGraph) Chart;
			
				// Control composition
				chart.Caption				= editor.Caption.Text;
				chart.Font					= editor.Caption.Font;
				chart.ForeColor				= editor.Caption.Color;
				chart.Border				= editor.Border.Value;
				chart.PlotBackgroundColor	= editor.PlotBackgroundColor.Value;
				chart.AutoScale				= editor.AutoScaling.Value;
				chart.XAutoScale			= editor.XAutoScaling.Value;
				chart.ControlSurface		= editor.ControlSurface.Value;
				chart.BackColor				= editor.BackgroundColor.Value;		

				// Context Menu
				chart.ShowBackgroundMenu=editor.ShowBackgroundMenu.Value;
				chart.ShowPlotMenu=editor.ShowPlotMenu.Value;
				chart.ShowTitleMenu=editor.ShowTitleMenu.Value;
				chart.ShowXAxisMenu=editor.ShowXAxisMenu.Value;
				chart.ShowYAxisMenu=editor.ShowYAxisMenu.Value;
				chart.ShowLegendMenu=editor.ShowLegendMenu.Value;
				
				// X Axis
				chart.XAxis.Logarithmic= editor.XAxis.Logarithmic;
				// Applies the same min and max ordering as when loading, now checked against the
				// chart's current max. Example: chart 0..10 and editor 20..50 write max 50 first,
				// then min 20.
				if( editor.XAxis.MinValue >= chart.XAxis.MaxValue )
				{
					chart.XAxis.MaxValue= editor.XAxis.MaxValue;
					chart.XAxis.MinValue= editor.XAxis.MinValue;
				}
				else
				{
					chart.XAxis.MinValue	= editor.XAxis.MinValue;
					chart.XAxis.MaxValue	= editor.XAxis.MaxValue;
				}
				chart.XAxis.MajorTickCount  = editor.XAxis.MajorTickCount;
				chart.XAxis.MinorTickCount  = editor.XAxis.MinorTickCount;
				chart.XAxis.LabelPrecision  = editor.XAxis.LabelPrecision;			
				chart.XAxis.LabelFont		= (Font) editor.XAxis.LabelFont.Clone();
				chart.XAxis.MajorTickColor  = editor.XAxis.MajorTickColor;
				chart.XAxis.MinorTickColor  = editor.XAxis.MinorTickColor;
				chart.XAxis.TickLabelColor  = editor.XAxis.TickLabelColor;
				chart.XAxis.TickLabelVisible  = editor.XAxis.TickLabelVisible;
				chart.XAxis.Units			= editor.XAxis.Units;

				// Y Axis
				chart.YAxis.Logarithmic= editor.YAxis.Logarithmic;
				if( editor.YAxis.MinValue >= chart.YAxis.MaxValue )
				{
					chart.YAxis.MaxValue= editor.YAxis.MaxValue;
					chart.YAxis.MinValue= editor.YAxis.MinValue;
				}
				else
				{
					chart.YAxis.MinValue	= editor.YAxis.MinValue;
					chart.YAxis.MaxValue	= editor.YAxis.MaxValue;
				}
				chart.YAxis.MajorTickCount  = editor.YAxis.MajorTickCount;
				chart.YAxis.MinorTickCount  = editor.YAxis.MinorTickCount;
				chart.YAxis.LabelPrecision  = editor.YAxis.LabelPrecision;
				chart.YAxis.LabelFont		= (Font) editor.YAxis.LabelFont.Clone();
				chart.YAxis.MajorTickColor  = editor.YAxis.MajorTickColor;
				chart.YAxis.MinorTickColor  = editor.YAxis.MinorTickColor;
				chart.YAxis.TickLabelColor  = editor.YAxis.TickLabelColor;
				chart.YAxis.TickLabelVisible  = editor.YAxis.TickLabelVisible;
				chart.YAxis.Units			= editor.YAxis.Units;

				// Major Grid
				chart.MajorGrid.Visible	= editor.MajorGrid.Visible;
				chart.MajorGrid.Color	= editor.MajorGrid.Color;
				chart.MajorGrid.Style	= editor.MajorGrid.Style;
				// Minor Grid
				chart.MinorGrid.Visible	= editor.MinorGrid.Visible;
				chart.MinorGrid.Color	= editor.MinorGrid.Color;
				chart.MinorGrid.Style	= editor.MinorGrid.Style;

				// Legend
				chart.Legend.BackColor	= editor.Legend.BackColor;
				chart.Legend.Font		= editor.Legend.Font;
				chart.Legend.ForeColor	= editor.Legend.ForeColor;
				chart.Legend.Location	= editor.Legend.Location;
				chart.Legend.Visible	= editor.Legend.Visible;

	
				// Uses the same fixed count of eight plots as when loading.
				for(int i=0; i<8;++i)
				{
					chart.Graphs[i].Visible	= editor.Plots[i].Visible;
					chart.Graphs[i].Style	= editor.Plots[i].Style;
					chart.Graphs[i].Width	= editor.Plots[i].Width;
					chart.Graphs[i].Color	= editor.Plots[i].Color;
				}
			}
		}

		
		/// Applies the editor's current data to the control and redraws it
		protected void OnApply(object sender, EventArgs e)
		{
			// Does nothing until EditComponent has stored both the form and the chart. After
			// copying, the Apply button that raised the event is disabled; the cast assumes this
			// handler is attached only to a Button.
			if(m_editor != null && m_XYGraph != null)
			{
				TransferDataToControl(m_editor, m_XYGraph);
				((Button)sender).Enabled = false;
				m_XYGraph.Refresh();
			}
		}
	}
}
