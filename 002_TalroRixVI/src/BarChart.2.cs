using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

using TalroRix;
using TalroRix.IO;

namespace TalroRix.VI
{
	/// <summary>
	/// The BarChart class represents a simple bar chart for visualizing numeric data.
	/// </summary>
	[ToolboxBitmap(typeof(BarChart)), 
	Editor(typeof(BarChartEditor),typeof(ComponentEditor)), 
	LicenseProvider(typeof(TalroRixLicenseProvider))]
	public class BarChart : BaseGraph
	{
		private System.ComponentModel.Container components = null;

		public BarChart()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			// Add the TalroRix license provision call.
			// This will throw and exception if the component was not properly
			// licensed to be distributed.
			CheckLicense();

			// Create X and Y Axes for the BarChart.
			m_xAxis = new Axis(AxisPlacement.Bottom);
			m_xAxis.MinValue = 0;
			m_xAxis.MaxValue = 10;
			m_xAxis.LabelPrecision = 0;

			m_yAxis = new Axis(AxisPlacement.Left);
			m_yAxis.MinValue = 0;
			m_yAxis.MaxValue = 10;

			// Intialize the bar chart's properties.
			m_binCount = 0;
			m_barColor = Color.Red;
			m_hatchStyle = HatchStyle.BackwardDiagonal;

			// This represents the relative path from the application's "Help" folder
			// to the HTML help document that documents this control.
			m_strHelpUrl = "Controls\\GUI\\Bar_Chart_control.htm";

			// Create a pin for accepting bar chart values.
			AddPin("Value",PinType.Array,PinGroup.None);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			//
			// BarChart
			//
		}
		#endregion

		#region BaseGraph Members
		// Repaints the portions of the control that need to be refreshed,
		// or reports the pending error.
		protected override void RunBlock()
		{
			if(!m_exceptionNotification.Flag)
			{
				// The x-axis strip is widened by 10 pixels on each side so edge labels are
				// repainted too.
				Rectangle rctXAxisExtension = GDIHelper.InflateRectangle(m_xAxisRectangle, 10, 0);
				Rectangle rctInvalidate = Rectangle.Union(m_plotRectangle, rctXAxisExtension);
				if(m_autoScale != TalroRix.VI.AutoScale.None)
				{
					Rectangle rctYAxis = m_yAxisRectangle;
					// Half a label height above and below covers the top and bottom y labels,
					// which change when autoscaling moves the limits.
					rctYAxis.Inflate(0, m_yAxis.LabelFont.Height/2);
					rctInvalidate = Rectangle.Union(rctInvalidate, rctYAxis);
				}
				Invalidate(rctInvalidate);
			}
			else
			{
				// A rejected Value is reported on the next run instead of repainting the stale
				// data.
				ReportError(m_exceptionNotification.Exception);
			}
		}

		protected override void GenerateDataEvents()
		{
		}

		// Determines if the control is being designed and adds the design-time
		// data if applicable.
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			// Sample bins appear only in the designer; at run time the chart stays empty until
			// Value is set.
			if(DesignMode)
			{
				GenerateDesignTimeData();
			}

			// Set the axis's design mode flag.
			m_xAxis.DesignMode = DesignMode;
			m_yAxis.DesignMode = DesignMode;
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
		}
		#endregion

		#region Public Properties
		/// <summary>
		/// This property allows programmatic access and data assignment to the BarChart.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public object Value
		{
			get
			{
				return m_value;
			}
			set
			{
				m_exceptionNotification.Clear();

				if(value != null)
				{
					Type valueType = value.GetType();
					if(valueType.IsArray)
					{
						Array dataArray = value as Array;
						int arrayRank = dataArray.Rank;
						int arrayDimension = dataArray.GetLength(0);

						// Clear the old data.
						m_binSpacing = 0;

						// The flag was cleared at the start of the setter, so this check always
						// passes here.
						if(!m_exceptionNotification.Flag)
						{
							// Make sure that the input array is the correct rank (2) and dimensions (2).
							if(arrayRank == 2 && arrayDimension == 2)
							{
								// Input is indexed [row, bin]: row 0 holds bin positions, row 1
								// holds heights, so a 2x5 array gives five bins.
								m_binCount = (dataArray.Length/2);
								m_value = dataArray;
								m_xValues = new double[m_binCount];
								m_yValues = new double[m_binCount];

								for(int index = 0; index < m_binCount; index++)
								{
									try
									{
										// Convert.ChangeType lets any IConvertible element (int,
										// string of digits, decimal) become a double; a
										// non-numeric element throws and is reported here.
										m_xValues[index] = (double)Convert.ChangeType(dataArray.GetValue(0,index), TypeCode.Double);
										m_yValues[index] = (double)Convert.ChangeType(dataArray.GetValue(1,index), TypeCode.Double);
									}
									catch(Exception ex)
									{
										m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
										// Bins after the failing one keep their default of zero,
										// and ConfigureXAxis is skipped because the flag is set.
										break;
									}
								}
							}
							else if(arrayRank != 2)
							{
								m_exceptionNotification.Exception = 
									new InvalidArrayDimensionException(ControlName,"Value",arrayRank,2);
							}
							else if(arrayDimension != 2)
							{
								// Rank is 2 but the first dimension is not 2, so this reports a
								// column count, not a rank.
								string strMessage = "Invalid number or columns in the array.";
								strMessage += Environment.NewLine + "(number of columns should be 2)";
								m_exceptionNotification.Exception =
									new TalroRixException(strMessage,Name,"Value");
							}
						}
					}
					else
					{
						// A non-array value is reported as rank 0 against the required rank 2.
						m_exceptionNotification.Exception = 
							new InvalidArrayDimensionException(ControlName,"Value",0,2);
					}

					if(!m_exceptionNotification.Flag)
					{
						ConfigureXAxis();
					}

					PropertySet("Value");
				}
				else
				{
					// A null value leaves the previous data and bins in place and only announces
					// the property change.
					PropertySet("Value");
				}
			}
		}

		/// <summary>
		/// The auto scale option for BarChart's Y axis.
		/// </summary>
		[Category("Behavior"), 
		Description("Y Axis auto scaling options")]
		public bool AutoScale
		{
			get
			{
				// The max options of the AutoScale type will return true.
				if(m_autoScale == TalroRix.VI.AutoScale.None)
				{
					return false;
				}
				else
				{
					return true;
				}
			}
			set
			{
				// Setting the property to true will set the max option.
				if(value)
				{
					m_autoScale = TalroRix.VI.AutoScale.Max;
				}
				else
				{
					m_autoScale = TalroRix.VI.AutoScale.None;
				}
			}
		}
		#endregion

		#region Axis Properties
		/// <summary>
		/// The BarChart's Y axis option.
		/// </summary>
		[Category("BarChart Axes")]
		public Axis YAxis
		{
			get
			{
				return m_yAxis;
			}
			set
			{
				m_yAxis = value;
				Refresh();
			}
		}

		/// <summary>
		/// The BarChart's X axis option.
		/// </summary>
		[Category("BarChart Axes")]
		public Axis XAxis
		{
			get
			{
				return m_xAxis;
			}
			set
			{
				m_xAxis = value;
				Refresh();
			}
		}
		#endregion

		#region Bar Appearance
		/// <summary>
		/// The bar's color.
		/// </summary>
		[Category("Appearance"), 
		Description("The bar's color")]
		public Color BarColor
		{
			get
			{
				return m_barColor;
			}
			set
			{
				m_barColor = value;
			}
		}

		/// <summary>
		/// The bar's fill pattern.
		/// </summary>
		[Category("Appearance"), 
		Description("The bar's hatch pattern")]
		public HatchStyle BarPattern
		{
			get
			{
				return m_hatchStyle;
			}
			set
			{
				m_hatchStyle = value;
			}
		}
		#endregion

		#region Internal (protected) methods
		// Paints the main BarChart plot area.
		protected override void DrawPlots(Graphics g)
		{
			Rectangle rctPlot = PlotRectangle;
			// The caller's clip is restored at the end so later axis and label drawing is not
			// clipped to the plot.
			Region oldClip = g.Clip;

			// Clip the drawing.
			Rectangle rctClip = rctPlot;
			// Only the vertical clip is trimmed, matching the 2-pixel lift applied to short bars
			// below.
			rctClip.Inflate(0, -2);
			g.Clip = new Region(rctClip);

			// Fill Background
			g.FillRectangle(new SolidBrush(m_plotBackground),m_plotRectangle);

			if(m_controlSurface == TalroRix.VI.ControlSurface.Highlighted)
			{
				LinearGradientBrush brushLinGrd = new LinearGradientBrush(
					m_plotRectangle, 
					Color.FromArgb(120, Color.WhiteSmoke),
					Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
					LinearGradientMode.ForwardDiagonal);
				g.FillRectangle(brushLinGrd,m_plotRectangle);
				brushLinGrd.Dispose();
			}

			// Draw Grids
			DrawGrids(g);

			// Draw border
			ControlPaint.DrawBorder3D(g,m_plotRectangle, Border3DStyle.Sunken);

			// Draw Plots
			if(m_xValues != null && m_yValues != null && m_binCount > 0)
			{
				SmoothingMode oldSMode = g.SmoothingMode;
				g.SmoothingMode = SmoothingMode.None;

				// The 2-pixel inset keeps bars inside the sunken 3D border drawn above.
				rctPlot.Inflate(-2,-2);
				// Bars share the inner width evenly; 200 pixels over 10 bins gives 20-pixel bars,
				// independent of the x positions.
				float barPlotWidth = ((float)(rctPlot.Right - rctPlot.Left)/(float)m_binCount);
				// Pixels per y unit; a 100-pixel-high plot over an axis of 0 to 10 gives 10. Equal
				// axis limits divide by zero.
				float ppy = (float)(rctPlot.Bottom - rctPlot.Top) / (float)(m_yAxis.MaxValue - m_yAxis.MinValue);

				float x,y,barHeight;

				Color fillFore = GDIHelper.DarkenBy(m_barColor,100);
				Color fillBack = GDIHelper.LightenBy(m_barColor,100);

				HatchBrush hatchBrush = new HatchBrush(m_hatchStyle,fillFore,fillBack);

				for(int index = 0; index < m_binCount; index++)
				{
					x = rctPlot.X + barPlotWidth * index;
					// Heights are measured up from the axis minimum at the plot bottom, so values
					// below it or above the maximum draw outside the plot and are cut by the clip region.
					y = rctPlot.Bottom - ppy * (float)(m_yValues[index] - m_yAxis.MinValue);
					// A bar within 2 pixels of the bottom is lifted so it stays visible above the
					// clip edge, which was inset by 2 pixels.
					if(rctPlot.Bottom - y <= 2)
						y -= 2;
					barHeight = ppy * (float)(m_yValues[index] - m_yAxis.MinValue);
					// A zero-height bar is drawn 1 pixel tall so an empty bin still shows a mark.
					if(barHeight == 0)
						barHeight = 1;

					g.FillRectangle(hatchBrush,x,y,barPlotWidth,barHeight);
					g.DrawRectangle(new Pen(Color.FromArgb(150,Color.Black),1), x,y,barPlotWidth,barHeight);
				}

				g.SmoothingMode = oldSMode;
			}
			g.Clip = oldClip;
			// The inset rectangle is written back, so each paint pass shrinks PlotRectangle
			// further unless it is reset elsewhere.
			PlotRectangle = rctPlot;
		}

		// This function applies auto scaling to the bar chart.
		protected override void ApplyAutoScaling()
		{
			// Apply the autoscaling if necessary.
			if(!DesignMode && m_autoScale != TalroRix.VI.AutoScale.None && m_yValues != null)
			{
				// m_bScaling marks the span in which axis limits are being changed by scaling
				// rather than by the user.
				m_bScaling = true;

				// Starting at the opposite extremes guarantees the first value replaces both.
				double max = Double.MinValue;
				double min = Double.MaxValue;
				int count = m_yValues.Length;
				for(int index = 0; index < count; index++)
				{
					min = Math.Min(m_yValues[index], min);
					max = Math.Max(m_yValues[index], max);
				}
					
				double extent = max - min;
				// Example: heights from 2 to 9 give extent 7 and a maximum of 9.7, leaving 10%
				// headroom above the tallest bar.
				if(Math.Abs(extent) > 0)
				{
					if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)
					{
						m_yAxis.MaxValue = max + .1*extent;
					}
					// The minimum is pinned to 0 in every case so bars grow from a zero baseline.
					m_yAxis.MinValue = 0;
				}
				else if(max > 0)
				{
					if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)
					{
						// All heights equal and positive, such as all 5, give a maximum of 5.5.
						m_yAxis.MaxValue = max + .1*max;
					}
					m_yAxis.MinValue = 0;
				}
				else
				{
					// All heights equal and not positive fall back to a 0 to 1 axis.
					if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)
					{
						m_yAxis.MaxValue = 1;
						m_yAxis.MinValue = 0;
					}
				}
				m_bScaling = false;
			}
		}

		// This function is used at design time to show default data for the control.
		protected void GenerateDesignTimeData()
		{
			m_binCount = 10;
			m_xValues = new double[] {0,1,2,3,4,5,6,7,8,9};
			m_yValues = new double[] {3,5,9,2,5,7,2,1,7,4};

			// The sample bins run 0 to 9, so the x axis becomes 0 to 10 with 9 ticks.
			ConfigureXAxis();
		}

		protected void ConfigureXAxis()
		{
			if(m_xValues != null && m_yValues != null && m_binCount > 0)
			{
				// Reset the axis's bin spacing.
				if(m_binCount > 1)
				{
					// Spacing comes from the first two positions only and assumes evenly spaced,
					// ascending bins.
					m_binSpacing = (m_xValues[1] - m_xValues[0]);
				}
				else
				{
					// With one bin the position itself is used as the spacing, so a bin at 0
					// yields a zero-width axis.
					m_binSpacing = m_xValues[0];
				}

				// Configure the x axis for the bin spacing.
				m_xAxis.MinValue = m_xValues[0];
				// One extra spacing past the last position gives the final bar room; positions 0
				// to 9 give an axis of 0 to 10.
				m_xAxis.MaxValue = m_xValues[m_binCount-1]+m_binSpacing;
				m_xAxis.MajorTickCount = m_binCount-1;
				// Halving keeps the tick count at 10 or fewer; 49 ticks become 24, then 12, then
				// 6.
				while(m_xAxis.MajorTickCount > 10)
				{
					m_xAxis.MajorTickCount /= 2;
				}
			}
		}

		// This function is used to display the property pages.
		protected override bool ShowPropertyPages()
		{
			try
			{
				BarChartEditor editor = new BarChartEditor();
				editor.EditComponent(null,this);
			}
			catch(Exception)
			{
				return false;
			}
			return true;
		}
		#endregion

		#region Private (Internal) members
		private int m_binCount;
		private double m_binSpacing;
		private object m_value = null;
		private double[] m_xValues = null;
		private double[] m_yValues = null;
		private Color m_barColor;
		private HatchStyle m_hatchStyle;

		#endregion

	}

	// This class is the property type for the BarColor property.
	// It is used to set the color used for the bars.
	internal class BarColorProperty : ColorProperty
	{
		private Color m_color;

		// Constructors.
		public BarColorProperty(){}

		[Description("The color used for the bars")]
		public override Color Value
		{
			get
			{
				return m_color;
			}
			set
			{
				m_color = value;
			}
		}
	}

	// This class is the property type for the bar chart's fill pattern.
	internal class HatchStyleProperty
	{
		// Constructors.
		public HatchStyleProperty(){m_hatch = HatchStyle.BackwardDiagonal;}
		public HatchStyleProperty(HatchStyle hatch){m_hatch = hatch;}

		// This property controls the fill pattern used for the bars.
		[Description("The fill pattern used for the bars")]
		public HatchStyle Value
		{
			get {return m_hatch;}
			set {m_hatch = value;}
		}
		private HatchStyle m_hatch;
	}

	// This class is the generic boolean type.
	//	 Default: Value = false
	internal class BoolProperty
	{
		public BoolProperty()
		{
			m_value = false;
		}
		public BoolProperty(bool value)
		{
			m_value = value;
		}

		public virtual bool Value
		{
			get
			{
				return m_value;
			}
			set
			{
				m_value = value;
			}
		}

		private bool m_value;
	}

	// This class is the property type for the BarChart's AutoScale property.
	internal class BarAutoScaleProperty : BoolProperty
	{
		// Constructors.
		public BarAutoScaleProperty()
		{}

		[Description("Y Axis auto scaling options")]
		public override bool Value
		{
			get
			{
				return m_value;
			}
			set
			{
				m_value = value;
			}
		}

		/// <summary>
		/// This field hides the base field, so the base class's own Value accessor reads a separate
		/// value.
		/// </summary>
		private bool m_value;
	}

}
