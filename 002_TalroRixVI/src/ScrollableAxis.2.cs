/*
 * Axis for a scrolling graph whose range defaults to -100..0 and whose labels are rebuilt whenever
 * MinValue or MaxValue is set. The bottom axis can be drawn two ways. One spaces ticks evenly from
 * the tick counts and labels them from m_labels. The other places ticks at pixel positions
 * supplied in tables keyed by label text. Both ways record tick X positions in m_minorTickXValues
 * and m_majorTickXValues for grid drawing.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Collections;

namespace TalroRix.VI
{
	[TypeConverter(typeof(ScrollableAxisTypeConverter))]
	public class ScrollableAxis : Axis
	{

		#region Constructors
		/// <summary>
		/// Each constructor sets the range to -100..0 through the fields directly and then rebuilds
		/// the labels once with UpdateLabels.
		/// </summary>
		public ScrollableAxis() 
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

		public ScrollableAxis(int majTickCount, int minTickCount,
			                  Color majTickColor, Color minTickColor, Color tickLabelColor, Font font,
		                      int labelPrecision, string units, AxisPlacement placement) 
			 : base(majTickCount, minTickCount, majTickColor, minTickColor, 
			        tickLabelColor, font, labelPrecision, units, placement)
		{
			m_minValue = -100.0;
			m_maxValue = 0.0;
			UpdateLabels();
		}

		#endregion	

		#region Properties
		/// <summary>
		/// Setting either bound writes the field and regenerates the labels straight away. No check
		/// keeps MinValue below MaxValue.
		/// </summary>
		[Browsable(false)]
		public override double MinValue
		{
			get { return m_minValue; }
			set 
			{
				m_minValue = value; 
				UpdateLabels();
			}
		}

		[Browsable(false)]
		public override double MaxValue
		{
			get { return m_maxValue; }
			set 
			{ 
				m_maxValue = value; 
				UpdateLabels();
			}
		}
		#endregion
		
		#region Methods
		/// <summary>
		/// Left placement draws through DrawLeft, and Bottom uses the table-driven DrawBottom. Any
		/// other placement draws nothing.
		/// </summary>
		internal virtual void Draw(Graphics g, Rectangle rc, Hashtable majorTickTable, Hashtable minorTickTable)
		{
			if (m_placement == AxisPlacement.Left) DrawLeft(g, rc);
			else if (m_placement == AxisPlacement.Bottom) DrawBottom(g, rc, majorTickTable, minorTickTable);
		}

		/// <summary>
		/// Example: 4 major and 1 minor tick give 5 major intervals of 2 minor intervals each, so
		/// 10 minor steps. On a 200-pixel width that is a minor tick every 20 pixels and a major
		/// tick every 40. The variable yinc holds this horizontal step.
		/// </summary>
		protected override void DrawBottom(Graphics g, Rectangle rc)
		{
			int majorLabelCount = m_majorTickCount + 1;
			int minorLabelCount = m_minorTickCount + 1;
			int numMinorTicks = minorLabelCount * majorLabelCount;

			// The height of the labels
            int labelHeight = LabelFont.Height ;

			// The maximum width of the labels
			float labelWidth = GetMaxLabelSize(g);
			
			// X axis minor ticks 
			float yinc = (float) (rc.Right - rc.Left) / (float) numMinorTicks;
			float x = rc.X;
			float y = rc.Y;
			float y2 = y + labelHeight/2f;

			// Each array has one more slot than there are intervals, so both ends of the axis get
			// a tick.
			m_minorTickXValues = new float[numMinorTicks + 1];
			for(int i=0; i<=numMinorTicks; ++i)
			{
				PointF p1 = new PointF(x, y);
				PointF p2 = new PointF(x, y2);

				m_minorTickXValues[i] = x;
				// Each tick is a coloured line plus a WhiteSmoke line one pixel to the right,
				// which gives it a highlight.
				g.DrawLine(new Pen(m_minorTickColor, 1), p1, p2);
				PointF p3 = new PointF(x + 1, y);
				PointF p4 = new PointF(x + 1, y2);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);

				x += yinc;
			}
			
			// X axis major ticks 
			x = rc.X;
			y = rc.Y;
			y2 = y + labelHeight;
			yinc = (float) (rc.Right - rc.Left) / (float) majorLabelCount;

			m_majorTickXValues = new float[majorLabelCount + 1];
			for(int i=0; i<=majorLabelCount; ++i)
			{
				PointF p1 = new PointF(x, y);
				PointF p2 = new PointF(x, y2);

				m_majorTickXValues[i] = x;
				g.DrawLine(new Pen(m_majorTickColor, 1), p1, p2);
				PointF p3 = new PointF(x + 1, y);
				PointF p4 = new PointF(x + 1, y2);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);

				x += yinc;
			}

			// X axis labels
			StringFormat sf = new StringFormat();
			y = (float)rc.Bottom - labelHeight;
			// Starting half a label width to the left centres each label box on its major tick.
			x = rc.X - labelWidth/2;
			for(int i=0; i<=majorLabelCount; ++i)
			{
				sf.Alignment = StringAlignment.Center;
				// m_labels must hold at least majorLabelCount+1 TickLabel entries. Labels with
				// negative values are skipped, but x still advances so the spacing stays the same.
				TickLabel tl = (TickLabel) m_labels[i];
				double value = tl.Value;
				if (value >= 0)
				{
					string szLabel = tl.Label; 
					
					Rectangle rcLabel = new Rectangle((int) x, (int) y, (int) labelWidth, labelHeight);
					// A label that would stick out past either end is moved back inside and
					// aligned toward that edge.
					if (rcLabel.Left < rc.Left) 
					{
						rcLabel.Offset(rc.Left - rcLabel.Left, 0);
						sf.Alignment = StringAlignment.Near;
					}
					if (rcLabel.Right > rc.Right) 
					{
						rcLabel.Offset(rc.Right - rcLabel.Right, 0);
						sf.Alignment = StringAlignment.Far;
					}

					// Draws a WhiteSmoke shadow offset by (1,1), then the label in its own colour
					// at the true position.
					rcLabel.Offset(1, 1);
					g.DrawString(szLabel, m_font, Brushes.WhiteSmoke, rcLabel, sf);

					rcLabel.Offset(-1, -1);
					g.DrawString(szLabel, m_font, new SolidBrush(m_tickLabelColor), rcLabel, sf);
				}

				x += yinc;
			}

			DrawUnitsBottom(g, rc);
		}

		/// <summary>
		/// The table values are X pixel positions, and the major table's keys are the label
		/// strings. Arrays follow the Hashtable's enumeration order, which is not sorted by
		/// position.
		/// </summary>
		protected virtual void DrawBottom(Graphics g, Rectangle rc, Hashtable majorTickTable, Hashtable minorTickTable)
		{
			
			// The height of the labels
			int labelHeight = LabelFont.Height;
			float y;
			float y2;
			
			// X axis minor ticks 
			RectangleF rcf = (RectangleF)rc;
			y = rcf.Y;
			y2 = y + labelHeight/2f;

			m_minorTickXValues = new float[minorTickTable.Count];
			int i = 0;
			foreach (float x in minorTickTable.Values)
			{
				PointF p1 = new PointF(x, y);
				PointF p2 = new PointF(x, y2);

				m_minorTickXValues[i] = x;
				g.DrawLine(new Pen(m_minorTickColor, 1), p1, p2);
				PointF p3 = new PointF(x + 1, y);
				PointF p4 = new PointF(x + 1, y2);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);
				++i;
			}

			// X axis major ticks 
			y = rcf.Y;
			y2 = y + labelHeight;

			m_majorTickXValues = new float[majorTickTable.Count];
			i = 0;
			foreach (float x in majorTickTable.Values)
			{
				PointF p1 = new PointF(x, y);
				PointF p2 = new PointF(x, y2);

				m_majorTickXValues[i] = x;
				g.DrawLine(new Pen (m_majorTickColor, 1), p1, p2);
				PointF p3 = new PointF(x + 1, y);
				PointF p4 = new PointF(x + 1, y2);
				g.DrawLine(Pens.WhiteSmoke, p3, p4);
				++i;
			}

			// X axis labels
			StringFormat sf = new StringFormat();
			y = rcf.Bottom - labelHeight;

			IDictionaryEnumerator enumerator = majorTickTable.GetEnumerator();

			while (enumerator.MoveNext())
			{
				sf.Alignment = StringAlignment.Center;
				float x = (float) enumerator.Value;
				String szLabel = (String) enumerator.Key;
				// Each label box is 1.1 times the measured text width and centred on its tick.
				float width = 1.1f * (float) g.MeasureString(szLabel, m_font).Width;

				x -= width/2;
				RectangleF rcLabel = new RectangleF(x, y, width, labelHeight); 
				if (rcLabel.Left < rcf.Left) 
				{
					rcLabel.Offset(rcf.Left - rcLabel.Left, 0);
					sf.Alignment = StringAlignment.Near;
				}
				if (rcLabel.Right > rcf.Right) 
				{
					rcLabel.Offset(rcf.Right - rcLabel.Right, 0);
					sf.Alignment = StringAlignment.Far;
				}

				// Don't draw any placeholder "empty/invisible" labels
				if (szLabel.IndexOf("Placeholder") >= 0) continue;

				rcLabel.Offset(1, 1);
				g.DrawString(szLabel, m_font, Brushes.WhiteSmoke, rcLabel, sf);

				rcLabel.Offset(-1, -1);
				g.DrawString(szLabel, m_font, new SolidBrush(m_tickLabelColor), rcLabel, sf);
			}

			DrawUnitsBottom(g, rc);
		}
		#endregion
	}
}
