/*
 * Plots up to eight signals in a scrolling window backed by ring buffers, and lets the user freeze
 * the view and browse older samples with a horizontal scrollbar. Data arrives only through the
 * Value setter, as a scalar, a one-row array, a plots-by-samples array or a table with a time
 * column. Each path writes into the per-plot rings and a parallel tick-stamp ring, advances
 * m_startIndex, then calls UpdateDisplayBuffer to copy the newest window into m_displayBuffer,
 * which DrawXAxis, DrawPlots, autoscaling and the markers read. Entering history mode copies the
 * rings oldest-first into m_historyBuffer, and ShowHistory copies the window chosen by the
 * scrollbar out of it. Assigning BufferSize reallocates every buffer and resets all indices, so
 * stored data does not survive a resize.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Drawing.Design;
using System.Collections;
using System.Windows.Forms;
using System.Reflection;
using TalroRix.Common;

namespace TalroRix.VI
{
	/// <summary>
	/// Ring indices in this class are slot numbers from 0 to m_bufferSize-1, shared by all plots
	/// and the date ring. Every writer and reader must wrap them at m_bufferSize in the same way.
	/// </summary>
	[ToolboxBitmap(typeof(StripChart))]
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[Editor(typeof(StripChartEditor), typeof(System.ComponentModel.ComponentEditor))]
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	public class StripChart : BaseGraph
	{
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Eight Plot objects, each holding one signal's ring of m_bufferSize samples indexed
		/// [plot][slot]; Value and Plots both return this same array.
		/// </summary>
		protected Plot[] m_liveBuffer = null;
		/// <summary>
		/// Oldest-first copy of the live rings made on entering history mode, indexed [plot, i] for
		/// i below m_pointsInBuffer; it always has eight rows.
		/// </summary>
		protected double[,] m_historyBuffer = null;
		/// <summary>
		/// Samples currently drawn, indexed [plot, i] from left to right; its Length divided by
		/// m_plotCount gives the window width, so m_plotCount must be nonzero wherever that
		/// division is made.
		/// </summary>
		protected double[,] m_displayBuffer = null;
		protected bool m_bHistoryMode;
		/// <summary>
		/// Holds one more than the DisplaySize property, which is the number of sample slots across
		/// the plot; the default 101 reads back as 100.
		/// </summary>
		protected int m_displaySize;
		/// <summary>
		/// Number of samples that have scrolled off the left edge in live mode; DrawXAxis and the
		/// markers use it as the x origin of the window.
		/// </summary>
		protected int m_liveLeadingPointCounter;
		/// <summary>
		/// Same origin for the history view, set by ShowHistory from the scroll position.
		/// </summary>
		protected int m_historyLeadingPointCounter;
		/// <summary>
		/// Live counter captured when history mode starts, so ShowHistory can count back from it by
		/// the distance between the scrollbar's Value and Maximum.
		/// </summary>
		protected int m_pointCounterSave;
		protected int m_bufferSize;
		protected int m_secondaryBufferSize;
		/// <summary>
		/// Reciprocal of the StepSize property; the timestamp code treats it as samples per second,
		/// so one sample spans 10000000 / m_stepSize ticks.
		/// </summary>
		protected double m_stepSize;
		/// <summary>
		/// How many ring slots hold data; it grows by m_sampleCount and stops at m_bufferSize.
		/// </summary>
		protected int m_pointsInBuffer;
		/// <summary>
		/// Ring slot of the leftmost drawn sample.
		/// </summary>
		protected int m_displayFrom;
		/// <summary>
		/// One past the newest drawn slot; it may equal m_bufferSize, because it wraps only once it
		/// goes past that value.
		/// </summary>
		protected int m_displayTo;
		/// <summary>
		/// Next ring slot the Value setter writes to.
		/// </summary>
		protected int m_startIndex;
		protected int m_endIndex;
		/// <summary>
		/// Set once the ring has wrapped while the buffer is no larger than the window; from then
		/// on UpdateDisplayWithNoHistory slides m_displayFrom with each new sample.
		/// </summary>
		protected bool m_bRecycle;
		/// <summary>
		/// When true, DrawCaption appends the current mode to the caption at run time.
		/// </summary>
		protected bool m_bShowMode;
		/// <summary>
		/// Makes ApplyAutoScaling set the y-axis straight to the raw data range before padding;
		/// Reset sets it.
		/// </summary>
		protected bool m_bResetAutoScale;
		protected bool m_bDisableAutoScale;

		private const int m_NumHeaderRows = 0;

		/// <summary>
		/// Tick stamps (DateTime.Ticks) parallel to the live sample ring, one per slot; the history
		/// and display variants mirror the history and display sample buffers.
		/// </summary>
		protected long[] m_liveDateBuffer = null;
		protected long[] m_historyDateBuffer = null;
		protected long[] m_displayDateBuffer = null;

		protected System.Windows.Forms.HScrollBar ScrollBar;
		protected int m_scrollBarPosition;
		/// <summary>
		/// Largest scroll position; in live mode it follows m_displayFrom while it is below
		/// m_scrollBarUpperLimit, and UpdateScrollBarLimits sets it to m_pointsInBuffer minus the
		/// window.
		/// </summary>
		protected int m_scrollBarMax;
		/// <summary>
		/// m_bufferSize minus m_displaySize, recomputed whenever either one changes.
		/// </summary>
		protected int m_scrollBarUpperLimit;
		
		/// <summary>
		/// When true, x labels are times, and incoming single samples are placed by elapsed
		/// wall-clock time rather than by order of arrival.
		/// </summary>
		protected bool m_DateTimeMode;
		/// <summary>
		/// Time of the first slot in date/time mode; MinValue means nothing has arrived since the
		/// last Reset, and several paths test for that.
		/// </summary>
		protected System.DateTime m_startTime;
		protected System.DateTime m_endTime = System.DateTime.MinValue;
		/// <summary>
		/// Time shown at the left of the live window; m_dataStartTime is the reference that labels
		/// and markers use in history mode.
		/// </summary>
		protected System.DateTime m_displayStartTime;
		protected System.DateTime m_dataStartTime;
		/// <summary>
		/// Copy of m_startIndex used by the gap-filling arithmetic once elapsed time passes the end
		/// of the buffer.
		/// </summary>
		protected int m_dateStartIndex;
		protected string m_strDateTimeFormat = "h:mm:ss";
		protected DateLabelFormat m_DateTimeFormat = DateLabelFormat.Time_HHMMSS;

		/// <summary>
		/// Live for samples pushed as they arrive, File for a timestamped table; a switch between
		/// them resets the chart.
		/// </summary>
		protected enum DataMode : int
		{
			Live = 0,
			File
		};

		protected DataMode m_CurrentDataMode;
		protected DataMode m_LastDataMode;

		/// <summary>
		/// InitializeComponent must run first, because it creates the ScrollBar that the rest of
		/// the constructor configures. BufferSize is assigned only after the eight plots exist,
		/// because its setter calls AllocateBuffers, which sizes every plot, and Reset, which
		/// writes to the axes.
		/// </summary>
		public StripChart()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
			CheckLicense();

			m_startTime = System.DateTime.MinValue;
			m_displayStartTime = System.DateTime.MinValue;
			m_dataStartTime = System.DateTime.MinValue;
			m_dateStartIndex = 0;

			m_xAxis = new ScrollableAxis(AxisPlacement.Bottom);
			m_yAxis = new Axis(AxisPlacement.Left);

			// 101 slots give 100 intervals, so DisplaySize reads 100.
			m_displaySize = 101;
			m_bufferSize = 1000;
			m_secondaryBufferSize = m_bufferSize;
			m_stepSize = 1.0;

			// The x-axis starts as one window width reaching back from sample 0.
			m_xAxis.MinValue = -m_displaySize;
			m_xAxis.MaxValue = 0.0;

			m_bHistoryMode = false;

			m_pointsInBuffer = 0;
			m_startIndex = 0;
			m_endIndex = 0;
			m_sampleCount = 0;
			m_displayFrom = 0;
			m_displayTo = 0;

			m_liveBuffer = new Plot[MaxPlots];
			m_displayBuffer = null;
			m_liveLeadingPointCounter = 0;
			m_pointCounterSave = 0;

			m_bShowMode = false;

			m_liveDateBuffer = new long[m_bufferSize];
			m_displayDateBuffer = null;

			// The scrollbar stays hidden until history mode is entered.
			ScrollBar.Enabled = false;
            ScrollBar.Visible = false;
			ScrollBar.Minimum = 0;
			ScrollBar.Maximum = ScrollBar.Minimum + 1;
			ScrollBar.SmallChange = 1;
			ScrollBar.LargeChange = 10;
			m_scrollBarPosition = ScrollBar.Value;
			// With the defaults this is 1000 - 101 = 899, the furthest scroll position in a full
			// buffer.
			m_scrollBarUpperLimit = m_bufferSize - m_displaySize;

			m_bRecycle = false;
			m_strHelpUrl = "Controls\\GUI\\Stripchart_control.htm";

			AddPin("Value", PinType.Input, PinGroup.None);
			AddPin("HistoryMode", PinType.Output, PinGroup.None);
			AddPin("Reset", PinType.InputTerminal, PinGroup.None);
			for(int i = 0; i < MaxPlots; i++)
			{
				m_liveBuffer[i] = new Plot();
				m_liveBuffer[i].Color = c_DefaultColors[i];
			}

			BufferSize = m_bufferSize;

			// Read only after the plots have their default colors, since GetSeriesColors copies
			// them from Plots.
			m_SeriesColors = GetSeriesColors();
		}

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
			this.ScrollBar = new System.Windows.Forms.HScrollBar();
			this.SuspendLayout();
			// 
			// ScrollBar
			// 
			this.ScrollBar.Dock = System.Windows.Forms.DockStyle.None;
			this.ScrollBar.Location = new System.Drawing.Point(0, 168);
			this.ScrollBar.Name = "ScrollBar";
			this.ScrollBar.Size = new System.Drawing.Size(168, 20);
			this.ScrollBar.TabIndex = 0;
			this.ScrollBar.Scroll += new System.Windows.Forms.ScrollEventHandler(this.ScrollBar_Scroll);
			// 
			// StripChart
			// 
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.ScrollBar});
			this.Name = "StripChart";
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Handles a pending HistoryMode change. Entering history freezes the live rings and shows
		/// the newest window; leaving rebuilds the display from the live rings. In both cases the
		/// markers are recomputed, because the data under them changed. In design mode the
		/// scrollbar is only hidden.
		/// </summary>
		[Obfuscation(Exclude=true)]
		protected override void InvokePendingActions()
		{
			if(ActionPending("HistoryMode"))
			{
				if(!this.DesignMode)
				{
					if(m_bHistoryMode)
					{
						TransitionFromLiveModeToHistoryMode();
						ShowHistory();
					}
					else
					{
						TransitionFromHistoryModeToLiveMode();
					}
					// Both markers are refreshed in turn; m_showMarker, m_posMarker and the marker
					// readouts are indexed 0 and 1.
					for(int i = 0; i < MaxMarkers; i++)
					{
						if(m_showMarker[i])
						{
							CalculateMarkerValues(m_posMarker[i], i);
							SetLegendLabels();
							FireMarkerEvent(i);
						}
					}
					Invalidate(m_rectLegend);
				}
				else
				{
					ScrollBar.Visible = false;
					ScrollBar.Enabled = false;
				}
				Refresh();
			}
		}

		/// <summary>
		/// base.RunBlock is skipped while history is shown, so the frozen view stays put; marker
		/// readouts and the legend are still refreshed on every run.
		/// </summary>
		[Obfuscation(Exclude=true)]
		protected override void RunBlock()
		{
			if(!m_bHistoryMode)
			{
				base.RunBlock();
			}
			for(int i = 0; i < MaxMarkers; i++)
			{
				if(m_showMarker[i])
				{
					CalculateMarkerValues(m_posMarker[i], i);
					SetLegendLabels();
					FireMarkerEvent(i);
				}
			}
			Invalidate(m_rectLegend);
		}

		/// <summary>
		/// Overrides with an empty body, so the base class's version does not run for this chart.
		/// </summary>
		protected override void GenerateDataEvents()
		{
		}

		/// <summary>
		/// The axes are created in the constructor, before DesignMode is known, so they receive the
		/// flag here.
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			m_xAxis.DesignMode = this.DesignMode;
			m_yAxis.DesignMode = this.DesignMode;
		}

		/// <summary>
		/// A left click on the x-axis strip toggles history mode. This happens only at run time,
		/// only when the buffer holds more than one window, and not while a marker is grabbed.
		/// </summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown (e);

			// m_bInMarker is checked so that a click used to drag a marker does not also toggle
			// the mode.
			bool showMarkerCheck = false;
			for(int i = 0; i < MaxMarkers; i++)
			{
				if(m_bInMarker[i])
				{
					showMarkerCheck = true;
					break;
				}
			}
			if (!this.DesignMode && e.Button == System.Windows.Forms.MouseButtons.Left && 
				BufferSize > DisplaySize && showMarkerCheck == false)
			{
				int x = e.X;
				int y = e.Y;
				System.Drawing.Point pt = new Point(x, y);
				if(XRectangle.Contains(pt))
				{
					if(m_bHistoryMode)
					{
						HistoryMode = false;
					}
					else
					{
						HistoryMode = true;
					}
				}
			}
		}

		/// <summary>
		/// Shows a hand cursor over the x-axis strip, where a click toggles history; nothing
		/// changes when there is nothing to browse.
		/// </summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (!this.DesignMode && BufferSize > DisplaySize)
			{
				int x = e.X;
				int y = e.Y;
				System.Drawing.Point pt = new Point(x, y);
				if(XRectangle.Contains(pt))
				{
					if(this.Cursor != Cursors.Hand)
					{
						this.Cursor = System.Windows.Forms.Cursors.Hand;
					}
				}
				else
				{
					if(this.Cursor != Cursors.Arrow)
					{
						this.Cursor = System.Windows.Forms.Cursors.Arrow;
					}
				}
			}
		}
		
		/// <summary>
		/// Detects a timestamped table in a 2-D array by scanning the entries at second index 0
		/// across the first dimension. An entry that converts to a number is skipped, and the first
		/// entry that DateTime.Parse accepts sets hasDate. The second scan uses the same test, so
		/// timeCol ends up equal to dateCol. The third scan records the first entry from first
		/// index 1 onward that converts to double. The array counts as a file only when a date or
		/// time was found, and any rank other than 2 returns isFile false at once.
		/// </summary>
		private FileInfo IsFile(Array array)
		{
			bool haveFirstSample = false;
			FileInfo f = new FileInfo();
			f.hasDate = f.hasTime = f.isFile = false;
			f.dateCol = f.timeCol = f.firstSampleCol = f.firstSampleRow = 0;
			int nDims = array.Rank;
			if(nDims != 2)
			{
				f.isFile = false;
				return f;
			}
			
			// rows1 is the length of the first dimension and cols1 is 1, so the loops below visit
			// array[c, 0] for every c.
			int rows1 = array.GetUpperBound(0) + 1;
			int cols1 = 1;
			string valueStr, dateString;
			for(int rows=0; rows<cols1; rows++)
			{
				for(int cols=0; cols<rows1; cols++)
				{
					object oValue = array.GetValue(cols, rows);
					if(oValue != null)
					{
						valueStr = oValue.ToString();
						try
						{
							double d;
							// A value that parses as a number is data, not a date, so it is
							// skipped before the date parse is tried.
							d = Convert.ToSingle(valueStr);
							continue;
						}
						catch(Exception){}
						try
						{
							System.DateTime dt = System.DateTime.Parse(valueStr);
							dateString = dt.ToShortDateString();
							f.hasDate = true;
							f.dateCol = cols;
							break;
						}
						catch(Exception){continue;}
					}
				}
			}
			for(int rows=0; rows<cols1; rows++)
			{
				for(int cols=0; cols<rows1; cols++)
				{
					object oValue = array.GetValue(cols, rows);
					if(oValue != null)
					{
						valueStr = oValue.ToString();
						try
						{
							double d;
							d = Convert.ToSingle(valueStr);
							continue;
						}
						catch(Exception){}
						try
						{
							System.DateTime dt = System.DateTime.Parse(valueStr);
							dateString = dt.ToString("T");
							f.hasTime = true;
							f.timeCol = cols;
							break;
						}
						catch(Exception){continue;}
					}
				}
			}
			for(int rows=0; rows<cols1; rows++)
			{
				// The scan starts at first index 1, leaving index 0 for the time column;
				// firstSampleRow therefore stays 0.
				for(int cols=1; cols<rows1; cols++)
				{
					object oValue = array.GetValue(cols, rows);
					if(oValue != null && !haveFirstSample)
					{
						try
						{
							double d = (double)Convert.ChangeType(oValue, TypeCode.Double);
							haveFirstSample = true;
							f.firstSampleRow = rows;
							f.firstSampleCol = cols;
						}
						catch
						{
							continue;
						}
						break;
					}
				}
			}
			if((f.hasDate == true) || (f.hasTime == true))
			{
				f.isFile = true;
			}
			else
			{
				f.isFile = false;
			}
			return f;
		}

		/// <summary>
		/// String cells are parsed; date cells are taken as they are.
		/// </summary>
		private System.DateTime MakeDateTime(object timeObject)
		{
			System.DateTime dt;
			dt = Convert.ToDateTime(timeObject);
			return dt;
		}

		/// <summary>
		/// Returns the live tick ring itself rather than a copy, so callers see later writes; the
		/// other buffer properties below behave the same way.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public long[] LiveDateBuffer
		{
			get
			{
				return m_liveDateBuffer;
			}
		}
		
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public long[] HistoryDateBuffer
		{
			get
			{
				return m_historyDateBuffer;
			}
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public long[] DisplayDateBuffer
		{
			get
			{
				return m_displayDateBuffer;
			}
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public double[,] DisplayDataBuffer
		{
			get
			{
				return m_displayBuffer;
			}
		}

		/// <summary>
		/// The getter returns the Plot array. The setter is the only way data gets in, and it
		/// branches on the shape of the value. Every branch ends in PropertySet("Value"). On
		/// success UpdateDisplayBuffer runs and m_startIndex moves past the slots just filled.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Object Value
		{
			get
			{
				return m_liveBuffer;
			}

			set
			{
				// Clearing first keeps an error from an earlier call from blocking this one; later
				// steps test m_exceptionNotification.Flag and are skipped after a failure.
				m_exceptionNotification.Clear();
				bool bTimeStamped = false;
				if(value != null)
				{
					System.Type t1 = value.GetType();
					if(t1.IsArray)
					{
						Array input1 = value as System.Array;
						int nDims1 = input1.Rank;
						int cols1 = 0;
						if(!m_exceptionNotification.Flag)
						{
							if(nDims1 == 1)
							{
								int plot1 = 0;
								cols1 = input1.Length;
								m_LastDataMode = m_CurrentDataMode;
								m_CurrentDataMode = DataMode.Live;
								if(m_CurrentDataMode != m_LastDataMode)
								{
									// Switching from file data to live data clears the chart, so
									// old rows and their timestamps do not mix with new samples.
									Reset = true;
								}
								// nDims1 is 1 here, so a one-dimensional array is one plot holding
								// cols1 samples. It is set after Reset, which zeroes the count.
								m_plotCount = nDims1;
								m_DateTimeFormat = DateLabelFormat.Time_HHMMSS;
								// Assigned through the property after m_CurrentDataMode is set, so
								// the Time_HHMMSS case picks the live format without the date.
								DateTimeFormat = m_DateTimeFormat;
								if(cols1 > m_bufferSize)
								{
									m_exceptionNotification.Exception = new TalroRixException(
										"Number of data points exceeds the history buffer size", 
										ControlName, "Value");
								}
								else
								{
									// First, put the data in the live buffer
									for(int rows1 = 0, index = m_startIndex; rows1 < cols1; rows1++, index++)
									{
										// Writes continue from m_startIndex and wrap to slot 0 at
										// the end of the ring; with a buffer of 1000 and
										// m_startIndex 998, three values land in 998, 999 and 0.
										if(index >= m_bufferSize)
										{
											index = 0;
										}
										try
										{
											m_liveBuffer[plot1][index] = 
												(double)Convert.ChangeType(input1.GetValue(rows1), TypeCode.Double);
											// The last sample of the block is stamped now and each
											// earlier one 1/m_stepSize seconds before it; with
											// three values and m_stepSize 2, the offsets are -1 s,
											// -0.5 s and 0.
											m_liveDateBuffer[index] = DateTime.Now.Ticks + 
												(long)((rows1 - cols1 + 1) * 10000000L / m_stepSize);
										}
										catch(Exception ex)
										{
											m_exceptionNotification.Exception = 
												new NonNumericValueExeption(ControlName, "Value", ex);
											break;
										}
									}
								}
								// Now, update the buffer management variables
								if(!m_exceptionNotification.Flag)
								{
									// On the first block after Reset, the start time is set back
									// so the block's first sample lies (cols1-1)/m_stepSize
									// seconds before now; later blocks only extend m_endTime.
									if(m_startTime == System.DateTime.MinValue)
									{
										m_startTime = new System.DateTime(
											System.DateTime.Now.Ticks -
											(long)((cols1-1) * 10000000L / m_stepSize));
										m_endTime = System.DateTime.Now;
										m_displayStartTime = m_startTime;
										m_dataStartTime = m_startTime;
									}
									else
									{
										m_endTime = m_endTime.AddSeconds(cols1 / m_stepSize);
									}
									m_sampleCount = cols1;
									m_endIndex = m_startIndex + m_sampleCount;
									// When a block reaches the end of the ring, the left time
									// label moves to one buffer length before the end time.
									if(m_endIndex >= m_bufferSize)
									{
										m_endIndex = m_bufferSize - m_startIndex;
                                        m_displayStartTime =
                                            m_endTime.AddSeconds(-1.0 * m_bufferSize / m_stepSize);
									}
									if(m_startIndex >= m_bufferSize)
									{
										m_startIndex -= m_bufferSize;
									}
								}
							}
							else if(nDims1 == 2)
							{
								// Now check to see if we have time/date information in the array
								FileInfo f = IsFile(input1);
								// A table with a date or time column is loaded whole. The ring is
								// resized to the table's row count, so the table always starts
								// from an empty buffer.
								if(f.isFile)
								{
									m_LastDataMode = m_CurrentDataMode;
									m_CurrentDataMode = DataMode.File;
									Reset = true;
									m_DateTimeFormat = DateLabelFormat.Time_HHMMSS;
									DateTimeFormat = m_DateTimeFormat;
									m_endTime = DateTime.MinValue;
									int input1Size = input1.GetUpperBound(1)+1;
									int oldBufferSize = BufferSize;
									// If the resize throws, the history and date arrays are
									// dropped and the previous size is applied again, which
									// reallocates them.
									try
									{
										int n = input1Size - f.firstSampleRow;
										if (BufferSize != n)
										{
											BufferSize = input1Size - f.firstSampleRow;
										}
									}
									catch
									{
										if(m_historyBuffer != null)
										{
											m_historyBuffer = null;
										}
										if(m_liveDateBuffer != null)
										{
											m_liveDateBuffer = null;
										}
										if(m_historyDateBuffer != null)
										{
											m_historyDateBuffer = null;
										}
										BufferSize = oldBufferSize;
									}
									// Every index of the first dimension from firstSampleCol
									// onward is one plot, so the time column before it is not
									// plotted.
									m_plotCount = input1.GetLength(0) - f.firstSampleCol;
									cols1 = Math.Min(input1Size - f.firstSampleRow, BufferSize);
								}
								else
								{
									m_LastDataMode = m_CurrentDataMode;
									m_CurrentDataMode = DataMode.Live;
									if(m_CurrentDataMode != m_LastDataMode)
									{
										Reset = true;
									}
									m_DateTimeFormat = DateLabelFormat.Time_HHMMSS;
									DateTimeFormat = m_DateTimeFormat;
									// A non-file array is plots by samples; an array of [3, 50]
									// gives three plots of 50 samples each.
									m_plotCount = input1.GetLength(0);
									cols1 = input1.Length / m_plotCount;
								}
								// Both limits are checked before any write, so an oversized array
								// leaves the buffers untouched.
								if(m_plotCount > MaxPlots)
								{
									string str = "The maximum number of plots have been exceeded";
									m_exceptionNotification.Exception = new TalroRixException(
										str, ControlName, "Value");
								}
								else if(cols1 > m_bufferSize)
								{
									string str = "The number of data points exceeds the BufferSize value";
									m_exceptionNotification.Exception = new TalroRixException(
										str, ControlName, "Value");
								}
								else
								{
									// Put the data in the live buffer
									// In Date/Time mode, need at least two rows to store
									// precise sample interval
									if((!m_DateTimeMode || (m_DateTimeMode && cols1 > 1)) && !f.isFile)
									{
										// Add the array to the live buffer
										for(int plot1 = 0; plot1<m_plotCount; plot1++)
										{
											// Each plot is written into the same run of slots
											// starting at m_startIndex, so all plots and the tick
											// ring cover the same slots afterwards.
											for(int rows1 = 0, index = m_startIndex; rows1 < cols1; rows1++, index++)
											{
												if(index >= m_bufferSize)
												{
													index = 0;
												}
												try
												{
													m_liveBuffer[plot1][index] =
														(double)Convert.ChangeType(input1.GetValue(plot1, rows1), TypeCode.Double);
													m_liveDateBuffer[index] = DateTime.Now.Ticks + 
														(long)((rows1 - cols1 + 1) * 10000000L / m_stepSize);
												}
												catch(Exception ex)
												{
													m_exceptionNotification.Exception = 
														new NonNumericValueExeption(ControlName, "Value", ex);
													break;
												}
											}
										}
										// m_sampleCount tells UpdateDisplayBuffer, and the final
										// advance of m_startIndex, how many slots this call
										// filled.
										if(!m_exceptionNotification.Flag)
										{
											m_sampleCount = cols1;
											m_endIndex = m_startIndex + m_sampleCount;
											if(m_endIndex >= m_bufferSize)
											{
												m_endIndex = m_bufferSize - m_startIndex;
											}
										}
									}
									else
									{
										// This timestamped path handles file tables and single-row
										// input in date/time mode. The slot to write comes from
										// elapsed time rather than from arrival order, and any
										// slots skipped over are filled in.
										bTimeStamped = true;
										int index1 = m_startIndex;
										int last = 0;
										if(m_startTime != DateTime.MinValue)
										{
											DateTime stop1 = System.DateTime.Now;
											TimeSpan span1 = stop1.Subtract(m_startTime);
											// last is the slot that now falls on, which is elapsed
											// seconds times samples per second; 8.2 s at
											// m_stepSize 1 gives slot 8.
											last = (int)(span1.TotalMilliseconds / 1000.0 * m_stepSize);
											// If that slot lies before the next free one, the
											// sample arrived within the same interval as the
											// previous one and is dropped.
											if(last < index1)
											{
												PropertySet("Value");
												return;
											}
										}
										else
										{
											// Only with a time column is the sample rate taken
											// from the data: the span from the first row to the
											// last, divided by the number of gaps between rows.
											// Rows at 10:00:00 and 10:00:10 with cols1 of 11 give
											// 10000000 ticks per sample and an m_stepSize of 1.0.
											if(f.hasTime)
											{
												// bTimeStamped is true here, so loading a table with
												// a time column switches date/time mode on.
												m_DateTimeMode = bTimeStamped;
												object ob;
												ob = input1.GetValue(f.timeCol, f.firstSampleRow);
												m_startTime = MakeDateTime(ob);
												ob = input1.GetValue(f.timeCol, f.firstSampleRow + cols1 - 1);
												System.DateTime endTime = MakeDateTime(ob);
												TimeSpan timeSpan = endTime - m_startTime;
												// A single row has no span and keeps the step size.
												if(cols1 > 1)
												{
													long ticks = timeSpan.Ticks / (cols1 - 1);
													m_stepSize = 1.0 / (ticks/10000000.0);
												}
											}
											else
											{
												m_startTime = System.DateTime.Now;
											}
											m_displayStartTime = m_startTime;	// initialize to be the same
											m_dataStartTime = m_startTime;
										}
										if(index1 >= m_bufferSize)
										{
											index1 = 0;
										}
										if(m_startIndex >= m_bufferSize)
										{
											m_startIndex -= m_bufferSize;
										}
										// If more than a buffer's worth of time has passed, the
										// time reference restarts at now and the left label moves
										// back one buffer length.
										if(last >= m_bufferSize)
										{
											// whoa, the new sample is more than the buffer size
											m_startTime = System.DateTime.Now;
											m_displayStartTime = m_startTime.AddSeconds(-1.0 *
												(double)m_bufferSize / m_stepSize);
										}
										// in Date/Time Mode, we need to generate the missing samples from start time to end time
										int startBufferIndex = index1;
										// endBufferIndex counts the slots from the next free one
										// up to the slot for now, inclusive. With m_startIndex 5
										// and last 8 it is 4, so slots 5, 6 and 7 are filled and
										// the new value goes into slot 8.
										int endBufferIndex = Math.Min(last - m_startIndex + 1, m_bufferSize);
										if(last >= m_bufferSize)
										{
											endBufferIndex = Math.Min(last - m_dateStartIndex + 1, m_bufferSize);
										}
										m_dateStartIndex = m_startIndex;
										if(last > index1)
										{
											// Gap slots repeat the previous slot's value, which is
											// the last slot when writing starts at 0. Their stamps
											// step forward from the previous stamp by one sample
											// interval each.
											double[] preValue = new double[m_plotCount];
											long preDate;
											if(index1 != 0)
											{
												for(int plot = 0; plot < m_plotCount; plot++)
												{
													preValue[plot] = m_liveBuffer[plot][index1 - 1];
												}
												preDate = m_liveDateBuffer[index1 - 1];
											}
											else
											{
												for(int plot = 0; plot < m_plotCount; plot++)
												{
													preValue[plot] = m_liveBuffer[plot][m_bufferSize - 1];
												}
												preDate = m_liveDateBuffer[m_bufferSize-1];
									        }
											try
											{
												index1 = startBufferIndex;
												for(int plot = 0; plot < m_plotCount; plot++)
												{
													startBufferIndex = index1;
													for(int i = 0; i < (endBufferIndex - 1); i++)
													{
														m_liveBuffer[plot][startBufferIndex] = preValue[plot];
														startBufferIndex++;
														if(startBufferIndex >= m_bufferSize)
														{
															startBufferIndex = 0;
														}
													}
												}
												startBufferIndex = index1;
												for(int i = 0; i < (endBufferIndex - 1); i++)
												{
													m_liveDateBuffer[startBufferIndex] =
													    preDate + (long)((i+1) * 10000000L / m_stepSize);
													startBufferIndex++;
													if(startBufferIndex >= m_bufferSize)
													{
														startBufferIndex = 0;
													}
												}
											}
											catch(Exception ex)
											{
												m_exceptionNotification.Exception = 
													new NonNumericValueExeption(ControlName, "Value", ex);
											}
										}
										try
										{
											// A file table writes every row from the current slot
											// onward, each stamped with its row's time when there
											// is a time column, or with now otherwise. Other input
											// writes only the entries at second index 0, one per
											// plot.
											if(f.isFile)
											{
												int numCols = input1.GetUpperBound(1)+1;
												for(int rows1 = f.firstSampleRow; rows1 < cols1; rows1++)
												{
													for(int plot1 = 0; plot1 < m_plotCount; plot1++)
													{
														object valueObj = input1.GetValue(plot1 + f.firstSampleCol, rows1);
														m_liveBuffer[plot1][startBufferIndex] =
															(double)Convert.ChangeType(valueObj, TypeCode.Double, null);
													}
													if(f.hasTime)
													{
														object oDate = input1.GetValue(f.timeCol, rows1);
														m_liveDateBuffer[startBufferIndex++] = MakeDateTime(oDate).Ticks;
													}
													else
													{
														m_liveDateBuffer[startBufferIndex++] = System.DateTime.Now.Ticks;
													}
												}
											}
											else
											{
												for(int plot1 = 0; plot1 < m_plotCount; plot1++)
												{
													m_liveBuffer[plot1][startBufferIndex] =
														(double)Convert.ChangeType(input1.GetValue(plot1, 0), TypeCode.Double, null);
												}
												m_liveDateBuffer[startBufferIndex] = System.DateTime.Now.Ticks;
											}
										}
										catch(Exception ex)
										{
											m_exceptionNotification.Exception = 
												new NonNumericValueExeption(ControlName, "Value", ex);
										}
										// last becomes the slot after the final write in the file
										// case, or the slot just written otherwise, and is stored
										// as m_endIndex.
										last = startBufferIndex;
										// Now, update the buffer management variables
										if(!m_exceptionNotification.Flag)
										{
											// The sample count includes the filled gap, so
											// m_startIndex moves past the new sample; in the
											// example above it goes from 5 by 4 to 9.
											m_sampleCount = endBufferIndex;
											m_endIndex = last;
											if(m_endIndex >= m_bufferSize)
											{
												m_endIndex = m_bufferSize - m_startIndex;
											}
										}
									}
								}
							}
							else
							{
								// Arrays of rank 3 or more are rejected.
								m_exceptionNotification.Exception = new InvalidArrayDimensionException(
									ControlName, "Value", nDims1, 2);
							}
						}
						// In date/time mode every multi-row array ends here. For a loaded table,
						// m_startTime is already set from its first row, so the end time becomes
						// the start plus the rows' duration, and m_sampleCount becomes the row
						// count, replacing the per-slot count set above.
						if(m_DateTimeMode && (cols1 > 1) && !m_exceptionNotification.Flag)
						{
							// Now, update the buffer management variables
							if(m_startTime == System.DateTime.MinValue)
							{
								m_startTime = new System.DateTime(
									System.DateTime.Now.Ticks -
									(long)((cols1-1) * 10000000L / m_stepSize));
								m_endTime = System.DateTime.Now;
								m_displayStartTime = m_startTime;
								m_dataStartTime = m_startTime;
							}
							else
							{
								// A loaded table counts from its first row; a live block extends the
								// end time, as a one-dimensional block has done above.
								if(m_endTime == System.DateTime.MinValue)
									m_endTime = m_startTime;
								if(nDims1 == 2)
									m_endTime = m_endTime.AddSeconds(cols1 / m_stepSize);
							}
							m_sampleCount = cols1;
							m_endIndex = m_startIndex + m_sampleCount;
							if(m_endIndex >= m_bufferSize)
							{
								m_endIndex = m_bufferSize - m_startIndex;
                                m_displayStartTime = m_endTime.AddSeconds(-1.0 * m_bufferSize / m_stepSize);
							}
							if(m_startIndex >= m_bufferSize)
							{
								m_startIndex -= m_bufferSize;
							}
						}
					}
					else
					{
						// We got a scalar value
					    m_plotCount = 1;
						{
							// Scalars always go to plot 0; outside date/time mode they take the
							// next free slot, wrapping to 0 at the end of the ring.
							int index = m_startIndex;
							if(!m_DateTimeMode)
							{
								if(index >= m_bufferSize)
								{
									index = 0;
								}
							}
						
							// In date/time mode a scalar goes through the same elapsed-time
							// placement and gap filling as the single-row array path, for plot 0
							// only.
							if(m_DateTimeMode)
							{
								bTimeStamped = true;
								int last = 0;
								if(m_startTime != System.DateTime.MinValue)
								{
									System.DateTime stop1 = System.DateTime.Now;
									TimeSpan span1 = stop1.Subtract(m_startTime);
									last = (int)(span1.TotalMilliseconds / 1000.0 * m_stepSize);
									if(last < index)
									{
										PropertySet("Value");
										return;
									}
								}
								else
								{
									m_startTime = System.DateTime.Now;
									m_displayStartTime = m_startTime;	// initialize to be the same
									m_dataStartTime = m_startTime;
								}
								m_endTime = System.DateTime.Now;
								if(index >= m_bufferSize)
								{
									index = 0;
								}
								if(m_startIndex >= m_bufferSize)
								{
									m_startIndex -= m_bufferSize;
								}
								if(last >= m_bufferSize)
								{
									// whoa, the new sample is more than the buffer size
									m_startTime = System.DateTime.Now;
									m_displayStartTime = m_startTime.AddSeconds(-1.0 *
										(double)m_bufferSize / m_stepSize);
								}
								// in Date/Time Mode, we need to generate the missing samples from start time to end time
								int startBufferIndex = index;
								int endBufferIndex = Math.Min(last - m_startIndex + 1, m_bufferSize);
								if(last >= m_bufferSize)
								{
									endBufferIndex = Math.Min(last - m_dateStartIndex + 1, m_bufferSize);
								}
								m_dateStartIndex = m_startIndex;
								if(last > index)
								{
									double preValue;
									long preDate;
									if(index != 0)
									{
										preValue = m_liveBuffer[0][index - 1];
										preDate = m_liveDateBuffer[index - 1];
									}
									else
									{
										preValue = m_liveBuffer[0][m_bufferSize-1];
										preDate = m_liveDateBuffer[m_bufferSize-1];
									}
									try
									{
										for(int i = 0; i < (endBufferIndex - 1); i++)
										{
											m_liveBuffer[0][startBufferIndex] = preValue;
											m_liveDateBuffer[startBufferIndex] =
												preDate + (long)((i+1) * 10000000L / m_stepSize);
											startBufferIndex++;
											if(startBufferIndex >= m_bufferSize)
											{
												startBufferIndex = 0;
											}
										}
									}
									catch(Exception ex)
									{
										m_exceptionNotification.Exception = 
											new NonNumericValueExeption(ControlName, "Value", ex);
									}
								}
								try
								{
									m_liveBuffer[0][startBufferIndex] =
										(double)Convert.ChangeType(value, TypeCode.Double, null);
									m_liveDateBuffer[startBufferIndex] = System.DateTime.Now.Ticks;
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception = 
										new NonNumericValueExeption(ControlName, "Value", ex);
								}
								last = startBufferIndex;
								// Now, update the buffer management variables
								if(!m_exceptionNotification.Flag)
								{
									m_sampleCount = endBufferIndex;
									m_endIndex = last;
									if(m_endIndex >= m_bufferSize)
									{
										m_endIndex = m_bufferSize - m_startIndex;
									}
								}
							}
							else
							{
								try
								{
									m_liveBuffer[0][index] =
										(double)Convert.ChangeType(value, TypeCode.Double, null);
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception = 
										new NonNumericValueExeption(ControlName, "Value", ex);
								}
								// Now, update the buffer management variables
								if(!m_exceptionNotification.Flag)
								{
									// One scalar fills one slot.
									m_sampleCount = 1;
									m_endIndex = m_startIndex + m_sampleCount;
									if(m_endIndex >= m_bufferSize)
									{
										m_endIndex = m_bufferSize - m_startIndex;
									}
								}
							}
						}
					}
					// The display copy is refreshed only when the data was taken without error.
					if(!m_exceptionNotification.Flag)
					{
						UpdateDisplayBuffer();
					}
					PropertySet ("Value");
					// The next call writes after the slots filled here, if the data was taken. The
					// timestamped paths skip this wrap, and their next call wraps m_startIndex
					// before writing.
					if(!m_exceptionNotification.Flag)
					{
						m_startIndex += m_sampleCount;
					}
					m_dateStartIndex = m_startIndex;
					if(!bTimeStamped && m_startIndex >= m_bufferSize)
					{
						m_startIndex -= m_bufferSize;
					}
				}
				else
				{
					// A null value writes nothing and only reports the property.
					PropertySet ("Value");
				}

			}
		}
		internal bool ShowMode
		{
			get
			{
				return m_bShowMode;
			}

			set
			{
				m_bShowMode = value;
			}
		}

		/// <summary>
		/// Only a real change is reported through PropertySet, so assigning the current value does
		/// nothing.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HistoryMode
		{
			get
			{
				return m_bHistoryMode;
			}

			set
			{
				if(m_bHistoryMode != value)
				{
					m_bHistoryMode = value;
					PropertySet ("HistoryMode");
				}
			}
		}

		/// <summary>
		/// The property counts intervals and the field counts slots, so the field is one larger.
		/// </summary>
		[Category("StripChart Plots")]
		[Description("The total number of data points displayed")]
		public int DisplaySize
		{
			get
			{
				return (m_displaySize - 1);
			}

			set
			{
                int oldSize = m_displaySize;
                m_displaySize = value + 1;
				m_scrollBarUpperLimit = m_bufferSize - m_displaySize;
				// The leading counters shift by the size change so that the right edge stays on
				// the same sample. Growing the window from 101 to 121 slots brings 20 more samples
				// on screen and lowers each counter by 20, never below 0. A counter that is zero
				// is recomputed from the points held instead.
				if (m_pointCounterSave != 0)
				{
					m_pointCounterSave += (oldSize - m_displaySize);
					m_pointCounterSave = Math.Max(0, m_pointCounterSave);
				}
				else
				{
				    m_pointCounterSave = m_pointsInBuffer - m_displaySize;
					m_pointCounterSave = Math.Max(0, m_pointCounterSave);
				}

				if (m_liveLeadingPointCounter != 0)
				{
					m_liveLeadingPointCounter += (oldSize - m_displaySize);
					m_liveLeadingPointCounter = Math.Max(0, m_liveLeadingPointCounter);
				}
				else
				{
				    m_liveLeadingPointCounter = m_pointsInBuffer - m_displaySize;
					m_liveLeadingPointCounter = Math.Max(0, m_liveLeadingPointCounter);
				}

				// In history mode the new width is applied to the frozen copy. In live mode the
				// window start is recomputed from m_displayTo and the display copy is rebuilt.
				if (m_bHistoryMode)
				{
					UpdateScrollBarLimits();
					ShowHistory();
				}
				else
				{
					if(m_pointsInBuffer > m_displaySize)
					{
						m_displayFrom = m_displayTo - m_displaySize;
						if(m_displayFrom < 0)
						{
							m_displayFrom += m_bufferSize;
						}
					}
					else
					{
						m_displayFrom = 0;
					}
					TransitionFromHistoryModeToLiveMode();
				}
				m_bRecycle = false;
			}
		}

		/// <summary>
		/// Stored as its reciprocal, and the getter inverts it back; assigning 0 gives an infinite
		/// m_stepSize rather than an exception, as double division does.
		/// </summary>
		[Description("The divisor applied to the sample number as shown on the x-axis")]
		[Category("StripChart Plots")]
		public double StepSize
		{
			get
			{
				return (1.0 / m_stepSize);
			}

			set
			{
				m_stepSize = 1.0 / value;
			}
		}

		/// <summary>
		/// A value below the window size is raised to it, so the ring always holds at least one
		/// window. Any assignment resets the chart and reallocates every sample and date buffer,
		/// which discards the stored data.
		/// </summary>
		[Category("StripChart Plots")]
		[Description("The total number of data points in the history buffer")]
		public int BufferSize
		{
			get
			{
				return m_bufferSize;
			}

			set
			{
				if (value < m_displaySize)
				{
					m_bufferSize = m_displaySize;
				}
				else
				{
					m_bufferSize = value;
				}
				Reset = true;
				AllocateBuffers();
				m_secondaryBufferSize = m_bufferSize;
				m_scrollBarUpperLimit = m_bufferSize - m_displaySize;
				m_bRecycle = false;
			}
		}

		[Category("StripChart Plots")]
		[Description("If true, x-axis will use date/time units")]
		public bool DateTimeMode
		{
			get
			{
				return m_DateTimeMode;
			}

			set
			{
				m_DateTimeMode = value;
			}
		}

		/// <summary>
		/// Maps the enum to a DateTime format string for the axis labels. In file mode the seconds
		/// format also includes month, day and AM/PM. Enum values outside the three cases keep the
		/// previous format string.
		/// </summary>
		[Description("Display format of x-axis in Date/Time Mode")]
		[Category("StripChart Plots")]
		public DateLabelFormat DateTimeFormat
		{
			get
			{
				return m_DateTimeFormat;
			}

			set
			{
				m_DateTimeFormat = value;
				switch(m_DateTimeFormat)
				{
					case DateLabelFormat.Date_mmdd:
						m_strDateTimeFormat = "M/d";
					break;
					case DateLabelFormat.Time_HHMM:
						m_strDateTimeFormat = "h:mm";
					break;
					case DateLabelFormat.Time_HHMMSS:
						if(m_CurrentDataMode == DataMode.File)
						{
							m_strDateTimeFormat = "M/d h:mm:sstt";
						}
						else
						{
							m_strDateTimeFormat = "h:mm:ss";
						}
					break;
				}

			}
		}

		[Category("StripChart Axes")]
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
		[Category("StripChart Axes")]
		public ScrollableAxis XAxis
		{
			get
			{
				return (ScrollableAxis)m_xAxis;
			}

			set
			{
				m_xAxis = value;
				Refresh();
			}
		}

		/// <summary>
		/// Setting the plots at run time resizes any plot whose ring length differs from
		/// BufferSize, and reallocates the live date ring to match. These are the same objects that
		/// Value returns.
		/// </summary>
		[Editor(typeof(GraphComponentEditor),typeof(System.Drawing.Design.UITypeEditor))]
		[Category("StripChart Plots")]
		public Plot[] Plots
		{
			get
			{
				return m_liveBuffer;
			}

			set
			{
				m_liveBuffer = value;
                if (!DesignMode)
                {
                    for (int i = 0; i < MaxPlots; i++)
                    {
                        if (m_liveBuffer[i] != null && m_liveBuffer[i].Size != m_bufferSize)
                        {
                            m_liveBuffer[i].Size = m_bufferSize;
                            m_liveDateBuffer = new long[m_bufferSize];
                        }
                    }
                }
				Refresh();
			}
		}
		
		/// <summary>
		/// Write-only trigger: any value, even null, leaves history mode and rewinds every index
		/// and the time reference. The sample arrays stay allocated, and new data overwrites them
		/// from slot 0.
		/// </summary>
		[Browsable(false)]
		public object Reset
		{
			set
			{
				HistoryMode = false;
				m_bResetAutoScale = true;
				m_displayBuffer = null;
				m_displayDateBuffer = null;
				m_liveLeadingPointCounter = 0;
				m_historyLeadingPointCounter = 0;
				m_pointsInBuffer = 0;
				m_displayFrom = 0;
				m_displayTo = 0;
				m_startIndex = 0;
				m_plotCount = 0;
				m_xAxis.MinValue = -m_displaySize;
				m_xAxis.MaxValue = 0.0;
				m_startTime = System.DateTime.MinValue;
				m_displayStartTime = System.DateTime.MinValue;
				Refresh();
			}
		}

		/// <summary>
		/// Freezes the live rings into m_historyBuffer and m_historyDateBuffer in time order.
		/// Before the ring is full, the oldest sample is in slot 0. After that it sits at
		/// m_displayTo, the next slot to be overwritten, so copying m_pointsInBuffer slots from
		/// there unrolls the ring.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void TransitionFromLiveModeToHistoryMode()
		{
			ScrollBar.Visible = true;
			ScrollBar.Enabled = true;
			ScrollBar.Maximum = m_scrollBarMax;
			ScrollBar.Value = ScrollBar.Maximum;
			// Saved so that ShowHistory can work out the x origin of any scrolled window from the
			// live position at the moment of freezing.
			m_pointCounterSave = m_liveLeadingPointCounter;
			for(int plot = 0; plot < m_plotCount; plot++)
			{
				int bufferIndex;
				if(m_pointsInBuffer < m_bufferSize)
				{
					bufferIndex = 0;
				}
				else
				{
					bufferIndex = m_displayTo;
				}
				for(int i = 0; i < m_pointsInBuffer; i++)
				{
					if(bufferIndex >= m_bufferSize)
					{
						bufferIndex = 0;
					}
					m_historyBuffer[plot,i] = m_liveBuffer[plot][bufferIndex];
					bufferIndex++;
				}
			}
			int bufferIndex1;
			if(m_pointsInBuffer < m_bufferSize)
			{
				bufferIndex1 = 0;
			}
			else
			{
				bufferIndex1 = m_displayTo;
			}
			for(int i = 0; i < m_pointsInBuffer; i++)
			{
				if(bufferIndex1 >= m_bufferSize)
				{
					bufferIndex1 = 0;
				}
				m_historyDateBuffer[i] = m_liveDateBuffer[bufferIndex1];
				bufferIndex1++;
			}
			// UpdateScrollBarLimits reallocates the display arrays to the window size and sets
			// Maximum; Value then jumps to the newest window.
			UpdateScrollBarLimits();
			ScrollBar.Value = ScrollBar.Maximum;
		}

		/// <summary>
		/// Hides the scrollbar and rebuilds the display copy from the live rings between
		/// m_displayFrom and m_displayTo. The window length wraps around the ring: with 1000 slots,
		/// a start of 950 and an end of 50 give 100 samples, and equal indices give the whole
		/// buffer.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void TransitionFromHistoryModeToLiveMode()
		{
			ScrollBar.Visible = false;
			ScrollBar.Enabled = false;
			if(m_pointsInBuffer > 0)
			{
				int displayBufferSize;
				if(m_displayTo > m_displayFrom)
				{
					displayBufferSize = m_displayTo - m_displayFrom;
				}
				else
				{
					displayBufferSize = m_bufferSize - (m_displayFrom - m_displayTo);
				}
				m_displayBuffer = new double[m_plotCount,displayBufferSize];
				for(int plot = 0; plot < m_plotCount; plot++)
				{
					int bufferIndex = m_displayFrom;
					for(int i = 0; i < displayBufferSize; i++)
					{
						m_displayBuffer[plot, i] = m_liveBuffer[plot][bufferIndex];
						bufferIndex++;
						if(bufferIndex >= m_bufferSize)
						{
							bufferIndex = 0;
						}
					}
				}
				m_displayDateBuffer = new long[displayBufferSize];
				int bufferIndex1 = m_displayFrom;
				for(int i = 0; i < displayBufferSize; i++)
				{
					m_displayDateBuffer[i] = m_liveDateBuffer[bufferIndex1];
					bufferIndex1++;
					if(bufferIndex1 >= m_bufferSize)
					{
						bufferIndex1 = 0;
					}
				}
			}
		}
		
		/// <summary>
		/// Lays out the scrollbar and the caption, then writes the reduced rectangle back to
		/// PlotRectangle, so drawing that reads it afterwards works inside what is left.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected override void DrawCaption(Graphics g)
		{
			Rectangle rect = this.PlotRectangle;
			// While the scrollbar is shown, the plot area gives up its height.
			if(ScrollBar.Visible)
			{
				rect.Height -= ScrollBar.Height;
			}
			// Position and redim the scrollbar if nec.
			int newScrollBarWidth;
			Point newScrollBarLocation;
			Rectangle rectClient = this.ClientRectangle;
			newScrollBarWidth = rectClient.Width;
			// By default the scrollbar runs along the bottom of the control at full width. A
			// legend at the bottom puts it just above the legend, and a legend at either side puts
			// it at the legend's lower edge and narrows it by the legend's width.
			newScrollBarLocation = new Point(0, ClientRectangle.Bottom - ScrollBar.Height);
			if(m_Legend.Visible)
			{
				Rectangle rectLegend = m_rectLegend;
				switch(m_Legend.Location)
				{
					case LegendPlacement.Bottom:
						newScrollBarLocation = new Point(0, rectLegend.Top-ScrollBar.Height);
						newScrollBarWidth = this.Width;
						break;
					case LegendPlacement.Left:
						newScrollBarLocation = new Point(rectLegend.Right, rectLegend.Bottom-ScrollBar.Height);
						newScrollBarWidth = this.Width - rectLegend.Width;
						break;
					case LegendPlacement.Right:
						newScrollBarLocation = new Point(0, rectLegend.Bottom-ScrollBar.Height);
						newScrollBarWidth = this.Width - rectLegend.Width;
						break;
					default:
						break;
				}
			}
			if(ScrollBar.Width != newScrollBarWidth)
			{
				ScrollBar.Width = newScrollBarWidth;
			}
			if(!newScrollBarLocation.Equals(ScrollBar.Location))
			{
				ScrollBar.Location = newScrollBarLocation;
			}
			// Draw the caption
			if(m_caption != String.Empty || (m_bShowMode && !DesignMode))
			{
				string str = m_caption;
				if(m_bShowMode && !DesignMode)
				{
					if(m_bHistoryMode)
					{
						str += " (History)";
					}
					else
					{
						str += " (Live)";
					}
				}
				int mesWidth = 0;
				Brush brush1 = new SolidBrush(this.ForeColor);
				int mesHeight = Font.Height;
				// mesWidth is the measured text width rounded, plus one pixel. The caption is
				// centred in the plot area, while the edit rectangle spans the full width.
				mesWidth = Convert.ToInt32(g.MeasureString(str, Font).Width) + 1;
				RectangleF rect1 = new RectangleF(rect.X + (rect.Width - mesWidth) / 2, rect.Y, mesWidth, mesHeight);
				m_captionRectangle = new Rectangle(rect.X + (rect.Width - mesWidth ) / 2, rect.Y, mesWidth, mesHeight);
				StringFormat format = new StringFormat();
				format.Alignment = StringAlignment.Center;
				g.DrawString(str, Font, brush1, rect1, format);
				m_EditCaptionRectangle = new Rectangle(rect.X, rect.Y, rect.Width, mesHeight);
				rect.Y += mesHeight;
				rect.Height -=mesHeight;
				brush1.Dispose();
			}
			PlotRectangle = rect;
		}

		/// <summary>
		/// Builds the axis labels itself. htTicks maps each label's text to its pixel x,
		/// htMinorTicks maps a running number to each minor tick's x, and ScrollableAxis.Draw
		/// renders both. Labels count samples scaled by m_stepSize or, in date/time mode, seconds
		/// added to the window's start time.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected override void DrawXAxis(Graphics g)
		{
			Rectangle rect = this.PlotRectangle;
			Rectangle rect1 = this.YRectangle;
			ScrollableAxis axis = m_xAxis as ScrollableAxis;
			int pixels = m_xAxis.LabelFont.Height;
			Rectangle rect2 = new Rectangle(rect.X, rect1.Bottom, rect.Width, 2 * pixels);

			if(DesignMode || m_plotCount == 0)
			{
				m_xAxis.Draw(g, rect2);
			}
			else
			{
				Hashtable htTicks = new Hashtable();
				Hashtable htMinorTicks = new Hashtable();
				// tickScale is pixels per sample and ticks is samples per major tick; a width of
				// 400 with 101 slots gives 4 px per sample, and 4 major ticks give 80 px, or 20
				// samples, between labels.
				float tickScale =  (float)rect2.Width / (m_displaySize - 1);
				float majorTickWidth = (float)rect2.Width / (m_xAxis.MajorTickCount + 1);
				float minorTickWidth = majorTickWidth / (m_xAxis.MinorTickCount  + 1);
				float ticks = majorTickWidth / tickScale;
				float ticks1 = minorTickWidth / tickScale;
				int displayBufferSize = m_displayBuffer.Length / m_plotCount;
				int pointCount;
				// dataToFill is the number of empty slots on the left while the window is not yet
				// full, since data is drawn right-aligned.
				int dataToFill = m_displaySize - displayBufferSize;
				if(m_bHistoryMode)
				{
					pointCount = m_historyLeadingPointCounter;
				}
				else
				{
					pointCount = m_liveLeadingPointCounter;
				}
				System.DateTime dt;
				if(m_bHistoryMode)
				{
					dt = m_dataStartTime;
				}
				else
				{
					dt = m_displayStartTime;
				}
				string szFormat = string.Format("0:f{0}", axis.LabelPrecision);
				string szBrackets = "{" + szFormat + "}";
				double firstTick = 0;
				float tickPos = 0;
				float diff;
				float tick;
				// Partly filled window: label 0 sits at the first sample's pixel. The loop steps
				// left by whole label intervals until it passes the axis start, then labels each
				// interval going right. With 41 of 101 slots on 400 px, the first sample is at 240
				// px, so labels at 0, 80, 160 and 240 px read -60, -40, -20 and 0 when m_stepSize
				// is 1.
				if(dataToFill > 0)
				{
					tickPos = (float)dataToFill / (m_displaySize -1 ) * rect2.Width;
					tickPos += rect2.Left;
					while(tickPos > rect2.Left - 1)
					{
						tickPos -= majorTickWidth;
						if(!m_DateTimeMode)
						{
							firstTick -= ((float)(m_stepSize) * ticks);
						}
						else
						{
							firstTick -= (ticks / m_stepSize);
						}
					}
					float tickf = tickPos;
					diff = majorTickWidth;
					while((tickf = tickf + diff) < rect2.Right+1)
					{
						if(!m_DateTimeMode)
						{
							firstTick += ((float)(m_stepSize) * ticks);
							string spot = String.Format(szBrackets,firstTick);
							try
							{
								// Hashtable keys must be unique, so a label that rounds to an
								// existing one is retried with one more decimal place.
								htTicks.Add(spot, tickf);
							}
							catch
							{
								string szFormat1 = string.Format("0:f{0}", axis.LabelPrecision + 1);
								string szBrackets1 = "{" + szFormat1 + "}";
								spot = String.Format(szBrackets1,firstTick);
								htTicks.Add(spot, tickf);
							}
						}
						else
						{
							try
							{
								firstTick += ticks / m_stepSize;
								System.DateTime newDateTime = dt.AddSeconds(firstTick);
								string spot = newDateTime.ToString(m_strDateTimeFormat);
								htTicks.Add(spot, tickf);
							}
							catch
							{
								// If the time label cannot be formatted or added, the tick is
								// still recorded under a key built from a fixed prefix and the
								// offset.
								string spot = "Placeholder" + String.Format(szBrackets, firstTick);
								htTicks.Add(spot, tickf);								
							}
						}
					}
				}
				else
				{
					tickPos = rect2.Left;
					// For a live date/time window deep into a wrapped buffer, pointCount is folded
					// back to within one buffer length; with a buffer of 1000, a window of 101 and
					// a count of 1900, it becomes 899 + 2001 % 1000 = 900.
					if(m_DateTimeMode && !m_bHistoryMode && pointCount >= (2*m_bufferSize-m_displaySize-1))
					{
						// use displayStart
						pointCount = m_bufferSize - m_displaySize + ((pointCount + m_displaySize) % (m_bufferSize));
					}
					// Full window: sample 0 lies pointCount samples left of the axis, so ticks
					// start there and only those at or right of the left edge get a label. With
					// 250 samples scrolled off at 4 px each, the origin is 1000 px to the left,
					// and the first visible label reads 260 at 40 px.
					if(pointCount > 0)
					{
						tickPos -=  (float)pointCount * tickScale;
					}
					firstTick = 0;
					tick = tickPos;
					if(pointCount == 0)
					{
						if(!m_DateTimeMode)
						{
							string spot = String.Format(szBrackets,firstTick);
							try
							{
								htTicks.Add(spot, tick);
							}
							catch
							{
								string szFormat1 = string.Format("0:f{0}", axis.LabelPrecision + 1);
								string szBrackets1 = "{" + szFormat1 + "}";
								spot = String.Format(szBrackets1,firstTick);
								htTicks.Add(spot, tick);
							}
						}
						else
						{
							try
							{
								DateTime newDateTime = dt;
								string spot = newDateTime.ToString(m_strDateTimeFormat);
								htTicks.Add(spot, tick);
							}
							catch
							{
								string spot = "Placeholder" + String.Format(szBrackets, firstTick);
								htTicks.Add(spot, tick);								
							}
						}
					}
					diff = majorTickWidth;
					while((tick = tick + diff) <= rect2.Right +1)
					{
						if(!m_DateTimeMode)
						{
							firstTick += ((float)(m_stepSize) * ticks);
							if((int)(Math.Round(tick)) >= rect2.Left)
							{
								string spot = String.Format(szBrackets,firstTick);
								try
								{
									htTicks.Add(spot, tick);
								}
								catch
								{
									string szFormat1 = string.Format("0:f{0}", axis.LabelPrecision + 1);
									string szBrackets1 = "{" + szFormat1 + "}";
									spot = String.Format(szBrackets1,firstTick);
									htTicks.Add(spot, tick);
								}
							}
						}
						else
						{
							try
							{
								firstTick +=  (ticks / m_stepSize);
								if((int)(Math.Round(tick)) >= rect2.Left)
								{
									DateTime newDateTime = dt.AddSeconds(firstTick);
									string spot = newDateTime.ToString(m_strDateTimeFormat);									
									htTicks.Add(spot, tick);
								}
							}
							catch
							{
								string spot = "Placeholder" + String.Format(szBrackets, firstTick);
								htTicks.Add(spot, tick);								
							}
						}
					}
				}
				// Minor ticks are laid from one major interval before the leftmost label up to the
				// right edge, MinorTickCount+1 per interval; any tick outside the axis is dropped.
				float minorTickWidth2 = diff / (m_xAxis.MinorTickCount  + 1);
				float min = Int32.MaxValue;
				foreach (float i in htTicks.Values)
				{
					if(i < min)
						min = i;
				}
				int num = 0;
				tick = min - diff;
				for(int j = 0; j <= m_xAxis.MinorTickCount; j++)
				{
					string spot = num.ToString();
					if(tick >= rect2.Left)
					{
						htMinorTicks.Add(spot, tick);
						num++;
					}
					tick += minorTickWidth2;
				}
				foreach(float i in htTicks.Values)
				{
					tick = i;
					for(int j = 0; j <= m_xAxis.MinorTickCount; j++)
					{
						string spot = num.ToString();
						if(tick <= rect2.Right)
						{
							htMinorTicks.Add(spot, tick);
							num++;
						}
						tick += minorTickWidth2;
					}
				}
				axis.Draw(g, rect2, htTicks, htMinorTicks);
			}

			PlotRectangle = rect;
			m_xAxisRectangle = rect2;
		}

		/// <summary>
		/// Paints the background, grids and border, then joins consecutive samples of each visible
		/// plot with line segments. Drawing is clipped to the plot area less two pixels at the top
		/// and bottom. Data is right-aligned, so a window holding fewer samples than slots starts
		/// (m_displaySize - size) slots in from the left.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected override void DrawPlots(Graphics g)
		{
			Rectangle rect = PlotRectangle;
			Region oldRegion = g.Clip;
			Rectangle newRegion = rect;
			newRegion.Inflate(0, -2);						// Allow room for extrapolated point
			g.Clip = new Region(newRegion);
			g.FillRectangle(new SolidBrush(m_plotBackground), m_plotRectangle);
			if(m_controlSurface == ControlSurface.Highlighted)
			{
				System.Drawing.Drawing2D.LinearGradientBrush brush1 =
					new System.Drawing.Drawing2D.LinearGradientBrush(
					m_plotRectangle,
					Color.FromArgb(120, Color.WhiteSmoke), 
					Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)),
					System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal);
				g.FillRectangle(brush1, m_plotRectangle);
				brush1.Dispose();
			}
			DrawGrids(g);
			ControlPaint.DrawBorder3D(g, m_plotRectangle, Border3DStyle.Sunken);
			if(!this.DesignMode && m_displayBuffer != null)
			{
				float x2, y2, tickScale, tickScaleY, tickScaleDigital=0;
				int displayBufferSize = m_displayBuffer.Length / m_plotCount;
				int digIndex = 0;
				float digValue = 0;
				if(displayBufferSize > 1)
				{
					rect.Inflate(0, -2);
					tickScale =  (float)(rect.Right - rect.Left) / (m_displaySize - 1);
					// Analog values map linearly from the y-axis range, with each plot's vertical
					// offset added first. Digital plots ignore the axis and each gets one of eight
					// equal horizontal lanes.
					tickScaleY = (rect.Bottom - rect.Top) / (float)(m_yAxis.MaxValue - m_yAxis.MinValue);
					tickScaleDigital = (rect.Bottom - rect.Top)/8.0f;
					for(int plot = 0; plot < m_plotCount; plot++)
					{
						if(m_liveBuffer[plot].Visible)
						{
							x2 =  rect.X + tickScale * (m_displaySize - displayBufferSize);
							if(m_liveBuffer[plot].InputType == InputType.Analog)
								y2 = rect.Bottom - tickScaleY * ((float)m_displayBuffer[plot,0] + (float)m_verticalOffset[plot] - (float)m_yAxis.MinValue);
							else
							{
								// digIndex counts the visible digital plots, so each one takes the
								// next lane, and any nonzero sample is high. In a 160 px area each
								// lane is 20 px, and the first lane's trace sits at top+18 when
								// low and at top+2 when high.
								digIndex++;
								digValue = (float)m_displayBuffer[plot,0];
								digValue = digValue != 0.0f ? 1:0;
								y2 = rect.Top + digIndex*tickScaleDigital - 0.1f*tickScaleDigital - 0.8f*tickScaleDigital*digValue;
							}
							Color color = m_liveBuffer[plot].Color;
							int width = m_liveBuffer[plot].Width;
							System.Drawing.Drawing2D.DashStyle style = m_liveBuffer[plot].Style;
							float x1 = x2, y1 = y2;
							Pen pen = new Pen(color, width);
							pen.DashPattern = new float[]{6,1,3,1};
							pen.DashStyle = style;

							using(pen)
							{
								for(int i = 1; i < displayBufferSize; i++)
								{
									PointF point1 = new PointF(x1, y1);
									x1 = x2 + tickScale * i;
									if(m_liveBuffer[plot].InputType == InputType.Analog)
										y1 = rect.Bottom - tickScaleY * ((float)m_displayBuffer[plot,i] +
											(float)this.m_verticalOffset[plot] - (float)m_yAxis.MinValue);
									else
									{
										digValue = (float)m_displayBuffer[plot,i];
										digValue = digValue != 0.0f ? 1:0;
										y1 = rect.Top + digIndex*tickScaleDigital - 0.1f*tickScaleDigital - 0.8f*tickScaleDigital*digValue;
									}
									PointF point2 = new PointF(x1, y1);
									g.DrawLine(pen, point1, point2);
								}
							}
						}
					}
				}
			}
			g.Clip = oldRegion;
			this.PlotRectangle = rect;
		}
		
		/// <summary>
		/// Finds the minimum and maximum of every visible analog plot, with its vertical offset
		/// added, and pads the y-axis by 10% of that range. In history mode the whole frozen copy
		/// is scanned; in live mode, the display window. With min 2, max 12 and AutoScale.Both, the
		/// axis becomes 1 to 13, while Max or Min pads only that end. Exceptions from the scan are
		/// swallowed, and the extremes found so far are used.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected override void ApplyAutoScaling()
		{
			if(!m_bDisableAutoScale && !DesignMode && m_autoScale != AutoScale.None && m_plotCount > 0)
			{
				m_bScaling = true;
				double min = Double.MaxValue;
				double max = Double.MinValue;
				try
				{
					if(m_bHistoryMode)
					{
						for(int plot = 0; plot < m_plotCount; plot++)
						{
							if(m_liveBuffer[plot].Visible &&
								m_liveBuffer[plot].InputType == InputType.Analog)
							{
								for(int i = 0; i < m_scrollBarMax + m_displaySize; i++)
								{
									min = Math.Min(m_historyBuffer[plot,i] + m_verticalOffset[plot], min);
									max = Math.Max(m_historyBuffer[plot,i] + m_verticalOffset[plot], max);
								}
							}
						}
					}
					else
					{
						int displayBufferSize = m_displayBuffer.Length / m_plotCount;
						for(int plot = 0; plot < m_plotCount; plot++)
						{
							if(m_liveBuffer[plot].Visible &&
								m_liveBuffer[plot].InputType == InputType.Analog)
							{
								for(int i = 0; i < displayBufferSize; i++)
								{
									min = Math.Min(m_displayBuffer[plot, i] + m_verticalOffset[plot], min);
									max = Math.Max(m_displayBuffer[plot, i] + m_verticalOffset[plot], max);
								}
							}
						}
					}
				}
				catch
				{
				}
				double diff = max - min;
				// After a Reset the axis first snaps to the raw range, so the padding starts from
				// the data rather than from the old limits.
				if(m_bResetAutoScale)
				{
					m_yAxis.MaxValue = max;
					m_yAxis.MinValue = min;
					m_bResetAutoScale = false;
				}
				if(Math.Abs(diff) > 0)
				{
					if(m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
					{
						m_yAxis.MaxValue = max + 0.1*diff;
					}
					if(m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
					{
						m_yAxis.MinValue = min - 0.1*diff;
					}
				}
				else		// Nothing to scale
				{
					// A flat trace has no range to pad. All zeros give -1 to 1; otherwise each end
					// moves by 10% of its own magnitude, so a constant 5 gives 4.5 to 5.5.
					if(max == 0.0)
					{
						m_yAxis.MaxValue = 1.0;
						m_yAxis.MinValue = -1.0;
					}
					else if(max >= m_yAxis.MinValue)
					{
						if(m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MaxValue = max + Math.Abs(0.1*max);
						}
						if(m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MinValue = min - Math.Abs(0.1*min);
						}
					}
					else
					{
						if(m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MinValue = min - Math.Abs(0.1*min);
						}
						if(m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						{
							m_yAxis.MaxValue = max + Math.Abs(0.1*max);
						}
					}
				}
				m_bScaling = false;
			}
		}

		/// <summary>
		/// Sizes the display arrays to one window, or to all points when there are fewer, and sets
		/// the scroll range to the number of window positions; 1000 points with 101 slots give a
		/// Maximum of 899. Value is clamped into that range, and m_displayFrom is placed one window
		/// behind m_displayTo, wrapping below 0.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void UpdateScrollBarLimits()
		{
			if(m_pointsInBuffer > m_displaySize)
			{
				m_displayBuffer = new double[m_plotCount, m_displaySize];
				m_displayDateBuffer = new long[m_displaySize];
				m_scrollBarMax = m_pointsInBuffer - m_displaySize;
			}
			else
			{
				m_displayBuffer = new double[m_plotCount, m_pointsInBuffer];
				m_displayDateBuffer = new long[m_pointsInBuffer];
				m_scrollBarMax = 0;
			}
			ScrollBar.Maximum = m_scrollBarMax;
			ScrollBar.Value = Math.Min(ScrollBar.Value, ScrollBar.Maximum);

			if(m_pointsInBuffer > m_displaySize)
			{
				m_displayFrom = m_displayTo - m_displaySize;
				if(m_displayFrom < 0)
				{
					m_displayFrom += m_bufferSize;
				}
			}
			else
			{
				m_displayFrom = 0;
			}
		}

		/// <summary>
		/// A buffer larger than the window keeps history to browse; otherwise the buffer and the
		/// window are the same size, because BufferSize never goes below m_displaySize.
		/// </summary>
		protected void UpdateDisplayBuffer()
		{
			if(m_bufferSize > m_displaySize)
			{
				UpdateDisplayWithHistory();
			}
			else
			{
				UpdateDisplayWithNoHistory();
			}
		}

		/// <summary>
		/// Moves the live window forward by m_sampleCount after a write and, in live mode, copies
		/// the window out of the rings. m_displayTo wraps only once it passes m_bufferSize, and
		/// m_displayFrom is kept within one window of it. With 1000 slots and a 101-slot window, a
		/// start of 889 and an end of 990, twenty new samples move the end to 10 and the start to
		/// 909, a window of 1000 - (909 - 10) = 101.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void UpdateDisplayWithHistory()
		{
			if(m_pointsInBuffer < m_bufferSize)
			{
				m_pointsInBuffer += m_sampleCount;
				if(m_pointsInBuffer > m_bufferSize)
				{
					m_pointsInBuffer = m_bufferSize;
				}
			}
			m_displayTo += m_sampleCount;
			// The unwrapped end is kept to measure the window's length before the ring has
			// wrapped.
			int displayTo = m_displayTo;
			if(m_displayTo > m_bufferSize)
			{
				m_displayTo -= m_bufferSize;
			}
			if((m_displayTo - m_displayFrom) > m_displaySize)
			{
				m_displayFrom = m_displayTo - m_displaySize;
			}
			else
			{
				if(m_displayFrom > m_displayTo)
				{
					m_displayFrom += m_sampleCount;
				}
				else
				{
					if((displayTo - m_displayFrom) > m_displaySize)
					{
						m_displayFrom = displayTo - m_displaySize;
					}
				}
			}
			if(m_displayFrom >= m_bufferSize)
			{
				m_displayFrom -= m_bufferSize;
			}
			int displayBufferSize;
			if(m_displayTo > m_displayFrom)
			{
				displayBufferSize = m_displayTo - m_displayFrom;
			}
			else
			{
				displayBufferSize = m_bufferSize - (m_displayFrom - m_displayTo);
			}
			if(!m_bHistoryMode)	
			{
				m_displayBuffer = new double[m_plotCount, displayBufferSize];
				for(int plot = 0; plot < m_plotCount; plot++)
				{
					int index = m_displayFrom;
					for(int i = 0; i < displayBufferSize; i++)
					{
						m_displayBuffer[plot, i] = m_liveBuffer[plot][index];
						index++;
						if(index >= m_bufferSize)
						{
							index = 0;
						}
					}
				}
				m_displayDateBuffer = new long[displayBufferSize];
				int index1 = m_displayFrom;
				for(int i = 0; i < displayBufferSize; i++)
				{
					m_displayDateBuffer[i] = m_liveDateBuffer[index1];
					index1++;
					if(index1 >= m_bufferSize)
					{
						index1 = 0;
					}
				}
				// While the buffer fills, the scroll maximum follows the window start, and it is
				// updated only while still below m_scrollBarUpperLimit.
				if(m_scrollBarMax < m_scrollBarUpperLimit)
				{
					m_scrollBarMax = m_displayFrom;
				}
			}
			// Once the window has moved off slot 0, the leading counter counts every sample that
			// has left the screen. It jumps to m_displayFrom the first time, then grows by each
			// call's sample count without wrapping.
			if(m_displayFrom > 0)
			{
				if(m_liveLeadingPointCounter == 0)
				{
					m_liveLeadingPointCounter += m_displayFrom;
				}
				else
				{
					m_liveLeadingPointCounter += m_sampleCount;
				}
			}
		}

		/// <summary>
		/// Used when the ring is exactly one window long. The window is the whole filled part of
		/// the ring, starting at m_displayFrom, which stays at 0 until m_displayTo first wraps and
		/// then moves with every sample.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void UpdateDisplayWithNoHistory()
		{
			if(m_pointsInBuffer < m_bufferSize)
			{
				m_pointsInBuffer += m_sampleCount;
				if(m_pointsInBuffer > m_bufferSize)
				{
					m_pointsInBuffer = m_bufferSize;
				}
			}
			m_displayTo += m_sampleCount;
			if(m_displayTo > m_bufferSize)
			{
				m_displayTo -= m_bufferSize;
				m_bRecycle = true;
			}
			if(m_bRecycle)
			{
				m_displayFrom += m_sampleCount;
			}
			if(m_displayFrom >= m_bufferSize)
			{
				m_displayFrom -= m_bufferSize;
			}
			int displayBufferSize = m_pointsInBuffer;
			if(!m_bHistoryMode)	
			{
				m_displayBuffer = new double[m_plotCount, displayBufferSize];
				for(int plot = 0; plot < m_plotCount; plot++)
				{
					int index = m_displayFrom;
					for(int i = 0; i < displayBufferSize; i++)
					{
						m_displayBuffer[plot, i] = m_liveBuffer[plot][index];
						index++;
						if(index >= m_bufferSize)
						{
							index = 0;
						}
					}
				}
				m_displayDateBuffer = new long[displayBufferSize];
				int index1 = m_displayFrom;
				for(int i = 0; i < displayBufferSize; i++)
				{
					m_displayDateBuffer[i] = m_liveDateBuffer[index1];
					index1++;
					if(index1 >= m_bufferSize)
					{
						index1 = 0;
					}
				}
				if(m_scrollBarMax < m_scrollBarUpperLimit)
				{
					m_scrollBarMax = m_displayFrom;
				}
			}
			if(m_bRecycle)
			{
				if(m_liveLeadingPointCounter == 0)
				{
					m_liveLeadingPointCounter += m_displayFrom;
				}
				else
				{
					m_liveLeadingPointCounter += m_sampleCount;
				}
			}
		}
		/// <summary>
		/// Copies the window at the scrollbar position out of the linear history copy and sets the
		/// history x origin. Before the buffer was full, Value is itself the number of earlier
		/// samples. After that, the origin counts back from the saved live counter: a saved count
		/// of 2000 with Maximum 899 and Value 800 gives 1901. Only the plot and axis area is
		/// repainted.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void ShowHistory()
		{
			if(m_displayBuffer != null)
			{
				int displayBufferSize;
				displayBufferSize = Math.Min(m_pointsInBuffer, m_displaySize);
				if(m_pointsInBuffer < m_bufferSize)
				{
					m_historyLeadingPointCounter = ScrollBar.Value;
				}
				else
				{
					m_historyLeadingPointCounter = 
						m_pointCounterSave - (ScrollBar.Maximum - ScrollBar.Value); 
				}
				for(int plot = 0; plot < m_plotCount; plot++)
				{
					int bufferIndex = ScrollBar.Value;
					for(int i = 0; i < displayBufferSize; i++)
					{
						m_displayBuffer[plot, i] = m_historyBuffer[plot,bufferIndex];
						bufferIndex++;
						if(bufferIndex >= m_bufferSize)
						{
							bufferIndex = 0;
						}
					}
				}
				int bufferIndex1 = ScrollBar.Value;
				for(int i = 0; i < displayBufferSize; i++)
				{
					m_displayDateBuffer[i] = m_historyDateBuffer[bufferIndex1];
					bufferIndex1++;
					if(bufferIndex1 >= m_bufferSize)
					{
						bufferIndex1 = 0;
					}
				}
				Rectangle union = Rectangle.Union(this.PlotRectangle, this.XRectangle);
				base.Invalidate(union);
			}
		}
		/// <summary>
		/// Refills the existing display arrays from the live rings between m_displayFrom and
		/// m_displayTo, using the same wrap rule as the switch back to live mode; the arrays must
		/// already hold that many samples.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void RestoreDisplayBuffer()
		{

			int displayBufferSize;
			if(m_displayTo > m_displayFrom)
			{
				displayBufferSize = m_displayTo - m_displayFrom;
			}
			else
			{
				displayBufferSize = m_bufferSize - (m_displayFrom - m_displayTo);
			}
			for(int plot = 0; plot < m_plotCount; plot++)
			{
				int index = m_displayFrom;
				for(int i = 0; i < displayBufferSize; i++)
				{
					m_displayBuffer[plot, i] = m_liveBuffer[plot][index];
					index++;
					if(index >= m_bufferSize)
					{
						index = 0;
					}
				}
			}
			int index1 = m_displayFrom;
			for(int i = 0; i < displayBufferSize; i++)
			{
				m_displayDateBuffer[i] = m_liveDateBuffer[index1];
				index1++;
				if(index1 >= m_bufferSize)
				{
					index1 = 0;
				}
			}
		}
		/// <summary>
		/// Resizes each of the eight plot rings and replaces the history and date arrays with new
		/// ones of m_bufferSize, which discards all stored data. The history buffer always has
		/// eight rows, whatever m_plotCount is.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void AllocateBuffers()
		{
			for(int i = 0; i < MaxPlots; i++)
			{
				m_liveBuffer[i].Size = m_bufferSize;
			}
			m_historyBuffer = null;
			m_liveDateBuffer = null;
			m_historyDateBuffer = null;
			m_historyBuffer = new double[8, m_bufferSize];
			m_liveDateBuffer = new long[m_bufferSize];
			m_historyDateBuffer = new long[m_bufferSize];
		}
		/// <summary>
		/// Each scroll moves the history window and refreshes the marker readouts, because the
		/// samples under the markers have changed.
		/// </summary>
		private void ScrollBar_Scroll(object sender, System.Windows.Forms.ScrollEventArgs e)
		{
			m_scrollBarPosition = ScrollBar.Value;
			ShowHistory();

			// Update any markers if there are any
			for(int i = 0; i < MaxMarkers; i++)
			{
				if(m_showMarker[i])
				{
					CalculateMarkerValues(m_posMarker[i], i);
					SetLegendLabels();
					FireMarkerEvent(i);
				}
			}
			Invalidate(m_rectLegend);

		}

		/// <summary>
		/// Opens the chart's component editor only in design mode. It returns false only when the
		/// editor throws, and true otherwise, including at run time when nothing opens.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				if(DesignMode)
				{
					StripChartEditor editor = new StripChartEditor();
					editor.EditComponent(null, this);
				}
			}
			catch(Exception)
			{
				return false;
			}
			return true;
		}

		/// <summary>
		/// Turns a marker's pixel position into values[0], the sample position, and values[1..8],
		/// the plot values there, then stores the array as the first or second marker's readout.
		/// The position is the window origin plus pixels times samples per pixel, minus the empty
		/// left part, clamped to the drawn samples. With 101 slots over 400 px, a marker 200 px in
		/// and 250 samples scrolled off gives 300.5. If an exception occurs, the entries not yet
		/// filled stay zero.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected override void CalculateMarkerValues(int pos, int index)
		{
			double[] values = new double[9];
			try
			{
				Rectangle rect = m_plotRectangle;
				int displayBufferSize = m_displayBuffer.Length / m_plotCount;
				double ratio = (double)m_displaySize/(double)rect.Width;
                int pointCount = 0;
                if (m_bHistoryMode)
                {
                    pointCount = m_historyLeadingPointCounter;
                }
                else
                {
                    pointCount = m_liveLeadingPointCounter;
                }
                values[0] = pointCount + ((pos - rect.X) * ratio) - (m_displaySize - displayBufferSize);
                values[0] = Math.Max(Math.Min(pointCount + displayBufferSize - 1, values[0]), 0.0);
                GetYValues(ref values);
				// In date/time mode, values[0], which GetYValues has already turned into seconds,
				// becomes ticks counted from the window's start time.
				if(m_DateTimeMode)
				{
					long markerTicks;
					if(m_bHistoryMode)
					{
						markerTicks = m_dataStartTime.Ticks;
					}
					else
					{
						markerTicks = m_displayStartTime.Ticks;
					}
					double sampleCount = values[0];
					markerTicks += (long)(sampleCount * 10000000);
					values[0] = markerTicks;
				}
			}
			catch
			{
				// Do nothing, just don't crash.
			}

			if(index == 0)
			{
				m_Marker1Values = values;
			}
			else
			{
				m_Marker2Values = values;
			}
		}

		/// <summary>
		/// Truncates the position to a whole sample and replaces values[0] with that sample times
		/// m_stepSize, as the axis labels show it, or in date/time mode divided by m_stepSize,
		/// which gives seconds. It then reads each of the eight plots at the sample's slot modulo
		/// m_bufferSize, so 300.5 becomes sample 300 and slot 300. History mode reads the frozen
		/// copy and live mode the rings; a plot that cannot be read keeps its previous entry.
		/// </summary>
		protected override void GetYValues(ref double[] values)
		{
			double t = values[0];
			int pointNumber = (int)t;
			values[0] = m_DateTimeMode ? pointNumber / m_stepSize : pointNumber * m_stepSize;
			pointNumber %= m_bufferSize;
			for(int i = 0; i < MaxPlots; i++)
			{
				try
				{
					if(this.m_bHistoryMode)
					{
						values[i+1] = m_historyBuffer[i, pointNumber];
					}
					else
					{
						values[i+1] = m_liveBuffer[i][pointNumber];
					}
				}
				catch
				{
				}
			}
		}

		/// <summary>
		/// Empty override, so offset changes through this method have no effect on this chart.
		/// </summary>
		protected override void ChangeVerticalOffset(int index, double value)
		{
		}

		/// <summary>
		/// Returns the current color of each of the eight plots, in order.
		/// </summary>
		protected override Color[] GetSeriesColors()
		{
			Color[] cSeries = new Color[MaxPlots];
			for(int i = 0; i < MaxPlots; i++)
			{
				cSeries[i] = Plots[i].Color;
			}
			return cSeries;
		}

	}
}
