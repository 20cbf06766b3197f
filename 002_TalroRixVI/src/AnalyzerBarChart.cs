/*
 * Draws numeric input as bar charts. Each of the four data properties (Values, XValues, YValues,
 * XYValues) only stores the raw object and raises a changed flag. RunBlock later turns pending
 * input, through the Process methods, into m_xValues (one position per bin) and m_yValues (series
 * by bin), reconfigures the x axis when needed, and invalidates only the plot and axis areas, or
 * reports the error kept in m_exceptionNotification. Painting and auto scaling both branch on
 * BarChartMode, and every stage relies on m_binCount and m_plotCount matching the stored arrays.
 * Design mode paints sample data, and cursor readouts map a pixel column to a bin.
 */
using System;
using System.Collections;

using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using ComponentModel = System.ComponentModel;

using TalroRix;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for AnalyzerBarChart.
	/// </summary>
	[System.Drawing.ToolboxBitmap(typeof(TalroRix.VI.BarChart))]
	[System.ComponentModel.Editor(typeof(TalroRix.VI.AnalyzerBarChartEditor), typeof(System.ComponentModel.ComponentEditor))]
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers = true)]
	public class AnalyzerBarChart : BaseGraph
	{
		/// <summary>
		/// Sizes the per-series label arrays in the constructor; m_SeriesVisible likewise holds
		/// eight flags, one per possible series index. Input with more series draws the first
		/// eight.
		/// </summary>
		public const int BarChartMaxPlots = 8;

		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Starts true so the first RunBlock lays out the x axis; ProcessXValues and a successful
		/// ProcessXYValues set it again, and ConfigureXAxis clears it.
		/// </summary>
		private bool m_ConfigureXAxis = true;

		/// <summary>
		/// Raw Values and XYValues objects, kept exactly as written until RunBlock parses them.
		/// </summary>
		private object m_Values;
		private object m_XYValues;

		/// <summary>
		/// One x position per bin; ConfigureXAxis reads only the first, second and last entries,
		/// and the draw methods only test it for null.
		/// </summary>
		private double[] m_xValues;
		/// <summary>
		/// Indexed [series, bin]; the draw and scale loops read it up to m_plotCount and
		/// m_binCount, so both counts must stay within its bounds.
		/// </summary>
		private double[,] m_yValues;

		/// <summary>
		/// Pending XValues and YValues objects, parsed by ProcessXValues and ProcessYValues on the
		/// next RunBlock.
		/// </summary>
		protected object m_newXValues; 
		protected object m_newYValues;

		/// <summary>
		/// Number of bins, set by whichever input was processed last.
		/// </summary>
		private int m_binCount;
		/// <summary>
		/// Gap between the first two x values; ConfigureXAxis uses it to extend the axis one bin
		/// past the last value, and the processing methods reset it to 0 first.
		/// </summary>
		private double m_binSpacing;
		
		private HatchStyle m_hatchStyle;
		/// <summary>
		/// Indexed by series number when brushes are built, so it needs an entry for each of the
		/// m_plotCount series (at least two in stacked-with-error mode); null falls back to
		/// c_DefaultColors.
		/// </summary>
		private Color[] m_barColors;

		/// <summary>
		/// Category names; the XLabels setter places label n at x position n.
		/// </summary>
		private string[] m_XLabels;

		private BarChartMode m_BarChartMode;
		private BarStyle m_BarStyle;

		/// <summary>
		/// One flag per series; the clustered and stacked painters still reserve space for hidden
		/// series.
		/// </summary>
		private bool [] m_SeriesVisible = new bool [] {true,true,true,true,true,true,true,true};

		/// <summary>
		/// Set by the property setters and cleared by the matching Process method, so each input is
		/// parsed once no matter how often RunBlock runs.
		/// </summary>
		protected bool m_ValuesChanged; 
		protected bool m_XYValuesChanged;
		protected bool m_XValuesChanged;
		protected bool m_YValuesChanged;


		/// <summary>
		/// Both axes start at 0 to 10 with whole-number x labels, and the bin count starts at zero,
		/// so no bars are drawn until data arrives.
		/// </summary>
		public AnalyzerBarChart()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
			CheckLicense();

			//Set up the x Axis
			m_xAxis = new Axis(AxisPlacement.Bottom);
			m_xAxis.MinValue = 0.0;
			m_xAxis.MaxValue = 10.0;
			
			m_xAxis.LabelPrecision = 0;

			//Set up the y Axis
			m_yAxis = new Axis(AxisPlacement.Left);
			m_yAxis.MinValue = 0.0;
			m_yAxis.MaxValue = 10.0;

			m_binCount = 0;
			m_barColors = c_DefaultColors;
			m_hatchStyle = HatchStyle.BackwardDiagonal;
			
			m_strHelpUrl = "Controls\\GUI\\Bar_Chart_control.htm" ;

			// Registers four Double2Array inputs whose names match the four data properties below.
			AddPin("Values", PinType.Double2Array,PinGroup.None);
			AddPin("XValues", PinType.Double2Array,PinGroup.None);
			AddPin("YValues", PinType.Double2Array,PinGroup.None);
			AddPin("XYValues", PinType.Double2Array,PinGroup.None);
			
			// Called after m_barColors is assigned, so GetSeriesColors returns m_barColors here.
			m_SeriesColors = GetSeriesColors();

			m_SeriesLabels = new string[BarChartMaxPlots];
			m_SeriesLabelsVisible = new bool[] {true,true,true,true,true,true,true,true};

			//Make the default first color Firebrick
			c_DefaultColors[0] = System.Drawing.Color.Firebrick;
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
		}
		#endregion

		/// <summary>
		/// Runs each pending parser. XYValues and Values are handled after XValues and YValues, so
		/// their results replace those from the separate inputs. Every Process method clears
		/// m_exceptionNotification first, so only an error from the last parser that ran reaches
		/// the check below.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected override void RunBlock ()
		{
			//check if any new stuff was written to.
			if(m_XValuesChanged) ProcessXValues(m_newXValues);
			if(m_YValuesChanged) ProcessYValues(m_newYValues);
			if(m_XYValuesChanged) ProcessXYValues(m_XYValues);
			if(m_ValuesChanged) ProcessValues(m_Values);

			if(!m_exceptionNotification.Flag)
			{
				//Invalidate only the rectangle managed by the control rather than clientrectangle
				//otherwise lumps of it are missing with the framic graphics when resizing the control
				Rectangle rectInvalidate = new Rectangle(m_plotRectangle.Location, m_plotRectangle.Size);
				// A new x range can change the tick labels below the plot, so the x-axis strip,
				// enlarged through GDIHelper, is added to the repaint area.
				if(m_ConfigureXAxis)
				{
					ConfigureXAxis();
					//Inflate the rectInvalidate to include the xAxisRectangle that changed due to changes to X axis tick labels
					Rectangle rectXAxisInflated = GDIHelper.InflateRectangle(m_xAxisRectangle, 10, 0);
					rectInvalidate = Rectangle.Union(m_plotRectangle, rectXAxisInflated);
				}
				if (m_autoScale != TalroRix.VI.AutoScale.None)
				{
					//Inflate the rectInvalidate to include the Yaxis rectangle as well to account for changes to y axis	range
					Rectangle rectYAxisInflated = m_yAxisRectangle;
					// Grows the rectangle by half a label height above and below, so tick labels
					// centred on the axis ends are repainted too.
					rectYAxisInflated.Inflate(0,YAxis.LabelFont.Height/2); 
					rectInvalidate = Rectangle.Union(rectInvalidate, rectYAxisInflated);
				}
				this.Invalidate(rectInvalidate);				
			}
			else
			{
				// A parse failure skips the repaint, and the earlier plot stays on screen.
				ReportError(m_exceptionNotification.Exception);
			}
		}

		// For generating the regular data events from the control
		// When the event is fired, this gets called by the core
		protected override void GenerateDataEvents()
		{
			//Don't do anything to suppress other event generation
		}

		#region Runtime Events
		///<exclude/>
		protected override void OnCreateControl()
		{
			base.OnCreateControl ();
			// Sample data lets the designer show bars without live input; the axes are then told
			// whether they are in design mode.
			if(DesignMode)
				GenerateDesignTimeData();
			m_xAxis.DesignMode = DesignMode;
			m_yAxis.DesignMode = DesignMode;
		}
		
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown (e);
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove (e);
		}
		#endregion

		#region Properties
		/// <summary>
		/// The setter only stores and flags the value; parsing waits for RunBlock, and the getter
		/// returns the unparsed object.
		/// </summary>
		[ComponentModel.Browsable(false)]
		[ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)]
		public object XYValues
		{
			set
			{
				m_XYValues = value;
				m_XYValuesChanged = true;
				PropertySet("XYValues");
			}
			get
			{
				return m_XYValues;
			}
		}

		/// <summary>
		/// Stored in m_newXValues, which RunBlock hands to ProcessXValues.
		/// </summary>
		[ComponentModel.Browsable(false)]
		[ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)]
		public object XValues
		{
			set
			{
				m_newXValues = value;
				m_XValuesChanged = true;
				PropertySet("XValues");
			}
			get
			{
				return m_newXValues;
			}
		}

		/// <summary>
		/// Stored in m_newYValues, which RunBlock hands to ProcessYValues.
		/// </summary>
		[ComponentModel.Browsable(false)]
		[ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)]
		public object YValues
		{
			set
			{
				m_newYValues = value;
				m_YValuesChanged = true;
				PropertySet("YValues");
			}
			get
			{
				return m_newYValues;
			}
		}

		/// <summary>
		/// A rank-2 array whose first row holds category names and whose other rows hold series
		/// values; ProcessValues parses it in RunBlock.
		/// </summary>
		[ComponentModel.Browsable(false)]
		[ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)]
		public object Values
		{
			set
			{
				m_Values = value;
				m_ValuesChanged = true;
				PropertySet("Values");
			}
			get
			{
				return m_Values;
			}
		}

		/// <summary>
		/// The axis changes are bracketed by BeginInit and EndInit so the axis is updated once.
		/// </summary>
		[ComponentModel.Browsable(false)]
		[ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)]
		public string[] XLabels
		{
			set 
			{
				m_xAxis.BeginInit();
				m_XLabels = value;
				// A non-empty array replaces m_xValues with 0 to n-1 and sets the bin count to n.
				// With 3 labels the x values are 0, 1 and 2, and MajorTickCount is 2, giving a
				// tick at each label. Null or empty input restores default numeric labels and
				// leaves the stored x values and bin count unchanged.
				if(m_XLabels!=null && m_XLabels.Length>0)
				{
					//Allocate the array list
					//Add tick labels
					ArrayList labels = new ArrayList(m_XLabels.Length);

					m_binCount = m_XLabels.Length;
					m_xValues = new double[m_XLabels.Length];
					for(int n = 0; n<m_XLabels.Length; n++)
					{
						m_xValues[n] = n;
						labels.Add(new TickLabel(n, m_XLabels[n]));
					}

					m_xAxis.LabelFormat = LabelFormat.Custom;
					m_xAxis.MajorTickCount = m_XLabels.Length-1; 
					m_xAxis.Labels = labels;
				}
				else
				{
					m_xAxis.LabelFormat = LabelFormat.Default;
					m_xAxis.Labels.Clear();
				}
				m_xAxis.EndInit();
			}
			get
			{
				return m_XLabels;
			}
		}

		// Auto scale the y Axis
		[System.ComponentModel.Category("Behavior")]
		[System.ComponentModel.Description ("Y Axis auto scaling options")]
		public bool AutoScale
		{
			set
			{
				if(value==true)m_autoScale = TalroRix.VI.AutoScale.Max;
				else m_autoScale = TalroRix.VI.AutoScale.None;
			}
			get
			{
				if(m_autoScale==TalroRix.VI.AutoScale.None)
					return false;
				else
					return true;
			}
		}

		/// <summary>
		/// The mode picks both the painter in DrawPlots and the scaling routine in
		/// ApplyAutoScaling.
		/// </summary>
		public BarChartMode BarChartMode
		{
			set
			{
				m_BarChartMode = value;
				this.Refresh();
			}
			get
			{
				return m_BarChartMode;
			}
		}

		[ComponentModel.Category("BarChart Axes")]
		public Axis YAxis
		{
			set
			{
				m_yAxis = value;
				this.Refresh();
			}
			get
			{
				return m_yAxis;
			}
		}

		[ComponentModel.Category("BarChart Axes")]
		public Axis XAxis
		{
			set
			{
				m_xAxis = value;
				this.Refresh();
			}
			get
			{
				return m_xAxis;
			}
		}

		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description("The bars' colors")]
		public Color[] BarColors
		{
			set
			{
				m_barColors = value;
				this.Refresh();
			}
			get
			{
				return m_barColors;
			}
		}


		/// <summary>
		/// Used only when BarStyle is Hatched; the darkened and lightened bar colours supply the
		/// two hatch colours.
		/// </summary>
		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description("The bar's hatch pattern")]
		public HatchStyle BarPattern
		{
			set
			{
				m_hatchStyle = value;
				this.Refresh();
			}
			get
			{
				return m_hatchStyle;
			}
		}


		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description("The bar's style")]
		public BarStyle BarStyle
		{
			set
			{
				m_BarStyle = value;
				this.Refresh();
			}
			get
			{
				return m_BarStyle;
			}
		}

		/// <summary>
		///	Sets the labels to be displayed in the legend for each data series.
		/// </summary>

		[ComponentModel.Browsable(false)]
		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description("The labels to be used in the legend for each data series")]
		public string[] SeriesLabels
		{
			set
			{
				m_SeriesLabels = value;
				this.Refresh();
			}
			get
			{
				return m_SeriesLabels;
			}
		}


		[ComponentModel.Browsable(false)]
		[ComponentModel.Category("Appearance")]
		[ComponentModel.Description("The visibility of each data series")]
		public bool[] SeriesVisible
		{
			set
			{
				m_SeriesVisible = value;
				this.Refresh();
			}
			get
			{
				return m_SeriesVisible;
			}
		}
		#endregion

		#region Processing functions
		/// <summary>
		/// Expects a rank-2 array whose row 0 holds x values and whose rows 1 to n hold n series.
		/// For example, a 3 by 5 array gives two series of five bins. Both arrays are replaced
		/// before conversion starts, so after a conversion error the columns that were not read
		/// stay zero. Null input leaves all stored data unchanged.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void ProcessXYValues(object value)
		{
			m_exceptionNotification.Clear();
			if(value != null)
			{
				Type type = value.GetType();
				if(type.IsArray)
				{
					System.Array pArray = value as System.Array;

					int rank = pArray.Rank;
					// Computed before the rank check; a rank-1 array also has a length in
					// dimension 0, so this line cannot fail for it. The series count is kept
					// only once the array is accepted.
					int plotCount = pArray.GetLength(0) - 1;		// number of plots
					m_binSpacing = 0;

					if(!m_exceptionNotification.Flag)
					{
						if(rank == 2 && plotCount > 0)
						{
							m_plotCount = Math.Min(plotCount, BarChartMaxPlots);
							m_binCount = pArray.GetLength(1);
					
							//allocate storage for the data
							m_xValues = new double[m_binCount];
							m_yValues = new double[m_plotCount, m_binCount];
			
							//store the data in member data
							for(int j =0; j < m_binCount ; j++)
							{
								// Each column converts its x value and then every series value;
								// the first value that cannot be converted records the error and
								// stops the loop.
								try
								{
									m_xValues[j] = (double)Convert.ChangeType(pArray.GetValue(0,j), TypeCode.Double);
									for(int i = 0; i < m_plotCount; i++)
									{
										m_yValues[i, j] = (double)Convert.ChangeType(pArray.GetValue(i+1,j), TypeCode.Double);
									}
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(
										ControlName, "Value", ex);
									break;
								}
							}
				 
						}
						else if(rank != 2)
						{
							m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", rank, 2);
						}
						else if(plotCount < 1)
						{
							m_exceptionNotification.Exception = new System.ArgumentException(
								"Invalid number or columns in the array.", "Value");
						}
					}
				}
					//Bad useage
				else
				{
					m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", 0, 2);
				}
				//Make the XAxixRange be reconfigured
				if(!m_exceptionNotification.Flag)
					m_ConfigureXAxis = true;
			}

			m_XYValuesChanged = false;
		}

		/// <summary>
		/// A double[] is stored as the same array reference rather than copied. Any other rank-1
		/// array is converted element by element, and any other shape records a dimension error.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void ProcessXValues(object value)
		{
			m_exceptionNotification.Clear();
			if(value is double[])
			{
				//if its already double
				m_xValues = (double[])value;

			}
			else if(value != null)
			{
				Type type = value.GetType();
				if(type.IsArray)
				{
					System.Array pArray = value as System.Array;
					int rank = pArray.Rank;
					
					// we accept a 1 dimensional arrays
					if(rank == 1)
					{
						m_binCount = pArray.GetLength(0);
						m_xValues = new double[m_binCount];
						for(int j =0; j < m_binCount ; j++)
						{
							try
							{
								m_xValues[j] = (double)Convert.ChangeType(pArray.GetValue(j), TypeCode.Double);
							}
							catch(Exception ex)
							{
								m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", ex);
								break;
							}
			
						}
					}
					//Only 1 dimension array is allowed.
					else if(rank != 1)
					{
						m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "XValues", rank, 1);
					}
				}
				//Bad useage
				else
				{
					m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "XValues", 0, 1);
				}

			}
			//recalculate the X Range based on the incoming data
			if(m_xValues != null)
			{
				m_binCount= m_xValues.Length;
				m_ConfigureXAxis = true;
			}

			m_XValuesChanged = false;
		}

		/// <summary>
		/// A double[,] is stored by reference, with the series count taken from its first
		/// dimension, at most BarChartMaxPlots. A rank-1 array becomes a single series; for
		/// example, [4, 7, 1] gives one series of three bins.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void ProcessYValues(object value)
		{
			m_exceptionNotification.Clear();
			if(value is double[,])
			{
				//if its already double
				m_yValues = (double[,])value;
				if(m_yValues!=null)
				{
					m_plotCount = Math.Min(m_yValues.GetLength(0), BarChartMaxPlots);
					m_binCount = m_yValues.GetLength(1);
				}
			}
			else if(value != null)
			{
				Type type = value.GetType();
				if(type.IsArray)
				{
					System.Array pArray = value as System.Array;
					int rank = pArray.Rank;
					m_binSpacing = 0;

					if(!m_exceptionNotification.Flag)
					{
						// Conversion stops at the first element that cannot be converted, and
						// later bins stay zero.
						if(rank == 1)
						{
							//Y element array
							m_plotCount = 1;
							//that is we have a bar plot of 1 dimension data
							m_binCount = pArray.GetLength(0);
							m_yValues = new double[m_plotCount, m_binCount]; 
							for(int j =0; j < m_binCount ; j++)
							{
								try
								{
									m_yValues[0,j] = (double)Convert.ChangeType(pArray.GetValue(j), TypeCode.Double);
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", ex);
									break;
								}
							}
						}
							//we have a multi bin bar plot.
						else if(rank == 2 && pArray.GetLength(0) > 0)
						{
							m_plotCount = Math.Min(pArray.GetLength(0), BarChartMaxPlots);
							m_binCount = pArray.GetLength(1);
							m_yValues = new double[m_plotCount, m_binCount];
					
							//store the data in member data
							for(int j =0; j < m_binCount ; j++)
							{
								try
								{
									for(int i = 0; i < m_plotCount; i++)
									{
										m_yValues[i, j] = (double)Convert.ChangeType(pArray.GetValue(i,j), TypeCode.Double);
									}
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", ex);
									break;
								}
							}
				 
						}
						else if(rank != 1 && rank != 2)
						{
							m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", rank, 2);
						}
						else if(pArray.GetLength(0) < 1)
						{
							m_exceptionNotification.Exception = new System.ArgumentException(
								"Invalid number or columns in the array.", "Value");
						}
					}
				}
					//Bad useage
				else
				{
					m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", 0, 2);
				}
			}

			m_YValuesChanged = false;
		}

		/// <summary>
		/// Row 0 supplies the category names through ToString, and rows 1 to n supply the series.
		/// An object[3, 2] with names "a" and "b" in row 0 gives two series of two bins. A null
		/// name throws inside the try block and is reported as a non-numeric value.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void ProcessValues(object value)
		{
			m_exceptionNotification.Clear();
			if(value != null)
			{
				Type type = value.GetType();
				if(type.IsArray)
				{
					System.Array pArray = value as System.Array;

					int rank = pArray.Rank;
					int plotCount = pArray.GetLength(0) - 1;		// number of plots
					m_binSpacing = 0;

					if(!m_exceptionNotification.Flag)
					{
						if(rank == 2 && plotCount > 0)
						{
							m_plotCount = Math.Min(plotCount, BarChartMaxPlots);
							m_binCount = pArray.GetLength(1);
					
							//allocate storage for the data
							string [] cTemp = new string [m_binCount]; //temporarily store the XLabels
							m_yValues = new double[m_plotCount, m_binCount];
			
							//store the data in member data
							for(int j =0; j < m_binCount ; j++)
							{
								try
								{									
									cTemp[j] = pArray.GetValue(0,j).ToString();
									for(int i = 0; i < m_plotCount; i++)
									{
										m_yValues[i, j] = (double)Convert.ChangeType(pArray.GetValue(i+1,j), TypeCode.Double);
									}
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(
										ControlName, "Value", ex);
									break;
								}
							}
							// Goes through the XLabels setter, which sets m_xValues to 0 to n-1,
							// m_binCount to n and the axis tick labels. It runs even after a
							// conversion error, in which case the names that were not read are
							// null.
							XLabels = cTemp;
							m_ConfigureXAxis = true;
				 
						}
						else if(rank != 2)
						{
							m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", rank, 2);
						}
						else if(plotCount < 1)
						{
							m_exceptionNotification.Exception = new System.ArgumentException(
								"Invalid number or columns in the array.", "Value");
						}
					}
				}
					//Bad useage
				else
				{
					m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", 0, 2);
				}
			}

			m_ValuesChanged = false;
		}
		#endregion

		#region Drawing routine helper functions
		/// <summary>
		/// Any other mode value draws nothing, not even the plot background.
		/// </summary>
		protected override void DrawPlots(Graphics g)
		{
			switch (m_BarChartMode)
			{
				case BarChartMode.Clustered: DrawClustered(g); break;
				case BarChartMode.Stacked: DrawStacked(g); break;
				case BarChartMode.StackedWithError: DrawStackedWithError(g); break;
				default: break;
			}		
		}

		/// <summary>
		/// Paints the background, the optional highlight gradient, the grid and the sunken border,
		/// then draws each bin as a group of side-by-side bars, one per series, clipped to the plot
		/// area minus 2 px on each side.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawClustered(Graphics g)
		{
			#region Create Drawing Resources
			Rectangle rect = PlotRectangle;

			//clip the graphics drawing to the plotting reigon
			//in case what we are going to plot queries outside
			System.Drawing.Region oldRegion = g.Clip;
			Rectangle rectNewRegion = rect;
			rectNewRegion.Inflate(-2,-2);			//array values sit on the border, shrink new rectangle so that they are clipping
			g.Clip = new Region(rectNewRegion);         

			SolidBrush b = new SolidBrush(m_plotBackground);
			g.FillRectangle(b,m_plotRectangle);
			if (m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush plotHighLighter = new LinearGradientBrush(m_plotRectangle, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
					LinearGradientMode.ForwardDiagonal);
				g.FillRectangle(plotHighLighter, m_plotRectangle);
				plotHighLighter.Dispose();
			}
			DrawGrids(g);
			ControlPaint.DrawBorder3D(g, m_plotRectangle, Border3DStyle.Sunken);
			
			//Draw the chart if there is valid y data
			if(m_xValues != null & m_yValues != null && m_binCount >0 )
			{
				SmoothingMode OldSmoothingMode = g.SmoothingMode;
				g.SmoothingMode = SmoothingMode.None;

				// shrink the client area, space for the border
				rect.Inflate(-2,-2);
				// line width or bar width
				float barWidth = (float)(rect.Right - rect.Left - 4 * (m_binCount + 1))/ (m_binCount  * m_plotCount);
				// Pixels per y unit across the axis range. Bars are measured up from the bottom
				// edge, so zero sits at the bottom; auto scaling keeps MinValue at 0 for this.
				float pixelsPerUnit = ((float)(rect.Bottom - rect.Top)/(float)(m_yAxis.MaxValue-m_yAxis.MinValue));

				//Bin coordinates
				float X,Y,Height = 0;

				//new colors for shade and light colors
				Color Shade,Light;
								
				// BrushArray will hold the brushes for different plots;
				Brush [] BrushArray = new Brush[m_plotCount];

				//Create the brushs; there is a different brush for each plot
				if(m_BarStyle == BarStyle.Hatched)
				{
					if(m_barColors != null)
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							Shade = GDIHelper.DarkenBy(m_barColors[i], 100);
							Light = GDIHelper.LightenBy(m_barColors[i], 100);
							BrushArray[i] = new HatchBrush(m_hatchStyle, Shade, Light);
						}
					}
					else
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							Shade = GDIHelper.DarkenBy(c_DefaultColors[i], 100);
							Light = GDIHelper.LightenBy(c_DefaultColors[i], 100);
							BrushArray[i] = new HatchBrush(m_hatchStyle, Shade, Light);
						}
					}
				}
				else
				{
					if(m_barColors != null)
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							BrushArray[i] = new SolidBrush(m_barColors[i]);
						}
					}
					else
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							BrushArray[i] = new SolidBrush(c_DefaultColors[i]);
						}
					}
				}

				//Plot the histogram
				for(int j = 0; j < m_binCount; j++)
				{
					for(int i = 0; i< m_plotCount; i++)
					{
						// Bar i of bin j follows all earlier bars plus one gap per bin; with 48 px
						// bars and 2 series, series 1 of bin 2 starts 48 * 5 + 12 = 252 px from
						// the left.
						X = rect.X + barWidth * (i + j*m_plotCount) + (j + 1) *4;

						//get the height of the bars
						Y = rect.Bottom - pixelsPerUnit *((float)m_yValues[i,j]);
						// Bars whose top lies within 2 px of the bottom edge are lifted 2 px so
						// they clear the clipped border strip.
						if(rect.Bottom - Y <= 2)
							Y = Y - 2;
						
						Height = pixelsPerUnit *((float)m_yValues[i,j]);
						// A zero value is drawn as a 1 px bar so the bin is still visible.
						if(Height == 0)
							Height = 1;

						// Hidden series keep their slot in the cluster, so the positions of the
						// other bars do not move.
						if(m_SeriesVisible[i])
						{
							//Fill and contour the bars
							g.FillRectangle(BrushArray[i],X, Y,barWidth-1, Height);
							g.DrawRectangle(new Pen(Color.FromArgb(150,Color.Black),1.0f), X, Y,barWidth-1, Height);
						}
					}
				}
				g.SmoothingMode = OldSmoothingMode;
			}
			
			g.Clip = oldRegion;				//Restore graphics drawing to old reigon
			// Writes the rectangle, shrunk by 2 px on each side when data was drawn, back to
			// PlotRectangle.
			PlotRectangle = rect;
			#endregion
		}


		/// <summary>
		/// Same background, grid and clipping steps as the clustered painter, but each bin is a
		/// single full-width bar with the series stacked from the bottom up.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawStacked(Graphics g)
		{
			#region Create Drawing Resources
			Rectangle rect = PlotRectangle;

			//clip the graphics drawing to the plotting reigon
			//in case what we are going to plot queries outside
			System.Drawing.Region oldRegion = g.Clip;
			Rectangle rectNewRegion = rect;
			rectNewRegion.Inflate(-2,-2);			//array values sit on the border, shrink new rectangle so that they are clipping
			g.Clip = new Region(rectNewRegion);

			SolidBrush b = new SolidBrush(m_plotBackground);
			g.FillRectangle(b,m_plotRectangle);
			if (m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush plotHighLighter = new LinearGradientBrush(m_plotRectangle, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
					LinearGradientMode.ForwardDiagonal);
				g.FillRectangle(plotHighLighter, m_plotRectangle);
				plotHighLighter.Dispose();
			}
			DrawGrids(g);
			ControlPaint.DrawBorder3D(g, m_plotRectangle, Border3DStyle.Sunken);
			
			//Draw the chart if there is something to draw
			if(m_xValues != null & m_yValues != null && m_binCount >0 )
			{
				SmoothingMode OldSmoothingMode = g.SmoothingMode;
				g.SmoothingMode = SmoothingMode.None;

				// shrink the client area, space for the border
				rect.Inflate(-2,-2);

				// line width or bar width
				float barWidth = (float)(rect.Right - rect.Left - 4 * (m_binCount + 1))/ m_binCount;
				float pixelsPerUnit = ((float)(rect.Bottom - rect.Top)/(float)(m_yAxis.MaxValue-m_yAxis.MinValue));

				//Bin coordinates
				float X = 0,Y= 0, Height = 0;

				//new colors for shade and light colors
				Color Shade, Light;
							
				// BarBrush will hold the brush for the bar
				Brush [] BrushArray = new Brush[m_plotCount];

				if(m_BarStyle == BarStyle.Hatched)
				{
					if(m_barColors != null)
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							Shade = GDIHelper.DarkenBy(m_barColors[i], 100);
							Light = GDIHelper.LightenBy(m_barColors[i], 100);
							BrushArray[i] = new HatchBrush(m_hatchStyle, Shade, Light);
						}
					}
					else
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							Shade = GDIHelper.DarkenBy(c_DefaultColors[i], 100);
							Light = GDIHelper.LightenBy(c_DefaultColors[i], 100);
							BrushArray[i] = new HatchBrush(m_hatchStyle, Shade, Light);
						}
					}
				}
				else
				{
					if(m_barColors != null)
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							BrushArray[i] = new SolidBrush(m_barColors[i]);
						}
					}
					else
					{
						for (int i = 0; i < m_plotCount; i++)
						{
							BrushArray[i] = new SolidBrush(c_DefaultColors[i]);
						}
					}
				}
				//Paint the bars for regular mode
				for(int j = 0; j < m_binCount; j++)
				{
					// Each bin's stack starts again at the bottom edge.
					Y = rect.Bottom;

					for(int i = 0; i< m_plotCount; i++)
					{
						X = rect.X + barWidth * j + (j + 1) *4;

						//if it's not visible skip over, still increment y, hence skipping the layer
						Y = Y - pixelsPerUnit *((float)m_yValues[i,j]);										
						if(rect.Bottom - Y <= 2)
							Y = Y - 2;
						Height = pixelsPerUnit *((float)m_yValues[i,j]);
						if(Height == 0)
							Height = 1;
						// A hidden layer still raises Y, so it leaves a gap in the stack rather
						// than letting the layers above it drop.
						if(m_SeriesVisible[i])
						{
							g.FillRectangle(BrushArray[i],X,Y,barWidth-1, Height);
							g.DrawRectangle(new Pen(Color.FromArgb(150,Color.Black),1.0f), X, Y,barWidth-1, Height);
						}
					}
				}
				g.SmoothingMode = OldSmoothingMode;
			}

			g.Clip = oldRegion;				//Restore graphics drawing to old reigon
			PlotRectangle = rect;
			#endregion
		}

		/// <summary>
		/// Draws only series 0 and 1, so the colour array needs at least two entries; a single
		/// series is drawn as its base bars alone. Series 0 is the base bar. Series 1 is drawn both
		/// above it and, in the error brush, mirrored below its top, which makes a band of plus or
		/// minus the series 1 value. Series visibility is not checked here.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawStackedWithError(Graphics g)
		{
			#region Create Drawing Resources
			Rectangle rect = PlotRectangle;

			//clip the graphics drawing to the plotting reigon
			//in case what we are going to plot queries outside
			System.Drawing.Region oldRegion = g.Clip;
			Rectangle rectNewRegion = rect;
			rectNewRegion.Inflate(-2,-2);			//array values sit on the border, shrink new rectangle so that they are clipping
			g.Clip = new Region(rectNewRegion);
			
			SolidBrush b = new SolidBrush(m_plotBackground);
			g.FillRectangle(b,m_plotRectangle);
			if (m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush plotHighLighter = new LinearGradientBrush(m_plotRectangle, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
					LinearGradientMode.ForwardDiagonal);
				g.FillRectangle(plotHighLighter, m_plotRectangle);
				plotHighLighter.Dispose();
			}
			DrawGrids(g);
			ControlPaint.DrawBorder3D(g, m_plotRectangle, Border3DStyle.Sunken);
			
			//Draw the chart if there is something to draw
			if(m_xValues != null & m_yValues != null && m_binCount >0 )
			{				
				SmoothingMode OldSmoothingMode = g.SmoothingMode;
				g.SmoothingMode = SmoothingMode.None;

				// shrink the client area, space for the border
				rect.Inflate(-2,-2);

				// line width or bar width
				float barWidth = (float)(rect.Right - rect.Left - 4 * (m_binCount + 1))/ m_binCount;
				float pixelsPerUnit = ((float)(rect.Bottom - rect.Top)/(float)(m_yAxis.MaxValue-m_yAxis.MinValue));

				//Bin coordinates
				float X = 0,Y= 0, Height = 0;

				//new colors for shade and light colors
				Color Shade;
				Color Light = Color.Transparent;
							
				// BarBrush will hold the brush for the bar;
				//Error brush will hold the brush for the error bars
				Brush ErrorBrush;
				// Brushes exist only for the two series this mode draws.
				Brush [] BrushArray = new Brush[2];
				
				if(m_BarStyle == BarStyle.Hatched)
				{
					if(m_barColors != null)
					{
						for (int i = 0; i < 2; i++)
						{
							Shade = GDIHelper.DarkenBy(m_barColors[i], 100);
							Light = GDIHelper.LightenBy(m_barColors[i], 100);
							BrushArray[i] = new HatchBrush(m_hatchStyle, Shade, Light);
						}
						// The hatched error brush pairs colour 0 with the Light value left over
						// from series 1 in the loop above.
						ErrorBrush = new HatchBrush(m_hatchStyle, m_barColors[0], Light);
					}
					else
					{
						for (int i = 0; i < 2; i++)
						{
							Shade = GDIHelper.DarkenBy(c_DefaultColors[i], 100);
							Light = GDIHelper.LightenBy(c_DefaultColors[i], 100);
							BrushArray[i] = new HatchBrush(m_hatchStyle, Shade, Light);
						}
						ErrorBrush = new HatchBrush(m_hatchStyle, c_DefaultColors[0], Light);
					}
				}
				else
				{
					if(m_barColors != null)
					{
						for (int i = 0; i < 2; i++)
						{
							BrushArray[i] = new SolidBrush(m_barColors[i]);
						}
						// The solid error brush is series 1's colour at alpha 200, so the base bar
						// shows through it.
						ErrorBrush = new SolidBrush(Color.FromArgb(200, m_barColors[1]));
					}
					else
					{
						for (int i = 0; i < 2; i++)
						{
							BrushArray[i] = new SolidBrush(c_DefaultColors[i]);
						}
						ErrorBrush = new SolidBrush(Color.FromArgb(200, c_DefaultColors[1]));
					}
				}

				//Paint the bars for stacked mode with error
				for(int j = 0; j < m_binCount; j++)
				{
					Y = rect.Bottom;

					for(int i = 0; i< 2 && i < m_plotCount; i++)
					{
						X = rect.X + barWidth * j + (j + 1) *4;
						Y = Y - pixelsPerUnit *((float)m_yValues[i,j]);										
						if(rect.Bottom - Y <= 2)
							Y = Y - 2;
						Height = pixelsPerUnit *((float)m_yValues[i,j]);
						if(Height == 0)
							Height = 1;
						//Special case for the second layer
						if(i == 0)
						{
							g.FillRectangle(BrushArray[i],X,Y,barWidth-1, Height);
							g.DrawRectangle(new Pen(Color.FromArgb(150,Color.Black),1.0f), X, Y,barWidth-1, Height);
						}
						else //i == 1
						{
							// With base height h0 and band height h1, the upper rectangle covers
							// bottom - h0 - h1 to bottom - h0, and the error rectangle covers
							// bottom - h0 to bottom - h0 + h1, overlapping the top of the base
							// bar.
							g.FillRectangle(BrushArray[i],X,Y,barWidth-1, Height);
							g.FillRectangle(ErrorBrush,X,Y+Height,barWidth-1, Height);
							g.DrawRectangle(new Pen(Color.FromArgb(150,Color.Black),1.0f), X, Y+Height,barWidth-1, Height);
							g.DrawRectangle(new Pen(Color.FromArgb(150,Color.Black),1.0f), X, Y,barWidth-1, Height);
						}
					}
				}
				g.SmoothingMode = OldSmoothingMode;
			}
			
			g.Clip = oldRegion;				//Restore graphics drawing to old reigon
			PlotRectangle = rect;
			#endregion
		}

		#endregion

		/// <summary>
		/// Stacked and stacked-with-error modes share the column-total scaling; clustered mode
		/// scales to individual values.
		/// </summary>
		protected override void ApplyAutoScaling()
		{
			switch(m_BarChartMode)
			{
				case BarChartMode.Clustered: AutoScaleClustered(); break;
				case BarChartMode.Stacked:
				case BarChartMode.StackedWithError: AutoScaleStacked(); break;
				default: break;
			}	
		}

		/// <summary>
		/// Scans every value of every series for the extremes, then sets the y maximum to max plus
		/// 10% of the spread. For example, values from 2 to 12 give a spread of 10 and a maximum of
		/// 13.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void AutoScaleClustered()
		{
			if((m_autoScale != TalroRix.VI.AutoScale.None) && (m_yValues != null))
			{
				m_bScaling = true; //prevents recursive repainting of the control when any of its properties changes
				//first autoregularize the Y scale of the plot
				//find the minimum and maximum values in the data then adjust the scale correctly to have them.
				double min = double.MaxValue;
				double max = double.MinValue;
				int XDataSetVectorLength = m_yValues.GetLength(1);          //Num cols
				for(int i = 0; i < m_plotCount; i++)
				{
					for(int j = 0; j < XDataSetVectorLength; j++)
					{
						min = Math.Min(m_yValues[i,j],min);
						max = Math.Max(m_yValues[i,j],max);
					}
				}
				double Diff = max - min;
				if(Math.Abs(Diff) > 0)
				{
					if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)m_yAxis.MaxValue = max + 0.1*Diff;
					// MinValue is set to 0 in every auto-scale mode, so bars always rise from zero
					// as the painters assume.
					m_yAxis.MinValue = 0;
				}
				else
				{
					// All values equal: a positive value v gives a range of 0 to 1.1v (5 becomes 0
					// to 5.5), and zero or negative values give 0 to 1.
					if(max > 0)
					{
						if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)m_yAxis.MaxValue = max + 0.1*max;
						m_yAxis.MinValue = 0;
					}
					else
					{
						if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)
						{
							m_yAxis.MaxValue = 1;
							m_yAxis.MinValue = 0;
						}
					}
				}

				m_bScaling = false;
			}
		}

		/// <summary>
		/// Sums each bin's series into a column total and scales to the extreme totals, so the
		/// tallest stack fits. For example, totals 5 and 9 give a spread of 4 and a maximum of 9.4.
		/// The equal-value cases match AutoScaleClustered.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void AutoScaleStacked()
		{
			if((m_autoScale != TalroRix.VI.AutoScale.None) && (m_yValues != null))
			{
				m_bScaling = true; //prevents recursive repainting of the control when any of its properties changes

				double min = double.MaxValue;
				double max = double.MinValue;
				
				int XDataSetVectorLength = m_yValues.GetLength(1);          //Num cols
				double value; //used to hold the sum of values in a column;
				
				for(int j = 0; j < XDataSetVectorLength; j++)
				{
					value = 0;
					for(int i = 0; i < m_plotCount; i++)
					{
						value += m_yValues[i,j];
					}
					min = Math.Min(value,min);
					max = Math.Max(value,max);
				}
				double Diff = max - min;
				if(Math.Abs(Diff) > 0)
				{
					if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)m_yAxis.MaxValue = max + 0.1*Diff;
					m_yAxis.MinValue = 0;
				}
				else
				{
					if(max > 0)
					{
						if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)m_yAxis.MaxValue = max + 0.1*max;
						m_yAxis.MinValue = 0;
					}
					else
					{
						if(m_autoScale == TalroRix.VI.AutoScale.Max || m_autoScale == TalroRix.VI.AutoScale.Both)
						{
							m_yAxis.MaxValue = 1;
							m_yAxis.MinValue = 0;
						}
					}
				}

				m_bScaling = false;
			}
		}


		#region Design Time Data
		/// <summary>
		/// Two series of ten bins. Series 0 runs from 3 in steps of 0.5, and series 1 runs 2 below
		/// it, so bin 4 holds 5 and 3. The x values 0 to 9 then give an axis from 0 to 10.
		/// </summary>
		protected void GenerateDesignTimeData()
		{
			//Generate a fake design time data object
			m_binCount = 10;
			m_plotCount = 2;
			m_xValues = new double[]{0, 1, 2, 3, 4, 5, 6, 7, 8, 9}; 
			m_yValues = new double[2, 10];
			for (int i = 0; i < 2; i++)
			{
				for(int j = 0; j < 10; j++)
				{
					m_yValues[i, j] = 3 - 2 * i + 0.5 * j;
				}
			}

			ConfigureXAxis();
		}
		#endregion


		// Configures the XAxis. Call these after any plotting resource changes are made by the user.
		protected void ConfigureXAxis()
		{
			// Both arrays must be present with at least one bin that has an x value; otherwise
			// only the flag is cleared and the axis keeps its range.
			if(m_xValues!=null && m_yValues!=null && m_binCount>0 && m_xValues.Length>0)
			{
				// YValues processed after XValues may bring more bins than there are x values;
				// the axis then spans the bins that have one.
				int binCount = Math.Min(m_binCount, m_xValues.Length);
				//Configure the x axis for the x data set
				if(binCount>1)
					m_binSpacing = m_xValues[1] - m_xValues[0];
				else
					m_binSpacing = m_xValues[0];

				m_xAxis.BeginInit();
				// Raises the maximum first when the new minimum would reach or pass it, so
				// MinValue stays below MaxValue while it is assigned.
				if(m_xValues[0]>=m_xAxis.MaxValue)
					m_xAxis.MaxValue = m_xValues[0]+1;
				m_xAxis.MinValue = m_xValues[0];
				// Extends the axis one spacing past the last bin so the last bar has room. With x
				// values 0 to 9 the axis runs 0 to 10 with a MajorTickCount of 9.
				m_xAxis.MaxValue = m_xValues[binCount-1] + m_binSpacing;
				m_xAxis.MajorTickCount = binCount-1;
				m_xAxis.EndInit();
			}

			//Mark configured
			m_ConfigureXAxis = false;
		}

		/// <summary>
		/// Opens the modal editor on this control; any exception from it is reported as false
		/// instead of being thrown.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				AnalyzerBarChartEditor frmEditor = new AnalyzerBarChartEditor();
				frmEditor.EditComponent(null, this);
			}
			catch(Exception)
			{
				return false;
			}
			return true;
		}

		/// <summary>
		///	Initialize the m_SeriesColors member variable. Should be overriden by derived classes with different color schemes.
		///</summary>	
		protected override System.Drawing.Color[] GetSeriesColors()
		{
			// Null bar colours fall back to the shared default palette.
			if(m_barColors!=null)
			{
				return m_barColors;
			}
			else
			{
				return c_DefaultColors;
			}
		}

		/// <summary>
		///	Retrieves the current data values at the position of the specified cursor.
		///	The resulting data is stored in m_{Max/Min}Marker{1,2}Values. Any placeholder values
		///	should be set to double.NaN
		/// </summary>
		/// <param name="pos">The pixel position (X-position) of the cursor.</param>
		/// <param name="index">The cursor to calculate values for.</param>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected override void CalculateMarkerValues(int pos, int index)
		{
			double[] values = new double[9];
			for(int i = 0; i < values.Length; i++)
				values[i] = double.NaN;

			try
			{
				Rectangle rect = m_plotRectangle;
				// Bins per pixel across the plot. With 10 bins over 400 px the ratio is 0.025, so
				// a cursor 130 px inside maps to 3.25, which truncates to bin 3. Positions past
				// the right edge are clamped to the last bin.
				double indexRatio = (double)m_binCount/(double)rect.Width;    //Bin ratio per pixel
				int ValueIndex = (int)Math.Min((pos - rect.X)*indexRatio, m_binCount - 1);

				// Only the bin's x value and the first series' value are filled in. A missing
				// array or a cursor left of the plot (a negative index) throws into the empty
				// catch, which leaves the readout at its initial values.
				values[0] = m_xValues[ValueIndex];
				values[1] = m_yValues[0, ValueIndex];
			}
			catch
			{
			}

			//Seting the markers
			if(index == 0)
				m_Marker1Values = values;
			else
				m_Marker2Values = values;
		}

	}
}
