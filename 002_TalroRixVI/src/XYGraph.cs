/*
 * Plots up to eight Y series against a shared X array in a Windows Forms chart built on BaseGraph.
 * Data arrives through the XValues, YValues and XYValues pins. The setters only store the object
 * and raise a change flag; RunBlock later converts it into m_xValues and the per-series Graph
 * arrays, and stops using index-generated X values once real X data arrives. Parsing errors go
 * into m_exceptionNotification rather than being thrown, and RunBlock reports them instead of
 * repainting. On paint, DrawPlots maps each point through the axis ranges, either linear or log10,
 * while ApplyAutoScaling fits both axes to the data.
 */
namespace TalroRix.VI
{
	using System;
	using System.Drawing.Design;
	using System.Windows.Forms;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.ComponentModel;
	using System.Reflection;
    using System.Diagnostics;

    /// <summary>
    /// Series settings edited in the designer live in m_yValues, which holds eight Graph entries.
    /// Drawing, marker lookup and colour queries index up to 7, so any replacement array must keep
    /// that length.
    /// </summary>
    [Editor(typeof(TalroRix.VI.XYGraphCompEditor), typeof(System.ComponentModel.ComponentEditor))]
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	[ToolboxBitmap(typeof(TalroRix.VI.XYGraph))]
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	public class XYGraph : BaseGraph
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Points per series, as set by the last Y or XY input. Drawing uses the smaller of this
		/// and the X array length.
		/// </summary>
		protected int m_numberOfPoints;
		/// <summary>
		/// X coordinates shared by every series, either supplied by a pin or filled with 0, 1, 2,
		/// ... by GenerateXValues.
		/// </summary>
		protected double[] m_xValues;
		/// <summary>
		/// One Graph per series holding its Y data and style. Only the first m_plotCount entries
		/// are drawn or autoscaled.
		/// </summary>
		protected Graph[] m_yValues;
		protected Graph[] m_GraphData;
		/// <summary>
		/// Stays true until an XValues or XYValues input converts without error. While it is true,
		/// each run replaces m_xValues with point indices.
		/// </summary>
		protected bool m_bGenerateXValues;
		protected AutoScale m_xAutoScale;
		/// <summary>
		/// While set, YValues and XYValues inputs are dropped instead of overwriting series data.
		/// </summary>
		protected bool m_plotting;

		// input pin values
		protected object m_newXValues;
		protected object m_newYValues;
		protected object m_newXYValues;
		// input pin change tracking
		protected bool m_XYValuesChanged;
		/// <summary>
		/// Raised by the pin setters and cleared by the matching Process method on every path, so
		/// each input is parsed at most once.
		/// </summary>
		protected bool m_XValuesChanged;
		protected bool m_YValuesChanged;

		/// <summary>
		/// Default marker shapes, indexed by series number. There are eight entries to match the
		/// series count.
		/// </summary>
		protected Symbol[] c_DefaultSymbols = new Symbol[] {Symbol.Circle, Symbol.Diamond, Symbol.Triangle, Symbol.InvertedTriangle,
															Symbol.Square, Symbol.Circle, Symbol.Diamond, Symbol.Triangle};
		
		#region constructor/destructor

		public XYGraph()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			base.CheckLicense();

			// Both axes start at 0 to 10 until input arrives or autoscaling changes them.
			m_xAxis = new TalroRix.VI.Axis(AxisPlacement.Bottom);
			m_xAxis.MinValue = 0;
			m_xAxis.MaxValue = 10;

			m_yAxis = new Axis(AxisPlacement.Left);
			m_yAxis.MinValue = 0;
			m_yAxis.MaxValue = 10;
			m_xAutoScale = TalroRix.VI.AutoScale.Both;
			m_yValues = new Graph[MaxPlots];
			m_GraphData = new Graph[MaxPlots];

			m_strHelpUrl = "Controls\\GUI\\X-Y_graph_control.htm";

			// define control pins
			AddPin("XValues", PinType.Scalar, PinGroup.None);
			AddPin("YValues", PinType.Scalar, PinGroup.None);
			AddPin("XYValues", PinType.Scalar, PinGroup.None);

			//intialise defaults
			for(int i = 0; i < MaxPlots; i++)
			{
				// Both arrays get the same default colour, symbol and drawing options for each
				// series. c_DefaultColors must therefore have at least eight entries.
				m_yValues[i] = new Graph();
				m_yValues[i].Color = base.c_DefaultColors[i];
				m_yValues[i].Symbol = c_DefaultSymbols[i];
				m_yValues[i].DrawingOptions = DrawingOptions.Both;

				m_GraphData[i] = new Graph();
				m_GraphData[i].Color = base.c_DefaultColors[i];
				m_GraphData[i].Symbol = c_DefaultSymbols[i];
				m_GraphData[i].DrawingOptions = DrawingOptions.Both;
			}

			m_bGenerateXValues = true;
		}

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

		#endregion constructor/destructor
		
		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
		}
		#endregion

		#region virstual method overrides

		[Obfuscation(Exclude=false)]
		protected override void RunBlock()
		{
			// An earlier run's error is cleared here, before the pins, so the Y pin keeps an X error
			// of this run.
			m_exceptionNotification.Clear();
			// handle pins first.
			if (m_XValuesChanged)
			{
				ProcessXValues(m_newXValues);
			}

			if (m_YValuesChanged)
			{
				ProcessYValues(m_newYValues);
			}

			// XY data is processed last. When several pins change in one run, its packed X row and
			// series replace those from the X and Y pins.
			if (m_XYValuesChanged)
			{
				ProcessXYValues(m_newXYValues);
			}

			
			// An error recorded during pin parsing skips the repaint, and the stored exception is
			// reported instead.
			if(!m_exceptionNotification.Flag)
			{
				if(m_bGenerateXValues)
				{
					// Index-based X values are rebuilt on every run from the first series' length,
					// so they follow changes in point count.
					GenerateXValues();
				}

				// expand rectangle by 10 points to include drawing of x-axis labels and title which extends outside the x-axis
				// rectangle.				
				Rectangle xAxisRectangleExpanded = GDIHelper.InflateRectangle(m_xAxisRectangle, 10.0f, 0.0f);
				// The invalidated area always covers the plot area plus the X axis strip, widened
				// horizontally by 10 for label and title overhang.
				Rectangle invalRect = Rectangle.Union(m_plotRectangle, xAxisRectangleExpanded);


				// With Y autoscaling on, the axis labels may change. The Y axis strip is therefore
				// added, stretched by half a label height above and below, where the end labels
				// overhang.
				if (m_autoScale != TalroRix.VI.AutoScale.None)
				{
					Rectangle YAxisRectangleInflate = m_yAxisRectangle;
					YAxisRectangleInflate.Inflate(0, m_yAxis.LabelFont.Height / 2);
					invalRect = Rectangle.Union(invalRect, YAxisRectangleInflate);
				}
				if(this.m_Legend.Visible == true)
				{
					// There are two markers. Each visible one has its values recomputed from the
					// new data, and the legend labels are refreshed.
					for(int i = 0; i < MaxMarkers; i++)
					{
						if(m_showMarker[i])
						{
							this.CalculateMarkerValues(m_posMarker[i], i);
							this.SetLegendLabels();
						}
					}
				
					Rectangle legendRect = new Rectangle(m_rectLegend.Location, m_rectLegend.Size);
					legendRect.Inflate(4,4);
					Size oldLegSize = legendRect.Size;
					Graphics g = this.CreateGraphics();
					Size newLegSize = this.m_Legend.GetSize(g, m_plotRectangle.Size);				
					// The legend rectangle is padded by 4 on each side before comparison. If its
					// measured size differs, the layout may shift, so the whole client area is
					// repainted.
					if(oldLegSize != newLegSize)
						invalRect = this.ClientRectangle;
				}
				// redraw
				Invalidate(invalRect);
			
				// markers
				for(int i = 0; i < MaxMarkers; i++)
				{
					// Marker events are raised only after the repaint has been requested, once per
					// visible marker.
					if(m_showMarker[i])
					{
						FireMarkerEvent(i);
					}
				}
			
				Invalidate(this.m_rectLegend);
			}
			else
			{
				ReportError(m_exceptionNotification.Exception);
			}
		}

		protected override void GenerateDataEvents()
		{
			//	don't generate any information
		}


		/// <summary>
		/// DesignMode reflects the control's site only once the control exists, so it is copied to
		/// the axes here rather than in the constructor.
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl ();

			// tell axis whether we are at design time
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

        /// <summary>
        /// Builds X as 0..n-1, where n is the length of series 0's Y array; for example, a 5-point
        /// series gives 0, 1, 2, 3, 4. It requires m_yValues[0] and its Y array to exist.
        /// </summary>
        protected void GenerateXValues()
		{
			int i = m_yValues[0].Y.Length;
    
			m_xValues = new double[i];
			for (int n=0; n<i; n++) m_xValues[n] = (double)n;
		}
		#endregion virstual method overrides

		#region Properties

		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Browsable(false)]
		public object XValues
		{
			get
			{
				return m_newXValues;
			}
			set
			{
				m_newXValues = value;
				m_XValuesChanged = true;
				PropertySet("XValues");
			}
		}

		[System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.ComponentModel.Browsable(false)]
		public object YValues
		{
			get
			{
				return m_newYValues;
			}
			set
			{
				m_newYValues = value;
				m_YValuesChanged = true;
				PropertySet("YValues");
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		System.ComponentModel.Browsable(false)]
		public object XYValues
		{
			set
			{
				m_newXYValues = value;
				m_XYValuesChanged = true;
				PropertySet("XYValues");
			}
		}

		/// <summary>
		/// Configuration of the Y axis, not to be changed at runtime
		/// </summary>
		[Category("XYGraph Axes")]
		public Axis YAxis
		{
			get
			{
				return m_yAxis;
			}
			set
			{
				m_yAxis = value;
				this.Refresh();
			}
		}

		/// <summary>
		/// Configuration of the X axis, not to be changed at runtime
		/// </summary>
		[Category("XYGraph Axes")]
		public Axis XAxis
		{
			get
			{
				return m_xAxis;
			}
			set
			{
				m_xAxis = value;
				this.Refresh();
			}
		}

		/// <summary>
		/// Access to the internal graph array.
		/// </summary>
		[Editor(typeof(TalroRix.VI.GraphComponentEditor), typeof(System.Drawing.Design.UITypeEditor))]
		public Graph[] Graphs
		{
			get { return m_yValues; }
			set { m_yValues = value; this.Refresh(); }
		}

		[Category("Behavior"),
		Description("X Axis auto scaling options")]
		public TalroRix.VI.AutoScale XAutoScale
		{
			get
			{
				return m_xAutoScale;
			}
			set
			{
				m_xAutoScale = value;
			}
		}

		[Browsable(false)]
		public Object Reset 
		{
			set
			{
				AutoScale autoscale = m_autoScale;
				m_autoScale = AutoScale.None;
             
				m_xValues = new double[1];
				m_xValues[0] = 0;
				for(int i=0; i<MaxPlots; i++)
				{
					m_yValues[i].Size = 1;
					m_yValues[i].Y[0] = 0;
				}
				m_numberOfPoints = 1;
				Refresh();
            
				m_autoScale = autoscale;
			}
		}
		#endregion Properties

		#region Protected Methods
		/// <summary>
		/// Process XValues input pin.
		/// </summary>
		/// <param name="value"></param>
		/// Data type is an array.  Dimensionality of array must be 1.  Array is converted 
		/// to type double.
		[Obfuscation( Exclude=false )]
		protected void ProcessXValues(object value)
		{
			m_exceptionNotification.Clear();

			if (value != null)
			{
				Type dataType = value.GetType();
				if (dataType.IsArray)
				{
					Array arr = value as Array;
					int rank = arr.Rank;
					if (rank == 1)
					{
						int size = arr.Length;
						m_xValues = new double[size];
						for (int ai=0; ai<size; ai++)
						{
							try
							{
								m_xValues[ai] = (double)Convert.ChangeType(arr.GetValue(ai), TypeCode.Double);
							}
							catch (Exception e)
							{
								// bad element in array
								m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "XValues", e);
								break;
							}
						}
					}
					else
					{
						// array and pin must have same dimensionality
						m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "XValues", rank, 1);
					}
				}
				else
				{
					// XValues must be passed as an array
					m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "XValues", 0, 1);
				}

				if (!m_exceptionNotification.Flag)
				{
					ConfigureXAxis();
					m_bGenerateXValues = false;
				}
			}
			else
			{
				m_exceptionNotification.Exception = new ArgumentNullException(ControlName, "XValues");
			}
			// Cleared on every path, so a failed input is not retried on the next run.
			m_XValuesChanged = false;
		}

		/// <summary>
		/// Process the YValues input pin
		/// </summary>
		/// <param name="value"></param>
		/// Data type is an array.  Dimensionality of array must be either 1 or 2.  Array is converted 
		/// to double.
		/// 
		/// Number of element sets determines the number of plots.
		[Obfuscation( Exclude=false )]
		protected void ProcessYValues(object value)
		{
			// While plotting, the input is discarded rather than deferred, because the change flag
			// is still cleared below.
			if (!m_plotting)
			{
				if (value != null)
				{
					Type dataType = value.GetType();
					if (dataType.IsArray)
					{
						Array arr = value as Array;
						int rank = arr.Rank;

						if (!m_exceptionNotification.Flag)
						{
							if (rank == 2)
							{
								// determine number of plots and number of points per plot.
								// use MIN if the dimensions do not divide evenly.
								m_plotCount = Math.Min(arr.GetLength(0), MaxPlots);
								// For a rectangular array, the total length divided by the row
								// count equals the column count.
								m_numberOfPoints = arr.Length / arr.GetLength(0);

								// walk the array and copy data to the graph.
								for (int i=0; i<m_plotCount; i++)
								{
									m_yValues[i].Size = m_numberOfPoints;
									for (int j=0; j<m_numberOfPoints; j++)
									{
										try
										{
											m_yValues[i].Y[j] = (double)Convert.ChangeType(arr.GetValue(i, j), TypeCode.Double);
										}
										catch (Exception e)
										{
											// bad element in array
											m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "YValues", e);
											// This break leaves only the current series' loop, so
											// later series are still read.
											break;
										}						
									}
								}
							}
							else if  (rank == 1)
							{
								// 1 plot, n points
								m_plotCount = 1;
								m_numberOfPoints = arr.Length;
								m_yValues[0].Size = m_numberOfPoints;
								for (int j=0; j<m_numberOfPoints; j++)
								{
									try
									{
										m_yValues[0].Y[j] = (double)Convert.ChangeType(arr.GetValue(j), TypeCode.Double);
									}
									catch (Exception e)
									{
										// bad element in array
										m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "YValues", e);
										break;
									}						
								}
							}
							else
							{
								// array and pin must have same dimensionality - 1 or 2
								m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "YValues", rank, 1);

							}
						}
					}
					else
					{
						// YValues must be passed as an array
						m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "YValues", 0, 2);
					}
				}
				else
				{
					m_exceptionNotification.Exception = new ArgumentNullException(ControlName, "YValues");
				}
			}
			m_YValuesChanged = false;
		}

		/// <summary>
		/// Process the XYValues input pin
		/// </summary>
		/// <param name="value">The new data.</param>
		/// 
		/// Data type is an array.  Dimensionality of array must be 2.  Array is converted 
		/// to double.
		/// 
		/// Number of element sets determines the number of plots.
		[Obfuscation( Exclude=false )]
		protected void ProcessXYValues(object value)
		{
			if (!m_plotting)
			{
				m_exceptionNotification.Clear();

				if (value != null)
				{
					Type dataType = value.GetType();
					if (dataType.IsArray)
					{
						Array arr = value as Array;
						int rank = arr.Rank;

						if (!m_exceptionNotification.Flag)
						{
							if (rank == 2)
							{
								// determine number of plots and number of points per plot.
								// use MIN if the dimensions do not divide evenly.
								m_plotCount = Math.Min(arr.GetLength(0)-1, MaxPlots);
								m_numberOfPoints = arr.Length / arr.GetLength(0);

								// create new X Value array
								m_xValues = new double[m_numberOfPoints];

								// resize the Y arrays
								for (int ai=0; ai<m_plotCount; ai++)
								{
									m_yValues[ai].Size = m_numberOfPoints;
								}

								// walk the array and copy data to the graph.
								for (int j=0; j<m_numberOfPoints; j++)
								{
									try
									{
										// X and every series are read column by column, which
										// keeps all series aligned to the same X index.
										m_xValues[j] = (double)Convert.ChangeType(arr.GetValue(0, j), TypeCode.Double);
										for (int i=0; i<m_plotCount; i++)
										{
											m_yValues[i].Y[j] = (double)Convert.ChangeType(arr.GetValue(i + 1, j), TypeCode.Double);
										}
									}
									catch (Exception e)
									{
										// bad element in array
										m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "XValues", e);
										break;
									}
								}
							}
							else
							{
								// array and pin must have same dimensionality - 1 or 2
								m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "XYValues", rank, 2);
							}
						}
						
						// XValues data is packed into XYArray.
						if (!m_exceptionNotification.Flag)
						{
							m_bGenerateXValues = false;
						}
					}
					else
					{
						// XYValues must be passed as an array
						m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "XYValues", 0, 2);
					}
				}
				else
				{
					m_exceptionNotification.Exception = new ArgumentNullException(ControlName, "XYValues");
				}
			}
			m_XYValuesChanged = false;
		}


		[Obfuscation( Exclude=false )]
		protected override void DrawPlots(Graphics g)
		{
			Rectangle r = this.PlotRectangle;
			// The caller's clip is saved here and restored at the end, so later painting is not
			// confined to the plot area.
			Region currentRegion = g.Clip;
			Rectangle newClipRect = r;
			if(this.DesignMode == true)
			{
				this.GenerateDesignTimeData();
			}
			newClipRect.Inflate(0, -2);
			g.Clip = new Region(newClipRect);				
			g.FillRectangle(new SolidBrush(m_plotBackground), m_plotRectangle);
			
			// "gloss"
			if (m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush brush = new LinearGradientBrush(m_plotRectangle, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)), LinearGradientMode.ForwardDiagonal);
				g.FillRectangle(brush, m_plotRectangle);
				brush.Dispose();
			}

			DrawGrids(g);

			// traditional border, as a sunken border
			ControlPaint.DrawBorder3D(g, m_plotRectangle, Border3DStyle.Sunken);

			if (m_xValues != null && m_yValues != null)
			{
				float xpos;
				float ypos;
				int rPoints = Math.Min(m_xValues.Length, m_numberOfPoints);
				if (rPoints > 0)
				{
					r.Inflate(-2, -2);



					// X transform based upon log
					float xscale;
					if (XAxis.Logarithmic)
					{
						xscale = r.Right - r.Left;
						xscale = xscale / (float)(Math.Log10(m_xAxis.MaxValue) - Math.Log10(m_xAxis.MinValue));
					}
					else
					{
						xscale = r.Right - r.Left;
						xscale = xscale / (float)(m_xAxis.MaxValue - m_xAxis.MinValue);
					}

					// Y transform based upon log
					float yscale;
					if (YAxis.Logarithmic)
					{
						// Screen Y grows downward, so data positions are measured upward from
						// r.Bottom.
						yscale = r.Bottom - r.Top;
						yscale = yscale / (float)(Math.Log10(m_yAxis.MaxValue) - Math.Log10(m_yAxis.MinValue));
					}
					else
					{
						yscale = r.Bottom - r.Top;
						yscale = yscale / (float)(m_yAxis.MaxValue - m_yAxis.MinValue);
					}


					// for each plot
					for(int plotIndex = 0; plotIndex < this.m_plotCount; plotIndex++)
					{
						if(this.m_yValues[plotIndex].Visible)
						{
							// get first point in real space
							if (XAxis.Logarithmic)
							{
								// Non-positive values have no logarithm, so they are placed at the
								// left edge.
								if (m_xValues[0] > 0)
									xpos = r.X + (float)(xscale * (Math.Log10(m_xValues[0]) - Math.Log10(m_xAxis.MinValue)));
								else
									xpos = r.X;
							}
							else
								xpos = r.X + (float)(xscale * (m_xValues[0] - m_xAxis.MinValue));


							if (YAxis.Logarithmic)
							{
								// On a log axis the vertical offset is added to the log10 value,
								// so an offset of 1 raises a series by one decade. Non-positive
								// values sit at the offset height above the bottom edge.
								if (m_yValues[plotIndex].Y[0] > 0)
									ypos = r.Bottom - (float)(yscale * (Math.Log10(m_yValues[plotIndex].Y[0]) + m_verticalOffset[plotIndex] - Math.Log10(m_yAxis.MinValue)));
								else
									ypos = r.Bottom - (float)(yscale * m_verticalOffset[plotIndex]);
							}
							else
								ypos = r.Bottom - (float)(yscale * ((m_yValues[plotIndex].Y[0] + m_verticalOffset[plotIndex]) - m_yAxis.MinValue));
					
							
							Color realCol = m_yValues[plotIndex].Color;
							int		realWidth = m_yValues[plotIndex].Width;
							DashStyle realStyle = m_yValues[plotIndex].Style;
					
							// curx and cury carry the previous point between iterations, so n
							// points give n-1 segments. A single point draws nothing because the
							// loop starts at 1.
							float curx = xpos;
							float cury = ypos;

							using(Pen pen = new Pen(realCol, realWidth))
							{
								// Assigning DashPattern switches the pen to a custom style, and
								// the DashStyle assignment that follows replaces it. The 6-1-3-1
								// pattern therefore applies only when the series style is Custom.
								pen.DashPattern = new float[] {6,1,3,1};
								pen.DashStyle = realStyle;
					
								// for each point
								for(int pointIndex = 1; pointIndex < rPoints; pointIndex++)
								{
									// from the next point
									PointF pt1 = new PointF(curx, cury);

									// get it in real space
									if (XAxis.Logarithmic)
									{
										if (m_xValues[pointIndex] > 0)
											curx = r.X + (float)(xscale * (Math.Log10(m_xValues[pointIndex]) - Math.Log10(m_xAxis.MinValue)));
										else
											curx = r.X;
									}
									else
										curx = r.X + (float)(xscale * (m_xValues[pointIndex] - m_xAxis.MinValue));


									if (YAxis.Logarithmic)
									{
										if (m_yValues[plotIndex].Y[pointIndex] > 0)
											cury = r.Bottom - (float)(yscale * (Math.Log10(m_yValues[plotIndex].Y[pointIndex]) + m_verticalOffset[plotIndex] - Math.Log10(m_yAxis.MinValue)));
										else
											cury = r.Bottom - (float)(yscale * m_verticalOffset[plotIndex]);
									}
									else
										cury = r.Bottom - (float)(yscale * (m_yValues[plotIndex].Y[pointIndex] + m_verticalOffset[plotIndex] - m_yAxis.MinValue));
						
									PointF pt2 = new PointF(curx, cury);
						
									// draw the chord
									g.DrawLine(pen, pt1, pt2);
								}
							}
						}					
					}
				}
			}
			g.Clip = currentRegion;	
			this.PlotRectangle = r;	
		}

		/// <summary>
		/// Calculates the minimum and maximum values for the graph data, and then makes appropriate changes to the
		/// YAxis min and max per the AutoScale options.
		/// </summary>
		[Obfuscation( Exclude=false )]
		protected override void ApplyAutoScaling()
		{
			// handle X first.
			this.ApplyXAxisAutoScaling();

			// figure out our autoscale settings, and then modify the min and max axis settings appropriately
			if (!DesignMode && m_autoScale != AutoScale.None && this.m_plotCount > 0 && m_yValues != null)
			{
				this.m_bScaling = true;
				double dataMin = double.MaxValue;
				double dataMax = double.MinValue;

				// get the min and max for all plots
				for (int plotIndex = 0; plotIndex < this.m_plotCount; plotIndex++)
				{
					if(this.m_yValues[plotIndex].Visible == true)
					{
						for (int pointIndex = 0; pointIndex < m_numberOfPoints; pointIndex++)
						{
							dataMin = Math.Min(m_yValues[plotIndex].Y[pointIndex], dataMin);
							dataMax = Math.Max(m_yValues[plotIndex].Y[pointIndex], dataMax);
						}
					}
				}

				// calculate the 10% margin for each axis and apply it as appropriate.
				double dataRng = dataMax - dataMin;
				if (dataMin != dataMax)
				{
					// Both branches write the same values and differ only in order. The max is
					// written first when the new max lies above the current min, otherwise the min
					// goes first, so a range that starts valid never has its max at or below its
					// min between the two writes.
					if (dataMax + 0.1 * dataRng > m_yAxis.MinValue)
					{
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MaxValue = dataMax + 0.1 * dataRng;
						}
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MinValue = dataMin - 0.1 * dataRng;
						}
					}
					else
					{
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MinValue = dataMin - 0.1 * dataRng;
						}
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MaxValue = dataMax + 0.1 * dataRng;
						}
					}
				}
				else if (dataMax == 0)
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
				else
				{
					if (dataMax + Math.Abs(0.1 * dataMax) > m_yAxis.MinValue)
					{
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MaxValue = dataMax + Math.Abs(0.1 * dataMax);
						}
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MinValue = dataMin - Math.Abs(0.1 * dataMin);
						}
					}
					else
					{
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MinValue = dataMin  - Math.Abs(0.1 * dataMin);
						}
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MaxValue = dataMax + Math.Abs(0.1 * dataMax);
						}
					}
				}

				if(this.YAxis.Logarithmic)
				{
					this.m_yAxis.Logarithmic = true;
				}

				this.m_bScaling = false;
			}
		}

		[Obfuscation( Exclude=false )]
		protected void ApplyXAxisAutoScaling()
		{ 
			// figure out our autoscale settings, and then modify the min and max axis settings appropriately
			if (!DesignMode && m_xAutoScale != AutoScale.None && m_xValues != null)
			{
				this.m_bScaling = true;
				double dataMin = double.MaxValue;
				double dataMax = double.MinValue;

				// get the min and max for all plots
				for (int pointIndex = 0; pointIndex < m_xValues.Length; pointIndex++)
				{
					dataMin = Math.Min(m_xValues[pointIndex], dataMin);
					dataMax = Math.Max(m_xValues[pointIndex], dataMax);
				}

				// calculate the 10% margin for each axis and apply it as appropriate.
				if (dataMin != dataMax)
				{
					if (dataMax > m_xAxis.MinValue)
					{
						if (m_xAutoScale == AutoScale.Max || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MaxValue = dataMax;
						}
						if (m_xAutoScale == AutoScale.Min || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MinValue = dataMin;
						}
					}
					else
					{
						if (m_xAutoScale == AutoScale.Min || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MinValue = dataMin;
						}
						if (m_xAutoScale == AutoScale.Max || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MaxValue = dataMax;
						}
					}
				}
				else if (dataMax == 0)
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
				else
				{
					if (dataMax + Math.Abs(0.1 * dataMax) > m_xAxis.MinValue)
					{
						if (m_xAutoScale == AutoScale.Max || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MaxValue = dataMax + Math.Abs(0.1 * dataMax);
						}
						if (m_xAutoScale == AutoScale.Min || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MinValue = dataMin - Math.Abs(0.1 * dataMin);
						}
					}
					else
					{
						if (m_xAutoScale == AutoScale.Min || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MinValue = dataMin  - Math.Abs(0.1 * dataMin);
						}
						if (m_xAutoScale == AutoScale.Max || m_xAutoScale == AutoScale.Both)
						{
							m_xAxis.MaxValue = dataMax + Math.Abs(0.1 * dataMax);
						}
					}
				}
				if(this.XAxis.Logarithmic)
				{
					this.m_xAxis.Logarithmic = true;
				}

				this.m_bScaling = false;
			}
		}

		protected void GenerateDesignTimeData ()
		{
		}

		protected void ConfigureXAxis()
		{

		}

		/// <summary>
		/// Opens the component editor on this control. Any exception it throws is caught and
		/// reported as false.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				XYGraphCompEditor comp = new XYGraphCompEditor();
				comp.EditComponent(null, this);
			}
			catch (Exception)
			{
				return false;
			}

			return true;

		}

		/// <summary>
		/// values[0] carries the hovered X position in. On return, values[1..8] hold each series' Y
		/// at the nearest X sample, so the array needs at least nine slots. Entries for series too
		/// short for that index are left unchanged.
		/// </summary>
		protected override void GetYValues(ref double[] values)
		{
			double x = values[0];
			// On a log X axis, the incoming position is treated as linear across the axis range
			// and then mapped onto the log scale. With an axis of 1..100 and x = 50.5, the
			// fraction is 0.5, which gives 10^1 · 1 = 10.
			if(this.XAxis.Logarithmic == true)
			{
				try
				{
					x = x - this.XAxis.MinValue;
					x = x / (this.XAxis.MaxValue - this.XAxis.MinValue);
					x = x * (Math.Log10(this.XAxis.MaxValue) - Math.Log10(this.XAxis.MinValue));
					x = Math.Pow(10, x) * this.XAxis.MinValue;
					values[0] = x;
				}
				catch{}
			}
			int closest = -1;
			double delta = double.MaxValue;
			double diff = double.MaxValue;
			// User has hovered over the graph at a value of x.  We aren't certain that the
			// x value exists in the graph's X values, but find the closest value.
			//
			for(int i = 0; i < this.m_xValues.Length; i++)
			{
				delta = Math.Abs(x - m_xValues[i]);
				// Strict less-than keeps the first of two equally distant samples.
				if(delta < diff)
				{
					// Closest value is now i.  New difference to examine is delta.
					closest = i;
					diff = delta;
				}
			}
			if(closest != -1)
			{
				// Get the indexed y-value for each graph.
				for(int i = 0; i < MaxPlots; i++)
				{
					try
					{
						values[i + 1] = this.m_yValues[i].Y[closest];
					}
					catch
					{}
				}
			}
		}
		protected override void ChangeVerticalOffset(int index, double value)
		{
			// Repaints only when index names a series that is currently plotted.
			if(index < m_plotCount)
			{
				this.Invalidate();
			}
		}

		/// <summary>
		/// Reads all eight colours through the Graphs property, including those of series that are
		/// not plotted.
		/// </summary>
		protected override System.Drawing.Color[] GetSeriesColors()
		{
			Color[] series = new Color[8];
			for(int i = 0; i < 8; i++)
			{
				series[i] = this.Graphs[i].Color;
			}
			return series;
		}

#endregion Protected Methods
	}
}
