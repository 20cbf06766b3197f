/*
 * Holds the settings of a numeric axis (range, major and minor tick counts, colors, font,
 * precision) and draws it with GDI+ along one edge of a rectangle. The setters for the range, the
 * major count and the precision call UpdateLabels, which rebuilds the list of TickLabel values and
 * strings that every draw method reads; GetMaxLabelSize sizes the label boxes from that list. Draw
 * dispatches on Placement to DrawLeft or DrawTop. While drawing, the draw methods also record the
 * pixel position of each tick into the internal tick-value arrays. DesignMode changes how the
 * range setters react to an inverted range.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Collections;

namespace TalroRix.VI
{
	/// <summary>
	/// A class to represent a linear scale.
	/// </summary>
	[TypeConverter(typeof(LinearScaleTypeConverter))]
	public partial class LinearScale 
	{
		protected decimal m_minValue;
		protected decimal m_maxValue;
		protected int m_majorTickCount;
		protected int m_minorTickCount;
		protected Color m_minorTickColor;
		protected Color m_majorTickColor;
		protected Color m_tickLabelColor;
		/// <summary>
		/// TickLabel entries with the minimum first and the maximum last. After a rebuild the list
		/// holds MajorTickCount + 2 entries, which the draw loops index by major tick.
		/// </summary>
		protected ArrayList m_labels;
		protected bool m_bShowLabels;
		protected Font m_font;
		protected LabelFormat m_labelFormat;
		protected AxisPlacement m_placement;
		protected int m_labelPrecision;
		protected Rectangle	m_rectangle;

		/// <summary>
		/// Array of ordered property names for design time property grid.  
		/// </summary>
		protected string[] m_propNames;	
	
		/// <summary>
		/// Pixel coordinates of each drawn tick, filled by the draw methods: Y values by DrawLeft,
		/// X values by DrawTop and DrawBottom. They hold whatever the last draw wrote.
		/// </summary>
		protected float[] m_minorTickYValues;
		protected float[] m_majorTickYValues;
		protected float[] m_minorTickXValues;
		protected float[] m_majorTickXValues;
		/// <summary>
		/// When set, the range setters keep MaxValue above MinValue; otherwise they store the value
		/// as given.
		/// </summary>
		protected bool m_bDesignMode;
		protected PendingProperty	m_pendingMin = new PendingProperty();
		protected PendingProperty	m_pendingMax = new PendingProperty();

		public LinearScale()
		{
			SetDefaultValues();
		}

		public LinearScale(AxisPlacement placement)
		{
			SetDefaultValues();
			m_placement  = placement;
		}

		/// <summary>
		/// Returns an empty string, so the base converter's string conversion shows no text for the
		/// scale in the property grid.
		/// </summary>
		public override string  ToString()
		{
			return String.Empty;
		}

		[DescriptionAttribute("The minimum value for the axis")]
		public virtual decimal MinValue
		{
			get
			{
				return m_minValue;
			}
			set
			{
				// Example in design mode: with max 5, setting min to 10 moves max to 11. Outside
				// design mode, max stays 5 and the range is left inverted.
				if (m_bDesignMode)
				{
					m_minValue = value;
					if (m_maxValue <= m_minValue)
						m_maxValue = m_minValue + 1;
				}
				else
				{
					m_minValue = value;
				}
				UpdateLabels();
			}
		}

		[DescriptionAttribute("The maximum value for the axis")]
		public virtual decimal MaxValue
		{
			get
			{
				return m_maxValue;
			}
			set
			{
				if (m_bDesignMode)
				{
					m_maxValue = value;
					// Example in design mode: with min 3, setting max to 0 moves min to -1.
					if (m_minValue >= m_maxValue)
						m_minValue = m_maxValue - 1;
				}
				else
				{
					m_maxValue = value;
				}
				UpdateLabels();
			}
		}	

		[DescriptionAttribute("The number of major tick marks between the min and max values")]
		public int MajorTickCount
		{
			get
			{
				return m_majorTickCount;
			}
			set
			{
				// Negative counts clamp to 0, which still draws two major ticks (min and max).
				if (value < 0)
					m_majorTickCount = 0;
				else
					m_majorTickCount = value;
				UpdateLabels();
			}
		}

		[DescriptionAttribute("The number of minor tick marks between each major tick mark")]
		public int MinorTickCount
		{
			get
			{
				return m_minorTickCount;
			}
			set
			{
				// Labels depend only on the major count, so this setter does not rebuild them.
				if (value < 0)
					m_minorTickCount = 0;
				else
					m_minorTickCount = value;
			}
		}

		[DescriptionAttribute("The color used for minor tick marks")]
		public Color MinorTickColor
		{
			get
			{
				return m_minorTickColor;
			}
			set
			{
				m_minorTickColor = value;
			}
		}

		[DescriptionAttribute("The color used for major tick marks")]
		public Color MajorTickColor
		{
			get
			{
				return m_majorTickColor;
			}
			set
			{
				m_majorTickColor = value;
			}
		}

		[DescriptionAttribute("The color used for tick labels")]
		public Color TickLabelColor
		{
			get
			{
				return m_tickLabelColor;
			}
			set
			{
				m_tickLabelColor = value;
			}
		}

		[DescriptionAttribute("The Font used for tick labels")]
		public Font LabelFont
		{
			get
			{
				return m_font;
			}
			set
			{
				m_font = value;
			}
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public LabelFormat LabelFormat
		{
			get
			{
				return m_labelFormat;
			}
			set
			{
				m_labelFormat = value;
			}
		}

		[Browsable(false)]
		public ArrayList Labels
		{
			get
			{
				return m_labels;
			}
			set
			{
				m_labels = value;
			}
		}

		[DescriptionAttribute("Number of significant digits displayed by tick labels")]
		public int LabelPrecision
		{
			get
			{
				return m_labelPrecision;
			}
			set
			{
				// Caps the digits at 5: setting 8 stores 5, which gives the format {0:f5} in
				// UpdateLabels.
				m_labelPrecision = Math.Min( value, 5 );
				UpdateLabels();
			}
		}
		
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public AxisPlacement Placement
		{
			get
			{
				return m_placement;
			}
			set
			{
				m_placement = value;
			}
		}

		internal float[] MinorTickYValues
		{
			get
			{
				return m_minorTickYValues;
			}
			set
			{
				m_minorTickYValues = value;
			}
		}

		internal float[] MajorTickYValues
		{
			get
			{
				return m_majorTickYValues;
			}
			set
			{
				m_majorTickYValues = value;
			}
		}

		internal float[] MinorTickXValues
		{
			get
			{
				return m_minorTickXValues;
			}
			set
			{
				m_minorTickXValues = value;
			}
		}

		internal float[] MajorTickXValues
		{
			get
			{
				return m_majorTickXValues;
			}
			set
			{
				m_majorTickXValues = value;
			}
		}

		internal bool LabelsVisible
		{
			get
			{
				return m_bShowLabels;
			}
			set
			{
				m_bShowLabels = value;
			}
		}

		internal bool DesignMode
		{
			get
			{
				return m_bDesignMode;
			}
			set
			{
				m_bDesignMode = value;
			}
		}




		/// <summary>
		/// Ordered list that LinearScaleTypeConverter.GetProperties uses to choose and order the
		/// grid rows. It is virtual so a derived scale can return a longer list.
		/// </summary>
		internal virtual string[] GetNames()
		{
			string[] names = {"MinValue", "MaxValue", "MajorTickCount", "MinorTickCount", "LabelPrecision", "LabelFont", "MajorTickColor", 
							  "MinorTickColor", "TickLabelColor"};
			return names;
		}



		/// <summary>
		/// Only the Left and Top placements draw here; any other placement draws nothing.
		/// </summary>
		internal virtual void Draw(Graphics g, Rectangle rc) 
		{ 
			if (m_placement == AxisPlacement.Left) 
				DrawLeft (g, rc); 
			else if (m_placement == AxisPlacement.Top) 
				DrawTop (g, rc); 
		}

		/// <summary>
		/// Draws horizontal ticks running left from rc.Right down the rectangle's height, then
		/// right-aligned labels in a column starting at rc.Left, with the minimum at the bottom.
		/// Despite their names, xValue holds the Y coordinate and yValue2 the left end of each
		/// tick. Example: height 100, MajorTickCount 3 and MinorTickCount 4 give 4 major intervals
		/// and 20 minor intervals of 5 pixels (21 minor ticks), plus 5 major ticks 25 pixels apart.
		/// </summary>
		protected virtual void DrawLeft(Graphics g, Rectangle rc)
		{
			int majorTicks = 1 + m_majorTickCount;
			int minorTicks = 1 +  m_minorTickCount;

			// Total number of minor ticks
			int numTicks = minorTicks * majorTicks;

			SmoothingMode oldSM = g.SmoothingMode;
			// Turns off antialiasing so the 1-pixel tick lines stay crisp; the caller's mode is
			// restored at the end.
			g.SmoothingMode = SmoothingMode.None;

			int i;
			int devWidth = m_font.Height;

			// Get the max label size to keep track of tick label width for alignment
			float labelWidth = GetMaxLabelSize (g);

			// set the starting X,Y coordinates
			float xValue = rc.Top;
			float yValue = ((float)rc.Left);
			
			float delta = (((float)(rc.Bottom - rc.Top)) / (float)numTicks);

			float xValue2 = (float)rc.Right;
			// Minor ticks extend half a font height minus one pixel to the left of rc.Right; the
			// division is integer, so height 13 gives 6 and a 5-pixel tick. Major ticks below use
			// the full height minus two, 11 pixels for height 13.
			float yValue2 = (float)xValue2 - (float) (devWidth/2) + 1;

			Pen minorPen = new Pen(m_minorTickColor, 1);
			
			m_minorTickYValues = new float[numTicks+1];
			for (i = 0; i <= numTicks; i++)
			{
				// Draw the tick marks
				PointF pt = new PointF(xValue2, xValue);
				PointF pt2 = new PointF(yValue2, xValue);
				m_minorTickYValues[i] = xValue;
				g.DrawLine(minorPen, pt, pt2);
				PointF pt3 = new PointF(xValue2, xValue+1);
				PointF pt4 = new PointF(yValue2, xValue+1);
				// Each tick gets a WhiteSmoke line one pixel below it, giving an etched look.
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				xValue += delta;
			}
			
			delta = ((float)(rc.Bottom - rc.Top)) / ((float)majorTicks);
			xValue = rc.Top;
			xValue2 = rc.Right;
			yValue2 = (float)xValue2 - (float) (devWidth) + 2;
			Pen majorPen = new Pen(m_majorTickColor, 1);
			m_majorTickYValues = new float[majorTicks+1];
			for (i = 0; i <= majorTicks; i++)
			{
				// Draw the tick marks
				PointF pt = new PointF(xValue2, xValue);
				PointF pt2 = new PointF(yValue2, xValue);
				m_majorTickYValues[i] = xValue;
				g.DrawLine(majorPen, pt, pt2);
				PointF pt3 = new PointF(xValue2, xValue+1);
				PointF pt4 = new PointF(yValue2, xValue+1);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				
				xValue += delta;
			}
			
			if (m_bShowLabels) 
			{
				// Show the tick labels
				StringFormat sFormat = new StringFormat();
				sFormat.Alignment = StringAlignment.Far;
				// Labels start half a font height above the bottom edge, so the first (minimum)
				// label box is centered on the bottom tick. Each step then moves the box up by one
				// major interval.
				xValue = ((float)rc.Bottom) - (float) (devWidth/2);
				yValue = (float)rc.Left;
			
				// Get a brush for the ticks
				SolidBrush tickBrush = new SolidBrush(m_tickLabelColor);
			
				for (i = 0; i <= majorTicks; i++)
				{
					// Assumes m_labels has majorTicks+1 entries, which UpdateLabels ensures when
					// max is above min or the count has changed.
					TickLabel lbl = (TickLabel)m_labels[i];
					// Get the label string
					string str = lbl.Label;
					Rectangle textBox = new Rectangle((int)yValue, (int)xValue, (int)labelWidth, (int)devWidth);
				
					textBox.Offset(1,1);
					// Text is drawn first in WhiteSmoke, shifted one pixel down and right, then in
					// the label color at the true position, for a shadow effect.
					g.DrawString(str, m_font, Brushes.WhiteSmoke, textBox, sFormat);
					textBox.Offset(-1,-1);
					g.DrawString(str, m_font, tickBrush, textBox, sFormat);
					
					xValue -= delta;
				}
				tickBrush.Dispose();
			}
			g.SmoothingMode = oldSM;
			minorPen.Dispose();
			majorPen.Dispose();
		}


		/// <summary>
		/// Draws vertical ticks rising from rc.Bottom across the rectangle's width and centered
		/// labels along rc.Top, with the minimum at the left. Tick spacing and tick lengths follow
		/// the same arithmetic as DrawLeft, with width in place of height.
		/// </summary>
		protected virtual void DrawTop(Graphics g, Rectangle rc)
		{
			int majorTicks = 1 + m_majorTickCount;
			int minorTicks = 1 +  m_minorTickCount;

			// Total number of minor ticks
			int numTicks = minorTicks * majorTicks;

			SmoothingMode oldSM = g.SmoothingMode;
			g.SmoothingMode = SmoothingMode.None;

			int i;
			int devWidth = m_font.Height;

			// Get the max label size to keep track of tick label width for alignment
			float labelWidth = GetMaxLabelSize (g);

			// set the starting X,Y coordinates
			float xValue = rc.Left;
			float yValue = rc.Bottom;
			float yValue2 = (float)yValue - (float) (devWidth/2) + 1;
			float delta = (((float)(rc.Right - rc.Left)) / (float)numTicks);

			Pen minorPen = new Pen(m_minorTickColor, 1);
			
			m_minorTickXValues = new float[numTicks+1];
			for (i = 0; i <= numTicks; i++)
			{
				// Draw the tick marks
				PointF pt = new PointF(xValue, yValue);
				PointF pt2 = new PointF(xValue, yValue2);
				m_minorTickXValues[i] = xValue;
				g.DrawLine(minorPen, pt, pt2);
				PointF pt3 = new PointF(xValue+1, yValue);
				PointF pt4 = new PointF(xValue+1, yValue2);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				xValue += delta;
			}
			
			delta = (((float)(rc.Right - rc.Left)) / (float)majorTicks);
			xValue = rc.Left;
			yValue = rc.Bottom;
			yValue2 = (float)yValue - (float) (devWidth) + 2;
			Pen majorPen = new Pen(m_majorTickColor, 1);
			m_majorTickXValues = new float[majorTicks+1];
			for (i = 0; i <= majorTicks; i++)
			{
				// Draw the tick marks
				PointF pt = new PointF(xValue, yValue);
				PointF pt2 = new PointF(xValue, yValue2);
				m_majorTickXValues[i] = xValue;
				g.DrawLine(majorPen, pt, pt2);
				PointF pt3 = new PointF(xValue+1, yValue);
				PointF pt4 = new PointF(xValue+1, yValue2);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				
				xValue += delta;
			}
			
			if (m_bShowLabels) 
			{
				// Show the tick labels
				StringFormat sFormat = new StringFormat();
				sFormat.Alignment = StringAlignment.Center;
				// Each label box is labelWidth wide and starts half that width left of its tick,
				// so the centered text sits over the tick. Example: a 40-pixel box for a tick at x
				// 100 spans 80 to 120.
				xValue = ((float)rc.Left - labelWidth / 2);
				yValue = rc.Top;
			
				// Get a brush for the ticks
				SolidBrush tickBrush = new SolidBrush(m_tickLabelColor);
			
				for (i = 0; i <= majorTicks; i++)
				{
					TickLabel lbl = (TickLabel)m_labels[i];
					// Get the label string
					string str = lbl.Label;
					Rectangle textBox = new Rectangle((int)xValue, (int)yValue, (int)labelWidth, (int)devWidth);
				
					textBox.Offset(1,1);
					g.DrawString(str, m_font, Brushes.WhiteSmoke, textBox, sFormat);
					textBox.Offset(-1,-1);
					g.DrawString(str, m_font, tickBrush, textBox, sFormat);
					
					xValue += delta;
				}
				tickBrush.Dispose();
			}

			g.SmoothingMode = oldSM;
			minorPen.Dispose();
			majorPen.Dispose();
		}

		/// <summary>
		/// Draws ticks rising from a baseline one font height below rc.Y, then the baseline itself,
		/// then centered labels near rc.Bottom. Minor ticks rise half a font height (float division
		/// here) and major ticks reach up to rc.Y + 1. Labels whose value is negative are skipped,
		/// though their position still advances by one interval.
		/// </summary>
		protected virtual void DrawBottom(Graphics g, Rectangle rc)
		{
			int i;
			int majorTicks = 1 + m_majorTickCount;
			int minorTicks = 1 +  m_minorTickCount;

			// Total number of minor ticks
			int numTicks = minorTicks * majorTicks;

			// Get the label font height
			int devWidth = LabelFont.Height;
			float labelWidth = GetMaxLabelSize(g);

			float delta = (((float)(rc.Right - rc.Left)) / (float)numTicks);
			float xValue = rc.X;
			float yValue = ((float)rc.Y + (float)devWidth);
			float yValue2 = yValue - devWidth / 2f;

			// Create an array to keep track of minor tick locations
			m_minorTickXValues = new float[numTicks + 1];

			// Draw the minor tick marks
			for (i = 0; i <= numTicks; i++)
			{
				PointF pt = new PointF( xValue, yValue);
				PointF pt2 = new PointF( xValue, yValue2);
				m_minorTickXValues[i] = xValue;
				
				g.DrawLine(new Pen(m_minorTickColor, 1), pt, pt2);
				PointF pt3 = new PointF( xValue+1, yValue);
				PointF pt4 = new PointF( xValue+1, yValue2);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);

				xValue += delta;
			}

			// Reinit
			xValue = rc.X;
			yValue = ((float)rc.Y + (float)devWidth);
			yValue2 = rc.Y + 1;

			delta = (((float)(rc.Right - rc.Left)) / (float)majorTicks);
			
			// Create an array to keep track of major tick locations
			m_majorTickXValues = new float[majorTicks + 1];
			// Draw the major tick marks
			for (i = 0; i <= majorTicks; i++)
			{
				PointF pt = new PointF( xValue, yValue);
				PointF pt2 = new PointF( xValue, yValue2);
				m_majorTickXValues[i] = xValue;
				g.DrawLine(new Pen(m_majorTickColor, 1), pt, pt2);
				PointF pt3 = new PointF( xValue+1, yValue);
				PointF pt4 = new PointF( xValue+1, yValue2);
				g.DrawLine(Pens.WhiteSmoke, pt3, pt4);
				xValue += delta;
			}

			// Setup the pattern under the ticks
			g.DrawLine(Pens.WhiteSmoke, rc.Left, ((int)rc.Top + (int)devWidth) + 1, rc.Right, ((int)rc.Top + (int)devWidth) + 1);
			// Baseline in the minor-tick color at the foot of the ticks; the WhiteSmoke line just
			// drawn sits one pixel below it.
			g.DrawLine(new Pen(m_minorTickColor, 1), rc.Left, ((int)rc.Top + (int)devWidth), rc.Right, ((int)rc.Top + (int)devWidth));

			
			if (m_bShowLabels) 
			{               
				// Show the tick labels
				StringFormat sFormat = new StringFormat();
				yValue = ((float)rc.Bottom) - (float) (devWidth);				
				xValue = rc.X - labelWidth / 2;

				for (i = 0; i <= majorTicks; i++)
				{
					sFormat.Alignment = StringAlignment.Center;
					// NoClip lets text wider than labelWidth run past the box instead of being
					// cut.
					sFormat.FormatFlags = StringFormatFlags.NoClip;
					TickLabel tickLabel = (TickLabel)m_labels[i];
					double minValue = (double)tickLabel.Value;
					if ( minValue >= 0.0 )
					{
						// Get the label string
						string str = tickLabel.Label;

						// Display the tick label
						Rectangle textBox = new Rectangle((int)xValue, (int)yValue, (int)labelWidth, (int)devWidth);
						// A box that reaches past either edge of rc is nudged 2 pixels inward. The
						// first box starts half a label width left of rc.Left, so it normally
						// takes this shift.
						if (textBox.Left < rc.Left)
						{
							textBox.Offset(2, 0);
						}
						if (textBox.Right > rc.Right)
						{
							textBox.Offset(-2, 0);
						}
						textBox.Offset(1,1);
						g.DrawString(str, m_font, Brushes.WhiteSmoke, textBox, sFormat);
						textBox.Offset(-1,-1);
						g.DrawString(str, m_font, new SolidBrush(m_tickLabelColor), textBox, sFormat);
					}
					xValue += delta;
				}
			}
		}

		/// <summary>
		/// Builds MajorTickCount + 2 labels: the minimum, evenly spaced interior values and the
		/// maximum, each formatted with LabelPrecision decimals. Example: min 0, max 100,
		/// MajorTickCount 3 and precision 1 give the format {0:f1} and the labels 0.0, 25.0, 50.0,
		/// 75.0, 100.0.
		/// </summary>
		protected void UpdateLabels()
		{
			// Labels are rebuilt only for the Normal format and a non-empty range or a changed tick
			// count; otherwise the old list is kept.
			if (m_labelFormat == LabelFormat.Normal && (m_maxValue > m_minValue || m_labels.Count != m_majorTickCount + 2))
			{
				string str;
				// Builds the composite format: precision 2 gives "0:f2", which is then wrapped as
				// "{0:f2}".
				string formatString = string.Format("{0}:f{1}", "0", m_labelPrecision);
				string formatStr = "{" + formatString +"}";

				m_labels.Clear();

				// The first label is the minimum
				str = string.Format(formatStr, m_minValue);			
				m_labels.Add(new TickLabel((double)this.m_minValue, str));

				for (int i = 1; i <= m_majorTickCount; i++)
				{
					// The interval is computed in decimal and converted to double before the
					// minimum is added. string.Format uses the current culture's decimal
					// separator.
					double totalLabelValue = (double)(i * ( (m_maxValue - m_minValue) / (m_majorTickCount + 1)));
					totalLabelValue += (double)this.m_minValue;

					str = string.Format(formatStr, totalLabelValue);
					m_labels.Add(new TickLabel(totalLabelValue, str));
				}

				// The last label is the maximum
				str = string.Format(formatStr, this.m_maxValue);
				m_labels.Add(new TickLabel((double)this.m_maxValue, str));
			} 
		}

		/// <summary>
		/// Measures every label with the label font and returns the widest width plus 10%, so 40
		/// pixels gives 44; an empty list gives 0.
		/// </summary>
		internal float GetMaxLabelSize(Graphics g)
		{
			float maxWidth = 0;
			float currWidth = 0;

			string str = String.Empty;
			foreach(TickLabel tl in m_labels)
			{
				str = tl.Label;
				currWidth = g.MeasureString(str, m_font).Width;
				if (currWidth > maxWidth)
					maxWidth = currWidth;
			}
			maxWidth *= 1.1f;
			return maxWidth;
		}
		
	}

}
