/*
 * A linear scale with optional low and high alarm thresholds, drawing its own minor ticks, major
 * ticks and tick labels on the left or top side of a rectangle. The constructors seed the base
 * scale and the six alarm fields. DrawLeft and DrawTop both work the same way: first the minor
 * ticks, then the major ticks, then the labels read from m_labels. They record each tick position
 * in the tick value arrays as they go. Each line and label gets a WhiteSmoke companion one pixel
 * off, giving an embossed look. Smoothing is turned off while drawing and restored afterwards.
 */
namespace TalroRix.VI
{
	using System.Drawing;
	using System.Reflection;
	using System.ComponentModel;
	using System.Drawing.Drawing2D;

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[TypeConverter (typeof (AlarmedLinearScaleTypeConverter))]
	public class AlarmedLinearScale : LinearScale
	{
		/// <summary>
		/// Alarm state is held only here. The setters store values without checking them, so a low
		/// value above the high value is accepted as given.
		/// </summary>
		private bool	m_bLowAlarmEnable;
		private bool	m_bHighAlarmEnable;
		private decimal	m_lowAlarmValue;
		private decimal	m_highAlarmValue;
		private Color	m_lowAlarmColor;
		private Color	m_highAlarmColor;

		/// <summary>
		/// Defaults are both alarms disabled at 2.5 and 7.5, black minor ticks and red major ticks.
		/// This constructor colours the low alarm Lime, while the placement constructor uses Blue.
		/// </summary>
		public AlarmedLinearScale()
		{
			m_minorTickColor   = Color.Black;
			m_majorTickColor   = Color.Red;

			m_lowAlarmColor    = Color.Lime;
			m_highAlarmColor   = Color.Red;

			m_bLowAlarmEnable  = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue    = (decimal)2.5;
			m_highAlarmValue   = (decimal)7.5;
		}

		public AlarmedLinearScale(AxisPlacement	placement) : base (placement)
		{
			m_minorTickColor   = Color.Black;
			m_majorTickColor   = Color.Red;

			m_lowAlarmColor    = Color.Blue;
			m_highAlarmColor   = Color.Red;
			m_bLowAlarmEnable  = false;
			m_bHighAlarmEnable = false;

			m_lowAlarmValue    = (decimal)2.5;
			m_highAlarmValue   = (decimal)7.5;
		}


		/// <summary>
		/// Passes the range, tick and label settings to the base constructor and copies the alarm
		/// arguments unchanged.
		/// </summary>
		public AlarmedLinearScale(decimal		minValue,
								  decimal		maxValue,
								  int		majTickCount,
								  int		minTickCount,
								  Color		majTickColor,
								  Color		minTickColor,
								  Color		tickLabelColor,
								  Font		font,
								  int		labelPrecision,
								  bool		lowAlarmEnable,
								  bool		highAlarmEnable,
								  decimal	lowAlarmValue,
								  decimal	highAlarmValue,
								  Color		lowAlarmColor,
								  Color		highAlarmColor) : base(minValue, maxValue, majTickCount, minTickCount,
																  majTickColor, minTickColor, tickLabelColor,
																  font, labelPrecision)
		{
			m_bLowAlarmEnable  = lowAlarmEnable;
			m_bHighAlarmEnable = highAlarmEnable;
			m_lowAlarmValue    = lowAlarmValue;
			m_highAlarmValue   = highAlarmValue;
			m_lowAlarmColor    = lowAlarmColor;
			m_highAlarmColor   = highAlarmColor;
		}


		[Obfuscation(Exclude=false)]
		protected override void DrawLeft(Graphics g, Rectangle rc)
		{
			// The counts give the ticks between the ends, so adding one gives the number of spans.
			// For example, m_majorTickCount 4 and m_minorTickCount 1 give major 5, minor 2 and
			// intervals 10, which means 11 minor ticks and 6 major ticks including both ends.
			int major	= m_majorTickCount + 1;
			int minor   = m_minorTickCount + 1;
			int intervals;

			 intervals = minor * major;

			SmoothingMode previousSmoothingMode = g.SmoothingMode;
			g.SmoothingMode = SmoothingMode.None;

			float maxLabelSize = GetMaxLabelSize (g);

			int index;
			int fontHeight = m_font.Height;
			float startY = rc.Top;

			// With a rectangle 200 pixels high and 10 intervals, minor ticks fall every 20 pixels,
			// from rc.Top down to rc.Bottom.
			float increment = (float)(rc.Bottom - rc.Top) / intervals;
			float x1 = (float) rc.Right;
			// Minor ticks run leftward from the right edge, fontHeight / 2 - 1 pixels long using
			// integer division. Major ticks are fontHeight - 2 long.
			float x2 = (float)(x1 - fontHeight / 2) + 1;
    
			// Draw the minor ticks 
			Pen pn = new Pen (m_minorTickColor, 1);
			m_minorTickYValues = new float [intervals + 1];

			for (index = 0; index <= intervals; index ++)
			{
				PointF	p1 = new PointF (x1, startY);
				PointF	p2 = new PointF (x2, startY);

				// The positions are stored top to bottom, so index 0 is rc.Top.
				m_minorTickYValues [index] = startY;

				g.DrawLine (pn, p1, p2);
				// The WhiteSmoke line one pixel below each tick acts as its highlight.
				PointF	p3 = new PointF (x1, startY + 1);
				PointF	p4 = new PointF (x2, startY + 1);
				g.DrawLine (Pens.WhiteSmoke, p3, p4);

				startY += increment;
			}
			// draw the major ticks
			increment = (float)(rc.Bottom - rc.Top) / major;

			startY = rc.Top;
			x1 = (float) rc.Right;
			x2 = (float)(x1 - fontHeight) + 2;

			Pen pm = new Pen (m_majorTickColor, 1);
			m_majorTickYValues = new float [major + 1];

			for (index = 0; index <= major; index ++)
			{
				PointF	p1 = new PointF (x1, startY);
				PointF	p2 = new PointF (x2, startY);

				m_majorTickYValues [index] = startY;

				g.DrawLine (pm, p1, p2);
				PointF	p3 = new PointF (x1, startY + 1);
				PointF	p4 = new PointF (x2, startY + 1);
				g.DrawLine (Pens.WhiteSmoke, p3, p4);

				startY += increment;
			}

			// Draw the labels
			if (m_bShowLabels)
			{

				StringFormat	format = new StringFormat();

				format.Alignment	= StringAlignment.Far;

				// set up the initial starting point
				startY = rc.Bottom - fontHeight / 2;
				x1 = rc.Left;

				SolidBrush	brush = new SolidBrush (m_tickLabelColor);

				for (index = 0; index <= major; index ++)
				{
					// m_labels must hold at least major + 1 entries of type TickLabel, or the
					// index or cast fails.
					TickLabel	tl    = (TickLabel) m_labels [index];
					string		label = tl.Label;

					Rectangle rcDraw = new Rectangle ((int) x1, (int) startY, (int) maxLabelSize, fontHeight);
					// The WhiteSmoke copy is drawn one pixel down and right first, so the coloured
					// label lands on top of it.
					rcDraw.Offset (1, 1);

					g.DrawString (label, m_font, Brushes.WhiteSmoke, rcDraw, format);
					rcDraw.Offset (-1, -1);

					g.DrawString (label, m_font, brush, rcDraw, format);

					startY -= increment;
				}

				brush.Dispose ();
			}


			g.SmoothingMode = previousSmoothingMode;

			pn.Dispose();
			pm.Dispose();
		}

		[Obfuscation(Exclude=false)]
		protected override void DrawTop(Graphics g, Rectangle rc)
		{
			int major	= m_majorTickCount + 1;
			int minor   = m_minorTickCount + 1;
			int intervals;

			intervals = minor * major;
			
			SmoothingMode previousSmoothingMode = g.SmoothingMode;
			g.SmoothingMode = SmoothingMode.None;

			int index;
			int fontHeight = m_font.Height;

			float maxLabelSize = GetMaxLabelSize (g);

			// Along the top the ticks stand on rc.Bottom and point upward, spaced left to right
			// from rc.Left.
			float startX = rc.Left;
			float	bottomY = rc.Bottom;

			float increment = (float) (rc.Right - rc.Left) / intervals;
			float y1 = bottomY;
			float y2 = (float)(y1 - fontHeight / 2) + 1;

			// Draw the minor ticks 
			Pen pn = new Pen (m_minorTickColor, 1);
			m_minorTickXValues = new float [intervals + 1];

			for (index = 0; index <= intervals; index ++)
			{
				PointF	p1 = new PointF (startX, bottomY);
				PointF	p2 = new PointF (startX, y2);

				m_minorTickXValues [index] = startX;

				g.DrawLine (pn, p1, p2);

				PointF	p3 = new PointF (startX + 1, bottomY);
				PointF	p4 = new PointF (startX + 1, y2);
				g.DrawLine (Pens.WhiteSmoke, p3, p4);

				startX += increment;
			}

			// draw the major ticks
			increment = (float) (rc.Right - rc.Left) / major;

			startX = rc.Left;
			bottomY = rc.Bottom;
			y1 = bottomY;
			y2 = (float) (y1 - fontHeight) + 2;

			Pen pm = new Pen (m_majorTickColor, 1);
			m_majorTickXValues = new float [major + 1];

			for (index = 0; index <= major; index ++)
			{
				PointF	p1 = new PointF (startX, bottomY);
				PointF	p2 = new PointF (startX, y2);
				g.DrawLine (pm, p1, p2);

				m_majorTickXValues [index] = startX;

				PointF	p3 = new PointF (startX + 1, bottomY);
				PointF	p4 = new PointF (startX + 1, y2);
				g.DrawLine (Pens.WhiteSmoke, p3, p4);

				startX += increment;
			}

			// Draw the labels
			if (m_bShowLabels)
			{

				StringFormat	format = new StringFormat();

				format.Alignment	= StringAlignment.Center;

				// set up the initial starting point
				startX = rc.Left - maxLabelSize / 2;
				y1 = rc.Top;

				SolidBrush	brush = new SolidBrush (m_tickLabelColor);

				for (index = 0; index <= major; index ++)
				{
					TickLabel	tl = (TickLabel) m_labels [index];
					string label = tl.Label;

					Rectangle rcDraw = new Rectangle ((int) startX, (int) y1, (int) maxLabelSize, fontHeight);
					rcDraw.Offset (1, 1);

					g.DrawString (label, m_font, Brushes.WhiteSmoke, rcDraw, format);
					rcDraw.Offset (-1, -1);

					g.DrawString (label, m_font, brush, rcDraw, format);

					startX += increment;
				}

				brush.Dispose ();
			}

			g.SmoothingMode = previousSmoothingMode;

			pn.Dispose();
			pm.Dispose();

		}

		/// <summary>
		/// Returns the fifteen property names in a fixed order, with the six alarm entries placed
		/// between TickLabelColor and LabelFont.
		/// </summary>
		internal override string[] GetNames ()
		{
	
			string[]	linear;
			linear = new string[15] {	"MinValue",
										"MaxValue",
										"MajorTickCount",
										"MinorTickCount",
										"MajorTickColor",
										"MinorTickColor",
										"TickLabelColor",
										"LowAlarmEnable",
										"LowAlarmValue",
										"LowAlarmColor",
										"HighAlarmEnable",
										"HighAlarmValue",
										"HighAlarmColor",
										"LabelFont",
										"LabelPrecision"
			};
			return linear;
		}
		
		#region Properties

		/// <summary>
		/// The alarm setters only store the value. Unlike Grid, they call nothing to repaint.
		/// </summary>
		[Description ("Enables or disables the low alarm display")]
		public bool LowAlarmEnable{
			get		{ return m_bLowAlarmEnable; }
			set		{ m_bLowAlarmEnable = value;
					}
		}

		[Description ("Enables or disables the high alarm display")]
		public bool HighAlarmEnable{
			get		{ return m_bHighAlarmEnable; }
			set		{ m_bHighAlarmEnable = value;
					}
		}

		[Description ("The value used for the low alarm")]
		public decimal LowAlarmValue{
			get		{ return m_lowAlarmValue; }
			set		{ m_lowAlarmValue = value;
					}
		}

		[Description ("The value used for the high alarm")]
		public decimal HighAlarmValue{
			get		{ return m_highAlarmValue; }
			set		{ m_highAlarmValue = value;
				  }
		}

		[Description ("The color used for the low alarm")]
		public Color LowAlarmColor{
			get		{ return m_lowAlarmColor; }
			set		{ m_lowAlarmColor = value;
					}
		}

		[Description ("The color used for the high alarm")]
		public Color HighAlarmColor{
			get		{ return m_highAlarmColor; }
			set		{ m_highAlarmColor = value;
					}
		}

		#endregion
	}
}
