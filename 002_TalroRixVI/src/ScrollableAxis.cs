/*
 * An axis for scrolling time data whose range defaults to -100 to 0. The tick labels are rebuilt
 * whenever either end of the range is set. Along the bottom it draws in one of two ways: ticks
 * spaced evenly across the rectangle, or ticks at x positions read from label-keyed tables. Both
 * ways record the tick x positions in m_minorTickXValues and m_majorTickXValues. Each tick is
 * drawn with a WhiteSmoke line one pixel to its right, each label is drawn over a WhiteSmoke copy
 * offset by one pixel, and the units are drawn last.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Drawing;
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for ScrollableAxis.
	/// </summary>
	[TypeConverter(typeof(TalroRix.VI.ScrollableAxisTypeConverter))]
	[Obfuscation(Exclude=false, ApplyToMembers=true)]
	public class ScrollableAxis : Axis
	{
		/// <summary>
		/// Each constructor replaces the range the base set and then rebuilds the labels, so they
		/// match -100 to 0.
		/// </summary>
		public ScrollableAxis() : base()
		{
			m_minValue = -100.0;
			m_maxValue = 0.0;
			UpdateLabels();
		}

		public ScrollableAxis(AxisPlacement placement) : base(placement)
		{
			m_minValue = -100.0;
			m_maxValue = 0.0;
			UpdateLabels();
		}

		public ScrollableAxis(int majTickCount, int minTickCount, Color majTickColor,
			Color minTickColor, Color tickLabelColor, Font font, int labelPrecision,
			string units, AxisPlacement placement) :
			base(majTickCount, minTickCount, majTickColor, minTickColor, tickLabelColor, 
			font, labelPrecision, units, placement)
		{
			m_minValue = -100.0;
			m_maxValue = 0.0;
			UpdateLabels();
		}

		public ScrollableAxis(int majTickCount, int minTickCount, Color majTickColor, 
			Color minTickColor, Color tickLabelColor, bool tickLabelVisible, Font font, int labelPrecision, 
			string units, AxisPlacement placement) :
			base(majTickCount, minTickCount, majTickColor, minTickColor, tickLabelColor, 
			tickLabelVisible, font, labelPrecision, units, placement)
		{
			m_minValue = -100.0;
			m_maxValue = 0.0;
			UpdateLabels();
		}

		#region public_Properties
		/// <summary>
		/// Each set rebuilds the labels. Changing both ends rebuilds them twice, and between the
		/// two sets the range can briefly be reversed.
		/// </summary>
		[Browsable(false)]
		public override double MinValue
		{
			get	{ return m_minValue; }

			set
			{
				m_minValue = value;
				UpdateLabels();
			}
		}
		[Browsable(false)]
		public override double MaxValue
		{
			get	{ return m_maxValue; }

			set
			{
				m_maxValue = value;
				UpdateLabels();
			}
		}
		#endregion
		#region Protected Methods
		/// <summary>
		/// Only Left and Bottom placements draw. Left ignores the tables, while Bottom uses the
		/// table-driven overload.
		/// </summary>
		internal virtual void Draw(Graphics g, Rectangle rc, Hashtable majorTickTable, 
			Hashtable minorTickTable)
		{
			// if the placement == none, then do not draw
			switch (m_placement)
			{
				case AxisPlacement.Left:
					this.DrawLeft(g, rc);
					break;
				case AxisPlacement.Right:
					break;
				case AxisPlacement.Top:
					break;
				case AxisPlacement.Bottom:
					this.DrawBottom(g, rc, majorTickTable, minorTickTable);
					break;
				default:
					break;
			}
		}

		[Obfuscation(Exclude=false)]
		protected override void DrawBottom(Graphics g, Rectangle rc)
		{
			int i;
			// Example: 4 major ticks and 1 minor tick give 5 major intervals, with 2 minor
			// intervals in each. That makes 10 minor intervals, so 11 minor ticks are spaced
			// width/10 apart.
			int majorIntervals = m_majorTickCount + 1;
			int minorPerMajor = m_minorTickCount + 1;
			int minorIntervals = minorPerMajor * majorIntervals;
			int iFontHeight = LabelFont.Height;
			double dbMaxHorzStrSize = this.GetMaxLabelSize(g);
			double tickSpacing = (float)(rc.Right - rc.Left)/(float)minorIntervals;
			float xt = rc.X;
			float yt = rc.Y;
			// Minor ticks are half the font height tall, and major ticks are the full height.
			float yb = yt + iFontHeight/2f;
			string str;
			// There is one more slot than intervals, because both ends of the axis get a tick.
			m_minorTickXValues = new float[minorIntervals + 1];
			//
			// draw the minor ticks
			//
			for(i = 0; i <= minorIntervals; i++)
			{
				PointF pt1 = new PointF(xt, yt);
				PointF pt2 = new PointF(xt, yb);
				m_minorTickXValues[i] = xt;
				g.DrawLine(new Pen(m_minorTickColor,1), pt1, pt2);
				PointF pt3 = new PointF(xt+1, yt);
				PointF pt4 = new PointF(xt+1, yb);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				xt += (float)tickSpacing;
			}
			//
			// draw the major ticks
			//
			xt = rc.X;
			yt = rc.Y;
			yb = yt + iFontHeight;
			tickSpacing = (float)(rc.Right - rc.Left)/(float)majorIntervals;
			m_majorTickXValues = new float[majorIntervals + 1];
			for(i = 0; i <= majorIntervals; i++)
			{
				PointF pt1 = new PointF(xt, yt);
				PointF pt2 = new PointF(xt, yb);
				m_majorTickXValues[i] = xt;
				g.DrawLine(new Pen(m_majorTickColor,1), pt1, pt2);
				PointF pt3 = new PointF(xt+1, yt);
				PointF pt4 = new PointF(xt+1, yb);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				xt += (float)tickSpacing;
			}

			//
			// draw the labels
			//
			if (m_tickLabelVisible)
			{
				StringFormat sf = new StringFormat();
				//
				// Draw from bottom to top. Start from 0 and move right
				//
				yt = rc.Bottom - iFontHeight;
				// Starting half a label width to the left centres each label box on its major
				// tick.
				xt = rc.X -(float)(dbMaxHorzStrSize/2);
				for (i = 0; i <= majorIntervals; i++)
				{
					sf.Alignment = StringAlignment.Center;
					// m_labels must hold at least majorIntervals + 1 entries, in tick order.
					TickLabel tl = (TickLabel)m_labels[i];
					double val = tl.Value;
					// Displays the 0 value
					if (val >= 0)
					{
						str = tl.Label;
						Rectangle rcStr = new Rectangle((int)xt, (int)yt, (int)dbMaxHorzStrSize, iFontHeight);
						// check if the rectangel is out of bounds
						if (rcStr.Left < rc.Left)
						{
							rcStr.Offset(rc.Left - rcStr.Left, 0);
							sf.Alignment = StringAlignment.Near;
						}
						if (rcStr.Right > rc.Right)
						{
							rcStr.Offset(rc.Right - rcStr.Right, 0);
							sf.Alignment = StringAlignment.Far;
						}
						// The WhiteSmoke copy is drawn first, one pixel down and right, and the
						// coloured text is drawn over it.
						rcStr.Offset(1,1);
						g.DrawString(str, m_font, Brushes.WhiteSmoke, rcStr, sf);
						rcStr.Offset(-1,-1);
						g.DrawString(str, m_font, new SolidBrush(m_tickLabelColor), rcStr, sf);
					}
					xt += (float)tickSpacing;
				}
			}
			this.DrawUnitsBottom(g, rc);
		}
    
		/// <summary>
		/// The keys in both tables are label strings and the values are boxed float x positions;
		/// any other value type fails the cast. Hashtable enumeration is unordered, so the recorded
		/// x arrays are not sorted by position.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected virtual void DrawBottom(Graphics g, Rectangle rc, Hashtable majorTickTable, 
			Hashtable minorTickTable)
		{                              
			int i;
			int iMyFontHeight = LabelFont.Height;
			float yt = rc.Y;
			float yb = yt + iMyFontHeight/2f;
			m_minorTickXValues = new float[minorTickTable.Count];
			// First draw the minor ticks
			i = 0;
			foreach(float x in minorTickTable.Values)
			{
				PointF pt1 = new PointF(x, yt);
				PointF pt2 = new PointF(x, yb);
				m_minorTickXValues[i] = x;
				g.DrawLine(new Pen(m_minorTickColor,1), pt1, pt2);
				PointF pt3 = new PointF(x+1, yt);
				PointF pt4 = new PointF(x+1, yb);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				i++;
			}
			//
			// draw the major ticks
			//
			yt = rc.Y;
			yb = yt + iMyFontHeight;
			m_majorTickXValues = new float[majorTickTable.Count];
			i = 0;
			foreach(float x in majorTickTable.Values)
			{
				PointF pt1 = new PointF(x, yt);
				PointF pt2 = new PointF(x, yb);
				m_majorTickXValues[i] = x;
				g.DrawLine(new Pen(m_majorTickColor,1), pt1, pt2);
				PointF pt3 = new PointF(x+1, yt);
				PointF pt4 = new PointF(x+1, yb);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				i++;
			}
			//
			// draw the labels
			//
			if (m_tickLabelVisible)
			{
				StringFormat sf = new StringFormat();
				//
				// Draw from bottom to top. Start from 0 and move right
				//
				yt = rc.Bottom - iMyFontHeight;
				foreach(DictionaryEntry de in majorTickTable)
				{
					sf.Alignment = StringAlignment.Center;
					float xt = (float)de.Value;
          string txt = (string)de.Key;
					// The box is 10% wider than the measured text and is centred on the tick x.
					float f_width = 1.1f*g.MeasureString(txt, m_font).Width;
					xt -= f_width/2;
					RectangleF rcStr	= new RectangleF(xt, yt, f_width, iMyFontHeight);
					// Clipping to rc cuts off labels that reach past its edges instead of shifting
					// them. The previous clip is restored after each label.
					Region r = new Region(rc);
					Region r0 = g.Clip;
					g.Clip = r;
					// A key containing "Placeholder" keeps its tick but gets no label.
					if (txt.IndexOf("Placeholder") == -1)
					{
						rcStr.Offset(1,1);
						g.DrawString(txt, m_font, Brushes.WhiteSmoke, rcStr, sf);
						rcStr.Offset(-1,-1);
						g.DrawString(txt, m_font, new SolidBrush(m_tickLabelColor), rcStr, sf);
					}
					g.Clip = r0;
				}
			}
			this.DrawUnitsBottom(g, rc);
		}
		#endregion
	}
}
