/*
 * Draws a linear axis scale with tick marks and labels onto a Graphics and carries low and high
 * alarm settings alongside the base scale properties. DrawLeft serves a vertical axis with ticks
 * on the rectangle's right edge, and DrawTop serves a horizontal axis with ticks on its bottom
 * edge. Each draws minor ticks first, then major ticks over them, then optional labels, and gives
 * every line and label a one-pixel WhiteSmoke shadow. Both record the pixel position of every tick
 * in the base class arrays and put back the caller's smoothing mode when done.
 */
namespace TalroRix.VI {
	using System;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Drawing.Drawing2D;
	using System.ComponentModel;
	/// <summary>
	/// An axis with the normal properties of an MP+ axis but with
	/// alarms added
	/// </summary>
	[TypeConverter(typeof(AlarmedLinearScaleTypeConverter))]
		public class AlarmedLinearScale : LinearScale {
		/// <summary>
		/// Alarm enable flags, thresholds and colors. The properties below read and write them with
		/// no validation, so a low value above the high value is accepted.
		/// </summary>
		private bool m_bLowAlarmEnable;
		private bool m_bHighAlarmEnable;
		private decimal m_lowAlarmValue;
		private decimal m_highAlarmValue;
		private Color m_lowAlarmColor;
		private Color m_highAlarmColor;
		public AlarmedLinearScale() {
			// Sets the tick colors after the base constructor has run: black for minor ticks, red
			// for major ticks.
			m_minorTickColor = Color.Black;
			m_majorTickColor = Color.Red;
			m_lowAlarmColor = Color.Lime;
			m_highAlarmColor = Color.Red;
			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = (decimal)2.5;
			m_highAlarmValue = (decimal)7.5;
		}
		public AlarmedLinearScale(AxisPlacement placement) : base(placement) {
			m_minorTickColor = Color.Black;
			m_majorTickColor = Color.Red;
			m_lowAlarmColor = Color.Blue;
			m_highAlarmColor = Color.Red;
			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = (decimal)2.5;
			m_highAlarmValue = (decimal)7.5;
		}
	
		/// <summary>
		/// The nine scale arguments pass unchanged to the base constructor, and the six alarm
		/// arguments are stored as given.
		/// </summary>
		public AlarmedLinearScale(
			decimal minValue, 
			decimal maxValue, 
			int majTickCount, 
			int minTickCount, 
			Color majTickColor, 
			Color minTickColor, 
			Color tickLabelColor, 
			Font font, 
			int labelPrecision,
			bool lowAlarmEnable,
			bool highAlarmEnable,
			decimal lowAlarmValue,
			decimal highAlarmValue,
			Color lowAlarmColor,
			Color highAlarmColor) 
			: base(minValue, maxValue, majTickCount, minTickCount, majTickColor, minTickColor, tickLabelColor, font, labelPrecision) {
			m_bLowAlarmEnable = lowAlarmEnable;
			m_bHighAlarmEnable = highAlarmEnable;
			m_lowAlarmValue = lowAlarmValue;
			m_highAlarmValue = highAlarmValue;
			m_lowAlarmColor = lowAlarmColor;
			m_highAlarmColor = highAlarmColor;
		}

		protected override void DrawLeft(Graphics g, Rectangle rc) {
			// Adding one turns each stored count into a number of intervals. For example, counts
			// of 4 major and 1 minor give 5 major intervals and 2 × 5 = 10 minor intervals, so 11
			// minor lines and 6 major lines are drawn.
			int majorTickCount = m_majorTickCount + 1;
			int minorTickCount = m_minorTickCount + 1;
			int minorTickTotal = minorTickCount * majorTickCount;
			SmoothingMode oldSmoothingMode = g.SmoothingMode;
			// Antialiasing is switched off so one-pixel ticks stay sharp; the old mode is restored
			// at the end.
			g.SmoothingMode = SmoothingMode.None;
			float maxLabelSize = GetMaxLabelSize(g);
			int k;
			int fontHeight = m_font.Height;

			// Draw the minor ticks
			float y = rc.Top;
			// The spacing is a float so rounding does not build up. A 200-pixel-high rectangle
			// with 10 minor intervals gives 20 pixels per tick, and the last tick lands on
			// rc.Bottom.
			float yinc = (float)(rc.Bottom - rc.Top)/(float)minorTickTotal;
			float x1 = rc.Right;
			// Minor ticks run leftward from the right edge. With a font height of 13 the integer
			// half is 6, so x2 is 5 pixels from the edge.
			float x2 = x1 - fontHeight/2 + 1;
			Pen tickPen = new Pen(m_minorTickColor, 1);
			// Each array holds one entry per drawn line, hence the +1, and it is rebuilt on every
			// draw.
			m_minorTickYValues = new float[minorTickTotal+1];
			for(k = 0; k <= minorTickTotal; k++) {
				// The tick
				PointF p1 = new PointF(x1, y);
				PointF p2 = new PointF(x2, y);
				m_minorTickYValues[k] = y;
				g.DrawLine(tickPen, p1, p2);

				// The outer shadow
				PointF p3 = new PointF(x1-0, y+1);
				PointF p4 = new PointF(x2-0, y+1);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);

				y += yinc;
			}

			// Draw the major ticks
			yinc = (float)(rc.Bottom - rc.Top)/(float)majorTickCount;
			y = rc.Top;
			x1 = rc.Right;
			// Major ticks are longer, at font height minus 2, which is 11 pixels for a 13-pixel
			// font.
			x2 = x1 - (float)fontHeight + (float)2;
			Pen majTickPen = new Pen(m_majorTickColor, 1);
			m_majorTickYValues = new float[majorTickCount+1];
			for(k = 0; k <= majorTickCount; k++) {
				// The tick
				PointF p1 = new PointF(x1, y);
				PointF p2 = new PointF(x2, y);
				m_majorTickYValues[k] = y;
				g.DrawLine(majTickPen, p1, p2);

				// The outer shadow
				PointF p3 = new PointF(x1-0, y+1);
				PointF p4 = new PointF(x2-0, y+1);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);

				y += yinc;
			}

			// Write the labels 
			if (m_bShowLabels) {
				StringFormat format = new StringFormat();
				format.Alignment = StringAlignment.Far;
				// Labels go bottom up, so label 0 sits at the bottom tick. Starting half a font
				// height above rc.Bottom centres each label box on its tick. m_labels must hold at
				// least majorTickCount + 1 entries.
				y = rc.Bottom - (fontHeight/2);
				x1 = rc.Left;
				SolidBrush sb = new SolidBrush(m_tickLabelColor);
				for(k = 0; k <= majorTickCount; k++) {
					TickLabel tl = (TickLabel)m_labels[k];
					String s = tl.Label;
					Rectangle r = new Rectangle((int)x1, (int)y, (int)maxLabelSize, fontHeight);
					// The shadow is drawn first at +1,+1, then the real text goes over it at the
					// original spot. The format right-aligns the text within maxLabelSize measured
					// from rc.Left.
					r.Offset(1,1);
					g.DrawString(s, m_font, Brushes.WhiteSmoke, r, format);
					r.Offset(-1,-1);
					g.DrawString(s, m_font, sb, r, format);
					y -= yinc;
				}
				sb.Dispose();
			}
			g.SmoothingMode = oldSmoothingMode;
			tickPen.Dispose();
			majTickPen.Dispose();
		}

		protected override void DrawTop(Graphics g, Rectangle rc) {
			int majorTickCount = m_majorTickCount + 1;
			int minorTickCount = m_minorTickCount + 1;
			int minorTickTotal = minorTickCount * majorTickCount;
			SmoothingMode oldSmoothingMode = g.SmoothingMode;
			g.SmoothingMode = SmoothingMode.None;
			int k;

			int fontHeight = m_font.Height;
			float maxLabelSize = GetMaxLabelSize(g);

			// Draw the minor ticks
			float x = rc.Left;
			float y1 = rc.Bottom;
			// Ticks rise from the bottom edge with the same lengths as in DrawLeft, and the shadow
			// sits one pixel to the right instead of below.
			float y2 = y1 - fontHeight/2 + 1;
			float xinc = (float)(rc.Right - rc.Left)/(float)minorTickTotal;
			Pen tickPen = new Pen(m_minorTickColor, 1);
			m_minorTickXValues = new float[minorTickTotal+1];
			for(k = 0; k <= minorTickTotal; k++) {
				// The tick
				PointF p1 = new PointF(x, y1);
				PointF p2 = new PointF(x, y2);
				m_minorTickXValues[k] = x;
				g.DrawLine(tickPen, p1, p2);

				// The outer shadow
				PointF p3 = new PointF(x+1, y1);
				PointF p4 = new PointF(x+1, y2);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);

				x += xinc;
			}

			// Draw the major ticks
			xinc = (float)(rc.Right - rc.Left)/(float)majorTickCount;
			x = rc.Left;
			y1 = rc.Bottom;
			y2 = y1 - (float)fontHeight + (float)2;
			Pen majTickPen = new Pen(m_majorTickColor, 1);
			m_majorTickXValues = new float[majorTickCount+1];
			for(k = 0; k <= majorTickCount; k++) {
				// The tick
				PointF p1 = new PointF(x, y1);
				PointF p2 = new PointF(x, y2);
				m_majorTickXValues[k] = x;
				g.DrawLine(majTickPen, p1, p2);

				// The outer shadow
				PointF p3 = new PointF(x+1, y1);
				PointF p4 = new PointF(x+1, y2);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);

				x += xinc;
			}

			// Write the labels 
			if (m_bShowLabels) {
				StringFormat format = new StringFormat();
				format.Alignment = StringAlignment.Center;
				// Labels run left to right along the top. Moving the start back by half the label
				// width and centring the text puts each label's centre over its tick.
				x = (float)rc.Left - maxLabelSize/(float)2;
				y1 = rc.Top;
				SolidBrush sb = new SolidBrush(m_tickLabelColor);
				for(k = 0; k <= majorTickCount; k++) {
					TickLabel tl = (TickLabel)m_labels[k];
					String s = tl.Label;
					Rectangle r = new Rectangle((int)x, (int)y1, (int)maxLabelSize, fontHeight);
					r.Offset(1,1);
					g.DrawString(s, m_font, Brushes.WhiteSmoke, r, format);
					r.Offset(-1,-1);
					g.DrawString(s, m_font, sb, r, format);
					x += xinc;
				}
				sb.Dispose();
			}
			g.SmoothingMode = oldSmoothingMode;
			tickPen.Dispose();
			majTickPen.Dispose();
		}

		/// <summary>
		/// Returns the property names in a fixed order, with the six alarm names placed between
		/// TickLabelColor and LabelFont. A new array is built on each call.
		/// </summary>
		internal override string[] GetNames() {
			string[] names = new string[] {
											"MinValue",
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
			return names;
		}
	
		/// <summary>
		/// Each alarm setter stores the value as given and does not itself trigger a redraw.
		/// </summary>
		[Description("Enables or disables the low alarm display")]
		public bool LowAlarmEnable {
			set {
				m_bLowAlarmEnable = value;
			}
			get {
				return m_bLowAlarmEnable;
			}
		}

		[Description("Enables or disables the high alarm display")]
		public bool HighAlarmEnable {
			set {
				m_bHighAlarmEnable = value;
			}
			get {
				return m_bHighAlarmEnable;
			}
		}

		[Description("The value used for the low alarm")]
		public decimal LowAlarmValue {
			set {
				m_lowAlarmValue = value;
			}
			get {
				return m_lowAlarmValue;
			}
		}

		[Description("The value used for the high alarm")]
		public decimal HighAlarmValue {
			set {
				m_highAlarmValue = value;
			}
			get {
				return m_highAlarmValue;
			}
		}

		[Description("The color used for the low alarm")]
		public Color LowAlarmColor {
			set {
				m_lowAlarmColor = value;
			}
			get {
				return m_lowAlarmColor;
			}
		}

		[Description("The color used for the high alarm")]
		public Color HighAlarmColor  {
			set {
				m_highAlarmColor = value;
			}
			get {
				return m_highAlarmColor;
			}
		}
	}
}
