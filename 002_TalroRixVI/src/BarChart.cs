/*
 * Turns a two-row array of x and y values into a hatched bar chart with a bottom x axis and a left
 * y axis. Setting Value only stores the object and raises a flag. RunBlock then has ProcessValue
 * convert it into the parallel m_xValues and m_yValues arrays and m_binCount, fits the x axis to
 * the data and invalidates the plot and axis area. The paint path calls DrawPlots, which draws one
 * bar per bin. ApplyAutoScaling and CalculateMarkerValues read the same arrays. Conversion errors
 * are kept in m_exceptionNotification and reported by the next RunBlock instead of a redraw.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Data;
using System.Windows.Forms;
using TalroRix.Common;

namespace TalroRix.VI
{
	/// <summary>
	/// A bar chart.
	/// </summary>
    [System.Reflection.Obfuscation(ApplyToMembers = true, Exclude = true)]
    [Editor(typeof(BarChartEditor), typeof(System.ComponentModel.ComponentEditor))]
    [ToolboxBitmap(typeof(BarChart))]
    [LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
    public class BarChart:BaseGraph
	{
        /// <summary>
        /// Sizes the series label, visibility and color arrays, so SeriesLabel and GetSeriesColors
        /// only ever use index 0.
        /// </summary>
        public const int BarChartMaxPlots = 1;

		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container	components;
		
		/// <summary>
		/// Holds the object exactly as it was assigned; it is only parsed when m_ValueChanged is
		/// set.
		/// </summary>
		private object	m_value;		
		/// <summary>
		/// Parallel to m_yValues and m_binCount long; ProcessValue or GenerateDesignTimeData
		/// replaces both arrays together.
		/// </summary>
		private double[] m_xValues;
		private double[] m_yValues;
		/// <summary>
		/// Bar count; while it is zero, DrawPlots draws only the background, grids and border.
		/// </summary>
		private int		m_binCount;
		/// <summary>
		/// Distance between the first two x values, which ConfigureXAxis adds to the last x value
		/// so the final bar has room on the axis.
		/// </summary>
		private double	m_binSpacing;

		/// <summary>
		/// DrawPlots derives the hatch's dark and light colors from this, and GetSeriesColors
		/// copies it into every series slot.
		/// </summary>
		private System.Drawing.Color					m_barColor;
		private System.Drawing.Drawing2D.HatchStyle		m_hatchStyle;
						
		/// <summary>
		/// Set by the Value setter and cleared by ProcessValue, so RunBlock reparses only after a
		/// new assignment.
		/// </summary>
		private bool	m_ValueChanged;
		
		/// <summary>
		/// Default contructor.
		/// </summary>
		public BarChart()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		
			// check for valid license
			CheckLicense();

			// The x axis shows 0 to 10 with whole-number labels until data arrives and
			// ConfigureXAxis refits it.
			m_xAxis					= new Axis(AxisPlacement.Bottom);
			m_xAxis.MinValue		= 0.0;
			m_xAxis.MaxValue		= 10.0;
			m_xAxis.LabelPrecision	= 0;
			m_yAxis					= new Axis(AxisPlacement.Left);
			m_yAxis.MinValue		= 0.0;
			m_yAxis.MaxValue		= 10.0;

			// Zero bins means no bars are drawn before the first valid Value.
			m_binCount				= 0;

			m_barColor				= Color.Red;
			m_hatchStyle			= HatchStyle.BackwardDiagonal;

			m_strHelpUrl			= "Controls\\GUI\\Bar_Chart_control.htm";
					
			AddPin("Value", PinType.Analog, PinGroup.None);
			
			// GetSeriesColors reads m_barColor, so this call must come after the bar color is set
			// above.
			m_SeriesColors    = this.GetSeriesColors();
			m_SeriesLabels    = new string[BarChart.BarChartMaxPlots];
			m_SeriesLabels[0] = "Label 1";
            			
			m_SeriesLabelsVisible = new bool[BarChart.BarChartMaxPlots];
			
			m_SeriesLabelsVisible[0] = true;
		}


		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{			
			if( disposing && (components != null) )
				components.Dispose();
				
			base.Dispose( disposing );			
		}		

		#region Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
		}

		#endregion

		/// <summary>
		/// called when the block is run
		/// </summary>
        [System.Reflection.Obfuscation(Exclude = false)] // prevent renaming method in obfuscator
        protected override void RunBlock()
		{
			// Parsing here rather than in the setter means several assignments between runs are
			// converted only once.
			if( m_ValueChanged )
				ProcessValue(m_value);
			
			// ProcessValue clears the notification first, so only an error from the latest value
			// stops the redraw.
			if( !m_exceptionNotification.Flag )
			{
				ConfigureXAxis();
				// The x-axis rectangle is widened by 10 pixels on each side before it is joined to
				// the plot, so the repaint reaches past both ends of the axis.
				Rectangle r = GDIHelper.InflateRectangle(m_xAxisRectangle, 10.0f, 0f);
				Rectangle f = Rectangle.Union(m_plotRectangle, r);
				
				// Autoscaling can change the y range and therefore its labels, so the y-axis
				// rectangle, grown by half the label font height at top and bottom, is added to
				// the repaint area.
				if( m_autoScale!=TalroRix.VI.AutoScale.None )
				{
					Rectangle yRect = m_yAxisRectangle;							
					yRect.Inflate(0, m_yAxis.LabelFont.Height/2);
					f = Rectangle.Union(f, yRect);
				}

				Invalidate(f);
			}
			else
				ReportError(m_exceptionNotification.Exception);
		}
		
		/// <summary>
		/// pure virtual
		/// </summary>
		protected override void GenerateDataEvents()
		{
			// no events			
		}
					
		/// <summary>
		/// called when the user interface is shown
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl ();

			// Sample data is loaded before the axes take on the design-mode flag, so the designer
			// shows ten bars without any Value.
			if( DesignMode )
				GenerateDesignTimeData();
			
			m_xAxis.DesignMode		= DesignMode;
			m_yAxis.DesignMode		= DesignMode;
		}

		/// <summary>
		/// Raises the MouseDown event.
		/// </summary>
		/// <param name="e"></param>
		protected override void OnMouseDown(MouseEventArgs e)
		{			
			base.OnMouseDown(e);			
		}

		/// <summary>
		/// Raises the MouseMove event.
		/// </summary>
		/// <param name="e"></param>
		protected override void OnMouseMove(MouseEventArgs e)
		{			
			base.OnMouseMove(e);
		}




		/* Property accessors follow */

		
		
		
		/// <summary>
		/// Provides programmatic setting of the graph values..
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public object Value
		{
			get{return m_value;}
			// The value is not checked here; a bad array shows up as an error on the next
			// RunBlock.
			set{m_ValueChanged = true;
				m_value = value;
				PropertySet("Value");}
		}
				
		/// <summary>
		/// Handles autoscaling of y axis on this control.
		/// </summary>
		[Category("Behavior")]
		[Description("Y Axis auto scaling options")]
		public bool AutoScale
		{
			get 
			{	
				// Min, Max and Both all read as true; only None reads as false.
				if( m_autoScale == TalroRix.VI.AutoScale.None ) 
					return false;
				return true;
			}
			set 
			{	
				// Setting true always selects Max, so Min and Both cannot be chosen through this
				// property.
				if( value )
					m_autoScale = TalroRix.VI.AutoScale.Max;
				else
					m_autoScale = TalroRix.VI.AutoScale.None;					
			}
		}

			
		/// <summary>
		/// Gets or sets the Y Axis.
		/// </summary>
		/// <seealso cref="XAxis"/>
		[Category("BarChart Axes")]
		public Axis YAxis
		{
			set
			{
				// Swapping the whole axis object repaints the control at once.
				m_yAxis = value;
				this.Refresh();
			}
			get{return m_yAxis;}
		}
		
		/// <summary>
		/// Gets or sets the X Axis.
		/// </summary>
		/// <seealso cref="YAxis"/>
		[Category("BarChart Axes")]
		public Axis XAxis
		{
			set
			{
				m_xAxis = value;
				this.Refresh();
			}
			get{return m_xAxis;}
		}		
		
		/// <summary>
		/// The bar's color.
		/// </summary>
		[Category("Appearance")]
		[Description("The bar's color")]
		public Color BarColor
		{
			get{return m_barColor;}
			set{m_barColor = value;}
		}
		
		/// <summary>
		/// The bar's pattern.
		/// </summary>
		[Category("Appearance")]
		[Description("The bar's hatch pattern")]
		/// <seealso cref="System.Drawing.Drawing2D.HatchStyle"/>
		public HatchStyle BarPattern
		{
			get{return m_hatchStyle;}
			set{m_hatchStyle = value;}
		}	

		/// <summary>
		/// Redeclared in this class to prevent end user from setting or modifying
		/// any series labels.  Use the SeriesLabel property which is dimensioned to
		/// 1 and thus has no index.
		/// </summary>
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new string[] SeriesLabels
		{
			// Assignments are ignored; the single label can only be changed through SeriesLabel.
			set
			{	// no setting permitted
			}
			get{return m_SeriesLabels;}
		}

		/// <summary>
		/// Gets or sets the series label.
		/// </summary>
		public string SeriesLabel
		{
			set
			{
				// Writes slot 0, the only slot, and repaints so the new label shows.
				m_SeriesLabels[0] = value;
				Refresh();
			}
			get
			{
				return m_SeriesLabels[0];
			}
		}

		/* Internal and protected methods follow */

		/// <summary>
		/// the value property
		/// </summary>
        [System.Reflection.Obfuscation(Exclude = false)] // prevent renaming method in obfuscator
        protected void ProcessValue(object value)
		{
            // A null value leaves the previous bars in place with no error, because only the error
            // is reset.
            m_exceptionNotification.Clear(); // clear first
			if( value!=null)
			{
				Type type	 = value.GetType();
				
				if(type.IsArray)
				{
					Array array  = (Array)(value);
					
					// must be Nx2 array
					int nRank	 = array.Rank;
					// The first dimension must be 2: row 0 holds x values and row 1 holds y
					// values.
					int nWidth   = array.GetLength(0);
					
					// Spacing is reset before validation and recomputed by ConfigureXAxis.
					m_binSpacing = 0.0;
					
					if( nRank == 2 && nWidth == 2 )
					{
						// Half the element count is the column count; for example, a 2 by 5 array
						// has Length 10, giving 5 bins.
						m_binCount	 = (array.Length)/2;
						// Both arrays are replaced before conversion, so a failure partway leaves
						// zeros in the remaining slots while m_binCount keeps the full column
						// count.
						m_xValues	 = new double[m_binCount];
						m_yValues	 = new double[m_binCount];
						
						
						for( int j=0; j<m_binCount; j++)
						{
							try
							{
								// Convert.ChangeType accepts any IConvertible element, such as an
								// int, a decimal or a numeric string, and throws on anything it
								// cannot make a double.
								m_xValues[j] = (double)Convert.ChangeType(array.GetValue(0, j), TypeCode.Double);
								m_yValues[j] = (double)Convert.ChangeType(array.GetValue(1, j), TypeCode.Double);	
							}
							catch( Exception ex )
							{
								// The first element that fails stops the loop; RunBlock then
								// reports this error instead of redrawing.
								m_exceptionNotification.Exception = new NonNumericValueExeption(this.ControlName, "Value", ex);
								break;
							}
						}
					} 
					else if( nRank != 2 )
						m_exceptionNotification.Exception = new InvalidArrayDimensionException(this.ControlName, "Value", nRank, 2);
					else if( nWidth != 2 )
					{
						string msg  = "Invalid number or columns in the array.";
						msg		   += Environment.NewLine;
						msg		   += "(number of columns should be 2)";
						m_exceptionNotification.Exception = new Common.TalroRixException(msg, Name, "Value");
					}
				}
				else
					m_exceptionNotification.Exception = new InvalidArrayDimensionException(this.ControlName, "Value", 0, 2);
			}
			
			// The flag is cleared even after an error, so a bad value is not parsed again until
			// Value is assigned anew.
			m_ValueChanged = false;
		}
					
		/// <summary>
		/// called to draw the plots
		/// </summary>
        [System.Reflection.Obfuscation(Exclude = false)] // prevent renaming method in obfuscator
        protected override void DrawPlots(Graphics g) 
		{
			// Copied so it can be inset and written back at the end without touching PlotRectangle
			// during drawing.
			Rectangle r = this.PlotRectangle;
						
			Region origRegion = g.Clip;
			Rectangle clip    = r;
			// The clip is 2 pixels shorter at top and bottom, which keeps bar edges off the
			// horizontal border lines.
			clip.Inflate(0,-2);
			
			g.Clip = new Region(clip);
			
			g.FillRectangle(new SolidBrush(m_plotBackground), m_plotRectangle);

			// A Highlighted surface lays a diagonal gradient at alpha 120 over the background,
			// from white smoke to the background darkened by 64.
			if(m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush linearGradientBrush = new LinearGradientBrush(m_plotRectangle,
					Color.FromArgb(120, Color.WhiteSmoke), 
					Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
					LinearGradientMode.ForwardDiagonal);

				g.FillRectangle(linearGradientBrush, m_plotRectangle);
				linearGradientBrush.Dispose();
			}
			
			DrawGrids(g);

			ControlPaint.DrawBorder3D(g, m_plotRectangle, Border3DStyle.Sunken); // must be grid above background

			if( m_xValues!=null && m_yValues!=null && m_binCount>0)
			{			    							
				SmoothingMode smoothingMode = g.SmoothingMode;

				g.SmoothingMode = SmoothingMode.None;	// needed for draw rectangles

				// Bars are inset 2 pixels on every side to stay inside the sunken border.
				r.Inflate(-2, -2);

				float wBin, xBin, yBin, hBin;

				// Bars are spaced by index, not by x value; for example, 200 pixels and 10 bins
				// give bars 20 pixels wide.
				wBin = (float)(r.Right-r.Left)/(float)m_binCount;

				double vDivisor		= m_yAxis.MaxValue - m_yAxis.MinValue;
				// Pixels per y unit, measured from r.Bottom as the axis minimum; for example, a
				// height of 100 and an axis from 0 to 10 give 10 pixels per unit.
				float  yDivisor		= (r.Bottom-r.Top)/(float)vDivisor;

				Color darkBarColor	  = GDIHelper.DarkenBy(m_barColor, 100);
				Color lightBarColor   = GDIHelper.LightenBy(m_barColor, 100);

				// Hatch lines use the darkened color over the lightened one.
				HatchBrush barBrush   = new HatchBrush(m_hatchStyle, darkBarColor, lightBarColor);

				Color penColor		  = Color.FromArgb(150, Color.Black);
				Pen pen				  = new Pen(penColor, 1.0f);
				
                // With a 1-pixel pen this is 2, the smallest bar height that is not lifted.
                float penWidth        = pen.Width+1.0f;

				for (int j=0; j<m_binCount; j++)
				{
					xBin = r.X + wBin*j;
					// For example, a bottom of 150, a y of 3 and 10 pixels per unit give a top of
					// 120.
					yBin = r.Bottom - yDivisor*(float)(m_yValues[j] - m_yAxis.MinValue);
                    // manage bar raised off of bottom
					if (r.Bottom - yBin <= penWidth)
                        yBin -= penWidth;                        
					
					hBin = yDivisor*(float)(m_yValues[j] - m_yAxis.MinValue);
					// A zero value still gets a 1-pixel bar so the bin stays visible.
					if (hBin == 0.0)
						hBin = 1.0f;
									
					// Draw the bin rectangle
					g.FillRectangle(barBrush, xBin, yBin, wBin, hBin);
					g.DrawRectangle(pen, xBin, yBin, wBin, hBin);
				}

				g.SmoothingMode = smoothingMode;
			}

			g.Clip = origRegion;
						
			// After drawing with data, PlotRectangle holds the 2-pixel-inset rectangle; with no
			// data r is unchanged.
			PlotRectangle = r;
		}

		/// <summary>
		/// called to calculate and apply auto scaling.
		/// Must be these values // AutoScale.Min, AutoScale.Max, AutoScale.Both, AutoScale.None.
		/// </summary>
        [System.Reflection.Obfuscation(Exclude = false)] // prevent renaming method in obfuscator
        protected override void ApplyAutoScaling()
		{
			// Autoscaling never runs in the designer, so the sample data keeps the fixed y axis.
			if( !this.DesignMode && m_autoScale!=TalroRix.VI.AutoScale.None && m_yValues!=null )
			{
				m_bScaling   = true;
				
				double min = double.MaxValue;
				double max = double.MinValue;
				
				int binCount = m_yValues.Length;
				
				for( int j=0; j<binCount; j++)
				{
					min = Math.Min(this.m_yValues[j], min);
					max = Math.Max(this.m_yValues[j], max);
				}
				
				// For example, y values from 2 to 9 give a range of 7 and, under Max or Both, an
				// axis maximum of 9.7.
				double pkpk = max - min;
				
				if( Math.Abs(pkpk) > 0.0 )
				{
					if( m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both )
						m_yAxis.MaxValue = max + (double)0.1*(pkpk);					
					// The minimum is pinned to 0 in every mode, including Min, which changes
					// nothing else.
					m_yAxis.MinValue = 0.0;
				}
				else if( max > 0.0 )
				{
					if( m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both )
						m_yAxis.MaxValue = max + (double)0.1*(max);
					m_yAxis.MinValue = 0.0;
				}                
				else
				{
					// When all values are equal and not positive, Max and Both reset the axis to 0
					// through 1, and Min leaves it as it is.
					if( m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both )
					{
						m_yAxis.MaxValue = 1.0;
						m_yAxis.MinValue = 0.0;
					}
				}
				
				m_bScaling = false;
			}
		}
		
		/// <summary>
		/// Called at design time to visualize the base layout.
		/// </summary>
		protected void GenerateDesignTimeData()
		{
			// Ten bins at x values 0 through 9 let ConfigureXAxis produce an axis from 0 to 10
			// with 9 major ticks.
			m_binCount = 10;
			
			m_xValues = new double[]{0.0, 1.0, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0};
			m_yValues = new double[]{3.0, 5.0, 9.0, 2.0, 5.0, 7.0, 2.0, 1.0, 7.0, 4.0};
			
			ConfigureXAxis();
		}
		
		/// <summary>
		/// general code to configure XAxis
		/// </summary>
		protected void ConfigureXAxis()
		{
			// Element 0 is read, so with no bins the axis keeps its range.
			if( m_xValues!=null && m_yValues!=null && m_binCount>0 )
			{
				// Even spacing is assumed from the first two x values; for example, x values 0, 2
				// and 4 give a spacing of 2 and an axis from 0 to 6.
				if( m_binCount > 1 )
					m_binSpacing = m_xValues[1] - m_xValues[0];
				else
					m_binSpacing = m_xValues[0];
				
				// With a single bin the spacing is the x value itself, so x = 5 gives an axis from
				// 5 to 10.
				m_xAxis.MinValue		= m_xValues[0];
				m_xAxis.MaxValue		= m_xValues[m_binCount-1] + m_binSpacing;
				
				// One fewer tick than bins, halved until it is at most 10; for example, 50 bins
				// give 49, then 24, then 12, then 6.
				m_xAxis.MajorTickCount  = m_binCount - 1;
				
				while(m_xAxis.MajorTickCount > 10)
					m_xAxis.MajorTickCount = (int)((double)m_xAxis.MajorTickCount/2.0);						
			}
		}
		
		/// <summary>
		/// overridden.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				// The editor gets a null context; any exception is reported to the caller as
				// false.
				BarChartEditor ComponentEditor = new BarChartEditor();
				ComponentEditor.EditComponent(null, this);
			}
			catch( Exception )
			{
				return false;
			}
			return true;
		}
		
		/// <summary>
		/// helper code for changing the color of a bar chart.
		/// </summary>
		protected override System.Drawing.Color[] GetSeriesColors()
		{
			// Every series slot gets the bar color.
			Color[] colors = new Color[BarChartMaxPlots];
			
			for(int j=0; j<BarChartMaxPlots; j++)
				colors[j] = m_barColor;
			
			return colors;
		}

       
        /// <summary>
        /// This method is called when Calculating Marker Values.
        /// </summary>
        /// <param name="pos">Pos of marker.</param>
        /// <param name="index">Index of marker.</param>
        [System.Reflection.Obfuscation(Exclude = false)] // prevent renaming method in obfuscator
        protected override void CalculateMarkerValues(int pos, int index)
        {
            // Stays at 0 and 0 when the lookup below throws, for example for a position left of
            // the plot or before any data.
            double[] values = new double[2];   

            try
            {
                Rectangle plotRectangle = this.m_plotRectangle;

                // Bins per pixel; for example, 10 bins over 200 pixels is 0.05, so pos 130 with
                // the plot at X 30 maps to bin 5, and any position past the right edge clamps to
                // the last bin.
                double dDivisor  = ((double)m_binCount) / (double)plotRectangle.Width;
                int pos1         = (int)Math.Min((double)((pos - plotRectangle.X) * dDivisor), (double)(m_binCount - 1));

                values[0] = m_xValues[pos1];
                values[1] = m_yValues[pos1];
            }
            catch
            {
            }

            // Index 0 fills the first marker's readout; any other index fills the second.
            if (index == 0)
                m_Marker1Values = values;
            else
                m_Marker2Values = values;
	    }
	}//end class
}//end namespace talrorix.vi
