/*
 * Draws a round dial scale onto a GDI+ Graphics. The scale runs clockwise between two clock
 * positions, with major ticks, optional minor ticks and numeric labels spaced evenly along that
 * arc. Constructors and property setters keep the shared state in step: positions become angles
 * and a sweep range, while value bounds, tick count and precision feed UpdateLabels, which
 * rebuilds the label list. On each paint, Draw reads that state, picks a tick style from the
 * radius and calls the tick and label methods, all of which place items with
 * CalculatePointOnScale. Fields are protected so a derived scale can reuse the same state and
 * helpers.
 */
using System;
using System.Drawing;
using System.Drawing.Design;
using System.Collections;
using System.Reflection;
using System.ComponentModel;
using System.ComponentModel.Design;

namespace TalroRix.VI
{
	/// <summary>
	/// Provides methods to draw scale like those found on a volt meter.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[TypeConverter(typeof(TalroRix.VI.CircularScaleTypeConverter))] // Specify the converter to use when displaying the properties
	public class CircularScale
    {
		#region Private Member Variables
		/// <summary>
		/// The stored count includes both end ticks, so it is the public MajorTickCount plus 2 and
		/// is never below 2 when set through that property. Tick spacing divides by this value
		/// minus 1.
		/// </summary>
		protected int m_majorTickCount;
		protected int m_minorTickCount;
		/// <summary>
		/// Clock positions are kept as integers. An angle is 30 times the position minus 90, in
		/// degrees clockwise from the 3 o'clock direction, so 12 gives 270 (straight up) and 3
		/// gives 0.
		/// </summary>
		protected int m_startPosition;
		protected int m_stopPosition;
		protected decimal m_minValue;
		protected decimal m_maxValue;
		protected float m_minAngle;
		protected float m_maxAngle;
		/// <summary>
		/// Clockwise sweep in degrees from m_minAngle to m_maxAngle. Every tick, label and arc step
		/// is this value divided by a count.
		/// </summary>
		protected float m_range;
		protected Color m_tickLabelColor;
		protected Font m_font;
		protected int m_labelPrecision;
		/// <summary>
		/// Tick labels rebuilt by UpdateLabels, one per major tick in order from the minimum;
		/// drawing indexes this list by tick number.
		/// </summary>
		protected ArrayList m_defaultLabels;
		protected ArrayList m_customLabels;
		/// <summary>
		/// Only LabelFormat.Default makes UpdateLabels build labels; any other format leaves
		/// m_defaultLabels as it is.
		/// </summary>
		protected LabelFormat m_labelFormat;

		/// <summary>
		/// When true, the MinValue and MaxValue setters push the other bound so the range stays at
		/// least 1 wide.
		/// </summary>
		protected bool m_bDesignMode;

		#endregion
			
		#region Constructor
		/// <summary>
		/// Default Constructor.
		/// </summary>
		public CircularScale ()
		{
			m_bDesignMode = false;
			m_minValue = (decimal)0.0;
			m_maxValue = (decimal)10.0;
			m_startPosition = (int)Position.SevenOClock;
			m_stopPosition = (int)Position.FiveOClock;
			// For position values 7 and 5 the angles are 120 and 60, and the range is 360 - |120 -
			// 60| = 300, a clockwise sweep from lower left over the top to lower right.
			m_minAngle = 30.0f * m_startPosition - 90.0f;
			m_maxAngle = 30.0f * m_stopPosition - 90.0f;
			m_range = 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);

			// Eleven stored ticks means nine between the ends, so the default 0 to 10 scale gets a
			// label at every whole number.
			m_majorTickCount = 11;
			m_minorTickCount = 0;
			m_labelPrecision = 0;
			m_tickLabelColor = System.Drawing.Color.Black;
			m_font = new Font("Arial", 8.0f);
			m_defaultLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_customLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_labelFormat = LabelFormat.Default;

			// Labels are built last because UpdateLabels reads the bounds, count, precision and
			// label list set above.
			UpdateLabels();
		}

		public CircularScale (decimal minValue,
								decimal maxValue,
								int majorTickCount,
								int minorTickCount,
								Font labelFont,
								int precision)
		{
			m_bDesignMode = false;
			m_minValue = minValue;
			m_maxValue = maxValue;
			// Callers pass only the ticks between the ends; the two end ticks are added here.
			m_majorTickCount = majorTickCount + 2;
			m_minorTickCount = minorTickCount;
			m_startPosition = (int)Position.SevenOClock;
			m_stopPosition = (int)Position.FiveOClock;
			m_minAngle = 30.0f * m_startPosition - 90.0f;
			m_maxAngle = 30.0f * m_stopPosition - 90.0f;
			m_range = 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);
			m_font = labelFont;
			m_labelPrecision = precision;
			m_defaultLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_customLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_labelFormat = LabelFormat.Default;
			UpdateLabels();
		}

		/// <summary>
		/// Constructor.
		/// </summary>
		public CircularScale (decimal minValue,
							  decimal maxValue,
							  int tickCount,
							  Font labelFont,
							  int precision)
		{
			m_bDesignMode = false;
			m_minValue = minValue;
			m_maxValue = maxValue;
			// The single count given becomes the interior major ticks, and this overload sets no
			// minor ticks.
			m_majorTickCount = tickCount + 2;
			m_minorTickCount = 0;
			m_startPosition = (int)Position.SevenOClock;
			m_stopPosition = (int)Position.FiveOClock;
			m_minAngle = 30.0f * m_startPosition - 90.0f;
			m_maxAngle = 30.0f * m_stopPosition - 90.0f;
			m_range = 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);
			m_font = labelFont;
			m_labelPrecision = precision;
			m_defaultLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_customLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_labelFormat = LabelFormat.Default;

			UpdateLabels();
		}

		/// <summary>
		/// Constructor.
		/// </summary>
		public CircularScale (decimal minValue,
							  decimal maxValue,
							  int majorTickCount,
							  int minorTickCount,
							  Font labelFont,
							  int precision, 
							  LabelFormat labelFormat)
		{
			m_minValue = minValue;
			m_maxValue = maxValue;
			m_majorTickCount = majorTickCount + 2;
			m_minorTickCount = minorTickCount;
			m_startPosition = (int)Position.SevenOClock;
			m_stopPosition = (int)Position.FiveOClock;
			m_minAngle = 30.0f * m_startPosition - 90.0f;
			m_maxAngle = 30.0f * m_stopPosition - 90.0f;
			m_range = 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);
			m_font = labelFont;
			m_labelPrecision = precision;
			m_defaultLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_customLabels = new System.Collections.ArrayList(m_majorTickCount);
			// The given format is kept, but UpdateLabels builds labels only when it is
			// LabelFormat.Default.
			m_labelFormat = labelFormat;
			UpdateLabels();
		}
		#endregion

		#region Public Properties
		/// <summary>
		/// The scale's starting value.
		/// </summary>
		[Description("The scale's starting value")]
		public decimal MinValue {
			get { return m_minValue; }
			set 
			{ 
				// In design mode the other bound moves to keep MaxValue above MinValue: setting
				// MinValue to 12 on a 0 to 10 scale makes MaxValue 13. At run time no adjustment
				// is made.
				if (m_bDesignMode)
				{
					m_minValue = value;
					if (m_maxValue<=m_minValue)
						m_maxValue = m_minValue + 1;
				}				
				else
					m_minValue = value; 
				// UpdateLabels does nothing unless MaxValue exceeds MinValue or the tick count has
				// changed, so an inverted pair set at run time keeps the previous labels.
				UpdateLabels();
			}
		}

		/// <summary>
		/// The scale's ending value.
		/// </summary>
		[Description("The scale's ending value")]
		public decimal MaxValue {
			get { return m_maxValue; }
			set 
			{
				if (m_bDesignMode)
				{
					m_maxValue = value;			
					// Mirror of MinValue: in design mode, setting MaxValue to -3 on a 0 to 10
					// scale moves MinValue to -4.
					if (m_minValue>=m_maxValue)
						m_minValue = m_maxValue - 1;
				}				
				else
					m_maxValue = value; 
				UpdateLabels();
			}
		}

		/// <summary>
		/// The number of major ticks between the two end points.
		/// </summary>
		[Description("Number of major ticks between the two end points")]
		public int MajorTickCount {
			// Reports only the interior ticks, hiding the two end ticks stored in
			// m_majorTickCount.
			get { return m_majorTickCount - 2; }
			set
			{
				// Negative input leaves just the two end ticks; the label list is then rebuilt to
				// match the new count.
				if (value < 0)
				{
					m_majorTickCount = 2;
				}
				else
				{
					m_majorTickCount = value + 2;
				}
				UpdateLabels();
			}
		}

		/// <summary>
		/// The number of minor ticks between each major tick.
		/// </summary>
		[Description("Number of minor ticks between each major tick")]
		public virtual int MinorTickCount 
		{
			get { return m_minorTickCount; }
			set 
			{
				// Negatives become 0, which makes Draw skip minor ticks. Labels don't depend on
				// this count, so nothing is rebuilt.
				if (value < 0)
				{
					m_minorTickCount = 0;
				}
				else
				{
					m_minorTickCount = value;
				}
			}
		}		

		/// <summary>
		/// The position of the scale's starting value.
		/// This corresponds to a clock position.
		/// </summary>
		[Description("The position of the scale's starting value")]
		internal Position StartPosition {
			get { return (Position)m_startPosition; }
			set 
			{ 
				m_startPosition = (int)value;
				// Values outside 1 to 12 fall back to Position.Twelve.
				// The enum names it TwelveOClock.
				if (m_startPosition>(int)Position.TwelveOClock || m_startPosition <= 0)
				{
					m_startPosition = (int)Position.TwelveOClock;
				}
				m_minAngle = 30.0f * m_startPosition - 90.0f;
				// Negative angles (position values 1 and 2 give -60 and -30) are wrapped into 0 to
				// 360 before the range comparison.
				if (m_minAngle < 0.0f) 
					m_minAngle += 360.0f;
				// If the end angle lies clockwise past the start without crossing 0, the range is
				// the plain difference; otherwise the sweep wraps through 0. For example, start 9
				// (180) and stop 3 (0) give 360 - 180 = 180, the top half of the dial.
				if (m_maxAngle > m_minAngle)
				{
					m_range = m_maxAngle - m_minAngle;
				}
				else
				{
					m_range = 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);
				}
			}
		}

		/// <summary>
		/// The position of the scale's ending value.
		/// This corresponds to a clock position.
		/// </summary>
		[Description("The position of the scale's ending value")]
		internal Position StopPosition {
			get { return (Position)m_stopPosition; }
			set 
			{ 
				// Applies the same clamping and range rule as StartPosition, but to the end angle.
				// Both setters recompute m_range, so either may be set first.
				m_stopPosition = (int)value;
				if ( m_stopPosition > (int)Position.TwelveOClock || m_stopPosition <= 0)
				{
					m_stopPosition = (int)Position.TwelveOClock;
				}
				m_maxAngle = 30.0f * m_stopPosition - 90.0f;
				if (m_maxAngle < 0.0f) 
					m_maxAngle += 360.0f;
				if (m_maxAngle > m_minAngle)
				{
					m_range = m_maxAngle - m_minAngle;
				}
				else
				{
					m_range = 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);
				}
			}
		}

		/// <summary>
		/// Font used for the scale's labels.
		/// </summary>
		[Description("Font used for the scale's labels")]
		public Font LabelFont {
			get { return  m_font; }
			// The font isn't used to build labels, only to measure and draw them, so no rebuild is
			// needed.
			set { m_font = value; }
		}

		/// <summary>
		/// Number of significant digits displayed by tick labels.
		/// </summary>
		[Description("Number of significant digits displayed by tick labels")]
		public int LabelPrecision {
			get { return m_labelPrecision; }
			// Precision is the number of decimals in a fixed-point format, so 2 turns 2.5 into
			// "2.50". Labels are rebuilt at once.
			set { m_labelPrecision = value; UpdateLabels();}
		}
		#endregion
		
		#region Private Properties (or Internal Properties)
		/// <summary>
		/// Setting the angles directly does not recompute m_range; only the position setters and
		/// constructors do.
		/// </summary>
		internal float MinAngle {
			get { return m_minAngle; }
			set { m_minAngle = value; }
		}

		internal float MaxAngle {
			get { return m_maxAngle; }
			set { m_maxAngle = value; }
		}

		internal float Range {
			get { return m_range; }
		}

		/// <summary>
		/// Internal access to the bounds without the design-mode adjustment done by MinValue and
		/// MaxValue; labels are still rebuilt.
		/// </summary>
		internal decimal minValue{
			get { return m_minValue; }
			set 
			{ 
				m_minValue = value; 
				UpdateLabels();
			}
		}

		/// <summary>
		/// The scale's ending value.
		/// </summary>
		[Description("The scale's ending value")]
		internal decimal maxValue {
			get { return m_maxValue; }
			set 
			{ 
				m_maxValue = value; 
				UpdateLabels();
			}
		}

		internal bool DesignMode {
			get { return m_bDesignMode; }
			set { m_bDesignMode = value; }
		}
		#endregion
		
		#region Public Methods, Overridable
		/// <summary>
		/// Draw the control's clipping region and call OnDrawScale to draw the scale.
		/// </summary>
		/// <param name="g">Graphics Object</param>
		/// <param name="radius">scale's radius in pixels</param>
		/// <param name="rc">UserControl's clipping rectangle</param>
		[Obfuscation(Exclude=false)]
		public virtual bool Draw(Graphics g, int radius, Rectangle rc, Color color)
		{
			// The scale is centred in rc; radius is taken as given and isn't checked against rc.
			Point center = System.Drawing.Point.Empty;
			center.X = rc.X + rc.Width / 2;
			center.Y = rc.Y + rc.Height / 2;

			// Ticks are drawn 100 darker per channel than color, floored at 0, so (200, 150, 50)
			// becomes (100, 50, 0).
			Color ticksColor = System.Drawing.Color.FromArgb(255, 
				System.Math.Max(color.R-100, 0),System.Math.Max(color.G-100, 0),System.Math.Max(color.B-100, 0));

			// Radius picks the level of detail: above 25 gives full dot ticks and labels, 21 to 25
			// gives fixed 5-pixel ticks and labels, and 20 or less gives only small major ticks.
			// The return value tells the caller whether labels were drawn.
			if (radius > 25) 
			{
				// Minor ticks go first so the major dots at the same angles are painted over them.
				if (m_minorTickCount > 0)
				{
					DrawMinorTicks(g, radius, rc, center, ticksColor);
				}
				DrawMajorTicks(g, radius, rc, center, ticksColor);
				DrawLabels(g, radius, center, rc);
				return true;
			}
			else if (radius > 20) 
			{
				if (m_minorTickCount > 0)
				{
					DrawMinorTicks(g, radius, rc, center, ticksColor);
				}
				DrawMediumMajorTicks(g, radius, rc, center, ticksColor);
				DrawLabels(g, radius, center, rc);
				return true;
			}
			else
			{
				DrawSmallMajorTicks(g, radius, rc, center, ticksColor);
				return false;
			}
		}

		[Obfuscation(Exclude=false)]
		public virtual void DrawValue(Graphics g, int radius, Rectangle rc, Color color)
		{
			radius += Math.Max((int)(0.65 * radius), 10);
			if (radius % 2 == 0)
				radius++;

			Point center = System.Drawing.Point.Empty;
			center.X = rc.X + rc.Width / 2;
			center.Y = rc.Y + rc.Height / 2;
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawMajorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, Color color)
		{
			// Dots sit outside radius by 30 percent or at least 4 pixels. For radius 50 that is 65
			// pixels out, with a dot size of 6.5.
			float tickRadius = radius + Math.Max(0.30f * radius, 4.0f);
			RectangleF rcTick = System.Drawing.RectangleF.Empty;

			// End ticks land exactly on both ends: 300 degrees over 11 ticks gives a step of 30.
			float angleInc = m_range / (m_majorTickCount - 1);
			float angle = m_minAngle;
			PointF lp;
			float tickSize = Math.Max(0.13f * radius, 6.0f);
			for (int i = 0; i < m_majorTickCount; ++i)
			{
				lp = CalculatePointOnScale(tickRadius, angle, centerPoint);
				rcTick.X = lp.X - tickSize / 2;
				rcTick.Y = lp.Y - tickSize / 2;
				rcTick.Width = tickSize;
				rcTick.Height = tickSize;

				// Dots on the right half of the dial (angles past 270 or under 90) are shifted one
				// pixel right.
				if (angle>270 || angle<90)
					rcTick.Offset(1, 0);
				// A white disc is drawn first and the coloured disc one pixel smaller on top,
				// leaving a thin white rim on the right and bottom edges.
				if (tickSize>2)
				{
					g.FillEllipse(System.Drawing.Brushes.White, rcTick);
					rcTick.Width -= 1;
					rcTick.Height -= 1;
				}
					
				g.FillEllipse(new SolidBrush(color), rcTick);
				angle += angleInc;
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawMediumMajorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, Color color)
		{
			float tickRadius = radius + Math.Max(0.30f * radius, 5f);
			RectangleF rcTick = System.Drawing.RectangleF.Empty;

			float angleInc = m_range / (m_majorTickCount - 1);
			float angle = m_minAngle;
			PointF lp;
			// Fixed 5-pixel dots for the medium size range; the white rim is always drawn.
			float tickSize = 5;
			for (int i = 0; i < m_majorTickCount; ++i)
			{
				lp = CalculatePointOnScale(tickRadius, angle, centerPoint);
				rcTick.X = lp.X - tickSize / 2;
				rcTick.Y = lp.Y - tickSize / 2;
				rcTick.Width = tickSize;
				rcTick.Height = tickSize;

				if (angle>270 || angle<90)
					rcTick.Offset(1, 0);
				
				g.FillEllipse(System.Drawing.Brushes.White, rcTick);
				rcTick.Width -= 1;
				rcTick.Height -= 1;
				g.FillEllipse(new SolidBrush(color), rcTick);
				angle += angleInc;
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawSmallMajorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, Color color)
		{
			float tickRadius = radius + Math.Max(0.40f * radius, 7f);
			RectangleF rcTick = System.Drawing.RectangleF.Empty;

			float angleInc = m_range / (m_majorTickCount - 1);
			float angle = m_minAngle;
			PointF lp;
			// These are the smallest dots, 4 pixels, pushed further out (40 percent or 7 pixels).
			// The one-pixel shift comes after the white disc, so it moves only the coloured disc.
			float tickSize = 4;
			for (int i = 0; i < m_majorTickCount; ++i)
			{
				lp = CalculatePointOnScale(tickRadius, angle, centerPoint);
				rcTick.X = lp.X - tickSize / 2;
				rcTick.Y = lp.Y - tickSize / 2;
				rcTick.Width = tickSize;
				rcTick.Height = tickSize;

				g.FillEllipse(System.Drawing.Brushes.White, rcTick);
				rcTick.Width -= 1;
				rcTick.Height -= 1;

				if (angle>270 || angle<90)
					rcTick.Offset(1, 0);
				g.FillEllipse(new SolidBrush(color), rcTick);
				angle += angleInc;
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawMinorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, Color color)
		{
			float tickRadius = radius + Math.Max(0.30f * radius, 4.0f);
			// There is one tick for every minor and major position, end ticks included. Four minor
			// ticks between 11 major ones gives 5 * 10 + 1 = 51 ticks, 6 degrees apart over 300.
			int minTicCount = (m_minorTickCount+1)  * (m_majorTickCount - 1) + 1;
			RectangleF rcTick = System.Drawing.RectangleF.Empty;
			
			float angleInc = m_range / (minTicCount - 1);
			float angle = m_minAngle;
			PointF lp;
			float tickSize = 2;
			for (int i = 0; i < minTicCount; ++i)
			{
				lp = CalculatePointOnScale(tickRadius, angle, centerPoint);
				rcTick.X = lp.X - tickSize / 2;
				rcTick.Y = lp.Y - tickSize / 2;
				rcTick.Width = tickSize;
				rcTick.Height = tickSize;
				g.FillEllipse(new SolidBrush(color), rcTick);
				angle += angleInc;
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawArc(Graphics g, int radius, Rectangle rc, Point centerPoint, Color color, int thickness)
		{
			// The arc's rectangle is rc grown on each side by the tick offset plus one pixel. It
			// runs from m_minAngle clockwise over m_range, matching the tick sweep.
			float tickRadius = Math.Max(0.30f * radius, 4.0f) + 1;
			RectangleF rcArc = (RectangleF)rc;
			rcArc.Inflate(tickRadius, tickRadius);

			float start = m_minAngle ;
			float sweep = m_range;

			// The arc colour is color passed through GDIHelper.LightenBy, drawn at alpha 100.
			Color arcColor = GDIHelper.LightenBy(color, 64);
			g.DrawArc(new Pen(Color.FromArgb(100, arcColor), thickness), 
					rcArc, 
					start, 
					sweep);
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawMinorTicks(Graphics g, int radius, Rectangle rc)
		{
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawLabels(Graphics g, int radius, Point centerPoint, Rectangle rc)
		{
			if (m_defaultLabels.Count <= 0)
				return;
				
			// Labels sit further out than the ticks, at radius plus 70 percent or 10 pixels, which
			// is 85 for radius 50.
			float labelRadius = radius + Math.Max(0.7f * radius, 10f);
			RectangleF rcLabel = System.Drawing.RectangleF.Empty;
			
			float angleInc = m_range / (m_majorTickCount - 1);
			float angle = m_minAngle;
			PointF lp;
			StringFormat sf = new StringFormat();
			sf.Alignment = StringAlignment.Center;
			SizeF stringSize = SizeF.Empty;
			// Every label gets the same box, as wide as the widest label plus 10 percent, so all
			// labels centre on their point the same way.
			stringSize.Width = GetMaxLabelSize(g);
			stringSize.Height = m_font.Height;
			SolidBrush brush = new SolidBrush(Color.FromArgb(200, m_tickLabelColor));
				
			// Indexing assumes one label per major tick, which UpdateLabels provides.
			for (int i=0; i<m_majorTickCount; i++)
			{
				lp = CalculatePointOnScale(labelRadius, angle, centerPoint);

				TickLabel tl = (TickLabel)m_defaultLabels[i];
				string s = tl.Label;
				
				rcLabel.X = lp.X - stringSize.Width / 2;
				rcLabel.Y = lp.Y - stringSize.Height / 2;
				rcLabel.Width = stringSize.Width;
				rcLabel.Height = stringSize.Height;

				// A WhiteSmoke copy one pixel down and right is drawn first as a shadow, then the
				// label at alpha 200 on top.
				rcLabel.Offset(1, 1);
				g.DrawString(s, m_font, System.Drawing.Brushes.WhiteSmoke, rcLabel, sf);
				rcLabel.Offset(-1, -1);
				g.DrawString(s, m_font, brush, rcLabel, sf);

				angle += angleInc;
			}
		}
		#endregion
		
		#region Protected Methods
		/// <summary>
		/// Returns a point on the scale's circle.
		/// </summary>
		/// <param name="radius">scale's radius in pixels</param>
		/// <param name="angle">angle in degrees</param>
		protected Point CalculatePointOnScale(int radius, float angle, Point centerPoint)
		{
			// In this integer version the offsets from the centre are truncated toward zero, so
			// points can be up to a pixel off; the float overload keeps them exact.
			Point p = System.Drawing.Point.Empty;

			float degs = angle;
			// Only one turn is removed, so 420 becomes 60. Sweeps that start past 0 can run above
			// 360 while stepping.
			if (degs > 360.0f) 
				degs -= 360.0f;

			//  convert degrees to radians
			float theta = degs * 0.017453292f; // * PI/180;

			//  compute trig functions
			float cs = (float)Math.Cos(theta);
			float sn = (float)Math.Sin(theta);

			// Angles go clockwise on screen because y grows downward: 0 points to 3 o'clock and 90
			// to 6 o'clock.
			p.X = centerPoint.X + (int)(radius * cs);
			p.Y = centerPoint.Y + (int)(radius * sn);

			return p;
		}

		/// <summary>
		/// Returns a precise point on the scale's circle.
		/// </summary>
		/// <param name="radius">scale's radius in pixels</param>
		/// <param name="angle">angle in degrees</param>
		protected PointF CalculatePointOnScale(float radius, float angle, Point centerPoint)
		{
			PointF p = System.Drawing.Point.Empty;

			float degs = angle;
			if (degs > 360.0f) 
				degs -= 360.0f;

			//  convert degrees to radians
			float theta = degs * 0.017453292f; // * PI/180;

			//  compute trig functions
			float cs = (float)Math.Cos(theta);
			float sn = (float)Math.Sin(theta);

			p.X = centerPoint.X + radius * cs;
			p.Y = centerPoint.Y + radius * sn;

			return p;
		}

		protected void UpdateLabels()
		{
			// Labels are rebuilt only for the default format and a positive span or a changed tick
			// count; otherwise the old list stays.
			if (m_labelFormat == LabelFormat.Default && (m_maxValue > m_minValue || m_defaultLabels.Count != m_majorTickCount))
			{
				string label;
				// Builds a composite format such as "{0:f1}" for precision 1.
				string fullformat = string.Format("0:f{0}", m_labelPrecision);
				string format = "{" + fullformat + "}";

				m_defaultLabels.Clear();

				// The end labels come straight from the bounds, so they show the exact minimum and
				// maximum.
				label = string.Format(format, m_minValue);
				m_defaultLabels.Add( new TickLabel((double)m_minValue, label));
		
				for(int i = 1; i <= m_majorTickCount-2; i++)
				{
					// Interior ticks step by (max - min) / (stored count - 1) in decimal before
					// converting to double. For 0 to 10 with 11 stored ticks this gives 1, 2, ...
					// 9, and the list ends with exactly count entries.
					double d = (double)((decimal)i * ((m_maxValue-m_minValue)/(m_majorTickCount-1)));
					d= d + (double)m_minValue;
					label = string.Format(format, d);
					m_defaultLabels.Add( new TickLabel( d, label));
				}

				label = string.Format(format, m_maxValue);
				m_defaultLabels.Add( new TickLabel((double)m_maxValue, label));
			}
		}

		internal float GetMaxLabelSize(Graphics g)
		{
			float size = 0;
			float measuredSize = 0;
			string text = string.Empty;

			// An empty list returns 0.
			foreach(TickLabel label in m_defaultLabels)
			{
				text = label.Label;
				measuredSize = g.MeasureString(text, m_font).Width;
				if (measuredSize > size)
					size = measuredSize;
			}
			// Adds 10 percent spare width so centred text isn't clipped.
			size *= 1.1f;
			return size;
		}

		internal virtual string[] GetNames()
		{
			// Returns the property names listed for this scale; the alarmed subclass overrides it
			// with a longer list.
			string[] retVal = {
								  "MinValue", 
								  "MaxValue", 
								  "MajorTickCount", 
								  "MinorTickCount", 
								  "LabelPrecision",
								  "LabelFont"
								  };
			return retVal;
		}

		internal float RadiansToDegrees(float rads)
		{
			float retVal = rads * (180.0f / (float)Math.PI);
			// Negative results wrap into 0 to 360: -PI/2 gives -90, which is returned as 270.
			if (retVal < 0.0f)
				retVal += 360.0f;

			return retVal;
		}

		internal float DegreesToRadians(float degrees)
		{
			float retVal = degrees * ((float)Math.PI / 180.0f);
			// Results above PI wrap to the negative side: 270 degrees gives about 4.712, which is
			// returned as about -1.571.
			if (retVal > Math.PI)
				retVal -= 2*(float)Math.PI;
			
			return retVal;
		}
		#endregion
    }
}
