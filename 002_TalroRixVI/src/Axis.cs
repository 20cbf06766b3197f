/*
 * Draws one graph axis with GDI+ and keeps its tick labels in step with its value range. Property
 * setters check the new value, rebuild the label list through UpdateLabels when the range, major
 * tick count, precision or log mode changes, and then call NotifyControl unless BeginInit has been
 * called without a matching EndInit. Draw picks DrawLeft or DrawBottom by placement, and
 * DrawBottom hands custom-label axes to DrawCustomBottom. Each draw pass works out tick positions
 * from the rectangle it is given, stores them in the tick position arrays, and reads label text
 * back from the list UpdateLabels built. Turning on logarithmic mode snaps the range to powers of
 * ten and rewrites the tick counts before the labels are rebuilt.
 */
using System;
using System.ComponentModel;
using System.Design;
using System.Drawing;
using System.Collections;
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
	/// A class that represents an X or Y Axis on a Graph.
	/// </summary>
	[TypeConverter(typeof(AxisTypeConverter))]
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class Axis : ViComponent
	{
		#region Member Variables
		/// <summary>
		/// Value range of the axis. Outside design mode the setters keep m_minValue strictly below
		/// m_maxValue, and log mode snaps both ends to powers of ten.
		/// </summary>
		protected double m_minValue;
		protected double m_maxValue;
		/// <summary>
		/// Number of major ticks strictly between the two ends, so the axis has m_majorTickCount +
		/// 1 major intervals and, in Default format, m_majorTickCount + 2 labels.
		/// </summary>
		protected int m_majorTickCount;
		/// <summary>
		/// The drawing code uses m_minorTickCount + 1 minor steps per major interval; log mode
		/// forces this to 8, so each decade gets nine steps.
		/// </summary>
		protected int m_minorTickCount;
		protected Color m_minorTickColor;
		protected Color m_majorTickColor;
		protected Color m_tickLabelColor;
		protected bool m_tickLabelVisible = true;
		/// <summary>
		/// In Default format this holds TickLabel objects rebuilt by UpdateLabels, ordered from the
		/// minimum up to the maximum. In Custom format it holds whatever was assigned through
		/// Labels. Drawing only reads each entry's ToString.
		/// </summary>
		protected ArrayList m_labels;
		protected Font m_font;
		protected LabelFormat m_labelFormat;
		protected AxisPlacement m_placement;
		/// <summary>
		/// Number of decimal places in the fixed-point label format; the setter caps it at 5.
		/// </summary>
		protected int m_labelPrecision;
		protected bool m_visible = true;
		protected Rectangle m_rectangle;
		/// <summary>
		/// An empty string turns off both the units caption and the strip reserved for it on a left
		/// axis.
		/// </summary>
		protected string m_units;
		protected string[] m_propNames;
		/// <summary>
		/// Pixel positions of the ticks from the last draw, in drawing order: top to bottom for Y,
		/// left to right for X. They stay null until the axis is first drawn.
		/// </summary>
		protected float[] m_minorTickYValues;
		protected float[] m_majorTickYValues;
		protected float[] m_minorTickXValues;
		protected float[] m_majorTickXValues;
		/// <summary>
		/// Decides how MinValue and MaxValue handle a value that would cross the other end: either
		/// the other end is pushed aside, or the value is refused.
		/// </summary>
		protected bool m_bDesignMode;
		protected bool m_bLogarithmic;
		/// <summary>
		/// True between BeginInit and EndInit; most setters skip NotifyControl while it is set.
		/// </summary>
		protected bool m_InInit;
		#endregion

		#region Constructors
		/// <summary>
		/// Initializes a new instace of the Axis class with default property values.
		/// </summary>
		public Axis()
		{
			SetDefaultValues();
		}

		public Axis(AxisPlacement placement)
		{
			SetDefaultValues();
			// Placement can only be chosen when the axis is constructed, because the Placement
			// setter discards its value.
			m_placement = placement;
		}

		/// <summary>
		/// Initializes a new instance of the axis class using the specified property values.
		/// </summary>
		public Axis(double minValue, double maxValue, int majTickCount, int minTickCount,
			    Color majTickColor, Color minTickColor, Color tickLabelColor, bool tickLabelVisible, Font font,
			    int labelPrecision, string units, bool logarithmic, AxisPlacement placement)
		{
			m_bDesignMode = false;
			m_minValue = minValue;
			m_maxValue = maxValue;
			m_majorTickCount = majTickCount;
			m_minorTickCount = minTickCount;
			m_majorTickColor = majTickColor;
			m_minorTickColor = minTickColor;
			m_tickLabelColor = tickLabelColor;
			m_tickLabelVisible = tickLabelVisible;
			m_font = font;
			m_units = units;
			m_labelPrecision = labelPrecision;
			m_rectangle = new Rectangle(0, 0, 10, 10);
			m_bLogarithmic = logarithmic;
			// Snapping runs before UpdateLabels so that the labels reflect the power-of-ten range.
			// It can replace the tick counts passed in and can raise labelPrecision.
			SetLogProperties(m_bLogarithmic);			

			m_labels = new ArrayList(6);
			UpdateLabels();
			m_labelFormat = LabelFormat.Default;		
			m_placement = placement;
		}

		/// <summary>
		/// Initializes a new instance of the axis class using the specified property values.
		/// </summary>
		public Axis(double minValue, double maxValue, int majTickCount, int minTickCount,
			Color majTickColor, Color minTickColor, Color tickLabelColor, bool tickLabelVisible, Font font,
			int labelPrecision, string units, AxisPlacement placement)
		{
			m_bDesignMode = false;
			m_minValue = minValue;
			m_maxValue = maxValue;
			m_majorTickCount = majTickCount;
			m_minorTickCount = minTickCount;
			m_majorTickColor = majTickColor;
			m_minorTickColor = minTickColor;
			m_tickLabelColor = tickLabelColor;
			m_tickLabelVisible = tickLabelVisible;
			m_font = font;
			m_units = units;
			m_labelPrecision = labelPrecision;
			m_rectangle = new Rectangle(0, 0, 10, 10);

			m_labels = new ArrayList(6);
			UpdateLabels();
			m_labelFormat = LabelFormat.Default;		
			m_placement = placement;
		}

		/// <summary>
		/// This overload takes no tickLabelVisible argument, so tick labels stay visible through
		/// the field initialiser.
		/// </summary>
		public Axis(double minValue, double maxValue, int majTickCount, int minTickCount, 
			Color majTickColor, Color minTickColor, Color tickLabelColor, Font font,
			int labelPrecision, string units, AxisPlacement placement)
		{
			m_bDesignMode = false;
			m_minValue = minValue;
			m_maxValue = maxValue;
			m_majorTickCount = majTickCount;
			m_minorTickCount = minTickCount;
			m_majorTickColor = majTickColor;
			m_minorTickColor = minTickColor;
			m_tickLabelColor = tickLabelColor;
			m_font = font;
			m_units = units;
			m_labelPrecision = labelPrecision;
			m_rectangle = new Rectangle(0, 0, 10, 10);

			m_labels = new ArrayList(6);
			UpdateLabels();
			m_labelFormat = LabelFormat.Default;		
			m_placement = placement;
		}

		/// <summary>
		/// Derived axes start from a fixed 0 to 10 range here; design mode stays off through the
		/// field default.
		/// </summary>
		protected Axis(int majTickCount, int minTickCount, Color majTickColor, Color minTickColor, 
			       Color tickLabelColor, bool tickLabelVisible, Font font,
			       int labelPrecision, string units, AxisPlacement placement)
		{
			m_minValue = 0;
			m_maxValue = 10;
			m_majorTickCount = majTickCount;
			m_minorTickCount = minTickCount;
			m_majorTickColor = majTickColor;
			m_minorTickColor = minTickColor;
			m_tickLabelColor = tickLabelColor;
			m_tickLabelVisible = tickLabelVisible;
			m_font = font;
			m_units = units;
			m_labelPrecision = labelPrecision;
			m_rectangle = new Rectangle(0, 0, 10, 10);

			m_labels = new ArrayList(6);
			UpdateLabels();
			m_labelFormat = LabelFormat.Default;		
			m_placement = placement;
		}

		protected Axis(int majTickCount, int minTickCount, Color majTickColor, Color minTickColor, 
			       Color tickLabelColor, Font font, int labelPrecision, string units, AxisPlacement placement)
		{
			m_minValue = 0;
			m_maxValue = 10;
			m_majorTickCount = majTickCount;
			m_minorTickCount = minTickCount;
			m_majorTickColor = majTickColor;
			m_minorTickColor = minTickColor;
			m_tickLabelColor = tickLabelColor;
			m_font = font;
			m_units = units;
			m_labelPrecision = labelPrecision;
			m_rectangle = new Rectangle(0, 0, 10, 10);

			m_labels = new ArrayList(6);
			UpdateLabels();
			m_labelFormat = LabelFormat.Default;		
			m_placement = placement;
		}

		/// <summary>
		/// Returns an empty string rather than the type name, so an axis shown through ToString has
		/// no text.
		/// </summary>
		public override string ToString()
		{
			return string.Empty;
		}
		#endregion

		#region Properties

		/// <summary>
		/// The minimum value for the axis.
		/// </summary>
		[Description("The minimum value for the axis")]
		public virtual double MinValue
		{
			get{ return m_minValue;}
			set
			{	
				// In design mode the new minimum always wins and the maximum is pushed to one
				// above it; setting 12 while the maximum is 10 gives a range of 12 to 13. At run
				// time a value not below the maximum is ignored, yet the labels are still rebuilt
				// and the control still notified.
				if(m_bDesignMode)
				{
					m_minValue = value;
					if(m_maxValue <= m_minValue)
						m_maxValue = m_minValue + 1;
				}
				else
				{
					if(value < m_maxValue)
						m_minValue = value;
				}
				
				UpdateLabels();
				if(!m_InInit)
					NotifyControl();				
			}
		}

		/// <summary>
		/// The maximum value for the axis.
		/// </summary>
		[Description("The maximum value for the axis")]
		public virtual double MaxValue
		{
			get{ return m_maxValue;}
			set
			{
				// Mirrors MinValue. In design mode, setting 5 while the minimum is 8 moves the
				// minimum to 4; at run time, values not above the minimum are dropped without
				// notice.
				if(m_bDesignMode)
				{
					m_maxValue = value;
					if(m_minValue >= m_maxValue)
						m_minValue = m_maxValue - 1;
				}
				else
				{
					if(value > m_minValue)
						m_maxValue = value;
				}
				UpdateLabels();
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// Number of major ticks between Mix and Max values.
		/// </summary>
		[Description("The number of major tick marks between the min and max values")]
		public int MajorTickCount
		{
			get{ return m_majorTickCount;}
			set
			{
				// Negative counts clamp to zero, which leaves one major interval with labels only
				// at its two ends.
				if(value < 0)
					m_majorTickCount = 0;
				else
					m_majorTickCount = value;
				UpdateLabels();
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// Number of minor ticks between each major tick
		/// </summary>
		[Description("The number of minor tick marks between each major tick mark")]
		public int MinorTickCount
		{
			get{ return m_minorTickCount;}
			set
			{
				if(value < 0)
					m_minorTickCount = 0;
				else
					m_minorTickCount = value;
				// Labels depend only on the major ticks, so no UpdateLabels call is needed here.
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// The color used to draw the minor ticks.
		/// </summary>
		[Description("The color used for minor tick marks")]
		public Color MinorTickColor
		{
			get{ return m_minorTickColor;}
			set
			{
				m_minorTickColor = value;
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// The color used to draw the major ticks.
		/// </summary>
		[Description("The color used for major tick marks")]
		public Color MajorTickColor
		{
			get{ return m_majorTickColor;}
			set
			{
				m_majorTickColor = value;
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// The color used to draw the tick labels.
		/// </summary>
		[Description("The color used for tick labels")]
		public Color TickLabelColor
		{
			get{ return m_tickLabelColor;}
			set
			{
				m_tickLabelColor = value;
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// Determines whether the tick labels are drawn.
		/// </summary>
		[Description("The color used for tick labels")]
		public bool TickLabelVisible
		{
			get{ return m_tickLabelVisible;}
			set
			{
				m_tickLabelVisible = value;
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// The Font used to draw the tick labels.
		/// </summary>
		[Description("The Font used for tick labels")]
		public Font LabelFont
		{
			get{ return m_font;}
			set
			{
				m_font = value;
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// Specifies the format used to create the axis tick labels.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public LabelFormat LabelFormat
		{
			get{ return m_labelFormat;}
			// Changing the format neither rebuilds labels nor notifies. Switching to Custom leaves
			// the current list in place until Labels is assigned, and switching back to Default
			// takes effect at the next range, count or precision change.
			set{ m_labelFormat = value;}
		}

		/// <summary>
		/// The labels to be used if LabelFormat is set to Custom.
		/// </summary>
		[Browsable(false)]
		public ArrayList Labels
		{
			get{ return m_labels;}
			// The list is stored by reference and read directly at each draw. In Default format
			// UpdateLabels clears and refills this same list object.
			set{ m_labels = value; }
		}

		/// <summary>
		/// Specifies how many significant digits of accuracy are to be displayed on the tick labels.
		/// </summary>
		[Description("Number of significant digits displayed by tick labels")]
		public int LabelPrecision
		{
			get{ return m_labelPrecision;}
			set
			{
				// Math.Min caps precision at 5 decimals; the value feeds the fixed-point format
				// string built in UpdateLabels.
				m_labelPrecision = Math.Min(value, 5);
				UpdateLabels();
				if(!m_InInit)
					NotifyControl();
			}
		}

		/// <summary>
		/// The side on which the axis is placed. Assigning a value has no effect.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public AxisPlacement Placement
		{
			get{ return m_placement;}
			set{}
		}

		/// <summary>
		/// A string that describes the data type this particular axis represents.
		/// </summary>
		[Description("A label that describes the data type this axis represents")]
		public string Units
		{
			get{ return m_units;}
			set
			{
				m_units = value;
				if(!m_InInit)
					NotifyControl();
			}
		}

		[Browsable(false)]
		[Description("Determines if the axis is visible")]
		public bool Visible
		{
			get{ return m_visible;}
			set
			{
				// Unlike the other setters, this one notifies even between BeginInit and EndInit.
				// When false, Draw still computes and stores every tick position but paints
				// nothing.
				m_visible = value;
				NotifyControl();
			}
		}

		/// <summary>
		/// Set by DrawLeft. In log mode the minor loop never writes the entries at decade
		/// boundaries, so they are left at 0.
		/// </summary>
		internal float[] MinorTickYValues
		{
			get{ return m_minorTickYValues;}
			set { m_minorTickYValues = value;}
		}

		internal float[] MajorTickYValues
		{
			get{ return m_majorTickYValues;}
			set { m_majorTickYValues = value;}
		}

		internal float[] MinorTickXValues
		{
			get{ return m_minorTickXValues;}
			set { m_minorTickXValues = value;}
		}

		internal float[] MajorTickXValues
		{
			get{ return m_majorTickXValues;}
			set { m_majorTickXValues = value;}
		}

		internal bool DesignMode
		{
			get{ return m_bDesignMode;}
			set{ m_bDesignMode = value;}
		}
		
		public bool Logarithmic
		{
			get{ return m_bLogarithmic;}
			set
			{
				// SetLogProperties acts only when log mode is turned on; turning it off keeps the
				// snapped range and tick counts.
				m_bLogarithmic = value;
				SetLogProperties(value);
				UpdateLabels();
				if(!m_InInit)
					NotifyControl();
			}
		}
		#endregion

		#region Functions
		public void BeginInit()
		{
			// EndInit only clears the flag and does not notify, so no refresh happens from there.
			m_InInit = true;
		}

		public void EndInit()
		{
			m_InInit = false;
		}

		internal virtual string[] GetNames()
		{
			// Names of this axis's public properties in a fixed order. A new array is built on
			// each call, and derived axes can override the list.
			string[] names = new string[]{
			"MinValue",
			"MaxValue",
			"MajorTickCount",
			"MinorTickCount",
			"LabelPrecision",
			"LabelFont",
			"MajorTickColor",
			"MinorTickColor",
			"TickLabelColor",
			"TickLabelVisible",
			"Units",
			"Logarithmic",
			};

			return names;
		}

		/// <summary>
		/// Draws this axis in the client rectangle formed by the rc parameter.
		/// </summary>
		/// <param name="g">The Graphics instance to be used when drawing this axis.</param>
		/// <param name="rc">The client rectangle in which to draw the axis.</param>
		[Obfuscation(Exclude=false)]
		internal virtual void Draw(Graphics g, Rectangle rc)
		{
			// Only Left and Bottom are drawn; any other placement draws nothing and leaves the
			// tick arrays as they were.
			if(m_placement == AxisPlacement.Left)
				DrawLeft(g, rc);
			else if(m_placement == AxisPlacement.Bottom)
				DrawBottom(g, rc);
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawLeft(Graphics g, Rectangle rc)
		{	
			// Example: 4 major and 3 minor ticks give 5 major intervals and 20 minor steps. On a
			// rectangle 200 pixels tall the minor step is 10 px and the major step is 40 px.
			int yTicks = m_majorTickCount + 1;
			int minorTicks = m_minorTickCount + 1;
			int totalTicks = minorTicks * yTicks;
			float units = 0;
	
			// A units caption reserves 1.5 font heights at the left edge for the rotated text
			// drawn by DrawUnitsLeft.
			if(m_units != string.Empty)
				units = (float)(1.5) * m_font.Height;

			int i;
			int ht = m_font.Height;
			float maxWidth = GetMaxLabelSize(g);
			float yPos = rc.Top;
			float yStep = (float)(rc.Bottom - rc.Top) / totalTicks;
			// The tick column starts to the right of the label column and the caption strip; minor
			// ticks are half a font height long.
			float xPos = rc.X + maxWidth + units ;
			float xPos2 = xPos + ht / 2;
			Pen minorPen = new Pen( m_minorTickColor, 1);

			// One entry per minor step boundary, giving totalTicks + 1 values from the top edge
			// down.
			m_minorTickYValues = new float[totalTicks+1];							
			
#region Draw minor ticks
			PointF from;
			PointF to;
			PointF from2;
			PointF to2;
			if(!m_bLogarithmic)
			{
#region Linear axis
				for(i = 0; i <= totalTicks; i++)
				{
					from = new PointF(xPos, yPos);
					to = new PointF(xPos2, yPos);
					m_minorTickYValues[i] = yPos;
					if(m_visible)
						g.DrawLine(minorPen, from, to);
					// add drop shadow lines

					from2 = new PointF(xPos, yPos + 1);
					to2 = new PointF(xPos2, yPos + 1);
					if(m_visible)
						g.DrawLine(Pens.WhiteSmoke, from2, to2);

					yPos += yStep;
				}
#endregion
			}
			else
			{				
#region Logarithmic axis				
				// Log layout puts one decade in each major interval, measured up from the bottom.
				// With the minor count forced to 8, every i that is a multiple of 9 starts a new
				// decade and only moves the base, without drawing.
				float smallTicks = (float)(rc.Bottom - rc.Top) / (float)yTicks;
				float start = rc.Bottom;
				float yPos1 = start;
				for(i=0;i<=totalTicks;i++)
				{
					if(i % 9 == 0)
						yPos1 = start - smallTicks*(i / 9);
					else
					{
						// Minor tick k within a decade sits smallTicks * log10(k+1) above its
						// base, truncated to whole pixels. With 100 px per decade, k = 1 lands 30
						// px up and k = 8 lands 95 px up.
						yPos = yPos1 - ((int)(smallTicks * Math.Log10(i%9+1)));

						from = new PointF(xPos, yPos);
						to = new PointF(xPos2, yPos);
						m_minorTickYValues[i] = yPos;
						if(m_visible)
							g.DrawLine(minorPen, from, to);
						// add drop shadow lines

						from2 = new PointF(xPos, yPos + 1);
						to2 = new PointF(xPos2, yPos + 1);
						if(m_visible)
							g.DrawLine(Pens.WhiteSmoke, from2, to2);
					}
				}
#endregion
			}			
#endregion

			// Major ticks are a font height minus one long and spaced by the major interval;
			// m_majorTickYValues[0] is the top end, which is the maximum.
			yStep = (float)(rc.Bottom - rc.Top) / yTicks;
			yPos = rc.Top;
			xPos = rc.X + maxWidth + units ;
			xPos2 = xPos + ht - 1;
			Pen majorPen = new Pen( m_majorTickColor, 1);
			
#region Draw Major Ticks
			m_majorTickYValues = new float[yTicks + 1];
			PointF from3, to3;
			PointF from4, to4;
			for(i = 0; i <= yTicks; i++)
			{
				from3 = new PointF(xPos, yPos);
				to3 = new PointF(xPos2, yPos);
				m_majorTickYValues[i] = yPos;
				if(m_visible)
					g.DrawLine(majorPen, from3, to3);
				// add drop shadow lines

				from4 = new PointF(xPos, yPos + 1);
				to4 = new PointF(xPos2, yPos + 1);
				if(m_visible)
					g.DrawLine(Pens.WhiteSmoke, from4, to4);
				yPos += yStep;
			}
#endregion

			if(m_visible)
			{
				// The spine runs along the left edge of the tick column, which xPos still holds
				// after the major loop.
				g.DrawLine(minorPen, (int)xPos, rc.Top, (int)xPos, rc.Bottom);				
				g.DrawLine(Pens.WhiteSmoke, (int)xPos + 1, rc.Top, (int)xPos + 1, rc.Bottom);			
			}

			StringFormat format = new StringFormat();
			format.Alignment = StringAlignment.Far;
			// Labels are placed bottom-up because m_labels starts at the minimum, while the tick
			// arrays were filled top-down. Each label box starts half a font height above its
			// tick, so the text is vertically centred on it.
			yPos = rc.Bottom - ht / 2;
			xPos = rc.X + units;
			if(m_tickLabelVisible)
			{
#region Draw labels
				SolidBrush labelBrush = new SolidBrush( m_tickLabelColor);
				for(i = 0; i <= yTicks; i++)
				{
					string text = "";
					try
					{
						// A missing or failing entry gives an empty label, so a list shorter than
						// yTicks + 1 still draws.
						text = m_labels[i].ToString();
					}
					catch{}
					// The box spans the label column with text right-aligned against the ticks.
					// The WhiteSmoke copy is drawn one pixel down and right first, so the coloured
					// text lands on top of it.
					Rectangle rect = new Rectangle((int)xPos, (int)yPos, (int)maxWidth, ht);
					rect.Offset(new Point(1, 1));
					if(m_visible)
						g.DrawString( text, m_font, Brushes.WhiteSmoke, rect, format);
					rect.Offset(new Point(-1, -1));
					if(m_visible)
						g.DrawString( text, m_font, labelBrush, rect, format);
					yPos -= yStep;
				}
				labelBrush.Dispose();
#endregion
			}

			if(m_visible)
				DrawUnitsLeft(g, rc);
			minorPen.Dispose();
			majorPen.Dispose();
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawUnitsLeft(Graphics g, Rectangle rc)
		{
			if(m_units != string.Empty)
			{
				// Saving the state lets finally undo the rotation even if drawing throws. The
				// transform is replaced rather than combined, so any earlier transform is ignored
				// while the caption is drawn.
				System.Drawing.Drawing2D.GraphicsState state = g.Save();
				try
				{
					System.Drawing.Drawing2D.Matrix viewScreen = new System.Drawing.Drawing2D.Matrix();
					viewScreen.Rotate(-90);
					g.Transform = viewScreen ;

					string fontName = m_font.Name;
					// The caption font is never smaller than 10 points.
					float fontSize = Math.Max(m_font.Size, 10);
					FontStyle fontStyle = m_font.Style;
					Font labelFont = new Font(fontName, fontSize, fontStyle);
					SizeF size = g.MeasureString(m_units, labelFont); 
					// Under the -90 degree rotation, drawing at (-y, x) lands at device point (x,
					// y) and the text runs upward. Starting at rc.Y + center centres it: a
					// rectangle 200 px high and text 60 px wide give center 130, so the text
					// covers 70 to 130 px below the top.
					int center = ((rc.Height - (int)size.Width) / 2) + (int)size.Width;
					SolidBrush brush = new SolidBrush( Color.WhiteSmoke);
					g.DrawString(m_units, labelFont, brush, -(rc.Y + center + 1), 
						rc.X + 1, StringFormat.GenericTypographic);
					brush = new SolidBrush( m_tickLabelColor);
					g.DrawString(m_units, labelFont, brush, -(rc.Y + center), 
						rc.X, StringFormat.GenericTypographic);
				}
				finally
				{
					g.Restore(state);
				}
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawUnitsBottom(Graphics g, Rectangle rc)
		{	
			if(m_units != string.Empty)
			{					
				string fontName = m_font.Name;
				float fontSize = Math.Max(m_font.Size, 10);
				FontStyle fontStyle = m_font.Style;
				Font labelFont =  new Font(fontName, fontSize, fontStyle);
				// The caption box starts two font heights below the top of rc, is 2.2 font heights
				// tall and spans the full width, with the text centred horizontally.
				Rectangle rectangle = new Rectangle( rc.X, rc.Y + 2*m_font.Height, 
					rc.Width, (int)(1.1*(m_font.Height*2))); 
				StringFormat format = new StringFormat();
				format.Alignment = StringAlignment.Center;
				rectangle.Offset(1, 1);
				g.DrawString(m_units, labelFont, new SolidBrush(Color.WhiteSmoke), rectangle, format);
				rectangle.Offset(-1, -1);
				g.DrawString(m_units, labelFont, new SolidBrush(m_tickLabelColor), rectangle, format);
			}
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawBottom(Graphics g, Rectangle rc)
		{
			// Custom labels use their own layout, so none of the range or log handling below
			// applies to them.
			if(m_labelFormat == LabelFormat.Custom)
			{
				DrawCustomBottom(g, rc);
				return;
			}

			int xTicks = m_majorTickCount + 1;
			int minorTicks = m_minorTickCount + 1;
			// Same tick arithmetic as DrawLeft, but along the width. Minor ticks rise half a font
			// height from the baseline at rc.Y + ht.
			int totalTicks = minorTicks * xTicks;
			int ht = LabelFont.Height;
			int i;
			float yPos = rc.Y;
			// This is the widest label width plus 10%, used as the width of each centred label
			// box.
			float maxHeight = GetMaxLabelSize(g);
			float xStep = (float)(rc.Right - rc.Left) / totalTicks;
			float xPos = rc.X;
			float yPos2 = (float)rc.Y + ht;
			float yPos3 = yPos2 - ht/2f;
			m_minorTickXValues = new float[totalTicks + 1];

			if(!m_bLogarithmic)
			{
#region Linear axis
				for(i = 0; i <= totalTicks; i++)
				{
					PointF from = new PointF(xPos, yPos2);
					PointF to = new PointF(xPos, yPos3);
					m_minorTickXValues[i] = xPos;
					if(m_visible)
						g.DrawLine(new Pen(m_minorTickColor, 1), from, to);
					// add drop shadow lines
					PointF from2 = new PointF(xPos + 1, yPos2);
					PointF to2 = new PointF(xPos + 1, yPos3);
					if(m_visible)
						g.DrawLine(Pens.WhiteSmoke, from2, to2);
					xPos += xStep;
				}
#endregion
			}
			else
			{
#region Logarithmic axis
				// Log layout mirrors DrawLeft, but decades advance left to right from rc.X; each
				// multiple of 9 only moves the decade base.
				float smallTicks = (float)(rc.Right - rc.Left) / (float)(xTicks);
				float start = xPos;
				float xPos1 = start;
				for(i = 0; i <= totalTicks; i++)
				{
					if(i % 9 == 0)
						xPos1 = start + smallTicks*(i / 9);
					else
					{
						// The offset within a decade is truncated to whole pixels. With 80 px per
						// decade, k = 4 gives log10(5) = 0.699, which puts the tick 55 px right of
						// the base.
						xPos = xPos1 + (int)(smallTicks * Math.Log10(i%9+1));

						PointF from = new PointF(xPos, yPos2);
						PointF to = new PointF(xPos, yPos3);
						m_minorTickXValues[i] = xPos;
						if(m_visible)
							g.DrawLine(new Pen(m_minorTickColor, 1), from, to);
						// add drop shadow lines
						PointF from2 = new PointF(xPos + 1, yPos2);
						PointF to2 = new PointF(xPos + 1, yPos3);
						if(m_visible)
							g.DrawLine(Pens.WhiteSmoke, from2, to2);
					}
				}
#endregion				
			}

			// Major ticks run from the baseline up to one pixel below rc.Y, spaced at the major
			// interval.
			xPos = rc.X;
			yPos2 = (float)rc.Y + ht;
			yPos3 = rc.Y + 1;
			xStep = (float)(rc.Right - rc.Left) / xTicks;

			m_majorTickXValues = new float[xTicks + 1];
			for(i = 0; i <= xTicks; i++)
			{
				PointF from = new PointF(xPos, yPos2);
				PointF to = new PointF(xPos, yPos3);
				m_majorTickXValues[i] = xPos;
				if(m_visible)
					g.DrawLine(new Pen(m_majorTickColor, 1), from, to);
				// add drop shadow lines
				PointF from2 = new PointF(xPos + 1, yPos2);
				PointF to2 = new PointF(xPos + 1, yPos3);
				if(m_visible)
					g.DrawLine(Pens.WhiteSmoke, from2, to2);
				xPos += xStep;
			}
			if(m_visible)
			{
				// The baseline is drawn in WhiteSmoke one pixel lower, then in the minor tick
				// colour at the baseline itself.
				g.DrawLine(Pens.WhiteSmoke, rc.Left, rc.Top + ht + 1, rc.Right, rc.Top + ht + 1);
				g.DrawLine(new Pen(m_minorTickColor, 1), rc.Left, rc.Top + ht, rc.Right, rc.Top + ht);
			}

			if(m_tickLabelVisible)
			{
				StringFormat format = new StringFormat();
				yPos = rc.Bottom - ht;
				// Label boxes sit at the bottom of rc. Each box starts half its width left of its
				// major tick, so the text is centred on the tick.
				xPos = rc.X - maxHeight/2f;
				for(i = 0; i <= xTicks; i++)
				{
					format.Alignment = StringAlignment.Center;
					format.FormatFlags = StringFormatFlags.NoClip;
					string text = "";
					try
					{
						text = m_labels[i].ToString();
					}
					catch{}
					Rectangle rect = new Rectangle((int)xPos, (int)yPos, (int)maxHeight, ht);
					// A box sticking out on the left moves only 2 px right. One sticking out on
					// the right is pulled back until its right edge ends 10 px past rc.Right; a
					// right edge of 520 with rc.Right at 500 moves 10 px left.
					if(rect.Left < rc.Left)
						rect.Offset(new Point(2,0));
					if(rect.Right > rc.Right)
						rect.Offset(new Point(rc.Right - rect.Right + 10, 0)); // add 10 pixels or it gets cut off on the last letter
					rect.Offset(new Point(1, 1));
					if(m_visible)
						g.DrawString( text, m_font, Brushes.WhiteSmoke, rect, format);
					rect.Offset(new Point(-1, -1));
					if(m_visible)
						g.DrawString( text, m_font, new SolidBrush( m_tickLabelColor), rect, format);
					xPos += xStep;
				}
			}
			if(m_visible)
				DrawUnitsBottom(g, rc);
		}

		[Obfuscation(Exclude=false)]
		protected virtual void DrawCustomBottom(Graphics g, Rectangle rc)
		{
			// Here m_majorTickCount is the number of label slots minus one: there are xTicks + 1
			// intervals, xTicks + 2 major lines and xTicks + 1 labels.
			int xTicks = m_majorTickCount;
			int minorTicks = m_minorTickCount + 1;
			int totalTicks = minorTicks * (xTicks + 1);
			int ht = LabelFont.Height;
			int i;
			float yPos = rc.Y;
			float maxHeight = GetMaxLabelSize(g);
			// Minor spacing matches DrawBottom for the same counts. The log setting is never read
			// here, so custom axes are always evenly spaced.
			float xStep = (float)(rc.Right - rc.Left) / totalTicks;
			float xPos = rc.X;
			float yPos2 = (float)rc.Y + ht;
			float yPos3 = yPos2 - ht/2f;
			m_minorTickXValues = new float[totalTicks + 1];

			Pen pen = new Pen(m_minorTickColor);

			for(i = 0; i <= totalTicks; i++)
			{
				PointF from = new PointF(xPos, yPos2);
				PointF to = new PointF(xPos, yPos3);
				m_minorTickXValues[i] = xPos;
				if(m_visible)
					g.DrawLine(new Pen(m_minorTickColor, 1), from, to);
				// add drop shadow lines
				PointF from2 = new PointF(xPos + 1, yPos2);
				PointF to2 = new PointF(xPos + 1, yPos3);
				if(m_visible)
					g.DrawLine(Pens.WhiteSmoke, from2, to2);
				xPos += xStep;
			}

			xPos = rc.X;
			yPos2 = (float)rc.Y + ht;
			yPos3 = rc.Y + 1;
			xStep = (float)(rc.Right - rc.Left) / (xTicks + 1);
			
			// The array has two more entries than major ticks because both ends are included; a
			// major count of 3 gives five lines, at 0, 25, 50, 75 and 100% of the width.
			m_majorTickXValues = new float[xTicks+2];
			pen = new Pen(m_majorTickColor);
			for(i = 0; i <= xTicks+1; i++)
			{
				PointF from = new PointF(xPos, yPos2);
				PointF to = new PointF(xPos, yPos3);
				m_majorTickXValues[i] = xPos;
				if(m_visible)
					g.DrawLine(new Pen(m_majorTickColor, 1), from, to);
				// add drop shadow lines
				PointF from2 = new PointF(xPos + 1, yPos2);
				PointF to2 = new PointF(xPos + 1, yPos3);
				if(m_visible)
					g.DrawLine(Pens.WhiteSmoke, from2, to2);
				xPos += xStep;
			}
			if(m_visible)
			{
				g.DrawLine(Pens.WhiteSmoke, rc.Left, rc.Top + ht + 1, rc.Right, rc.Top + ht + 1);
				g.DrawLine(new Pen(m_minorTickColor, 1), rc.Left, rc.Top + ht, rc.Right, rc.Top + ht);
			}
			if(m_tickLabelVisible)
			{
				StringFormat format = new StringFormat();
				yPos = rc.Bottom - ht;
				xPos = rc.X - maxHeight/2f;
				// Shifting by half an interval centres each custom label between two major lines
				// rather than on one, so label i describes interval i.
				xPos += xStep/2;
				for(i = 0; i <= xTicks; i++)
				{
					format.Alignment = StringAlignment.Center;
					format.FormatFlags = StringFormatFlags.NoClip;
					string text = "";
					try
					{
						text = m_labels[i].ToString();
					}
					catch{}
					Rectangle rect = new Rectangle((int)xPos, (int)yPos, (int)maxHeight, ht);
					if(rect.Left < rc.Left)
						rect.Offset(new Point(2,0));
					if(rect.Right > rc.Right)
						rect.Offset(new Point(rc.Right - rect.Right + 10, 0)); // add 10 pixels or it gets cut off on the last letter
					rect.Offset(new Point(1, 1));
					if(m_visible)
						g.DrawString( text, m_font, Brushes.WhiteSmoke, rect, format);
					rect.Offset(new Point(-1, -1));
					if(m_visible)
						g.DrawString( text, m_font, new SolidBrush( m_tickLabelColor), rect, format);
					xPos += xStep;
				}
			}
			if(m_visible)
				DrawUnitsBottom(g, rc);
		}

		/// <summary>
		/// Sets all member variables to default VALUES.
		/// </summary>
		protected void SetDefaultValues()
		{
			m_bDesignMode = false;
			m_minValue = 0;
			m_maxValue = 10;
			m_majorTickCount = 4;
			m_minorTickCount = 3;
			m_majorTickColor = Color.Red;
			m_minorTickColor = Color.Black;
			m_tickLabelColor = Color.Black;
			m_tickLabelVisible = true;
			m_labelPrecision = 1;
			m_rectangle = new Rectangle(0, 0, 10, 10);
			m_labels = new ArrayList(6);
			m_font = new Font("Arial", 8);
			// UpdateLabels runs only after the range, counts, precision and list exist, because it
			// reads all of them.
			UpdateLabels();
			m_units = string.Empty;
			m_labelFormat = LabelFormat.Default;
			m_placement = AxisPlacement.Bottom;
			m_visible = true;
		}

		/// <summary>
		/// Update the labels based on min value, max value, axis length, etc.
		/// </summary>
		protected void UpdateLabels()
		{
			// Only Default format is regenerated, and only for a non-empty range. Otherwise the
			// list is left untouched, which is what keeps custom labels intact.
			if((m_labelFormat == LabelFormat.Default) && (m_maxValue > m_minValue))
			{
				string labelText;
				// Builds a composite format such as {0:f1}, so with precision 1 a value of 2
				// renders as 2.0.
				string t = string.Format("0:f{0}", m_labelPrecision);
				string format = "{" + t + "}";
				m_labels.Clear();
				labelText = string.Format( format, m_minValue);
				m_labels.Add( new TickLabel(m_minValue, labelText));
				// Linear example: 0 to 10 with four major ticks gives steps of 10/5 = 2, so the
				// labels are 0.0, 2.0, 4.0, 6.0, 8.0 and 10.0. The list always holds
				// m_majorTickCount + 2 entries.
				for(int i = 1; i <= m_majorTickCount; i++)
				{
					double incr = i * ( (m_maxValue-m_minValue) / (m_majorTickCount + 1));
					incr += m_minValue;
					if(m_bLogarithmic)
						incr = Math.Pow(10, Math.Log10(m_minValue) + i);
					labelText = string.Format( format, incr);
					m_labels.Add( new TickLabel(incr, labelText));
				}
				labelText = string.Format( format, m_maxValue);
				m_labels.Add( new TickLabel(m_maxValue, labelText));
			}
		}

		internal float GetMaxLabelSize(Graphics g)
		{
			float maxWidth = 0;
			float width = 0;
			string label = string.Empty;
			// An empty list yields 0. An entry whose ToString throws is measured with the previous
			// label's text.
			for(int i = 0; i < m_labels.Count; i++)
			{
				try
				{
					label = m_labels[i].ToString();
				}
				catch{}
				width = g.MeasureString(label, m_font).Width;
				if(width > maxWidth)
					maxWidth = width;
			}
			maxWidth *= 1.1f; // buffer of 10% so as not to clip labels
			return maxWidth;
		}
		#endregion
		/// <summary>
		/// Snaps the range to whole decades and derives the tick counts from it. It acts only when
		/// log is true and only changes fields, leaving UpdateLabels and notification to the
		/// caller.
		/// </summary>
		protected void SetLogProperties(bool log)
		{			
			if(log)
			{
			
				double d;
				// Set max val to '10' to the power of a whole number
				if(m_maxValue > 0)
				{
					// The maximum is rounded up to the next power of ten: 500 gives exponent
					// 2.699, whose ceiling is 3, so 1000. A maximum that already is a power of ten
					// keeps its value.
					d =  Math.Log10(m_maxValue);
					d = Math.Ceiling(d);
					double temp = Math.Pow(10, d-1);
					if(m_maxValue != temp)
						m_maxValue = Math.Pow(10, d);
				
					double min;
					// Set min value to '10' to the power of a whole # less than max value exp
					if(m_minValue > 0 && m_minValue < m_maxValue) // if a valid min log max values then
					{
						// The exponent is rounded to ten decimals, then floored: 0.02 gives
						// -1.699, which floors to -2, so the minimum becomes 0.01, and 0.5 gives
						// -0.301, so 0.1.
						min = Math.Log10(m_minValue);
						temp = Math.Floor(Math.Round(min, 10));
						if(min != temp) // is min value 10 to the power of some whole?
							m_minValue = Math.Pow(10, temp); // then make it so
						else
							m_minValue = Math.Pow(10, temp);
					}
					else
					{
						// When the minimum is not positive or not below the maximum, the range
						// becomes three decades below the maximum; a maximum of 1000 gives a
						// minimum of 1.
						d = Math.Log10(m_maxValue) - 3;
						m_minValue = Math.Pow(10, d);
					}
				}	
				else
				{
					// A non-positive maximum has no logarithm, so a fixed range of 0.1 to 100 is
					// used instead.
					m_minValue = 0.1;
					m_maxValue = 100;
				}
				// Nine minor steps per decade match the i % 9 tests in the drawing code, and there
				// is one major interval per decade: 0.01 to 1000 spans 5 decades, so 4 major
				// ticks.
				m_minorTickCount = 8;
				d = Math.Log10(m_maxValue) - Math.Log10(m_minValue);
				m_majorTickCount = (int)(d - 1);
				// For minima below 1, precision is raised to at least the number of decimals the
				// minimum needs, for example 2 for 0.01.
				if(Math.Log10(m_minValue) < 0)
					m_labelPrecision = (int)Math.Max((double)m_labelPrecision, Math.Abs(Math.Log10(m_minValue)));
			}			
		}
	}
}
