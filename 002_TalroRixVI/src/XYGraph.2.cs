using System;
using System.Drawing;
using System.Drawing.Design;
using System.ComponentModel;
using System.Windows.Forms;
using TalroRix;

namespace TalroRix.VI
{
	/// <summary>
	/// A Graph control with a distinct x-axis and y-axis. Each point on the x-axis
	/// has one or more y-values associated with it.
	/// </summary>
	[ToolboxBitmap(typeof(XYGraph))]
	[Editor(typeof(XYGraphCompEditor), typeof(System.ComponentModel.ComponentEditor))]
	[LicenseProvider(typeof(TalroRixLicenseProvider))]
	public class XYGraph : BaseGraph
	{
		/// <summary>
		/// Points per series as set by the last YValues or XYValues assignment; drawing and y
		/// autoscaling read only this many Y entries.
		/// </summary>
		int m_numberOfPoints;
		/// <summary>
		/// True until XValues or XYValues supply real X data; while true, each run rebuilds X as
		/// the indices 0..n-1 of the first series.
		/// </summary>
		bool m_bGenerateXValues;
		private System.ComponentModel.Container components = null;

		private double[]      m_xValues = null;
		private Graph[]       m_yValues = null;
		private Graph[]       m_GraphData = null;
		/// <summary>
		/// One symbol per series slot; must hold at least 8 entries because the constructor indexes
		/// it for all 8 slots.
		/// </summary>
		protected Symbol[]      c_DefaultSymbols = {
												   Symbol.Circle,
												   Symbol.Diamond,
												   Symbol.Triangle,
												   Symbol.InvertedTriangle,
												   Symbol.Square,
												   Symbol.Circle,
												   Symbol.Diamond,
												   Symbol.Triangle,
											 };

		/// <summary>
		/// Constructs the control.
		/// </summary>
		public XYGraph()
		{
			InitializeComponent();
			CheckLicense();
			
			m_xAxis = new TalroRix.VI.Axis(AxisPlacement.Bottom);
			m_xAxis.MinValue = 0;
			m_xAxis.MaxValue = 10;
			m_yAxis = new TalroRix.VI.Axis(AxisPlacement.Left);
			m_yAxis.MinValue = 0;
			m_yAxis.MaxValue = 10;
			// Eight series slots are allocated up front; the value setters cap the plot count at 8
			// so they never index past these arrays.
			m_yValues = new Graph[8];
			m_GraphData = new Graph[8];

      m_strHelpUrl = @"Controls\GUI\X-Y_graph_control.htm";

      AddPin("XValues", PinType.Input, PinGroup.None);
			AddPin("YValues", PinType.Input, PinGroup.None);
			AddPin("XYValues", PinType.Input, PinGroup.None);

			for (int i = 0; i < 8; i++)
			{
				m_yValues[i] = new Graph ();
				m_yValues[i].Color = c_DefaultColors[i];
				m_yValues[i].Symbol = c_DefaultSymbols[i];
				m_yValues[i].DrawingOptions = DrawingOptions.Both;
				m_GraphData[i] = new Graph ();
				m_GraphData[i].Color = c_DefaultColors[i];
				m_GraphData[i].Symbol = c_DefaultSymbols[i];
				m_GraphData[i].DrawingOptions = DrawingOptions.Both;
			}

			m_bGenerateXValues = true;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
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
		}
		#endregion

		#region Run-Time Methods

		/// <summary>
		/// This method is called when the control should be rendered.
		/// </summary>
		protected override void RunBlock ()
		{
			// A rejected input leaves the flag set, so the graph is not repainted and the error is
			// reported instead.
			if (!m_exceptionNotification.Flag)
			{
				if (m_bGenerateXValues)
				{
					GenerateXValues();
				}
        // Repaint should extend out to the X Axis labels
        Rectangle xAxisExtended = GDIHelper.InflateRectangle(m_xAxisRectangle, 10f, 0);
        // Invalidating the union covers the plot plus the X labels, which may change when the X
        // range moves.
        Rectangle invalidatedArea = Rectangle.Union(m_plotRectangle, xAxisExtended);

        // Repaint should extend out to the Y Axis labels if Autoscale is enabled
        if (m_autoScale != AutoScale.None)
        {
          Rectangle yAxisExtended = m_yAxisRectangle;
          // Half a label height above and below, so the top and bottom Y labels are repainted when
          // autoscaling moves them.
          yAxisExtended.Inflate(0, m_yAxis.LabelFont.Height / 2);
          invalidatedArea = Rectangle.Union(invalidatedArea, yAxisExtended);
        }
				Invalidate(invalidatedArea);
			} 
			else
				ReportError (m_exceptionNotification.Exception);
		}

		protected override void GenerateDataEvents ()
		{
		}
		#endregion
		#region Design-Time and Run-Time Methods

    /// <summary>
    /// Control initialisation
    /// </summary>
    protected override void OnCreateControl()
    {
      base.OnCreateControl ();
      // Propagate handling of designmode to axes
      m_xAxis.DesignMode = DesignMode;
      m_yAxis.DesignMode = DesignMode;
    }

    /// <summary>
    /// Mouse down
    /// </summary>
    protected override void OnMouseDown (MouseEventArgs e)
    {
      base.OnMouseDown (e);
    }

    /// <summary>
    /// Mouse move
    /// </summary>
    protected override void OnMouseMove (MouseEventArgs e)
    {
      base.OnMouseMove (e);
    }

    /// <summary>
    /// Fill the XValues array property with index values
    /// </summary>
    protected void GenerateXValues ()
		{
			// Uses only series 0, so X length always equals the first series length; other series
			// are drawn against these same indices.
			int numberOfPoints = m_yValues[0].Y.Length;
			m_xValues = new double [numberOfPoints];
			for (int i = 0; i < numberOfPoints; i++)
				m_xValues [i] = i;
		}

		#region XValues Property

		/// <summary>
		/// Set the values for the x axis.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			Browsable(false)]
		public object XValues
		{
			get { return m_xValues; }
			set 
			{ 
				m_exceptionNotification.Clear ();

				if (value != null)
				{
					Type type = value.GetType ();

					if (type.IsArray)
					{
						Array array = value as Array;
						int rank = array.Rank;
						
						if (rank == 1)
						{
							int numberOfPoints = array.Length;
							m_xValues = new double [numberOfPoints];
							for (int i = 0; i < numberOfPoints; i++)
							{
								try 
								{
									// Each element is converted to double on its own; the first
									// one that fails records the error and stops, leaving later
									// entries at 0.
									m_xValues [i] = (double) Convert.ChangeType (array.GetValue (i), TypeCode.Double);
								} 
								catch (Exception e)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption (ControlName, "XValues", e);
									break;
								}
							}
						} 
						else
						{
							m_exceptionNotification.Exception = new InvalidArrayDimensionException (ControlName, "XValues", rank, 1);
						}
					}
					else
						m_exceptionNotification.Exception = new InvalidArrayDimensionException (ControlName, "XValues", 0, 1);

					// On an error the old X data are already replaced, but index generation stays
					// on and the axis is not reconfigured.
					if (!m_exceptionNotification.Flag)
					{
						ConfigureXAxis();
						// From now on X comes from the caller, so RunBlock stops overwriting it
						// with indices.
						m_bGenerateXValues = false;
					}

					PropertySet("XValues");				
				}
				else
				{
					m_exceptionNotification.Exception = new ArgumentNullException (ControlName, "XValues");
					PropertySet("XValues");
				}
			}
		}

		#endregion
		#region YValues Property

		/// <summary>
		/// Set the values for the y axis.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			Browsable(false)]
		public object YValues
		{
			get { return m_yValues; }
			set 
			{ 
				// An X error of the same step is kept.
				if (!ActionPending("XValues"))
					m_exceptionNotification.Clear ();

				if (value != null)
				{
					Type type = value.GetType ();

					if (type.IsArray)
					{
						Array array = value as Array;
						//	Get the rank (number of dimensions) of the array
						int rank = array.Rank;


						if (!m_exceptionNotification.Flag)
						{
							if (rank == 2)
							{
								// Each row of a 2D array is one series; rows past the eighth are
								// ignored. For a 3x50 array this gives 3 plots of 50 points.
								m_plotCount = Math.Min(array.GetLength(0), 8);
								//	Get the number of data points in each column
								m_numberOfPoints = array.Length/array.GetLength(0);
								for(int plot=0; plot<m_plotCount; plot++)
								{
									m_yValues[plot].Size = m_numberOfPoints;
									for (int i = 0; i < m_numberOfPoints; i++)
									{
										try 
										{
											m_yValues[plot].Y[i] = (double) Convert.ChangeType (array.GetValue (plot,i), TypeCode.Double);
										}
										catch (Exception e)
										{
											m_exceptionNotification.Exception = new NonNumericValueExeption (ControlName, "YValues", e);
											break;
										}
									}
								}
							}
							else if (rank == 1)
							{
								m_plotCount = 1;
								//	Get the number of data points	
								m_numberOfPoints = array.Length;
								m_yValues[0].Size = m_numberOfPoints;
								for (int i = 0; i < m_numberOfPoints; i++)
								{
									try 
									{
										m_yValues[0].Y[i] = (double) Convert.ChangeType (array.GetValue (i), TypeCode.Double);
									} 
									catch (Exception e)
									{
										m_exceptionNotification.Exception = new NonNumericValueExeption (ControlName, "YValues", e);
										break;
									}
								}
							}
							else
							{
								//	Report an error
								m_exceptionNotification.Exception = new InvalidArrayDimensionException (ControlName, "YValues", rank, 1);
							}
						}
					}
					else
						m_exceptionNotification.Exception = new InvalidArrayDimensionException (ControlName, "YValues", 0, 2);

					PropertySet("YValues");				
				}
				else
				{
					m_exceptionNotification.Exception = new ArgumentNullException (ControlName, "YValues");
					PropertySet("YValues");
				}
			}
		}


		#endregion
		#region XYValues Property

		/// <summary>
		/// Set the values for the x and y axes.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
			Browsable(false)]
		public object XYValues
		{
			set 
			{ 
				m_exceptionNotification.Clear ();
				if (value != null)
				{
					Type type = value.GetType ();
					if (type.IsArray)
					{
						Array array = value as Array;
						//	Get the rank (number of dimensions) of the array
						int rank = array.Rank;
						
						if (!m_exceptionNotification.Flag)
						{
							if (rank == 2)
							{
								// Row 0 holds X and each further row one series, so a 4x100 array
								// gives 3 plots of 100 points; a 1-row array gives no plots.
								m_plotCount = Math.Min(array.GetLength(0)-1, 8);
								//	Get the number of data points in each column
								m_numberOfPoints = array.Length/array.GetLength(0);
								// The X array is replaced here; once it is read without error,
								// index generation is switched off below.
								m_xValues = new  double[m_numberOfPoints];
								for(int plot=0; plot<m_plotCount; plot++)
								{
									m_yValues[plot].Size = m_numberOfPoints;
								}
								for (int i = 0; i < m_numberOfPoints; i++)
								{
									try 
									{
										m_xValues [i] = (double) Convert.ChangeType (array.GetValue (0, i), TypeCode.Double);
										for(int plot=0; plot<m_plotCount; plot++)
										{
											m_yValues[plot].Y[i] = (double) Convert.ChangeType (array.GetValue (plot+1,i), TypeCode.Double);
										}
									}
									catch (Exception e)
									{
										// A failure in any row is reported under "XValues" and
										// stops at that column.
										m_exceptionNotification.Exception = new NonNumericValueExeption (ControlName, "XValues", e);
										break;
									}
								}
							}
							else
							{
								m_exceptionNotification.Exception = new InvalidArrayDimensionException (ControlName, "XYValues", rank, 2);
							}
						}
						// From now on X comes from the caller, so RunBlock stops overwriting it
						// with indices.
						if (!m_exceptionNotification.Flag)
							m_bGenerateXValues = false;
					}
					else
					{
						m_exceptionNotification.Exception = new InvalidArrayDimensionException (ControlName, "XYValues", 0, 2);
					}
					PropertySet("XYValues");				
				}
				else
				{
					m_exceptionNotification.Exception = new ArgumentNullException (ControlName, "XYValues");
					PropertySet("XYValues");
				}
			}
		}

		#endregion
		#region YAxis Property

		/// <summary>
		/// The YAxis class used to display the y axis.
		/// </summary>
		[Category("XYGraph Axes")]
		public Axis YAxis
		{
			get { return m_yAxis; }
			set 
			{ 
				m_yAxis = value; 
				Refresh();
			}
		}
		#endregion
		#region XAxis Property
		/// <summary>
		/// The XAxis class used to display the x axis.
		/// </summary>
		[Category("XYGraph Axes")]
		public Axis XAxis
		{
			get { return m_xAxis; }
			set 
			{ 
				m_xAxis = value; 
				Refresh();
			}
		}
		#endregion

		#region Graphs Property
		/// <summary>
		/// Gets and sets the graphs property.
		/// </summary>
		[Editor(typeof(TalroRix.VI.GraphComponentEditor), typeof(System.Drawing.Design.UITypeEditor))]
		public Graph[] Graphs
		{
			get {return m_yValues;}
			set
			{
				// The setter stores the caller's array itself; the code assumes at least
				// m_plotCount entries, each non-null.
				m_yValues = value;
				Refresh();
			}
		}
		#endregion
		#endregion

		#region Protected Methods

		/// <summary>
		/// Draw x/y plots on display.
		/// </summary>
		/// <param name="g">Draw surface.</param>
		protected override void DrawPlots(Graphics g)
		{

			Rectangle rectangle = PlotRectangle;
			Region clip = g.Clip;

			Rectangle drawnRectangle = rectangle;
			if (DesignMode)
				GenerateDesignTimeData();
			//	So we don't overpaint the axes line when we have thick plot lines
			drawnRectangle.Inflate(0,-2);
			g.Clip = new Region (drawnRectangle);
      g.FillRectangle (new SolidBrush (m_plotBackground), m_plotRectangle);

      if (m_controlSurface == ControlSurface.Highlighted)
      {
        System.Drawing.Drawing2D.LinearGradientBrush b = new System.Drawing.Drawing2D.LinearGradientBrush(
          m_plotRectangle, 
          Color.FromArgb(120, Color.WhiteSmoke),
          Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
          System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal);
        g.FillRectangle (b, m_plotRectangle);
        b.Dispose ();
      }

			DrawGrids(g);
      ControlPaint.DrawBorder3D (g, m_plotRectangle, Border3DStyle.Sunken);

			if ((m_xValues != null) & (m_yValues != null))
			{
				//	Make sure we don't run beyond the number of points currently in the data
				//	This can happen when the plot is drawn to init the controls
				int numberOfPoints = Math.Min (m_xValues.Length, m_numberOfPoints);
				//	Draw the plots

				if (numberOfPoints > 0)
				{
					System.Drawing.Drawing2D.SmoothingMode sm = g.SmoothingMode;
					g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality;

					// The same 2-pixel inset is used for mapping, and this inset rectangle is
					// written back to PlotRectangle at the end.
					rectangle.Inflate(-2,-2);

					//	The number of pixels for each unit
					float xUnitWidth = (rectangle.Right - rectangle.Left) / (float)(m_xAxis.MaxValue - m_xAxis.MinValue);
					float yUnitWidth = (rectangle.Bottom - rectangle.Top) / (float)(m_yAxis.MaxValue - m_yAxis.MinValue);

					for(int plot=0; plot<m_plotCount; plot++)
					{
						if (m_yValues[plot].Visible)
						{

							float x = rectangle.X + xUnitWidth * ((float)m_xValues[0] - (float)m_xAxis.MinValue);
							// Screen Y grows downward, so values are measured up from the bottom
							// edge.
							float y = rectangle.Bottom - yUnitWidth * (((float)m_yValues[plot].Y[0]) - (float)m_yAxis.MinValue);

							//	Cache these variables - boosts performance
							Color color = m_yValues[plot].Color;
							int width = m_yValues[plot].Width;
							System.Drawing.Drawing2D.DashStyle style = m_yValues[plot].Style;

							float oldX = x;
							float oldY = y;
							using(Pen pen = new Pen (color, width))
							{
								// The custom dash pattern is set first; setting DashStyle after it
								// decides which style the pen actually uses.
								pen.DashPattern = new float[] {6, 1, 3, 1};
								pen.DashStyle = style;

								for (int i = 1; i < numberOfPoints; i++)
								{
									PointF p1 = new PointF(oldX, oldY);
									oldX = rectangle.X + xUnitWidth * ((float)m_xValues[i] - (float)m_xAxis.MinValue);
									oldY = rectangle.Bottom - yUnitWidth * (((float)m_yValues[plot].Y[i]) - (float)m_yAxis.MinValue);
									PointF p2 = new PointF(oldX, oldY);
									g.DrawLine(pen, p1, p2);
								}
							}
						}
					}
					g.SmoothingMode = sm;
				}
			}
			//	Restore clipping region
			g.Clip = clip;
			PlotRectangle = rectangle;
		}

		/// <summary>
		/// Applies autoscaling 
		/// </summary>
		protected override void ApplyAutoScaling ()
		{

			//	Call the base class method to autoscale the x axis
			ApplyXAxisAutoScaling();

			//	Autoscale our y axes	
			if (!DesignMode && m_autoScale != AutoScale.None && m_plotCount > 0 && m_yValues != null)
			{
				m_bScaling = true;
				//	Find the values of our minimum and maximum values
				double minimum = double.MaxValue;
				double maximum = double.MinValue;
				int plot,i;
				for(plot=0; plot<m_plotCount; plot++)
				{
					if (m_yValues[plot].Visible)
					{
						for (i = 0; i < m_numberOfPoints; i++)
						{
							minimum = Math.Min (m_yValues[plot].Y[i], minimum);
							maximum = Math.Max (m_yValues[plot].Y[i], maximum);
						}
					}
				}
				//	If all the values are the same - we need to expand the range
				double range = maximum-minimum;
				// Adds 10% of the range at each enabled end, e.g. 2..12 becomes 1..13.
				if (minimum !=  maximum)
				{
					// The order of setting max and min is chosen so the axis does not see max
					// below min in the middle of the update.
					if (maximum + 0.1 * range> m_yAxis.MinValue)
					{
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
							m_yAxis.MaxValue = maximum + 0.1 * range;
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
							m_yAxis.MinValue = minimum - 0.1 * range;
					}
					else
					{
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
							m_yAxis.MinValue = minimum - 0.1 * range;
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
							m_yAxis.MaxValue = maximum + 0.1 * range;
					}
				}
				else if (maximum ==  0)
				{
					if (1 > m_yAxis.MinValue)
					{
						m_yAxis.MaxValue = 1;
						m_yAxis.MinValue = -1;
					}
					else
					{
						m_yAxis.MinValue = -1;
						m_yAxis.MaxValue = 1;
					}
				}
				else if (maximum + Math.Abs(0.1 * maximum)> m_yAxis.MinValue)
				{
					if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						m_yAxis.MaxValue = maximum + Math.Abs(0.1 * maximum);
					if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						m_yAxis.MinValue = minimum - Math.Abs(0.1 * minimum);
				}
				else
				{
					if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						m_yAxis.MinValue = minimum - Math.Abs(0.1 * minimum);
					if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						m_yAxis.MaxValue = maximum + Math.Abs(0.1 * maximum);
				}
				m_bScaling = false;
			}
		}

		/// <summary>
		/// Applies autoscaling to the x axis
		/// </summary>
		protected void ApplyXAxisAutoScaling ()
		{

			//	Autoscale our x axes	
			if (!DesignMode && m_autoScale != AutoScale.None && m_xValues != null)
			{
				m_bScaling = true;
				//	Find the values of our minimum and maximum values
				double minimum = double.MaxValue;
				double maximum = double.MinValue;
				for(int i= 0; i < m_xValues.Length; i++)
				{
					minimum = Math.Min (m_xValues[i], minimum);
					maximum = Math.Max (m_xValues[i], maximum);
				}
				//	If all the values are the same - we need to expand the range
				if (minimum != maximum)
				{
					if (maximum > m_xAxis.MinValue)
					{
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
							m_xAxis.MaxValue = maximum;
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
							m_xAxis.MinValue = minimum;
					}
					else
					{
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
							m_xAxis.MinValue = minimum;
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
							m_xAxis.MaxValue = maximum;
					}
				}
				else if (maximum == 0)
				{
					if (1 > m_xAxis.MinValue)
					{
						m_xAxis.MaxValue = 1;
						m_xAxis.MinValue = -1;
					}
					else
					{
						m_xAxis.MinValue = -1;
						m_xAxis.MaxValue = 1;
					}
				}
				else if (maximum + Math.Abs(0.1 * maximum) > m_xAxis.MinValue)
				{
					if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						m_xAxis.MaxValue = maximum + Math.Abs(0.1 * maximum);
					if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						m_xAxis.MinValue = minimum - Math.Abs(0.1 * minimum);
				}
				else
				{
					if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						m_xAxis.MinValue = minimum - Math.Abs(0.1 * minimum);
					if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						m_xAxis.MaxValue = maximum + Math.Abs(0.1 * maximum);
				}
				m_bScaling = false;
			}
		}

		/// <summary>
		/// Used to fill in design-time data
		/// </summary>
		protected void GenerateDesignTimeData()
		{
		}

		/// <summary>
		/// Used to trigger recalculations resulting from a change in the x axis
		/// </summary>
		protected void ConfigureXAxis()
		{
		}

		#endregion

		#region Design-time Methods

		/// <summary>
		/// Invoked automatically by the environment 
		/// when the Edit Style... button is pressed. 
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				XYGraphCompEditor CompEditor = new XYGraphCompEditor();
				CompEditor.EditComponent (null, this);
			}
			catch (Exception)
			{
				return false;
			}
			return true;
		}

		#endregion
	}
}
