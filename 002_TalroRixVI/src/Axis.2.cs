using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Collections;
using System.Collections.Specialized;

namespace TalroRix.VI
{

	/// <summary>
	/// Structure that defines a tick label and the value it represents
	/// </summary>
	internal struct TickLabel
	{
		/// <summary>
		/// Numeric value at the tick. It is kept beside its formatted text so drawing never has to
		/// reparse the label.
		/// </summary>
		public double Value;
		public string Label;

		public TickLabel (double tickValue, string label)
		{
			Value = tickValue;
			Label = label;
		}
	}

	/// <summary>
	/// ViComponent is the base class for all TalroRix VI components (Axis, Param, etc.)
	/// It provides a ControlRef property that lets the visual controls establish a reference
	/// to themselves (so they can be notified of updates).
	/// </summary>
	public class ViComponent
	{
		public ViComponent ()
		{
			// default constructor
		}

		// private member variables
		UserControl	m_controlRef = null;

		/// <summary>
		/// Gets or sets the UserControl that implements the visual component.
		/// This property is not browsable (so it doesn't appear in the property grid) and
		/// is not serialized (so it doesn't appear it their type converters).
		/// </summary>
		[Browsable (false)]
		public UserControl ControlRef
		{
			get { return m_controlRef;}
			set { m_controlRef = value;}
		}

		/// <summary>
		/// When a property gets set then the owning control needs to be notified to either redraw or update.
		/// If the ControlRef property has been set then we can call the control directly to let it know that
		/// something happened.
		/// 
		/// We're going to make the better behaved TalroRix components aware of this, which is why we're injecting a
		/// "SubComponentChanged" method into TalroRix controls instead of just using generic dispatch.
		/// </summary>
		public void NotifyControl ()
		{
			// With no owning control set, changes are only stored and nothing is redrawn.
			if (m_controlRef != null)
			{

				Type	controlType = m_controlRef.GetType ();
		
				MethodInfo methodInfo;
		
				// The method is found by name at run time, so a control only gets notices if it
				// declares a public SubComponentChanged. It is handed the runtime type of the
				// changed component.
				methodInfo = controlType.GetMethod ("SubComponentChanged");

				if (methodInfo != null)
				{
					object[] parms = new object[]{GetType ()};

					methodInfo.Invoke (m_controlRef, parms);
				}
			}
		}

	}




	[TypeConverter (typeof (AxisTypeConverter))]
	public partial class Axis : ViComponent
	{

		// protected member variables
		protected double		m_minValue;
		/// <summary>
		/// Labels must hold MajorTickCount + 2 entries, from min to max, before Draw runs. Both
		/// draw methods index entries 0 to MajorTickCount + 1.
		/// </summary>
		protected double		m_maxValue;
		protected int			m_majorTickCount;
		protected int			m_minorTickCount;
		protected Color			m_minorTickColor;
		protected Color			m_majorTickColor;
		protected Color			m_tickLabelColor;
		protected ArrayList		m_labels;
		protected Font			m_font;
		protected LabelFormat	m_labelFormat;
		protected AxisPlacement	m_placement;
		protected int			m_labelPrecision;
		protected Rectangle		m_rectangle;
		protected string		m_units;

		// PropertyGrid browsable property names
		protected string[]		m_propNames;

		// Tick locations have to be stored because they depend on full layout of control
		protected float[]		m_minorTickYValues;
		protected float[]		m_majorTickYValues;
		protected float[]		m_minorTickXValues;
		protected float[]		m_majorTickXValues;
		
		// Set while in design mode, where min/max values adjust each other instead of being rejected
		protected bool			m_bDesignMode;

		/// <summary>
		/// Default constructor, sets all properties to some default values
		/// </summary>
		public Axis ()
		{
			SetDefaultValues ();
		}

		public Axis (AxisPlacement placement)
		{
			SetDefaultValues ();
			m_placement = placement;
		}

		/// <summary>
		/// Returns an empty string so the property grid shows no summary text for an expanded axis.
		/// </summary>
		public override string ToString ()
		{
			return string.Empty;
		}

		[Description ("The minimum value for the axis")]
		public virtual double MinValue
		{
			get
			{
				return m_minValue;
			}
			set
			{
				// In design mode an out-of-order value pushes max to min + 1. Example: min 100
				// with max 50 leaves max at 101. At run time an out-of-order value is silently
				// ignored.
				if (m_bDesignMode)
				{
					m_minValue = value;
					if (m_maxValue <= m_minValue)
					{
						m_maxValue = m_minValue + 1;
					}
				}
				else
				{
					if (value < m_maxValue) m_minValue = value;
				}
				
				UpdateLabels ();

				NotifyControl ();
			}
		}

		[Description ("The maximum value for the axis")]
		public virtual double MaxValue
		{
			get
			{
				return m_maxValue;
			}
			set
			{
				// Mirror of MinValue. In design mode min is pulled to max - 1. At run time a value
				// not above min is ignored.
				if (m_bDesignMode)
				{
					m_maxValue = value;
					if (m_minValue >= m_maxValue)
					{
						m_minValue = m_maxValue - 1;
					}
				}
				else
				{
					if (value > m_minValue) m_maxValue = value;
				}

				UpdateLabels ();

				NotifyControl ();
			}
		}

		[Description ("The number of major tick marks between the min and max values")]
		public int MajorTickCount
		{
			get
			{
				return m_majorTickCount;
			}
			set
			{
				// Negative counts are clamped to 0, which still leaves one interval and two
				// labels, at min and max.
				if (value < 0)
				{
					m_majorTickCount = 0;
				}
				else
				{
					m_majorTickCount = value;
				}

				UpdateLabels ();

				NotifyControl ();
			}
		}

		[Description ("The number of minor tick marks between each major tick mark")]
		public int MinorTickCount
		{
			get
			{
				return m_minorTickCount;
			}
			// Unlike MajorTickCount, this does not rebuild labels, because minor ticks carry no
			// labels.
			set
			{
				if (value < 0)
				{
					m_minorTickCount = 0;
				}
				else
				{
					m_minorTickCount = value;
				}

				NotifyControl ();
			}
		}

		[Description ("The color used for minor tick marks")]
		public Color MinorTickColor
		{
			get
			{
				return m_minorTickColor;
			}
			set
			{
				m_minorTickColor = value;

				NotifyControl ();
			}
		}

		[Description ("The color used for major tick marks")]
		public Color MajorTickColor
		{
			get
			{
				return m_majorTickColor;
			}
			set
			{
				m_majorTickColor = value;

				NotifyControl ();
			}
		}

		[Description ("The color used for tick labels")]
		public Color TickLabelColor
		{
			get
			{
				return m_tickLabelColor;
			}
			set
			{
				m_tickLabelColor = value;

				NotifyControl ();
			}
		}

		[Description ("The Font used for tick labels")]
		public Font LabelFont
		{
			get
			{
				return m_font;
			}
			set
			{
				m_font = value;

				NotifyControl ();
			}
		}

		[Browsable (false)]
		[EditorBrowsable (EditorBrowsableState.Never)]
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

		[Browsable (false)]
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

		[Description ("Number of significant digits displayed by tick labels")]
		public int LabelPrecision
		{
			get
			{
				return m_labelPrecision;
			}
			// Only an upper bound of 5 is applied. A negative value passes through into the "f"
			// format string.
			set
			{
				// maximum precision that can be displayed
				m_labelPrecision = (int) System.Math.Min (value, 5);

				UpdateLabels ();

				NotifyControl ();
			}
		}

		[Browsable (false)]
		[EditorBrowsable (EditorBrowsableState.Never)]
		public AxisPlacement Placement
		{
			get
			{
				return m_placement;
			}
			// The setter discards the value on purpose. Placement is fixed when the axis is
			// constructed.
			set
			{
			}
		}

		[Description ("A label that describes the data type this axis represents")]
		public string Units
		{
			get
			{
				return m_units;
			}
			set
			{
				m_units = value;

				NotifyControl ();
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
		/// Names of the properties shown in the grid. Subclasses override this to add their own.
		/// </summary>
		internal virtual string[] GetNames ()
		{
			string[] names = {
								 "MinValue", 
								 "MaxValue", 
								 "MajorTickCount", 
								 "MinorTickCount",
								 "LabelPrecision",
				                 "LabelFont", 
				                 "MajorTickColor", 
				                 "MinorTickColor", 
						         "TickLabelColor",
						         "Units"
							 };
			return names;
		}

		/// <summary>
		/// Draws self within the passed rectangle onto the passed Graphics object
		/// </summary>
		/// <param name="g">The ID of the Graphics object to draw on</param>
		/// <param name="rc">The rectangle in which to draw the axis</param>
		internal virtual void Draw (Graphics g, Rectangle rc)
		{
			if (m_placement == AxisPlacement.Left)
			{
				DrawLeft (g, rc);
			}
			else if (m_placement == AxisPlacement.Bottom)
			{
				DrawBottom (g, rc);
			}
		}

		/// <summary>
		/// Draw a verticle axis on the left side of the rectangle
		/// </summary>
		/// <param name="g">The ID of the Graphics object to draw on</param>
		/// <param name="rc">The rectangle in which to draw the axis</param>
		protected virtual void DrawLeft (Graphics g, Rectangle rc)
		{
			int i;

			// Example: 3 major and 4 minor ticks give 4 major intervals and 5 × 4 = 20 minor
			// intervals, drawn as 21 minor lines and 5 major lines.
			int numIntervals   = m_majorTickCount + 1;
			int minorNumIntervals = m_minorTickCount + 1;
			int minorIntervals = minorNumIntervals * numIntervals;
			float unitsOffset = 0;
			
			// Space for the vertical units text is reserved only when Units is not empty. A null
			// Units still reserves it.
			if (m_units != string.Empty) {
				unitsOffset = 1.1f * m_font.Size;
			}

			int fontHeight = m_font.Height;

			float maxLabelSize = GetMaxLabelSize (g);
			
			float yCoord = rc.Top;
			// The division is done in float so tick spacing does not drift through integer
			// truncation.
			float minorTickHeight = (float)(rc.Bottom - rc.Top) / minorIntervals;
			float xCoord = rc.X + maxLabelSize + unitsOffset;
			float xCoordEnd = xCoord + fontHeight / 2;

			Pen minorLbPen = new Pen (m_minorTickColor, 1);
			m_minorTickYValues = new float [minorIntervals + 1];
			for (i = 0; i <= minorIntervals; i++)
			{
				PointF late = new PointF (xCoord, yCoord);
				PointF laye = new PointF (xCoordEnd, yCoord);
				// store y-value of this tick mark to be used when drawing them dynamically
				m_minorTickYValues [i] = yCoord;

				g.DrawLine (minorLbPen, late, laye);	

				// Add 3-D effect
				PointF laeslb = new PointF (xCoord, yCoord + 1);
				PointF layeslb = new PointF (xCoordEnd, yCoord + 1);

				// A WhiteSmoke line one pixel below each tick gives the raised 3-D look.
				g.DrawLine (Pens.WhiteSmoke, laeslb, layeslb);

				//increment yCoord for next minor tick line
				yCoord += minorTickHeight;
			}

			// set up all the values needed for drawing the label tick marks
			yCoord = rc.Top;
			minorTickHeight = 		(float)(rc.Bottom - rc.Top) / numIntervals;
			xCoord = 			rc.X + maxLabelSize + unitsOffset;
			xCoordEnd = 		xCoord + fontHeight - 1;		

			Pen majorLbPen = new Pen (m_majorTickColor, 1);
			m_majorTickYValues = new float [numIntervals + 1];

			// actually, draw the major tick marks
			for (i = 0; i <= numIntervals; i++)
			{
				PointF late = new PointF (xCoord, yCoord + 0);
				PointF laye = new PointF (xCoordEnd, yCoord);

				// store y-value of this tick mark to be used when drawing them dynamically
				m_majorTickYValues [i] = yCoord;

				g.DrawLine (majorLbPen, late, laye);

				// add a 3-D slant to each line 
				PointF laeslb = new PointF (xCoord, yCoord + 1);
				PointF layeslb = new PointF (xCoordEnd, yCoord + 1);

				g.DrawLine (Pens.WhiteSmoke, laeslb, layeslb);
				yCoord += minorTickHeight;
			}

			// set up the line drawn along the axis - the same as the tick length with no y coordinate change
			g.DrawLine (minorLbPen, (int)xCoord, rc.Top, (int)xCoord, rc.Bottom);

			// add the slanted edge to the axis line
			g.DrawLine (Pens.WhiteSmoke, ((int)xCoord) + 1, rc.Top, ((int)xCoord) + 1, rc.Bottom);

			// now draw the text labels
			StringFormat sf = new StringFormat ();
			sf.Alignment = StringAlignment.Far;
			// yCoord changes, but xCoord is the same for all y-axis labels
			yCoord = rc.Bottom - (fontHeight / 2);
			xCoord = rc.X + unitsOffset; 

			SolidBrush b = new SolidBrush (m_tickLabelColor);

			for (i = 0; i <= numIntervals; i++)
			{
				// Reads MajorTickCount + 2 entries. This throws if UpdateLabels returned early or
				// never ran.
				TickLabel lb = (TickLabel) m_labels [i];

				string s = lb.Label;

				Rectangle labelRect = new Rectangle ((int)xCoord, (int)yCoord, (int) maxLabelSize, fontHeight);
				
				labelRect.Offset (1, 1);

				g.DrawString (s, m_font, Brushes.WhiteSmoke, labelRect, sf);

				labelRect.Offset (-1, -1);

				g.DrawString (s, m_font, b, labelRect, sf);

				yCoord -= minorTickHeight;
			}

			// now add the internal label
			DrawUnitsLeft (g, rc);

			minorLbPen.Dispose ();
			majorLbPen.Dispose ();
			b.Dispose ();

		}

		/// <summary>
		/// Draws the units label on the left side of the rectangle
		/// </summary>
		/// <param name="g">The ID of the Graphics object to draw on</param>
		/// <param name="rc">The rectangle in which to draw the units string</param>
		protected virtual void DrawUnitsLeft (Graphics g, Rectangle rc)
		{
			if (m_units != string.Empty)
			{
				string name = m_font.Name;
				// The caption font is at least 10 points, whatever the label font size.
				float size	= System.Math.Max (m_font.Size, 10);
				FontStyle style = m_font.Style;
				Font f = new Font (name, size, style);

				StringCollection strings = new StringCollection ();
                
				int i;
				// Units are split into one string per character so they stack vertically down the
				// left edge.
				for (i = 0; i < m_units.Length; i++) {
					strings.Add (new string (m_units[i], 1));
				}

				// this rectangle represents the area in which the labels are to be drawn.  
				// it's dimensions are theoretical and therefore may not match the actual size 
				// the control will end up being.
				int top = (rc.Height - (f.Height * strings.Count)) / 2;

				StringFormat sf = new StringFormat ();
				sf.Alignment = StringAlignment.Center;

				Rectangle labelRect = new Rectangle (rc.X, rc.Y + top,
                                                    (int)(1.1 * f.Size), m_font.Height);

				for (int j = 0; j < strings.Count; j++)
				{
					// draw "white" text
					labelRect.Offset (1 ,1);
					g.DrawString (strings [j], f, new SolidBrush (Color.WhiteSmoke), labelRect, sf);

					// draw black text
					labelRect.Offset (-1, -1);
					g.DrawString (strings [j], f, new SolidBrush (m_tickLabelColor), labelRect, sf);

					// offset for next string
					labelRect.Offset (0, f.Height);
				}
			}
		}

		/// <summary>
		/// Draws the units label on the bottom of the rectangle
		/// </summary>
		/// <param name="g">The ID of the Graphics object to draw on</param>
		/// <param name="rc">The rectangle in which to draw the units string</param>
		protected virtual void DrawUnitsBottom (Graphics g, Rectangle rc)
		{
			if (m_units != string.Empty)
			{
				string name = m_font.Name;
				float size = System.Math.Max (m_font.Size, 10);
				FontStyle style = m_font.Style;
				Font f = new Font (name, size, style);

				Rectangle labelRect = new Rectangle (rc.X, rc.Y + 2 * m_font.Height,
												rc.Width, (int)(1.1 * m_font.Height));
				
				StringFormat sf = new StringFormat ();
				sf.Alignment = StringAlignment.Center;

				labelRect.Offset (1, 1);
				g.DrawString (m_units, f, new SolidBrush (Color.WhiteSmoke), labelRect, sf);

				labelRect.Offset (-1, -1);
				g.DrawString (m_units, f, new SolidBrush (m_tickLabelColor), labelRect, sf);
			}
		}
	
		/// <summary>
		/// Draws a horizontal axis on the bottom of the rectangle
		/// </summary>
		/// <param name="g">The ID of the Graphics object to draw on</param>
		/// <param name="rc">The rectangle in which to draw the axis</param> 
		protected virtual void DrawBottom (Graphics g, Rectangle rc)
		{
			int i;

			int numIntervals = 			m_majorTickCount + 1;
			int minorNumIntervals = 	m_minorTickCount + 1;
			int minorIntervals = 		minorNumIntervals * numIntervals;
			int	fontHeight		=		LabelFont.Height;

			float maxLabelSize = GetMaxLabelSize (g);
			
			// we are interested in the width of the rectangle in which we will draw, and that will
			// determine the width of the 
			float minorTickWidth = 	(float)(rc.Right - rc.Left) / minorIntervals;

			float xCoord = 				rc.X;
			// Ticks point upward from a baseline one font height below the top of rc.
			float yCoord = 				(float)rc.Y + fontHeight;
			float yCoordEnd = 			yCoord - (fontHeight / 2f);

			m_minorTickXValues = new float [minorIntervals + 1];
			for (i = 0; i <= minorIntervals; i++)
			{
				PointF late = new PointF (xCoord, yCoord + 0);
				PointF laye = new PointF (xCoord, yCoordEnd);

				// store x-value of this tick mark to be used when drawing them dynamically
				m_minorTickXValues [i] = xCoord;

				g.DrawLine (new Pen (m_minorTickColor, 1), late, laye);

				// Add 3-D effect
				PointF laeslb = new PointF (xCoord + 1, yCoord + 0);
				PointF layeslb = new PointF (xCoord + 1, yCoordEnd);

				g.DrawLine (Pens.WhiteSmoke, laeslb, layeslb);
				xCoord += minorTickWidth;
			}

			// set up all the values used for drawing the label ticks
			xCoord = 		rc.X;
			yCoord = 		(float)rc.Y + fontHeight;
			yCoordEnd = 	rc.Y + 1;
			minorTickWidth = 	(float)(rc.Right - rc.Left) / numIntervals;

			m_majorTickXValues = new float [numIntervals + 1];
			for (i = 0; i <= numIntervals; i++)
			{
				PointF late = new PointF (xCoord, yCoord + 0);
				PointF laye = new PointF (xCoord, yCoordEnd);

				// store x-value of this tick mark to be used when drawing them dynamically
				m_majorTickXValues[i] = xCoord;
				// draw the "end" of the tick line, as the origin always stays constant
				g.DrawLine (new Pen (m_majorTickColor, 1), late, laye);

				// add a 3d look to it
				PointF laeslb = new PointF (xCoord + 1, yCoord + 0);
				PointF layeslb = new PointF (xCoord + 1, yCoordEnd);

				g.DrawLine (Pens.WhiteSmoke, laeslb, layeslb);
				xCoord += minorTickWidth;
			}
			
			// draw the line from which all the ticks extend.  this line has no "end" to it, meaning
			// we can use the min and max values for the rectangle as our passed parameters.  The current
			// values are the same as the end of line above that is being constantly redrawn.
			g.DrawLine (Pens.WhiteSmoke, rc.Left, rc.Top + fontHeight + 1, 
												rc.Right, rc.Top + fontHeight + 1);

			// add in a three-dimensional color change
			g.DrawLine (new Pen (m_minorTickColor, 1), rc.Left, rc.Top + fontHeight, 
												rc.Right, rc.Top + fontHeight);

			// now draw the labels for the ticks
			StringFormat sf = new StringFormat ();
			// y-coord is the same for all these labels - calculated from rc and the tick length (fontHeight)
			yCoord = 	(float) rc.Bottom - fontHeight;
			// x-coord is the beginning of rc minus half the width of a label.  this is the init value for xCoord.
			// remember, the default label ordering is left to right, so this is simpler than the y-axis code
			xCoord = 	rc.X - maxLabelSize / 2;

			for (i = 0; i <= numIntervals; i++)
			{
				// determine the text for the label placement
				sf.Alignment = StringAlignment.Center;
				sf.FormatFlags = StringFormatFlags.NoWrap;

				TickLabel lb = (TickLabel) m_labels [i];

				string s =	lb.Label;

				Rectangle labelRect = new Rectangle ((int)xCoord, (int)yCoord, (int) maxLabelSize, fontHeight);

				// this keeps a label from running off the left or right side of the control.
				if (labelRect.Left < rc.Left)
				{
					labelRect.Offset (2, 0);
				}
				if (labelRect.Right > rc.Right)
				{
					labelRect.Offset (rc.Right - labelRect.Right + 10, 0);
				}

				// draw "white" text
				labelRect.Offset (1, 1);
				g.DrawString (s, m_font, Brushes.WhiteSmoke, labelRect, sf);

				// draw black text
				labelRect.Offset (-1, -1);
				g.DrawString (s, m_font, new SolidBrush (m_tickLabelColor), labelRect, sf);

				// increment for next label
				xCoord += minorTickWidth;
			}

			// finally draw the units label centered underneath the tick labels
			DrawUnitsBottom (g, rc);
		}
		
		/// <summary>
		/// Updates the labels Collection to have the correct Values and formatted label
		/// </summary>
		protected void UpdateLabels ()
		{
			if (m_labelFormat == LabelFormat.Value)
			{
				// An inverted or empty range leaves the previous labels in place. Only
				// LabelFormat.Value builds labels at all.
				if (m_maxValue <= m_minValue)
				{
					return;
				}
				
				string strValue, formatString;
				double tickValue;

				// Builds a format such as "{0:f2}" for precision 2. Example: 3.14159 becomes
				// "3.14".
				formatString = string.Format ("0:f{0}", m_labelPrecision);
				
				string formatFull;
				formatFull = "{" + formatString + "}";

				m_labels.Clear ();

				// first define the min and max labels.  It couldn't be calculated within the
				// subsequent loop, so it must be displayed before we enter it.
				strValue = string.Format (formatFull, m_minValue);
				m_labels.Add (new TickLabel (m_minValue, strValue));
				
				// set up all the major tick labels
				for (int tick = 1; tick <= m_majorTickCount; tick++)
				{	
					// calculate the value that is present at the tick mark being drawn presently.
					// first represent its position as a decimal
					tickValue = tick * ((m_maxValue - m_minValue) / (m_majorTickCount + 1));
					// now add the min value as an offset to get the correct representation
					tickValue += m_minValue;

					// now make it into a string that's formatted for our output
					strValue = string.Format (formatFull, tickValue);

					// save the label and tick value in a custom TickLabel struct
					m_labels.Add (new TickLabel (tickValue, strValue));
				}

				// finally, define the last label as the max value; this is required because floating point
				// arithmatic may not render it perfectly in the above loop.
				strValue = string.Format (formatFull, m_maxValue);
				m_labels.Add (new TickLabel (m_maxValue, strValue));
			}
		}

		/// <returns>returns the width of the widest label</returns>
		internal float GetMaxLabelSize (Graphics g)
		{
			float totalSize = 0;
			float currSize = 0;
			string strTest = string.Empty;

			foreach (TickLabel lb in m_labels)
			{
				strTest = lb.Label;
				currSize = g.MeasureString (strTest, m_font).Width;
				if (currSize > totalSize)
				{
					totalSize = currSize;
				}
			}

			// The widest label gets 10% padding. With no labels the result is 0.
			totalSize *= 1.1f;

			return totalSize;
		}
	}
}
