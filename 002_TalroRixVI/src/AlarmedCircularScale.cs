/*
 * Extends the circular scale with shaded alarm zones and line-style ticks. Draw works out a layout
 * from the rectangle and label widths and stores the centre and tick radius. It then paints the
 * low and high alarm arcs, minor ticks, major ticks and labels in that order, so ticks lie over
 * the shaded zones. Alarm values, colours and enable flags are plain fields read only at draw
 * time. Tick and label helpers reuse the inherited angle, range, count and label state.
 */
using System;
using System.Reflection;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.ComponentModel.Design;

namespace TalroRix.VI
{
	/// <summary>
	/// Provides methods to draw scale like those found on a volt meter.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[TypeConverter(typeof(TalroRix.VI.AlarmedCircularScaleTypeConverter))] // Specify the converter to use when displaying the properties
	public class AlarmedCircularScale : TalroRix.VI.CircularScale
	{
		#region Private Member Variables
		private bool m_bLowAlarmEnable;
		private bool m_bHighAlarmEnable;
		/// <summary>
		/// Each zone is drawn only when enabled, when the low value is under the high value, and
		/// when the zone's value lies inside the scale bounds.
		/// </summary>
		private decimal m_lowAlarmValue;
		private decimal m_highAlarmValue;
		private Color m_lowAlarmColor;
		private Color m_highAlarmColor;
		private Color m_majorTickColor;
		private Color m_minorTickColor;
		/// <summary>
		/// Written by Draw and read through CenterPoint and Radius; both are zero until the first
		/// Draw.
		/// </summary>
		private Point m_centerPoint;
		private int m_radius;
		#endregion

		#region Constructor
		/// <summary>
		/// Default Constructor.
		/// </summary>
		public AlarmedCircularScale()
		{
			// The base default constructor has already set up a 0 to 10 scale with labels, so the
			// alarm values 2.5 and 7.5 fall inside it.
			m_minorTickColor = System.Drawing.Color.Black;
			m_majorTickColor = System.Drawing.Color.Black;
			m_lowAlarmColor = System.Drawing.Color.Blue;
			m_highAlarmColor = System.Drawing.Color.Red;
			m_centerPoint = Point.Empty;

			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = (decimal)2.5;
			m_highAlarmValue = (decimal)7.5;
		}

		public AlarmedCircularScale(decimal minValue,
									decimal maxValue,
									int majorTickCount,
									int minorTickCount,
									Font labelFont,
									int precision,
									int startPosition,
									int stopPosition,
									Color majorTickColor,
									Color minorTickColor,
									bool lowAlarmEnable,
									bool highAlarmEnable,
									decimal lowAlarmValue,
									decimal highAlarmValue,
									Color lowAlarmColor,
									Color highAlarmColor)
		{
			// The base default constructor runs first, and its settings are overwritten here.
			m_minValue = minValue;
			m_maxValue = maxValue;
			m_majorTickCount = majorTickCount + 2;
			m_minorTickCount = minorTickCount;
			// Positions are stored as given, without the clamping or 360 wrap that the
			// StartPosition and StopPosition setters apply.
			m_startPosition = startPosition;
			m_stopPosition = stopPosition;
			m_majorTickColor = majorTickColor;
			m_minorTickColor = minorTickColor;
			m_bLowAlarmEnable = lowAlarmEnable;
			m_bHighAlarmEnable = highAlarmEnable;
			m_lowAlarmValue = lowAlarmValue;
			m_highAlarmValue = highAlarmValue;
			m_lowAlarmColor = lowAlarmColor;
			m_highAlarmColor = highAlarmColor;
			m_minAngle = 30.0f * m_startPosition - 90.0f;
			m_maxAngle = 30.0f * m_stopPosition - 90.0f;
			// The same range rule as the position setters: position values 9 and 3 give 180 and 0
			// degrees and a range of 180; 9 and 12 give 180 and 270 and a range of 90.
			m_range = (m_maxAngle > m_minAngle) ? m_maxAngle - m_minAngle : 360.0f - (float)Math.Abs(m_minAngle - m_maxAngle);
			m_font = labelFont;
			m_labelPrecision = precision;
			m_defaultLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_customLabels = new System.Collections.ArrayList(m_majorTickCount);
			m_labelFormat = LabelFormat.Default;
			UpdateLabels();
		}
		#endregion

		#region Public Properties
		/// <summary>
		/// Number of minor ticks between each major tick.
		/// </summary>
		[Description("The number of minor ticks between each major tick")]
		[Browsable(true)]
		public override int MinorTickCount 
		{
			get { return m_minorTickCount; }
			set 
			{ 
				// Unlike the base property, negatives are stored as they are; Draw only draws
				// minor ticks when the count is above 0.
				m_minorTickCount = value; 
			}
		}

		/// <summary>
		/// Enables or disables the low alarm display.
		/// </summary>
		[Description("Enables or disables the low alarm display")]
		public bool LowAlarmEnable {
			get { return m_bLowAlarmEnable; }
			set { m_bLowAlarmEnable = value; }
		}

		/// <summary>
		/// Enables or disables the high alarm display.
		/// </summary>
		[Description("Enables or disables the high alarm display")]
		public bool HighAlarmEnable {
			get { return m_bHighAlarmEnable; }
			set { m_bHighAlarmEnable = value; }
		}

		/// <summary>
		/// Value of the low alarm.
		/// </summary>
		[Description("The value used for the low alarm")]
		public decimal LowAlarmValue {
			get { return m_lowAlarmValue; }
			// Alarm settings take effect on the next Draw; nothing is redrawn or checked on
			// assignment.
			set { m_lowAlarmValue = value; }
		}

		/// <summary>
		/// Value of the high alarm.
		/// </summary>
		[Description("The value used for the high alarm")]
		public decimal HighAlarmValue {
			get { return m_highAlarmValue; }
			set { m_highAlarmValue = value; }
		}

		/// <summary>
		/// Color used for the low alarm.
		/// </summary>
		[Description("The color used for the low alarm")]
		public Color LowAlarmColor {
			get { return m_lowAlarmColor; }
			set { m_lowAlarmColor = value; }
		}	
	
		/// <summary>
		/// Color used for the high alarm.
		/// </summary>
		[Description("The color used for the high alarm")]
		public Color HighAlarmColor {
			get { return m_highAlarmColor; }
			set { m_highAlarmColor = value; }
		}

		/// <summary>
		/// Color used for the minor ticks.
		/// </summary>
		[Description("The color used for the minor ticks")]
		public Color MinorTickColor {
			get { return m_minorTickColor; }
			set { m_minorTickColor = value; }
		}	
	
		/// <summary>
		/// Color used for the major ticks.
		/// </summary>
		[Description("The color used for the major ticks")]
		public Color MajorTickColor {
			get { return m_majorTickColor; }
			set { m_majorTickColor = value; }
		}
		#endregion
		
		#region Private Properties (or Internal Properties)
		internal Point CenterPoint
		{
			get
			{
				return m_centerPoint;
			}
		}

		internal int Radius
		{
			get
			{
				return m_radius;
			}
		}
		#endregion

		#region Public Methods, Overrides, Overridable
		[Obfuscation(Exclude=false)]
		public override bool Draw(Graphics g, int radius, Rectangle rc, Color color)
		{
			// Half the widest label width is reserved on each side so labels at the rim stay
			// inside rc.
			int deflate = (int)(GetMaxLabelSize(g)/2.0f);
			Rectangle rcDraw = rc;
			rcDraw.Inflate(-deflate, -deflate);

			// Major ticks are 10 percent of rc's width long; minor ticks and the alarm pen use
			// half that.
			int tickLength = (int)(0.1 * rc.Width);
			rcDraw.Inflate(-tickLength / 4, -tickLength / 4);
			int scaleRadius = rcDraw.Width / 2;
			// For example, rc 200 wide with a widest label of 40 gives deflate 20, a 160 box, tick
			// length 20, a 150 box, scale radius 75, and m_radius 56, where the ticks start.
			m_radius = (int)(0.75 * scaleRadius);
			m_centerPoint.X = rcDraw.X + rcDraw.Width / 2;
			m_centerPoint.Y = rcDraw.Y + rcDraw.Height / 2;

			// Alarms come first so the ticks are painted over the shaded arcs.
			DrawAlarms(g, scaleRadius, rcDraw, m_centerPoint, tickLength / 2);
			if (m_minorTickCount>0)
				DrawMinorTicks(g, scaleRadius, rcDraw, m_centerPoint, tickLength / 2);
			DrawMajorTicks(g, scaleRadius, rcDraw, m_centerPoint, tickLength);

			// Draw labels
			Rectangle labelRc = rc;
			labelRc.Inflate(-deflate, -deflate);
			// Labels use the caller's radius, not scaleRadius, and centre on m_centerPoint;
			// DrawLabels here doesn't read the label rectangle.
			DrawLabels(g, radius, m_centerPoint, labelRc);

			return true;
		}

		[Obfuscation(Exclude=false)]
		protected void DrawMinorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, int tickLength)
		{
			// Ticks start at 75 percent of the scale radius and run outward by tickLength. The
			// count formula matches the base class: 4 minor and 11 major ticks give 51 lines.
			float arcRadius = 0.75f * radius;
			int minTicCount = (m_minorTickCount+1)  * (m_majorTickCount - 1) + 1;
			float angle = m_minAngle;
			float angleInc = m_range / (minTicCount - 1);
			PointF p1, p2;
			Pen pen = new Pen(m_minorTickColor, 1f);
			
			for (int i=0; i<minTicCount; i++)
			{
				p1 = CalculatePointOnScale(arcRadius, angle, centerPoint);
				p2 = CalculatePointOnScale(arcRadius + tickLength, angle, centerPoint);
				g.DrawLine(pen, p1, p2);
				angle += angleInc;
			}
			pen.Dispose();
		}

		[Obfuscation(Exclude=false)]
		protected void DrawMajorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, int tickLength)
		{
			float arcRadius = 0.75f * radius;
			float angle = m_minAngle;
			float angleInc = m_range / (m_majorTickCount - 1);
			PointF p1, p2;
			// Major ticks are 2-pixel lines and minor ticks 1-pixel lines, each in its own colour;
			// each pen is disposed after its loop.
			Pen pen = new Pen(m_majorTickColor, 2f);
			for (int i=0; i<m_majorTickCount; i++)
			{

				p1 = CalculatePointOnScale(arcRadius, angle, centerPoint);
				p2 = CalculatePointOnScale(arcRadius + tickLength, angle, centerPoint);
				g.DrawLine(pen, p1, p2);
				angle += angleInc;
			} 
			pen.Dispose();
		}

		[Obfuscation(Exclude=false)]
		protected override void DrawLabels(Graphics g, int radius, Point centerPoint, Rectangle rc)
		{
			if (m_defaultLabels.Count <= 0)
				return;
				
			// The radius is used as given, with no outward offset.
			float labelRadius = radius;
			RectangleF rcLabel = System.Drawing.RectangleF.Empty;
			
			float angleInc = m_range / (m_majorTickCount - 1);
			float angle = m_minAngle;
			PointF lp;
			StringFormat sf = new StringFormat();
			sf.Alignment = StringAlignment.Center;
			SizeF stringSize = SizeF.Empty;
			float maxWidth = GetMaxLabelSize(g);
			stringSize.Height = m_font.Height;
			// Labels take the major tick colour at alpha 200, with no shadow.
			SolidBrush brush = new SolidBrush(Color.FromArgb(200, m_majorTickColor));
				
			for (int i=0; i<m_majorTickCount; i++)
			{
				TickLabel tl = (TickLabel)m_defaultLabels[i];
				string s = tl.Label;
				stringSize.Width = g.MeasureString(s, m_font).Width;
				// Each label is measured and pulled inward by half the amount it is narrower than
				// the widest-label width: a 20-pixel label against 33 moves 6.5 pixels closer to
				// the centre.
				lp = CalculatePointOnScale(labelRadius - (maxWidth - stringSize.Width) / 2, angle, centerPoint);
				
				rcLabel.X = lp.X - stringSize.Width / 2;
				rcLabel.Y = lp.Y - stringSize.Height / 2;
				rcLabel.Width = stringSize.Width;
				rcLabel.Height = stringSize.Height;

				g.DrawString(s, m_font, brush, rcLabel, sf);

				angle += angleInc;
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawAlarms(Graphics g, int radius, Rectangle rc, Point centerPoint, int tickLength)
		{
			// Reduce the rectangle size.
			Rectangle r = GDIHelper.InflateRectangle(rc, -10, -10);

			// If alarm lines where to be drawn inside of the circle they 
			// would have to be drawn in a path. Drawing lines in the middle of
			// the circle makes it much simpler.
			if (m_bLowAlarmEnable && m_lowAlarmValue < m_highAlarmValue && m_lowAlarmValue>m_minValue)
			{
				// Computes the fraction of the span the alarm value covers and turns it into an
				// angle along the sweep. With 0 to 10, a 120 start and a 300 range, a low alarm of
				// 2.5 gives 0.25 and an end angle of 195, so the arc sweeps 75 degrees from the
				// start.
				float percent = (float)Math.Abs((m_lowAlarmValue - m_minValue) / (m_maxValue - m_minValue));
				float e = m_minAngle + percent * m_range;
				// The pen is as wide as the length passed in and drawn at alpha 120, so the zone
				// is translucent.
				Pen p = new Pen(Color.FromArgb(120, m_lowAlarmColor), ((float)tickLength));
				float angle = e - m_minAngle;
				if (angle < 0.0f)
					angle += 360.0f;
				g.DrawArc(p, r, m_minAngle, angle);
				p.Dispose();
			}
			if (m_bHighAlarmEnable && m_highAlarmValue > m_lowAlarmValue && m_highAlarmValue<m_maxValue)
			{
				float percent = (float)Math.Abs((m_highAlarmValue - m_minValue) / (m_maxValue - m_minValue));
				float e = m_minAngle + percent * m_range;
				Pen p = new Pen(Color.FromArgb(120, m_highAlarmColor), ((float)tickLength)) ;
				// The high zone runs from its value to the end. On the same scale, 7.5 gives 345,
				// and 60 - 345 = -285 wraps to a 75-degree sweep through 0.
				float angle = m_maxAngle - e;
				if (angle < 0.0f)
					angle += 360.0f;
				g.DrawArc(p, r, e, angle);
				p.Dispose();
			}
		}

		internal override string[] GetNames()
		{
			// Adds positions, tick colours and alarm settings to the base names, in this order.
			string[] retVal = {
								  "MinValue", 
								  "MaxValue", 
								  "StartPosition",
								  "StopPosition",
								  "MajorTickCount", 
								  "MinorTickCount",
								  "MajorTickColor",
								  "MinorTickColor", 
								  "LowAlarmEnable",
								  "LowAlarmValue", 
								  "LowAlarmColor",
								  "HighAlarmEnable",
								  "HighAlarmValue", 
								  "HighAlarmColor",
								  "LabelPrecision",
								  "LabelFont"
								  };
			return retVal;
		}

		
		#endregion
	}

}
