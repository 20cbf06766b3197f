/*
 * Implements a Windows Forms strip chart that keeps up to MAX_DATA_CHANNELS plots in circular
 * per-plot buffers of m_bufferSize samples and draws a sliding window of the newest points. The
 * Value setter writes a scalar, a 1-D array or a 2-D array at m_startIndex and sets m_sampleCount.
 * It then calls UpdateDisplayBuffer, which advances the m_displayFrom/m_displayTo window and
 * copies it into m_displayBuffer, and finally moves m_startIndex on. DrawPlots, DrawXAxis and
 * ApplyAutoScaling take their sample values from m_displayBuffer, or from m_historyBuffer while
 * history mode is on. Turning HistoryMode on unrolls the ring into m_historyBuffer, and a scroll
 * bar then picks which window ShowHistory copies out. In DateTimeMode, elapsed wall-clock time
 * decides how many slots a new reading fills, with the gap padded by the previous value.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Collections;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
namespace TalroRix.VI
{
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	[ToolboxBitmap(typeof(StripChart))]
	[Editor(typeof(TalroRix.VI.StripChartEditor), typeof(System.ComponentModel.ComponentEditor))]
	public class StripChart : BaseGraph
	{
		#region Member Variables

		/// <summary>
		/// One Plot per channel, addressed as m_liveBuffer[plot][slot]; each acts as a ring of
		/// m_bufferSize slots. The same array is returned by both the Value and Plots getters.
		/// </summary>
		Plot[] m_liveBuffer;					// main live input storage buffer
		/// <summary>
		/// Unrolled copy of the live ring in [plot, i] order, with i = 0 the oldest point. It is
		/// filled only by TransitionFromLiveModeToHistoryMode.
		/// </summary>
		double[,] m_historyBuffer;				// cache buffer for history mode
		
		/// <summary>
		/// Holds [m_plotCount, points] and is reallocated on each live update. It is null before
		/// the first successful write and after Reset, and every drawing path checks for that.
		/// </summary>
		double [,] m_displayBuffer;				// actual buffer that is plotted
		bool m_bHistoryMode;
		/// <summary>
		/// Holds one more than the DisplaySize property reports, because N intervals need N+1
		/// points. The default of 101 reads back as 100.
		/// </summary>
		int m_displaySize;						// total number of plot points in graph
		/// <summary>
		/// Number of samples that have scrolled off the left edge in live mode. DrawXAxis shifts
		/// the tick positions left by this count.
		/// </summary>
		int m_liveLeadingPointCounter;
		int m_historyLeadingPointCounter;
		/// <summary>
		/// Live leading count saved on entry to history mode. ShowHistory measures scroll-bar
		/// offsets back from it.
		/// </summary>
		int m_pointCounterSave;
		int m_bufferSize;						// size of live buffer
		int m_secondaryBufferSize;				// size of buffer when not in history mode
		/// <summary>
		/// Holds the reciprocal of the StepSize property. In DateTimeMode it acts as samples per
		/// second: elapsed ms / 1000 * m_stepSize gives the slot count.
		/// </summary>
		double m_stepSize;						// the amount by which the x axis value increments 					

		int m_pointsInBuffer;					// total number of data points currently in buffer
		int m_displayFrom;						// index into buffer where data needs to be displayed from
		int m_displayTo;						// index into buffer where data needs to be displayed to
		int m_startIndex;						// index at which new data needs to be written to the buffer
		int m_endIndex;							// index of the end of new data added to the buffer

		/// <summary>
		/// Set in the no-history path once m_displayTo wraps past the end of the ring. From then on
		/// m_displayFrom advances with every write. DisplaySize and BufferSize clear it.
		/// </summary>
		bool m_bRecycle;
		bool m_bShowMode;
		bool m_DateTimeMode = false;
		/// <summary>
		/// Custom DateTime format used for x-axis labels. The DateTimeFormat setter keeps it in
		/// step with m_DateTimeFormat.
		/// </summary>
		string m_strDateTimeFormat = "h:mm:ss";
		DateLabelFormat m_DateTimeFormat = DateLabelFormat.Time_HHMMSS;

		/// <summary>
		/// Created in InitializeComponent. It is shown and enabled only while history mode is on.
		/// </summary>
		HScrollBar ScrollBar;					// scroll bar to scroll back in time
		int m_scrollBarPosition;
		/// <summary>
		/// Becomes ScrollBar.Maximum on entry to history mode. In live mode it follows
		/// m_displayFrom until it reaches m_scrollBarUpperLimit.
		/// </summary>
		int m_scrollBarMax;
		int m_scrollBarUpperLimit;				// maximum allowed value of scroll bar maximum
		
		/// <summary>
		/// DateTime.MinValue here means no sample has arrived yet. DateTime-mode slot counts are
		/// measured from this time, and it restarts at Now when a gap spans the whole buffer.
		/// </summary>
		DateTime m_startTime;
		/// <summary>
		/// Time shown at the live axis origin. When a long gap restarts the clock it is set one
		/// full buffer earlier, bufferSize / m_stepSize seconds before now.
		/// </summary>
		DateTime m_displayStartTime;
		/// <summary>
		/// Time of the first sample. History mode labels its axis from it.
		/// </summary>
		DateTime m_dataStartTime;
		/// <summary>
		/// Unwrapped m_startIndex saved after each write. It sizes the padded gap when a pause
		/// outlasts the buffer.
		/// </summary>
		int m_dateStartIndex;
		/// <summary>
		/// Each value is mapped to a format string by the DateTimeFormat setter.
		/// </summary>
		public enum DateLabelFormat
		{
			Time_HHMM,
			Time_HHMMSS,
			Date_mmdd
		};
		#endregion
		#region Design Time Wiring Support
		/// <summary>
		/// Input pin for data. The getter returns the Plot array itself. The setter accepts a
		/// number, a 1-D array (one plot) or a 2-D array indexed [plot, sample]. Any error is
		/// recorded in m_exceptionNotification rather than thrown.
		/// </summary>
		[
		Browsable(false), // do not allow this parameter to be shoewn on the IDE property window
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden) // do not allow the IDE code dom to generate code for this parameter
		]
		public object Value
		{
			get
			{
				return m_liveBuffer;
			}
			set
			{
                
         
                // Cleared first so that every later Flag test reflects only this write.
                m_exceptionNotification.Clear();
				// Marks a write that took a DateTime gap-padding path. Such writes leave
				// m_startIndex unwrapped at the end; it is wrapped on entry to the next timed
				// write instead.
				bool bDateTimeFlag = false;
				if (value != null)
				{
					Type valType = value.GetType();
					if (valType.IsArray)
					{
						Array valArray = value as Array;
						int arrayRank = valArray.Rank;
						int numSamples = 0;

						if (!m_exceptionNotification.Flag)
						{
							// One-dimensional input is one plot, and every element is a sample.
							if (arrayRank == 1)
							{
								int channelRow = 0;
								numSamples = valArray.Length;
                                m_plotCount = arrayRank;
                                
								// A batch larger than the ring would overwrite its own start, so
								// it is rejected and nothing is written.
								if (numSamples > m_bufferSize)
									m_exceptionNotification.Exception = new TalroRixException("Number of data points exceeds the history buffer size",ControlName,"Value");
								else
								{					
									int arrayCounter = 0;
									// Samples go to consecutive slots from m_startIndex and wrap
									// to 0. With a buffer of 1000, start 998 and 5 samples, the
									// slots are 998, 999, 0, 1, 2.
									int bufferCounter = m_startIndex;
								while (arrayCounter < numSamples)
									{
										// wrap around the buffer
										if (bufferCounter >= m_bufferSize)
											bufferCounter = 0;
										try
										{
											// Each element is converted with Convert.ChangeType. A
											// failure records NonNumericValueExeption and stops
											// the loop, and the samples already stored stay in
											// place.
											m_liveBuffer[channelRow][bufferCounter] = (double)System.Convert.ChangeType(valArray.GetValue(arrayCounter),System.TypeCode.Double);
										}
										catch (Exception ex)
										{
											m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
											break;
										}
										arrayCounter ++;
										bufferCounter ++;
                   
									}
                        
								}
							}
								
							else if (arrayRank == 2)
							{
								// The first dimension is the plot and the second the sample. A
								// [3,50] array gives 3 plots of 50 samples each.
								m_plotCount = valArray.GetLength(0);
								numSamples = valArray.Length / m_plotCount;
	
								if (m_plotCount > MAX_DATA_CHANNELS)
								{
									string strMessage = "The maximum number of plots have been exceeded";
									m_exceptionNotification.Exception = new TalroRixException(strMessage,ControlName,"Value");
				
								}
								else if (numSamples > m_bufferSize)
								{
									string strMessage = "The number of data points exceeds the BufferSize value";
									m_exceptionNotification.Exception = new TalroRixException(strMessage,ControlName,"Value");
				
								}
								else if (!m_DateTimeMode || numSamples > 1)
								{
									for (int channelRow = 0;channelRow < m_plotCount;channelRow ++)
									{
										int arrayCounter = 0;
										int bufferCounter = m_startIndex;
										while (arrayCounter < numSamples)
										{
											// wrap around the buffer
											if (bufferCounter >= m_bufferSize)
												bufferCounter = 0;

											try 
											{
												// Each plot row restarts at m_startIndex, so all
												// plots occupy the same slots.
												m_liveBuffer[channelRow][bufferCounter] = (double)System.Convert.ChangeType(valArray.GetValue(channelRow,arrayCounter),System.TypeCode.Double);
											}
											catch (Exception ex)
											{
												m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
												break;
											}
											arrayCounter ++;
											bufferCounter ++;
										
										}
									}
								}
								else 
								{
									// this is Value contains DateTime information;
									bDateTimeFlag = true;
									// Timed single reading per plot: the slot it belongs in is
									// computed from elapsed time, and any skipped slots are filled
									// with each plot's previous value.
									int bufferCounter = m_startIndex;
									
									// find the difference between current time and last time; this is the number of readings 
									// missed; append them to the buffer until then since that's the value that we have.  
									int numMissedSteps = 0;
									

										if(m_startTime != DateTime.MinValue)
										{
											TimeSpan diff = DateTime.Now.Subtract(m_startTime);
											// Counts the slots that should exist since
											// m_startTime. For example, 2.5 s elapsed with
											// m_stepSize 4 gives 10.
											numMissedSteps = (int)((double)diff.TotalMilliseconds/1000*m_stepSize);

											// The reading arrives before its time slot, since
											// fewer slots have elapsed than are already written.
											// It is dropped, PropertySet runs, and no index moves.
											if (numMissedSteps < bufferCounter)
											{
								
												PropertySet("Value");
												return;
											}

										}
										else		// call for the first time
										{
											// First timed reading: all three clocks start now, and
											// numMissedSteps stays 0, so the value goes straight
											// into slot 0.
											m_startTime = DateTime.Now;
											m_displayStartTime = DateTime.Now;
											m_dataStartTime = DateTime.Now;
											
										}
#region compute numSamples and wrapAround
										// wrap around the buffer
										if (bufferCounter >= this.m_bufferSize)
												bufferCounter = 0;

										// The previous timed write left m_startIndex unwrapped, so
										// it is brought back into range here.
										if (this.m_startIndex >= this.m_bufferSize)
											this.m_startIndex -= this.m_bufferSize;

										// The pause covered the whole ring, so the clock restarts
										// and the axis origin is placed one buffer's worth of
										// seconds back.
										if (numMissedSteps >= this.m_bufferSize)
										{
											m_startTime = DateTime.Now;
											m_displayStartTime = m_startTime.AddSeconds(-(double)this.m_bufferSize/this.m_stepSize);
											
										}
#endregion

										int wrappingStart = bufferCounter;
										// The slot count runs from m_startIndex up to and
										// including the slot for now, capped at the buffer size.
										// For example, start 10 and numMissedSteps 14 give 5:
										// slots 10 to 13 repeat the last value and slot 14 takes
										// the new reading.
										int wrappingSize = System.Math.Min(numMissedSteps - this.m_startIndex+1,this.m_bufferSize);
										// After a pause longer than the buffer, the count is
										// measured from m_dateStartIndex, the unwrapped index
										// saved at the end of the previous write.
										if (numMissedSteps >= this.m_bufferSize)
											wrappingSize = System.Math.Min(numMissedSteps - this.m_dateStartIndex+1,this.m_bufferSize);

										this.m_dateStartIndex = m_startIndex;

										#region fill in missing samples

										// fill in missed values

										if (numMissedSteps > bufferCounter)
										{
											double[] lastValue = new double[this.m_plotCount];
											// The previous reading sits in the slot before
											// bufferCounter, or in the last slot when
											// bufferCounter has wrapped to 0.
											if (bufferCounter != 0)
											{
												for (int plotIndex = 0; plotIndex < this.m_plotCount; plotIndex ++)
													lastValue[plotIndex] = this.m_liveBuffer[plotIndex][bufferCounter-1];
											}
											else
											{
												for (int plotIndex = 0; plotIndex < m_plotCount; plotIndex ++)
													lastValue[plotIndex] = m_liveBuffer[plotIndex][m_bufferSize-1];
											}

											try
											{
												bufferCounter = wrappingStart;
												for (int plotIndex = 0; plotIndex < m_plotCount; plotIndex ++)
												{
													bufferCounter = wrappingStart;
													// Writes wrappingSize - 1 copies of the last value;
													// the final slot is left for the new reading.
													for (int j = 0;j < wrappingSize-1;j ++)
													{
														this.m_liveBuffer[plotIndex][bufferCounter] = lastValue[plotIndex];
														bufferCounter ++;
														if (bufferCounter >= m_bufferSize)
															bufferCounter = 0;

													}

												}
											}
											catch (Exception ex)
											{
												m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
								

											}
										}
										#endregion
										try 
										{
											for (int plotIndex = 0; plotIndex < this.m_plotCount; plotIndex ++)
											{
												// FormatException may occur in Convert
												this.m_liveBuffer[plotIndex][bufferCounter] = (double)System.Convert.ChangeType(valArray.GetValue(plotIndex,0),System.TypeCode.Double,null);
											}

										}
										catch (Exception ex)
										{
											m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
										}
										// numMissedSteps now carries the slot of the new reading
										// into m_endIndex.
										numMissedSteps = bufferCounter;

									
									if (!m_exceptionNotification.Flag)
									{
										// m_sampleCount covers the padding plus the reading, so
										// the display window and m_startIndex advance over the
										// whole gap.
										m_sampleCount = wrappingSize;
										m_endIndex = numMissedSteps;
										if (m_endIndex >= m_bufferSize)
											m_endIndex = m_bufferSize - m_startIndex;
									}
								}
							}
							else
							{
								m_exceptionNotification.ArrayInvalidRankException(ControlName,"Value",arrayRank);
							}
						}
						// Covers untimed and multi-sample array writes. The clocks are started on
						// the first such write so that date labels have an origin.
						if ((!m_DateTimeMode || numSamples > 1) && !m_exceptionNotification.Flag)
						{
							if (m_startTime == DateTime.MinValue)		// call for the first time
							{
								m_startTime = DateTime.Now;
								m_displayStartTime = DateTime.Now;
								m_dataStartTime = DateTime.Now;
							}

							m_sampleCount = numSamples;
							m_endIndex = m_startIndex + m_sampleCount;
							if (m_endIndex >= m_bufferSize)
								m_endIndex = m_bufferSize - m_startIndex;
						}
                        
					}
					else
					{
						// A scalar is always one plot.
						m_plotCount = 1;
						int bufferCounter = m_startIndex;
						// Untimed scalars wrap the slot here. The timed path wraps after its
						// elapsed-time check.
						if (!m_DateTimeMode && bufferCounter >= m_bufferSize)
							bufferCounter = 0;

						// Same elapsed-time padding as the timed 2-D branch, applied to plot 0
						// only.
						if (m_DateTimeMode)
						{
							bDateTimeFlag = true;
							
							int numMissedSteps = 0;
							if(m_startTime != DateTime.MinValue)
							{
								TimeSpan diff = DateTime.Now.Subtract(m_startTime);
								numMissedSteps = (int)((double)diff.TotalMilliseconds/1000*m_stepSize);
								if (numMissedSteps < bufferCounter)
								{
									PropertySet("Value");
									return;
								}
							}
							else		// call for the first time
							{
								m_startTime = DateTime.Now;
								m_displayStartTime = DateTime.Now;
								m_dataStartTime = DateTime.Now;
							}
							
#region compute numSamples and wrapAround
						// wrap around the buffer
							if (bufferCounter >= this.m_bufferSize)
								bufferCounter = 0;

							if (this.m_startIndex >= this.m_bufferSize)
								this.m_startIndex -= this.m_bufferSize;

							if (numMissedSteps >= this.m_bufferSize)
							{
								
								m_startTime = DateTime.Now;
								m_displayStartTime = m_startTime.AddSeconds(-(double)this.m_bufferSize/this.m_stepSize);
								
							}
#endregion
							int wrappingStart = bufferCounter;
							int wrappingSize = System.Math.Min(numMissedSteps - this.m_startIndex+1,this.m_bufferSize);
							if (numMissedSteps >= this.m_bufferSize)
								wrappingSize = System.Math.Min(numMissedSteps - this.m_dateStartIndex+1,this.m_bufferSize);
							this.m_dateStartIndex = m_startIndex;
							
							if (numMissedSteps > bufferCounter)
							{
								double lastValue;
								if (bufferCounter != 0)
									lastValue = this.m_liveBuffer[0][bufferCounter-1];
								else
									lastValue = this.m_liveBuffer[0][this.m_bufferSize-1];


								try 
								{
									for (int j = 0;j < wrappingSize-1;j ++)
									{
										this.m_liveBuffer[0][bufferCounter] = lastValue;
										bufferCounter ++;
										if (bufferCounter >= m_bufferSize)
											bufferCounter = 0;
									}
								}
								catch (Exception ex)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);

								}
							}
							try
							{
								// The new reading goes into the slot after the padded gap.
								m_liveBuffer[0][bufferCounter] = (double)System.Convert.ChangeType(value,System.TypeCode.Double,null);
							}
							catch (Exception ex)
							{
								m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
							}

							numMissedSteps = bufferCounter;

							if (!m_exceptionNotification.Flag)
							{
								m_sampleCount = wrappingSize;
								m_endIndex = numMissedSteps;
								if (m_endIndex >= m_bufferSize)
									m_endIndex = m_bufferSize - m_startIndex;
							}
                            
						}
						else
						{
							try
							{
								m_liveBuffer[0][bufferCounter] = (double)System.Convert.ChangeType(value,System.TypeCode.Double,null);
							}
							catch (Exception ex)
							{
								m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName,"Value",ex);
							}
							if (!m_exceptionNotification.Flag)
							{

								// An untimed scalar is exactly one sample.
								m_sampleCount = 1;	
								m_endIndex = m_startIndex+m_sampleCount;	
								if (m_endIndex >= m_bufferSize)
									m_endIndex = m_bufferSize - m_startIndex;
							}
						}

					}

					// The display is rebuilt, and the write index advanced below, only when the
					// whole write succeeded.
					if (!m_exceptionNotification.Flag)
					{
						// UpdateDisplayBuffer reads m_sampleCount and the window indices, so it
						// must run before m_startIndex is advanced.
						UpdateDisplayBuffer();
						
									
					}
					// Runs whether or not the write failed.
					PropertySet("Value");	// this line must come after the UpdateDisplayBuffer() so that we have the most current screen
					if (!m_exceptionNotification.Flag)
						m_startIndex += m_sampleCount;
					// Saves the unwrapped index for the next timed write's gap sizing.
					m_dateStartIndex = m_startIndex;
					// Untimed writes wrap here, so 995 + 10 becomes 5 in a buffer of 1000. Timed
					// writes stay unwrapped until their next entry.
					if (!bDateTimeFlag && m_startIndex >= m_bufferSize)
						m_startIndex -=m_bufferSize;
				}
				else
					PropertySet("Value");

			}
		}

		#endregion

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
		/// Only an actual change raises PropertySet. The buffer copy and scroll-bar changes happen
		/// in InvokePendingActions.
		/// </summary>
		[Browsable(false), // do not allow this parameter to be shoewn on the IDE property window
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)] // do not allow the IDE code dom to generate code for this parameter
		public bool HistoryMode
		{
			get
			{
				return m_bHistoryMode;
			}
			set
			{
				if (m_bHistoryMode != value)
				{
					m_bHistoryMode = value;
					PropertySet("HistoryMode");
				}
			}
		}

		/// <summary>
		/// Stored as value + 1. Requests above BufferSize clamp to the buffer size: with a buffer
		/// of 1000, setting 2000 stores 1000 and reads back 999. No buffer is reallocated here;
		/// only the scroll limit and the recycle flag are reset.
		/// </summary>
		[Category("StripChart Plots"),Description("The total number of data points displayed")]
		public int DisplaySize
		{
			get
			{
				return (m_displaySize - 1);
			}
			set
			{
				if (value > m_bufferSize)
					m_displaySize = m_bufferSize;
				else
					m_displaySize = value+1;
				m_scrollBarUpperLimit = m_bufferSize - m_displaySize;
				m_bRecycle = false;
			}
		}

		/// <summary>
		/// Stored as a reciprocal, so setting 0.5 stores 2. The x-axis labels step by m_stepSize
		/// per sample in plain mode, and by 1/m_stepSize seconds per sample in DateTimeMode.
		/// </summary>
		[Category("StripChart Plots"),Description("The divisor applied to the sample number as shown on the x-axis")]
		public double StepSize
		{
			get
			{
				return 1/m_stepSize;
			}
			set
			{
				m_stepSize = 1 /value;
			}
		}

		/// <summary>
		/// Requests smaller than the display window are raised to it, so the ring always holds at
		/// least one screen. Reset runs first, clearing indices and m_displayBuffer, then every
		/// plot and the history buffer are resized, so existing data is discarded.
		/// </summary>
		[Category("StripChart Plots"),Description("The total number of data points in the history buffer")]
		public int BufferSize
		{
			get
			{
				return m_bufferSize;
			}
			set
			{
				if (value < m_displaySize)
					m_bufferSize = m_displaySize;
				else
					m_bufferSize = value;
                Reset = true;
                AllocateBuffers();
                m_secondaryBufferSize = m_bufferSize;
                m_scrollBarUpperLimit = m_bufferSize - m_displaySize;
                m_bRecycle = false;
			}
		}
		/// <summary>
		/// Changing the mode does not reset the clocks or indices; Reset does that.
		/// </summary>
		[Category("StripChart Plots"),Description("If true, x-axis will use date/time units")]
		public bool DateTimeMode
		{
			get
			{
				return this.m_DateTimeMode;
			}
			set
			{
				this.m_DateTimeMode = value;
			}
		}

		[Category("StripChart Plots"),Description("Display format of x-axis in Date/Time Mode")]
		public DateLabelFormat DateTimeFormat
		{
			get
			{
				return this.m_DateTimeFormat;
			}
			set
			{
				this.m_DateTimeFormat = value;
				// Maps each label choice to the custom DateTime format that DrawXAxis applies to
				// tick labels.
				switch (this.m_DateTimeFormat)
				{
					case DateLabelFormat.Date_mmdd:
						this.m_strDateTimeFormat = "M/d";
						break;
					case DateLabelFormat.Time_HHMM:
						this.m_strDateTimeFormat = "h:mm";
						break;
					case DateLabelFormat.Time_HHMMSS:
						this.m_strDateTimeFormat = "h:mm:ss";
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
        
        /// <summary>
        /// The getter casts m_xAxis to ScrollableAxis; the constructor stores that type.
        /// </summary>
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
		/// Shares its array with the Value getter. Outside design mode the setter resizes each
		/// non-null plot to the buffer size. Its loop reads entries 0 to MAX_DATA_CHANNELS - 1, so
		/// the array assigned must be at least that long.
		/// </summary>
		[Category("StripChart Plots"),
		Editor(typeof(GraphComponentEditor), typeof(System.Drawing.Design.UITypeEditor))]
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
					for(int i = 0; i < MAX_DATA_CHANNELS; i++)
					{
						if (m_liveBuffer[i] != null)
						{
							if (m_liveBuffer[i].Size != m_bufferSize)
							{
								m_liveBuffer[i].Size = m_bufferSize;
							}
						}
					}
				}
				Refresh();
			}
		}

		
		#region Internal variables
		/// <summary>
		/// Write-only trigger: assigning any value, including null, leaves history mode and zeroes
		/// the ring indices. Sample values already in the plots are not cleared; the next write
		/// simply starts again at slot 0.
		/// </summary>
		[Browsable(false)]
		public object Reset
		{
			set 
			{
				HistoryMode = false;
				m_displayBuffer = null;
				m_liveLeadingPointCounter = 0;
				m_historyLeadingPointCounter = 0;
				m_pointsInBuffer = 0;
				m_displayFrom = 0;
				m_displayTo = 0;
				m_startIndex = 0;
				m_plotCount = 0;

				// Restores the default axis range of -m_displaySize to 0.
				m_xAxis.MinValue = -m_displaySize;
				m_xAxis.MaxValue = 0;

				m_startTime = DateTime.MinValue; // must be at the bottom to ensure consistency 
				m_displayStartTime = DateTime.MinValue;


				Refresh();
			}
		}
		#endregion

		/// <summary>
		/// Order matters here. InitializeComponent creates the scroll bar that is configured below,
		/// and the plots must exist before the final BufferSize assignment calls AllocateBuffers,
		/// which sizes each of them. That assignment also runs Reset, which needs m_xAxis.
		/// </summary>
		public StripChart()
		{

			InitializeComponent();
            CheckLicense();
			m_startTime = DateTime.MinValue;
			m_displayStartTime = DateTime.MinValue;
			m_dataStartTime = DateTime.MinValue;
			this.m_dateStartIndex = 0;
			// Initial values
			m_xAxis = new ScrollableAxis(AxisPlacement.Bottom);
			m_yAxis = new Axis(AxisPlacement.Left);
			// 101 points correspond to a DisplaySize of 100.
			m_displaySize = 101;
			m_bufferSize = 1000;
			m_secondaryBufferSize = m_bufferSize;
			m_stepSize = 1;
			m_xAxis.MinValue = -this.m_displaySize;
			m_xAxis.MaxValue = 0;
			m_bHistoryMode = false;
			m_pointsInBuffer = 0;
			m_startIndex = 0;
			m_endIndex = 0;
			m_sampleCount = 0;
			m_displayFrom = 0;
			m_displayTo = 0;
			m_liveBuffer = new Plot[MAX_DATA_CHANNELS];
			m_displayBuffer = null;
			m_liveLeadingPointCounter = 0;
			m_pointCounterSave  = 0;
			m_bShowMode = false;

			ScrollBar.Enabled = false;
			ScrollBar.Visible = false;
			ScrollBar.Minimum = 0;
			// A Maximum of 1 keeps ShowHistory inactive, since it requires Maximum > 1, until
			// history mode sets a real maximum.
			ScrollBar.Maximum = ScrollBar.Minimum + 1;
			ScrollBar.SmallChange = 1;
			ScrollBar.LargeChange = 10;
			m_scrollBarPosition = ScrollBar.Value;
			m_scrollBarUpperLimit = this.m_bufferSize - this.m_displaySize;

			m_bRecycle = false;

			m_strHelpUrl = "Controls\\GUI\\Stripchart_control.htm";
			AddPin("Value",PinType.Double,PinGroup.None);
			AddPin("HistoryMode",PinType.Boolean,PinGroup.None);
			AddPin("Reset",PinType.Trigger,PinGroup.None);

			for (int i = 0; i < MAX_DATA_CHANNELS; i ++)
			{
				m_liveBuffer[i] = new Plot();
				// c_DefaultColors is indexed by channel, so it needs at least MAX_DATA_CHANNELS
				// entries.
				m_liveBuffer[i].Color = c_DefaultColors[i];
			}
			
			BufferSize = m_bufferSize;
	
		}
		
	
		#region Component Designer generated code
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;


		protected override void Dispose( bool disposing )
		{
			if (disposing)
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		/// <summary>
		/// Docks the scroll bar to the bottom edge and routes its Scroll events to
		/// ScrollBar_Scroll.
		/// </summary>
		private void InitializeComponent()
		{
			this.ScrollBar = new System.Windows.Forms.HScrollBar();
			this.SuspendLayout();
			// 
			// ScrollBar
			// 
			this.ScrollBar.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.ScrollBar.Location = new System.Drawing.Point(0, 168);
			this.ScrollBar.Name = "ScrollBar";
			this.ScrollBar.Size = new System.Drawing.Size(168, 20);
			this.ScrollBar.TabIndex = 0;
			this.ScrollBar.Scroll += new ScrollEventHandler(this.ScrollBar_Scroll);
			// 
			// StripChart
			// 
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.ScrollBar});
			this.Name = "StripChart";
			this.ResumeLayout(false);

		}
		
		#endregion
		#region Design Time interface support
		/// <summary>
		/// Performs the deferred mode switch. Entering history mode snapshots the ring and shows
		/// the newest window; leaving it rebuilds the live window. At design time the scroll bar is
		/// just hidden.
		/// </summary>
		protected override void InvokePendingActions()
		{
			if (ActionPending("HistoryMode"))
			{
				if (!DesignMode)
				{
					if (m_bHistoryMode)
					{ 
						// History Mode was Set to True
						TransitionFromLiveModeToHistoryMode();
						ShowHistory();
					}
					else
					{
						// History Mode was set to False
						TransitionFromHistoryModeToLiveMode();
					}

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
		/// While history mode is on, base.RunBlock is skipped.
		/// </summary>
		protected override void RunBlock()
		{
			if (!m_bHistoryMode)
				base.RunBlock();
		}

		/// <summary>
		/// Overridden with an empty body, so the base implementation is not run.
		/// </summary>
		protected override void GenerateDataEvents()
		{
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			// DesignMode is only reliable once the control is sited, so the axes receive it here
			// rather than in the constructor.
			m_xAxis.DesignMode = DesignMode;
			m_yAxis.DesignMode = DesignMode;

		}

		/// <summary>
		/// A left click inside the x-axis rectangle toggles history mode. This works only when the
		/// buffer holds more points than one screen.
		/// </summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (!DesignMode)
			{
				if(e.Button == MouseButtons.Left && this.BufferSize > this.DisplaySize)
				{
					int x = e.X;
					int y = e.Y;
					Point p = new Point(x,y);
					if(this.XRectangle.Contains(p))
					{
						if(m_bHistoryMode)
							this.HistoryMode = false;
						else
							this.HistoryMode = true;
					}

				}
			}
		}
		/// <summary>
		/// Shows a hand cursor over the x axis whenever clicking there would toggle history mode.
		/// </summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (!DesignMode)
			{
				if (this.BufferSize > this.DisplaySize)
				{
					int x = e.X;
					int y = e.Y;
					Point p = new Point(x,y);
					if (this.XRectangle.Contains(p))
					{
						if (this.Cursor != Cursors.Hand)
							this.Cursor = Cursors.Hand;
					}
					else
					{
						if (this.Cursor != Cursors.Arrow)
							this.Cursor = Cursors.Arrow;
					}
				}
				
			}
		}

		#endregion

		/// <summary>
		/// Unrolls the live ring into m_historyBuffer, oldest point first. Before the ring fills,
		/// copying starts at slot 0. After it fills, the oldest point sits at m_displayTo, so with
		/// a buffer of 1000 and m_displayTo 300 the copy runs 300 to 999, then 0 to 299. The scroll
		/// bar starts at its maximum, which is the newest window.
		/// </summary>
		protected void TransitionFromLiveModeToHistoryMode()
		{
			
			ScrollBar.Visible = true;
			ScrollBar.Enabled = true;
			ScrollBar.Maximum = m_scrollBarMax;
			ScrollBar.Value = ScrollBar.Maximum;
			m_pointCounterSave = m_liveLeadingPointCounter;
			int index = 0;
			for (int plotIndex = 0; plotIndex < m_plotCount; plotIndex ++)
			{
				if (m_pointsInBuffer < m_bufferSize)		// if we have not wrapped around, copy from the start
					index = 0;
				else
					index = m_displayTo;				// otherwise copy relative starting

				for (int i = 0; i < m_pointsInBuffer; i++) // we need to copy exactly the number of data points we know we have in the buffer 
				{
					if (index >= m_bufferSize)					// wrap around buffer if we reach the end
						index = 0;

					m_historyBuffer[plotIndex,i] = m_liveBuffer[plotIndex][index];
					index ++;	
				}
			}

		}


		/// <summary>
		/// Reallocates m_displayBuffer for the live window, because ShowHistory filled it with
		/// m_displaySize columns. A wrapped window with from 950 and to 50 in a buffer of 1000
		/// holds 100 points.
		/// </summary>
		protected void TransitionFromHistoryModeToLiveMode()
		{
			ScrollBar.Visible = false;
			ScrollBar.Enabled = false;

			

			if (m_pointsInBuffer > 0)
			{
				int displaySize;
				if (m_displayTo > m_displayFrom)
					displaySize = m_displayTo - m_displayFrom;
				else
					displaySize = m_bufferSize - (m_displayFrom - m_displayTo);
			
				m_displayBuffer = new double[m_plotCount,displaySize];
				for (int i = 0; i < m_plotCount; i++)		// loop for each plot
				{
					int displayCounter = m_displayFrom;
					for (int j = 0; j < displaySize; j++)
					{
						m_displayBuffer[i,j] = m_liveBuffer[i][displayCounter];
						displayCounter ++;
						if (displayCounter >= m_bufferSize)
							displayCounter = 0;
					}

				}

			}

		}

		/// <summary>
		/// Builds the major and minor tick positions as Hashtables keyed by label text, then passes
		/// them to ScrollableAxis.Draw. With no data, the axis draws its own defaults.
		/// </summary>
		protected override void DrawXAxis(Graphics g)
		{
			Rectangle plotRectangle = PlotRectangle;
			Rectangle yRect = YRectangle;

            ScrollableAxis scrAxis = m_xAxis as ScrollableAxis;
			int fontHeight = m_xAxis.LabelFont.Height;
			Rectangle xRect = new Rectangle(plotRectangle.X,
				yRect.Bottom,
				plotRectangle.Width,2*fontHeight);

			if (DesignMode || m_plotCount == 0 || m_displayBuffer == null)
			{
				m_xAxis.Draw(g,xRect);
			}
			else
			{
				Hashtable majorTicks = new Hashtable();
				Hashtable minorTicks = new Hashtable();

				// Despite its name, this is pixels per sample interval: 500 px over 100 intervals
				// gives 5.
				float pointsPerPixel = (float)xRect.Width / (float)(m_displaySize - 1);
				float tickWidth = (float)xRect.Width / (m_xAxis.MajorTickCount + 1);
				// Samples per major tick. With MajorTickCount 4 on 500 px, tickWidth is 100 px,
				// and 100 / 5 gives 20 samples.
				float tickWidthDivPPP = tickWidth / pointsPerPixel;

				int displayBufferSize = m_displayBuffer.Length / m_plotCount;
				
				int leadingPointCounter;
				// Empty slots at the left while the window is not yet full. For example,
				// m_displaySize 101 with 40 points gives 61.
				int numBackPoints = m_displaySize - displayBufferSize;

				float xTickLoc;
				float curXTickLoc;

				DateTime showStartTime;
				// The history view labels from the first-sample time; the live view labels from
				// the display origin.
				if (m_bHistoryMode)
				{
					leadingPointCounter = m_historyLeadingPointCounter;
					showStartTime = this.m_dataStartTime;
				}
				else
				{
					leadingPointCounter = m_liveLeadingPointCounter;
					showStartTime = this.m_displayStartTime;
				}

				// Builds a composite format such as "{0:f2}" when LabelPrecision is 2.
				string strformatString = "0:f" + scrAxis.LabelPrecision.ToString() ;
				string tickFormat = "{" + strformatString + "}";
				string tickLabel;
				double xTickValue = 0;

				// draw left of zero
				if (numBackPoints > 0)
				{
					// Starts at the x of the first data point and steps left by whole tick widths
					// past the edge, lowering the value each time. This keeps one tick exactly on
					// the first point with value 0.
					xTickLoc = (float)numBackPoints/(float)(this.m_displaySize-1) * xRect.Width;
					xTickLoc += xRect.Left;
					
					while (xTickLoc > xRect.Left - 1)
					{
						xTickLoc -= tickWidth;
						if (!m_DateTimeMode)
							xTickValue -= (float)m_stepSize * tickWidthDivPPP;
						else
							xTickValue -= tickWidthDivPPP / this.m_stepSize;
					}
					curXTickLoc = xTickLoc;
					
					
					// Hashtable.Add throws on a repeated label, for example two ticks formatting
					// to the same time text. In DateTimeMode the catch then stores that tick under
					// a numeric label prefixed with "Placeholder".
					while ((curXTickLoc += tickWidth) < xRect.Right + 1)
						{
						if (!m_DateTimeMode)
						{
							xTickValue += (float)m_stepSize * tickWidthDivPPP;
							tickLabel = String.Format(tickFormat,xTickValue);
							majorTicks.Add(tickLabel, curXTickLoc);
						}
						else
						{
							try
							{
								xTickValue += tickWidthDivPPP / this.m_stepSize;
								tickLabel = showStartTime.AddSeconds(xTickValue).ToString(m_strDateTimeFormat);
								majorTicks.Add(tickLabel, curXTickLoc);
							}
							catch
							{
								tickLabel = "Placeholder" + String.Format(tickFormat,xTickValue);
								majorTicks.Add(tickLabel, curXTickLoc);
							}
						}
					}
				}
				else
				{
					xTickLoc = xRect.Left;
					// In live DateTime mode a large counter is folded back into range. With buffer
					// 1000 and display 101, a counter of 1900 becomes 899 + 2001 % 1000 = 900.
					if (m_DateTimeMode && !m_bHistoryMode && leadingPointCounter > this.m_bufferSize * 2 - this.m_displaySize)
						leadingPointCounter = this.m_bufferSize - this.m_displaySize + (leadingPointCounter+this.m_displaySize) % this.m_bufferSize;
					if (leadingPointCounter > 0)
					{
						// Shifts the origin left by the samples that have scrolled off, so ticks
						// move with the data. A counter of 3 at 5 px per sample starts 15 px
						// before the edge.
						xTickLoc -= leadingPointCounter * pointsPerPixel;
					}
					xTickValue = 0;
					curXTickLoc = xTickLoc;

					// A zero label is placed at the left edge only when nothing has scrolled off
					// yet.
					if (leadingPointCounter == 0) // add the first point with value 0
					{
						if (!m_DateTimeMode)
						{
							tickLabel = String.Format(tickFormat,xTickValue);
							majorTicks.Add(tickLabel, curXTickLoc);
						}
						else
						{
							try
							{
								tickLabel = showStartTime.ToString(m_strDateTimeFormat);
								majorTicks.Add(tickLabel, curXTickLoc);
							}
							catch
							{
								tickLabel = "Placeholder" + String.Format(tickFormat,xTickValue);
								majorTicks.Add(tickLabel, curXTickLoc);
							}
						}

					}
					while ((curXTickLoc += tickWidth) <= xRect.Right + 1)
					{
						if (!m_DateTimeMode)
						{
							xTickValue += (float)m_stepSize * tickWidthDivPPP;
							// Ticks that still fall left of the axis after rounding are stepped
							// past without a label.
							if ((int)(System.Math.Round(curXTickLoc)) >= xRect.Left)
							{
								tickLabel = String.Format(tickFormat,xTickValue);
								majorTicks.Add(tickLabel, curXTickLoc);
							}
						}
						else
						{
							try
							{
								xTickValue += tickWidthDivPPP / this.m_stepSize;							
								if ((int)System.Math.Round(curXTickLoc) >= xRect.Left)
								{
									tickLabel = showStartTime.AddSeconds(xTickValue).ToString(m_strDateTimeFormat);
									majorTicks.Add(tickLabel, curXTickLoc);
								}
									
							}
							catch
							{
								tickLabel = "Placeholder" + String.Format(tickFormat,xTickValue);
								majorTicks.Add(tickLabel, curXTickLoc);
							}
						}
					}
				}
				
				// now compute minor ticks;
				float minorTickWidth = tickWidth / (m_xAxis.MinorTickCount + 1);
				

				// Searches for the leftmost major tick, starting from a very large sentinel.
				float firstTickLoc = 2147483647;
				foreach (float tickLoc in majorTicks.Values)
				{
					if (tickLoc < firstTickLoc)
						firstTickLoc = tickLoc;
				}
				// Minor ticks start one major interval before the first major tick, and only those
				// at or right of the left edge are kept. After each major tick, MinorTickCount + 1
				// further ticks are added up to the right edge. A running counter keeps their keys
				// unique.
				curXTickLoc = firstTickLoc -= tickWidth;
				int minorCounter = 0;
				for (int i = 0;i <= m_xAxis.MinorTickCount;i++)
				{
					tickLabel = minorCounter.ToString();
					if (curXTickLoc >= xRect.Left)
					{
						minorTicks.Add(tickLabel, curXTickLoc);
						minorCounter ++;
					}
					curXTickLoc += minorTickWidth;
				}
				foreach (float tickLoc in majorTicks.Values)
				{
					curXTickLoc = tickLoc;
					for (int i = 0; i <= m_xAxis.MinorTickCount; i++)
					{
						tickLabel = minorCounter.ToString();
						if (curXTickLoc <= xRect.Right)
						{
							minorTicks.Add(tickLabel, curXTickLoc);
							minorCounter ++;
						}
						curXTickLoc += minorTickWidth;
					}
				}
				scrAxis.Draw(g,xRect,majorTicks,minorTicks);
			
			}
			// Stores the rectangles that the other drawing and hit tests use.
			PlotRectangle = plotRectangle;
			m_xAxisRectangle = xRect;

		}
		/// <summary>
		/// Paints the background, an optional gradient for a highlighted surface, the grid and a
		/// border, then each visible plot as joined line segments. The clip is shrunk 2 px
		/// vertically so lines stay off the border.
		/// </summary>
		protected override void DrawPlots( Graphics g )
		{
			Rectangle r = PlotRectangle;

			Region saveRegion = g.Clip;

			Rectangle newClipRegion = r;
			newClipRegion.Inflate(0,-2);
			g.Clip = new Region(newClipRegion);

			

			g.FillRectangle(new SolidBrush(m_plotBackground),m_plotRectangle);

			if (m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush brush = new LinearGradientBrush(m_plotRectangle, 
					Color.FromArgb(120, Color.WhiteSmoke), 
					Color.FromArgb(120, GDIHelper.DarkenBy(m_plotBackground, 64)), 
					LinearGradientMode.Horizontal);
				g.FillRectangle(brush, m_plotRectangle);
				brush.Dispose();
			}

			DrawGrids(g);
			ControlPaint.DrawBorder3D(g,m_plotRectangle,Border3DStyle.SunkenInner);
			if (!DesignMode )
			{
				
				if (m_displayBuffer != null)
				{
					// At least two samples are needed to draw a segment.
					int numSamples = m_displayBuffer.Length / m_plotCount;
					if (numSamples > 1)
					{
						SmoothingMode smMode = g.SmoothingMode;
						g.SmoothingMode = SmoothingMode.HighQuality;
						r.Inflate(0,-2);
						// compute device to user scale conversion
						float pixWide = (float)(r.Right - r.Left) / (float)(this.m_displaySize-1);
						float yAxisRange = (float)(r.Bottom - r.Top) / (float)(m_yAxis.MaxValue - m_yAxis.MinValue);

						for (int i = 0; i < m_plotCount; ++i)
						{
							if (m_liveBuffer[i].Visible)
							{
								// Right-aligns the data so the newest sample sits at the right
								// edge. With display 101 and 41 samples, the first point sits 60
								// intervals in.
								float startX = r.X + pixWide * ((float)m_displaySize - (float)numSamples);
								// The y axis is flipped so that MinValue lands on the bottom edge.
								float startY = r.Bottom - yAxisRange * ((float)m_displayBuffer[i,0] - (float)m_yAxis.MinValue);
								Color c = m_liveBuffer[i].Color;
								int w = m_liveBuffer[i].Width;
								DashStyle s = m_liveBuffer[i].Style;
								float lastX = startX;
								float lastY = startY;
								Pen linePen = new Pen(c,w);
								linePen.DashPattern = new float[] { 6,1,3,1 };
								linePen.DashStyle = s;
								using (linePen)
								{
									for(int j = 1; j < numSamples; j++)
									{
										PointF pt0 = new PointF(lastX,lastY);

										lastX = startX + pixWide * j;
										lastY = r.Bottom - yAxisRange * ((float)m_displayBuffer[i,j] - (float)m_yAxis.MinValue);
										
										PointF pt1 = new PointF(lastX,lastY);

										g.DrawLine(linePen,pt0,pt1);
									}
								}
							}

						}
						// Restores the caller's smoothing mode, and the clip below.
						g.SmoothingMode = smMode;
					}

				}

			}
			g.Clip = saveRegion;
			PlotRectangle = r;
		}

		/// <summary>
		/// Sets the y range from the visible plots. History mode scans every buffered point, while
		/// live mode scans only the displayed window. A 10% margin is added: lower 2 and upper 12
		/// give 1 to 13. Flat data at zero becomes -1 to 1; flat data at 5 becomes 4.5 to 5.5.
		/// </summary>
		protected override void ApplyAutoScaling()
		{
			if (m_displayBuffer == null)
				return;
			if (!DesignMode && m_autoScale != AutoScale.None &&  m_plotCount > 0 && m_displayBuffer.Length > 0)
			{

				m_bScaling = true;
				double lower = double.MaxValue;
				double upper = double.MinValue;
				if (m_bHistoryMode)
				{
					for (int i = 0; i < m_plotCount; i ++)
					{
						if (m_liveBuffer[i].Visible)
						{
							for (int j = 0; j < m_pointsInBuffer; j ++)
							{
								lower = System.Math.Min(m_historyBuffer[i,j],lower);
								upper = System.Math.Max(m_historyBuffer[i,j],upper);
							}
						}
					}
				}
				else
				{
					int numSamples = m_displayBuffer.Length / m_plotCount;
					for (int i = 0; i < m_plotCount; i++)
					{
						if (m_liveBuffer[i].Visible)
						{
							for (int j = 0; j < numSamples; j ++)
							{
								lower = System.Math.Min(m_displayBuffer[i,j],lower);
								upper = System.Math.Max(m_displayBuffer[i,j],upper);
							}
						}
					}
				}
				double range = upper - lower;
				if (System.Math.Abs(range) > 0)
				{
					if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
						m_yAxis.MaxValue = upper + 0.1 * range;
					if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
						m_yAxis.MinValue = lower - 0.1 * range;
				}
				else
				{
					// message out of range
					if (upper == 0)
					{
						
							m_yAxis.MaxValue = 1;
							m_yAxis.MinValue = -1;
						
					}
					else
					{
						if (m_autoScale == AutoScale.Max || m_autoScale == AutoScale.Both)
							m_yAxis.MaxValue = upper + Math.Abs(0.1 * upper);
						if (m_autoScale == AutoScale.Min || m_autoScale == AutoScale.Both)
							m_yAxis.MinValue = lower - Math.Abs(0.1 * lower);
					}
				}
				m_bScaling = false;
			}

		}

		protected void UpdateDisplayBuffer()
		{
			// The history path is used when the ring is larger than one screen.
			if (this.m_bufferSize > m_displaySize)
				UpdateDisplayWithHistory();
			else
				UpdateDisplayWithNoHistory();
			
		}

		/// <summary>
		/// Advances the live window by m_sampleCount and keeps it at most m_displaySize wide. With
		/// buffer 1000 and display 101, after 150 points m_displayTo is 150 and m_displayFrom is
		/// 49. From 899 to 1000, a write of 10 wraps m_displayTo to 10 and moves m_displayFrom to
		/// 909, leaving 101 points. Indices advance in history mode too, but m_displayBuffer is
		/// then left alone.
		/// </summary>
		protected void UpdateDisplayWithHistory()
		{

			
			// if we have n more data points that we can fit in the buffer
			if (m_pointsInBuffer < m_bufferSize)
			{
				m_pointsInBuffer += m_sampleCount;
				if (m_pointsInBuffer > m_bufferSize)
				{
					m_pointsInBuffer = m_bufferSize;
				}
			}
			m_displayTo += m_sampleCount;

			if (m_displayTo > m_bufferSize)
				m_displayTo -= m_bufferSize;

			if (m_displayTo - m_displayFrom  > m_displaySize)
				m_displayFrom = m_displayTo - m_displaySize;
            	

			else if (m_displayFrom > m_displayTo)
			{
				// the buffer has wrapped around;  to keep track of the points that are being displayed,  shift one wrapper
				// around below since the number of points in the buffer is greater than the number of points displayed.
				m_displayFrom += m_sampleCount;
			}
			
			if (m_displayFrom >= m_bufferSize)
				m_displayFrom -= m_bufferSize;

			int displayBufferSize;
			if (m_displayTo > m_displayFrom)
				displayBufferSize = m_displayTo - m_displayFrom;
			else
				displayBufferSize = m_bufferSize - (m_displayFrom - m_displayTo);


			if (!m_bHistoryMode)
			{
				// the displayBuffer is limited to the length of what we need to 
				// display, which is determined by the width since leading points will 
				// shrink when displayBufferSize is smaller than the width
				
				m_displayBuffer = new double[m_plotCount,displayBufferSize];
					for (int i = 0; i < m_plotCount; i++)
					{					
						int displayIndex = m_displayFrom;
						for (int j = 0; j < displayBufferSize; j ++)
						{
							m_displayBuffer[i,j] = m_liveBuffer[i][displayIndex];
							displayIndex ++;
							if (displayIndex >= m_bufferSize)
								displayIndex = 0;
						}
							

					}
				// Follows m_displayFrom and stops updating once it reaches m_scrollBarUpperLimit
				// (899 for buffer 1000 and display 101).
				if (m_scrollBarMax < m_scrollBarUpperLimit)
					m_scrollBarMax = m_displayFrom;
			}
			
			// The first time the window start moves off 0, the whole offset is added; after that,
			// each write adds its sample count.
			if (m_displayFrom > 0)
			{
				if (m_liveLeadingPointCounter == 0)
					m_liveLeadingPointCounter += m_displayFrom; // add the first point
				else
					m_liveLeadingPointCounter += m_sampleCount;
			}
		}

		/// <summary>
		/// Used when the ring is exactly one window wide, which the BufferSize setter allows as its
		/// minimum. The window is every point in the buffer. m_displayFrom stays at 0 until
		/// m_displayTo wraps; after that it slides forward with each write.
		/// </summary>
		protected void UpdateDisplayWithNoHistory()
		{
			// if we have n more data points that we can fit in the buffer
			if (m_pointsInBuffer < m_bufferSize)
			{
				m_pointsInBuffer += m_sampleCount;
				if (m_pointsInBuffer > m_bufferSize)
				{
					m_pointsInBuffer = m_bufferSize;
				}
			}
			m_displayTo += m_sampleCount;

			if (m_displayTo > m_bufferSize)
			{
				m_displayTo -= m_bufferSize;
				m_bRecycle = true;
			}

			if (m_bRecycle)
				m_displayFrom += m_sampleCount;

			if (m_displayFrom >= m_bufferSize)
				m_displayFrom -= m_bufferSize;

			int displayBufferSize = m_pointsInBuffer;


			if (!m_bHistoryMode)
			{
				// the displayBuffer is limited to the length of what we need to 
				// display, which is determined by the width since leading points will 
				// shrink when displayBufferSize is smaller than the width
				
				m_displayBuffer = new double[m_plotCount,displayBufferSize];
					for (int i = 0; i < m_plotCount; i++)
					{					
						int displayIndex = m_displayFrom;
						for (int j = 0; j < displayBufferSize; j ++)
						{
							m_displayBuffer[i,j] = m_liveBuffer[i][displayIndex];
							displayIndex ++;
							if (displayIndex >= m_bufferSize)
								displayIndex = 0;
						}
							

					}
				if (m_scrollBarMax < m_scrollBarUpperLimit)
					m_scrollBarMax = m_displayFrom;
			}
			
			if (m_bRecycle)
			{
				if (m_liveLeadingPointCounter == 0)
					m_liveLeadingPointCounter += m_displayFrom; // add the first point
				else
					m_liveLeadingPointCounter += m_sampleCount;
			}

		}

		/// <summary>
		/// Copies m_displaySize points from m_historyBuffer, starting at the scroll value. While
		/// the ring is not yet full, the scroll value equals the number of points left of the
		/// window. Once full, it is offset from the saved counter: saved 500, maximum 899 and value
		/// 800 give 401. Only the plot and axis area is invalidated.
		/// </summary>
		protected void ShowHistory()
		{
			if (m_displayBuffer != null && ScrollBar.Maximum > 1)
			{
			
				if (m_pointsInBuffer < m_bufferSize)
					m_historyLeadingPointCounter = ScrollBar.Value;
				else
				{
					m_historyLeadingPointCounter = m_pointCounterSave - (ScrollBar.Maximum - ScrollBar.Value);
				}
				
				int scrollCounter;

				for (int i = 0; i < m_plotCount; i++)
				{					
					scrollCounter = ScrollBar.Value;

					for (int j = 0; j < m_displaySize; j ++)
					{
						m_displayBuffer[i,j] = m_historyBuffer[i,scrollCounter];
						scrollCounter ++;
						if (scrollCounter >= m_bufferSize)
							scrollCounter = 0;
					}
							

				}
				Rectangle r = Rectangle.Union(PlotRectangle,XRectangle);
				Invalidate(r);
			}

		}
		
		/// <summary>
		/// Refills the existing m_displayBuffer from the live window, reusing the array rather than
		/// allocating, so the array must already be at least that wide.
		/// </summary>
		protected void RestoreDisplayBuffer()
		{
			int displayBufferSize;

			if (m_displayTo > m_displayFrom)
				displayBufferSize = m_displayTo - m_displayFrom;
			else
				displayBufferSize = m_bufferSize - (m_displayFrom - m_displayTo);

			for (int i = 0; i < m_plotCount; i++)
			{					
				int displayIndex = m_displayFrom;
				for (int j = 0; j < displayBufferSize; j ++)
				{
					m_displayBuffer[i,j] = m_liveBuffer[i][displayIndex];
					displayIndex ++;
					if (displayIndex >= m_bufferSize)
						displayIndex = 0;
				}
							

			}
		}

		/// <summary>
		/// Every m_liveBuffer entry must be non-null. The history buffer always has
		/// MAX_DATA_CHANNELS rows, so a change in plot count needs no reallocation.
		/// </summary>
		protected void AllocateBuffers()
		{
			
			for(int i = 0; i < MAX_DATA_CHANNELS; i++)
				m_liveBuffer[i].Size = m_bufferSize;
			m_historyBuffer = new double[MAX_DATA_CHANNELS,m_bufferSize];

		}

		/// <summary>
		/// Each scroll records the position and recopies the matching history window.
		/// </summary>
		private void ScrollBar_Scroll(object sender, ScrollEventArgs e)
		{
			m_scrollBarPosition = ScrollBar.Value;
			ShowHistory();

		}

		/// <summary>
		/// At design time this opens StripChartEditor on the control and returns false if that
		/// throws. Outside design mode it does nothing and returns true.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
            try
            {
                if (DesignMode)
                {
                    StripChartEditor f = new StripChartEditor();

                    f.EditComponent(null, this);
                }
            }
            catch (Exception)
            {
                return false;
            }
            return true;
		}



	}
}
