/*
 * Draws a vertical thermometer: a scale on the left, a narrow bar beside it that rises from a
 * bulb, a caption strip, and a box showing the value as text. Value accepts a number, clamped to
 * the scale, or a one-dimensional array whose items are averaged; other input records an exception
 * instead. OnPaint lays out the strips and passes the remaining space to DrawVerticalBar. That
 * method sizes the scale, bar and bulb from the available width, draws them, and calls
 * DrawQuickBarV to fill the bar in normal and alarm colours. CalculateBarPosition maps values to
 * pixel rows using the scale rectangle that DrawVerticalBar stores, so its rows only mean
 * something after a paint.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Windows.Forms;
using System.Reflection;

namespace TalroRix.VI
{
	// ------------------------------------------------------------------
	// ToolboxBitmap(typeof(Thermometer))
	// ------------------------------------------------------------------
	[ToolboxBitmap(typeof(Thermometer))]
	// ------------------------------------------------------------------
	// Editor
	// ------------------------------------------------------------------
	[Editor(typeof(BarMeterEditor), typeof(System.ComponentModel.ComponentEditor))]
	// ------------------------------------------------------------------
	// DefaultEvent
	// ------------------------------------------------------------------
	[DefaultEvent("PreRunBlock")]
	// ------------------------------------------------------------------
	// Obfuscation(Exclude=true)
	// ------------------------------------------------------------------
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class Thermometer: BaseDisplayControl
	{
		private System.ComponentModel.Container components;

		/// <summary>
		/// Holds the range, ticks, labels, and both alarm thresholds and colours; most public
		/// properties below simply forward to it and repaint.
		/// </summary>
		private AlarmedLinearScale	m_scale;
		/// <summary>
		/// Set on every DrawVerticalBar call and read by CalculateBarPosition, which maps values to
		/// rows inside it.
		/// </summary>
		private Rectangle			m_scaleRectangle;
		private Rectangle			m_barRectangle;
		/// <summary>
		/// Point for the current value, stored by DrawQuickBarV on each paint.
		/// </summary>
		private	Point				m_barPosition;
		private Color				m_barColor;

		// ******************************************************************
		// Thermometer::Constructor
		// ******************************************************************
		public Thermometer()
		{
			InitializeComponent();
			CheckLicense();

			m_scale								= new AlarmedLinearScale(AxisPlacement.Left);
			m_scale.LabelsVisible				= true;
			m_scale.LabelPrecision				= 0;
			m_scale.LabelFont					= new Font("Arial", 8);
			m_scale.LowAlarmColor				= Color.SlateGray;
			m_scale.HighAlarmColor				= Color.Gold;
			m_scale.MaxValue					= (decimal)100.0;
			m_scale.HighAlarmValue				= (decimal)75.0;
			m_scale.LowAlarmValue				= (decimal)25.0;
			m_strHelpUrl						= "Controls\\GUI\\Thermometer_control.htm";
			m_controlSurface					= ControlSurface.Highlighted;
			m_border							= Border.Etched;
			m_barColor							= Color.IndianRed;
			
			// Starts at the scale minimum, so the bar and the value text begin at the bottom of
			// the range.
			m_value = m_internalValue			= m_scale.MinValue;

		}

		// ******************************************************************
		// Thermometer::Dispose
		// ******************************************************************
		protected override void Dispose( bool disposing )
		{
			if( disposing )
				if(components != null)
					components.Dispose();
			base.Dispose( disposing );
		}
		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}
		#endregion

		// ******************************************************************
		// Thermometer::DefaultSize
		// ******************************************************************
		protected override Size DefaultSize
		{
			get { return new Size(64, 200); }
		}

		// ******************************************************************
		// Thermometer::OnResize
		// ******************************************************************
		protected override void OnResize(EventArgs e)
		{
			base.OnResize (e);	// will force repaint
			
			// ensure reasonable minimum sizes
			if(DesignMode)
			{
				// Only in the designer is the size held to at least 20 by 20 pixels; at run time
				// any size is accepted.
				Height = Math.Max(Height, 20);
				Width = Math.Max(Width, 20);
			}

			Refresh();		// force repaint
		}

		// ******************************************************************
		// Thermometer::OnPaint
		// ******************************************************************
		[Obfuscation(Exclude=false)]
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rect = ClientRectangle;
			PaintBuffer buffer = new PaintBuffer(e, rect);
			Graphics g = buffer.Graphics;

			try{			
				// Draw the background
				g.FillRectangle(new SolidBrush(BackColor), rect);
				// Draw control surface
				if(m_controlSurface == ControlSurface.Highlighted)
				{
					LinearGradientBrush sbrush = new LinearGradientBrush(rect, 
						Color.FromArgb(120, Color.WhiteSmoke),
						Color.FromArgb(120, GDIHelper.DarkenBy(BackColor, 64)), 
						LinearGradientMode.ForwardDiagonal);
					
					g.FillRectangle(sbrush, rect);
					sbrush.Dispose();
				}

				// Draw the border
				Rectangle rc = rect;
				rc.Width -= 1;
                rc.Height -= 1;
				GDIHelper.DrawBorder(g, BackColor, rc, m_border, 2);

				// Smoothing is switched on after the border, so the caption, scale, bar and bulb
				// are anti-aliased but the border is not.
				g.SmoothingMode	= SmoothingMode.HighQuality;

				Rectangle drawingRectangle	= rect;

				// First caption part to get us oriented
				if(m_caption.Visible)
				{
					m_caption.Rectangle = CalculateCaptionRectangle(rect);
					m_caption.Draw(g, m_caption.Rectangle);

					// The caption's height is removed from the bar space; when the caption sits at
					// the top, the remaining space is also moved down below it.
					drawingRectangle.Height -= m_caption.Rectangle.Height;

					// caption at top
					if(m_caption.Placement == CaptionPlacement.Top)
						drawingRectangle.Offset(0, m_caption.Rectangle.Height);
				}

				// Draw the ReadOnly display Value

				string strLabelVal = GetDisplayValue(m_internalValue);
				
				if(m_displayValue.Visible)
				{
					// The value box goes just above a bottom caption, or otherwise at the bottom
					// of the control, and its height is taken off the bar space.
					m_displayValue.Rectangle = CalculateValueRectangle(g, ClientRectangle, m_caption.Rectangle, strLabelVal);
					drawingRectangle.Height -= m_displayValue.Rectangle.Height;
					m_displayValue.Rectangle.Offset(0, -2);
				}

				// Margins around the bar area are 6 px on every side with a caption, and 12 px at
				// top and bottom without one.
				if(m_caption.Visible)
					drawingRectangle.Inflate(-6, -6);
				else
					drawingRectangle.Inflate(-6, -12);

				DrawVerticalBar(g, drawingRectangle);

				// Draw ReadOnly display
				if(m_displayValue.Visible && m_displayValue.Rectangle != Rectangle.Empty)
				{
					// The value box is drawn after the bar, and its rectangle is added to the
					// region DrawVerticalBar has just rebuilt, so a value change repaints both.
					m_displayValue.Draw(g, m_displayValue.Rectangle, strLabelVal);
					m_updateRgn.Union(m_displayValue.Rectangle);
				}
			}
			catch(Exception ex)
			{
				// Any failure in layout or drawing, such as MaxValue equal to MinValue, leaves a
				// plain background with a black outline instead of a half-drawn gauge.
				string exception = ex.Message;

				Rectangle rc = ClientRectangle;
				g.SmoothingMode = SmoothingMode.None;
				g.FillRectangle(new SolidBrush(BackColor), rc);
				g.DrawRectangle(Pens.Black, rc);
			}

			buffer.Flush();
		}

		/// <summary>
		/// Initializes control before VI execution (design time, before RunBlock)
		/// </summary>
		protected override void InitLayout()
		{
			base.InitLayout();
			// The scale learns whether it is in the designer before any drawing; at run time the
			// value set before layout is shown on the first paint.
			m_scale.DesignMode = DesignMode;
			if(!DesignMode)
			{
				m_internalValue = m_value;
				Refresh();
			}
		}
		#region Properties
		[Description("The control's value")]
		[TypeConverter(typeof(SimpleObjectConverter))]
		public object Value
		{
			get{return m_value;}
			set
			{ 
				// Each assignment starts with no recorded error; a null value changes nothing at
				// all.
				m_exceptionNotification.Clear();
				if(value != null)
				{
					Type objType = value.GetType();

					if(objType.IsArray)
					{
						Array arr = value as Array;
						int rank = arr.Rank;
						if(rank == 1)
						{
							// calculate average for single dim array
							int length = arr.Length;
							// Items are converted to float and summed. For {10, 20, 30} the sum is
							// 60 and the value becomes 20. The average is not clamped to the
							// scale.
							float sum = 0.0f;
							for(int i = 0; i<length; i++)
							{
								try
								{
									sum += (float)Convert.ChangeType(arr.GetValue(i), TypeCode.Single);
								}
								catch(Exception ex)
								{
									m_exceptionNotification.Exception =
										new NonNumericValueExeption(base.ControlName, "Value", ex);
									// The first item that cannot be converted records
									// NonNumericValueExeption and stops the loop.
									break;
								}
							}
							// An empty array leaves m_value unchanged.
							if(length > 0)
								m_value = (decimal)sum / length;
						}
						else
						{
							// Arrays with more than one dimension are rejected, and m_value keeps
							// its previous number.
							m_exceptionNotification.Exception = 
								new InvalidArrayDimensionException(base.ControlName, "Value", rank, 1);
						}					
					}
					else
					{
						try
						{
							// Single values are converted to decimal and clamped: with a scale
							// from 0 to 100, 150 becomes 100 and -5 becomes 0.
							m_value = (decimal)Convert.ChangeType(value, TypeCode.Decimal);
							if(m_value < m_scale.MinValue)
								m_value = m_scale.MinValue;
							if(m_value > m_scale.MaxValue)
								m_value = m_scale.MaxValue;
						}
						catch(Exception ex)
						{
							m_exceptionNotification.Exception = 
								new NonNumericValueExeption(base.ControlName, "Value", ex);
						}
					}

					// In the designer the new value is shown at once. At run time it is only
					// passed to PropertySet, and the shown value follows when RunBlock copies it.
					if(DesignMode)
					{
						m_internalValue = m_value;
						Refresh();
					}
					else
						PropertySet("Value");
				}
			}
		}

		[Description("The control's maximum value")]
		public decimal MaxValue
		{
			get{return m_scale.MaxValue;}
			set
			{
				m_scale.MaxValue = value;
				Refresh();
			}
		}

		[Description("The control's minimum value")]
		public decimal MinValue
		{
			get{return m_scale.MinValue;}
			set
			{
				m_scale.MinValue = value;
				Refresh();
			}
		}


		[Description("The font used for tick labels")]
		public Font LabelFont
		{
			get{return m_scale.LabelFont;}
			set
			{
				m_scale.LabelFont = value;
				Refresh();
			}
		}

		[Description("The number of significant digits displayed by the tick labels")]
		public int LabelPrecision
		{
			get{return m_scale.LabelPrecision;}
			set
			{
				m_scale.LabelPrecision = value;
				Refresh();
			}
		}

		[Description("The number of significant digits displayed by the tick labels")]
		public Color TickLabelColor
		{
			get{return m_scale.TickLabelColor;}
			set
			{
				m_scale.TickLabelColor = value;
				Refresh();
			}
		}

		[Description("The number of major ticks between the two end points")]
		public int MajorTickCount
		{
			get{return m_scale.MajorTickCount;}
			set
			{
				m_scale.MajorTickCount = value;
				Refresh();
			}
		}

		[Description("The number of minor ticks between each major tick")]
		public int MinorTickCount
		{
			get{return m_scale.MinorTickCount;}
			set
			{
				m_scale.MinorTickCount = value;
				Refresh();
			}
		}

		[Description("The color used for major ticks")]
		public Color MajorTickColor
		{
			get{return m_scale.MajorTickColor;}
			set
			{
				m_scale.MajorTickColor = value;
				Refresh();
			}
		}

		[Description("The color used for minor ticks")]
		public Color MinorTickColor
		{
			get
			{
				return m_scale.MinorTickColor;
			}
			set
			{
				m_scale.MinorTickColor = value;
				Refresh();
			}
		}

		[Description("The color used for the meter's pointer")]
		public Color BarColor
		{
			get{return m_barColor;}
			set
			{
				m_barColor = value;
				Refresh();
			}
		}

		[Description("Enables or disables the low alarm display")]
		public bool LowAlarmEnable
		{
			get{return m_scale.LowAlarmEnable;}
			set
			{
				m_scale.LowAlarmEnable = value;
				Refresh();
			}
		}

		[Description("Enables or disables the high alarm display")]
		public bool HighAlarmEnable
		{
			get{return m_scale.HighAlarmEnable;}
			set
			{
				m_scale.HighAlarmEnable = value;
				Refresh();
			}
		}

		[Description("The value used for the low alarm")]
		public decimal LowAlarmValue
		{
			get{return m_scale.LowAlarmValue;}
			set
			{
				m_scale.LowAlarmValue = value;
				Refresh();
			}
		}

		[Description("The value used for the high alarm")]
		public decimal HighAlarmValue
		{
			get{return m_scale.HighAlarmValue;}
			set
			{
				m_scale.HighAlarmValue = value;
				Refresh();
			}
		}

		[Description("The color used for the low alarm")]
		public Color LowAlarmColor
		{
			get{return m_scale.LowAlarmColor;}
			set
			{
				m_scale.LowAlarmColor = value;
				Refresh();
			}
		}

		[Description("The color used for the high alarm")]
		public Color HighAlarmColor
		{
			get{return m_scale.HighAlarmColor;}
			set
			{
				m_scale.HighAlarmColor = value;
				Refresh();
			}
		}

		/// <summary>
		/// Gives direct access to the scale object; replacing it swaps every scale-backed property
		/// at once and does not repaint.
		/// </summary>
		internal AlarmedLinearScale LinearScale
		{
			get{return m_scale;}
			set{m_scale = value;}
		}
		#endregion

		[Obfuscation(Exclude=false)]
		protected void DrawVerticalBar(Graphics g, Rectangle drawingRectangle)
		{
			// Placement is forced to Left on each call, because the layout below always puts the
			// scale to the left of the bar.
			m_scale.Placement = AxisPlacement.Left;

			m_scaleRectangle				= drawingRectangle;
			float neededWidth;
			if(m_scale.LabelsVisible)
			{
				neededWidth = m_scale.GetMaxLabelSize(g) ;
			}
			else
				neededWidth = 2;

			// The scale is as wide as its widest label plus one label-font height, or 2 plus that
			// height without labels. It then loses 12 px at top and bottom.
			m_scaleRectangle.Width			= (int)neededWidth + m_scale.LabelFont.Height;
			m_scaleRectangle.Inflate(0, -12);

			// Calculate the remaining width
			int remainingWidth				= drawingRectangle.Width - m_scaleRectangle.Width - 2;
			// Lets take 1/4 of the total width, leaving 3/4 for the bar itself as well as
			// allowing for a 1/8 width gap between the left and the floating ball
			m_scaleRectangle.Offset(remainingWidth/8, 0);

			// We can calculate the floating balls radius simply here :
			double radius					= remainingWidth/2;
			// Pythagoras
			double height					= remainingWidth/4; 
			// drop is how far below the top of the bulb its width narrows to the bar's width,
			// whose half is remainingWidth/4. Example: remainingWidth 40 gives radius 20,
			// half-width 10 and drop 20 - 17.32, truncated to 2, so the scale and the bar each
			// lose 38 px of height to make room for the bulb.
			int drop						= (int)(radius - Math.Sqrt(radius*radius - height*height));
			m_scaleRectangle.Height			-= remainingWidth - drop;

			// Draw the scale
			m_scale.Draw(g, m_scaleRectangle);

			// Now work out the bar's rectangle
			m_barRectangle					= drawingRectangle;
			// The bar starts 2 px right of the scale, first takes the full remaining width, and
			// loses 10 px at top and bottom.
			m_barRectangle.X				= m_scaleRectangle.Right + 2;
			m_barRectangle.Width			= remainingWidth;
			m_barRectangle.Inflate(0, -10);				// 10 pixels off each side
			m_barRectangle.Height			-= remainingWidth - drop;
			/* the bar will flow down to the top of the float -
			 * this will allow for a nice smooth effect when the bar
			 * rises into a higher alarm color and the bar is halfway
			 * up the float */
			m_barRectangle.Inflate(- remainingWidth/4, 0);
			// Narrowing by a quarter on each side leaves half the width but moves X, so X is set
			// back to keep the bar against the scale; with remainingWidth 40 the bar is 20 px
			// wide.
			m_barRectangle.X				= m_scaleRectangle.Right + 2;

			// Draw the background
			g.FillRectangle(new SolidBrush(GDIHelper.DarkenBy(BackColor, 128)), m_barRectangle);

			// Draw the bar's border
			GDIHelper.DrawBorder(g, BackColor, m_barRectangle, Border.Sunken, 2);

			//Draw the floating ball
			Rectangle ballRectangle			= new Rectangle
				(drawingRectangle.X + m_scaleRectangle.Width + 2 - remainingWidth/8,
				m_barRectangle.Bottom - drop, remainingWidth, remainingWidth);

			// The bulb is remainingWidth across and starts a quarter of that width left of the
			// bar, so both share one centre line; its top sits drop pixels above the bar's bottom.
			// Clipping to the area from one pixel above the bar's bottom edge downwards stops the
			// bulb from painting over the bar, and the old clip is restored afterwards.
			Region oldClipRgn				= g.Clip;
			Rectangle allowableClipRect		= new Rectangle
				(ballRectangle.X-2, m_barRectangle.Bottom-1,
				ballRectangle.Width + 4, ballRectangle.Bottom -
				m_barRectangle.Bottom + 4);
			g.Clip							= new Region(allowableClipRect);

			// Draw the ball
			GraphicsPath gp					= new GraphicsPath();
            int diameter					= ballRectangle.Width;
			gp.AddEllipse(ballRectangle);

			PathGradientBrush pgb			= new PathGradientBrush(gp);
			pgb.CenterColor					= Color.White;
			Color centerColor				= m_barColor;
			
			// The bulb takes the low-alarm colour when the low alarm is on and the scale's bottom
			// lies below the threshold, because the bar's lowest section is then drawn in that
			// colour; otherwise it uses the bar colour.
			if(m_scale.LowAlarmEnable && m_scale.MinValue < m_scale.LowAlarmValue)
			{
				centerColor					= m_scale.LowAlarmColor;
			}

			pgb.SurroundColors				= new Color[]{centerColor};
			PointF pt						= pgb.CenterPoint;
			// Moving the gradient's white centre up and left by 28% of the bulb's size puts the
			// highlight off-centre.
			pt.X							-= (int)(0.28 * ballRectangle.Width);
			pt.Y							-= (int)(0.28 * ballRectangle.Height);
			pgb.CenterPoint					= pt;

			Blend blend						= pgb.Blend;
			float[] factors					= blend.Factors;
			factors[0]						= 1.0F;
			pgb.Blend						= blend;
		
			// Render ball
			g.FillEllipse(pgb, ballRectangle);
			pgb.Dispose();

			// Render shine
			LinearGradientBrush shineBrush	= new LinearGradientBrush(ballRectangle, 
				Color.FromArgb(75, Color.White),
				Color.FromArgb(75, centerColor), 
				LinearGradientMode.ForwardDiagonal);
			// A translucent diagonal gradient laid over the bulb adds a second sheen in the same
			// colour.
			g.FillEllipse(shineBrush, ballRectangle);

			shineBrush.Dispose();


			// Bevel the edges
			Color lightColor				= GDIHelper.LightenBy(BackColor, 40);
			Color shadowColor				= GDIHelper.DarkenBy(BackColor, 128);
			GDIHelper.Draw3DEdge(g, ballRectangle, lightColor, shadowColor, 2, Shape3D.Circular, Effect3D.Sunken);

			g.Clip							= oldClipRgn;
			// Update region
			GraphicsPath gpUpdateRgn		= new GraphicsPath();
			gpUpdateRgn.AddRectangle(m_barRectangle);
			// The update region is rebuilt on every paint and holds only the bar, the part that
			// changes with the value; OnPaint then adds the value box.
			m_updateRgn						= new Region(gpUpdateRgn);
			gpUpdateRgn.Dispose();

			// Draw the value bar
			DrawQuickBarV(g, m_barRectangle, m_value, m_scale.LowAlarmColor, m_scale.HighAlarmColor, m_barColor);
		}

		/// <summary>
		/// Draws the quick vertical bar
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void DrawQuickBarV(Graphics g, Rectangle barRectangle, decimal value, Color lowColor, Color highColor, Color normalColor)
		{
			// The fill stays 2 px inside each side of the bar and is moved down 1 px, so the
			// sunken border stays visible.
			barRectangle.Inflate(-2, 0);
			barRectangle.Offset(0, 1);

			// Calculate the bar position
			m_barPosition		= CalculateBarPosition(value);
			// Rows grow downwards, so a larger value gives a smaller Y, and each fill runs from a
			// smaller Y down to a larger one.
			int barPosition		= m_barPosition.Y;
			// Calculate the alarm positions
			int lowPosition		= CalculateBarPosition(m_scale.LowAlarmValue).Y;
			int highPosition	= CalculateBarPosition(m_scale.HighAlarmValue).Y;

			// Initialize the bar locations
			int left			= barRectangle.Left;
			int width			= barRectangle.Right - left;
			int bottom			= barRectangle.Bottom;
			SolidBrush brush;

			// If the alarms are disbaled, fill out the entire bar	  
			if(!m_scale.LowAlarmEnable && !m_scale.HighAlarmEnable)
			{
				// With neither alarm on, the whole column from the value row down is one colour.
				brush				= new SolidBrush(normalColor);
				g.FillRectangle(brush, left, barPosition, width, bottom - barPosition);
			}
				// If the low alarm is enabled
			else if(m_scale.LowAlarmEnable)
			{
				// If the bar is currently at or above the low alarm
				if(value >= m_scale.LowAlarmValue)
				{
					// Fill out the low alarm entity
					brush			= new SolidBrush(lowColor);
					// Example with low 25, high 75, both enabled and value 90: low colour from the
					// 25 row to the bottom, normal colour from the 75 row to the 25 row, and high
					// colour from the value row up to the 75 row.
					g.FillRectangle(brush, left, lowPosition, width, bottom - lowPosition);

					// If the bar is currently higher than the high alarm
					if(value > m_scale.HighAlarmValue)
					{
						// If the high alarm is enabled
						if(m_scale.HighAlarmEnable)
						{
							// First fill out between the low alarm and the high alarm
							brush	= new SolidBrush(normalColor);
							g.FillRectangle(brush, left, highPosition, width, lowPosition - highPosition);

							// Then from the high alarm to the bar
							brush	= new SolidBrush(highColor);
							g.FillRectangle(brush, left, barPosition, width, highPosition - barPosition);
						}
						else
						{
							brush	= new SolidBrush(normalColor);
							// With the high alarm off, everything above the low threshold up to
							// the value is drawn in the normal colour.
							g.FillRectangle(brush, left, barPosition, width, lowPosition - barPosition);
						}
					}
						// Else fill from the low alarm up to the bar
					else
					{
						brush	= new SolidBrush(normalColor);
						g.FillRectangle(brush, left, barPosition, width, lowPosition - barPosition);
					}
						
				}
					// Else fill out the low alarm color
				else
				{
					brush				= new SolidBrush(lowColor);
					// A value below the low threshold paints the whole column from the value down
					// in the low colour.
					g.FillRectangle(brush, left, barPosition, width, bottom - barPosition);
				}
			}
				// Cannot be any low alarm options so these must be high alarm only options
			else
			{
				// If the bar is currently higher than the high alarm
				if(value > m_scale.HighAlarmValue)
				{
					// First fill out the normal color
					brush				= new SolidBrush(normalColor);
					// With only the high alarm on, a value above it gets the normal colour up to
					// the threshold and the high colour beyond.
					g.FillRectangle(brush, left, highPosition, width, bottom - highPosition);

					// Then from the high alarm to the bar
					brush				= new SolidBrush(highColor);
					g.FillRectangle(brush, left, barPosition, width, highPosition - barPosition);
				}
					// Bar is lower than the high alarm so just use the entire bar
				else
				{
					brush				= new SolidBrush(normalColor);
					g.FillRectangle(brush, left, barPosition, width, bottom - barPosition);
				}
			}

			brush.Dispose();
		}

		[Obfuscation(Exclude=false)]
		protected void DrawDisplayValue(Graphics g, Rectangle rc)
		{
		}

		[Obfuscation(Exclude=false)]
		protected Rectangle CalculateValueRectangle(Graphics g,
			Rectangle clientRectangle,
			Rectangle captionRectangle,
			string value)
		{
			Rectangle valRect = Rectangle.Empty;
			// The box is one font height plus 2 px tall and sits directly above a bottom caption,
			// or else at the bottom of the client area. It is narrowed to 1.5 times the text width
			// and centred: a client width of 64 and text 20 px wide give a 30 px box 17 px in from
			// each side.
			int valHeight = m_displayValue.Font.Height + 2;

			if(m_caption.Visible && captionRectangle != Rectangle.Empty)
			{
				if(m_caption.Placement == CaptionPlacement.Bottom)
				{
					valRect.X = captionRectangle.X;
					valRect.Y = captionRectangle.Top - valHeight;
					valRect.Width = clientRectangle.Width;
					valRect.Height = valHeight;

					float strWidth = g.MeasureString(value, m_displayValue.Font).Width * 1.5f;

					valRect.Inflate( -(valRect.Width - (int)strWidth) / 2, 0);
					return valRect;
				}
			}

			valRect.X = clientRectangle.X;
			valRect.Y = clientRectangle.Bottom - valHeight;
			valRect.Width = clientRectangle.Width;
			valRect.Height = valHeight;

			float strWidth2 = g.MeasureString(value, m_displayValue.Font).Width * 1.5f;

			valRect.Inflate( -(valRect.Width - (int)strWidth2) / 2, 0);
			return valRect;
		}

		[Obfuscation(Exclude=false)]
		protected Point CalculateBarPosition(decimal barValue)
		{
			decimal minValue = m_scale.MinValue;
			decimal maxValue = m_scale.MaxValue;
			// Example: a scale from 0 to 100 on a scale rectangle from Y 20 to 180, with value 75,
			// gives 0.75 and row 180 - 0.75 * 160 = 60. Values outside the range give rows outside
			// the scale, and equal min and max make the decimal division throw.
			float posValue = (float)((barValue - minValue) / (maxValue - minValue));
			float position = m_scaleRectangle.Bottom - posValue * (m_scaleRectangle.Bottom - m_scaleRectangle.Top);
			Point ptBar = Point.Empty;
			// X is the bar's centre; DrawQuickBarV uses only Y.
			ptBar.X = (m_barRectangle.Left + m_barRectangle.Right) / 2;
			ptBar.Y = (int)position;

			return ptBar;
		}

		// ******************************************************************
		// Thermometer::ShowPropertyPages
		// ******************************************************************
		protected override bool ShowPropertyPages()
		{
			try
			{
				// The editor opens only in the designer. At run time nothing happens and true is
				// still returned, while an editor failure returns false.
				if (DesignMode)
				{
					BarMeterEditor editor = new BarMeterEditor();
					editor.EditComponent(null, this);
				}
			}
			catch(Exception)
			{
				return false;
			}

			return true;
		}
	}
}
