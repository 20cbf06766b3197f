/*
 * Renders a numeric value as a segmented bar beside an AlarmedLinearScale, giving the segments
 * inside the enabled low and high alarm zones their own colours. Setting Value converts the input,
 * or averages a one-dimensional array, and most other properties forward to the shared scale and
 * repaint. OnPaint lays out the caption, the value text and the margins, then passes the remaining
 * rectangle to DrawVerticalBar or DrawHorizontalBar. Those methods set the scale and bar
 * rectangles that CalculateBarPosition reads, so the rectangles must be set before any bar
 * position is computed. Legend separately holds series labels, visibility flags and colours, draws
 * them as coloured lamps in columns, and reports the size it needs.
 */
using System;
using System.Data;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Imaging;
using System.Drawing.Drawing2D;
using System.ComponentModel.Design;
using System.Windows.Forms;

namespace TalroRix.VI
{
	/// <summary>
	/// A bar meter display
	/// </summary>
	[
	DefaultEvent("PreRunBlock"),
	Editor(typeof(TalroRix.VI.BarMeterEditor), typeof(ComponentEditor)),
	ToolboxBitmap(typeof(TalroRix.VI.BarMeter))
	]
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class BarMeter : BaseDisplayControl
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Set by OnResize from the control's shape and read by CalculateBarPosition to decide
		/// whether a value maps to a y or an x coordinate.
		/// </summary>
		private enum Orientation
		{
			Horizontal,
			Veritcal
		}
		/// <summary>
		/// Shared by the scale-related properties, the drawing methods and CalculateBarPosition;
		/// replacing it through LinearScale changes the settings all of them read.
		/// </summary>
		AlarmedLinearScale		m_scale;
		/// <summary>
		/// Filled in by DrawVerticalBar or DrawHorizontalBar on each paint; CalculateBarPosition
		/// maps values across this rectangle, so it only holds a usable value after one of those
		/// has run.
		/// </summary>
		Rectangle				m_scaleRectangle;
		/// <summary>
		/// Set alongside the scale rectangle; its centre gives the cross-axis coordinate that
		/// CalculateBarPosition returns.
		/// </summary>
		Rectangle				m_barRectangle;
		Orientation				m_orientation;
		/// <summary>
		/// Last end point computed by DrawBarV or DrawBarH; their segment loops stop once they pass
		/// it.
		/// </summary>
		Point					m_barPosition;
		Color					m_barColor;
		/// <summary>
		/// Constructor
		/// </summary>
		public BarMeter()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			CheckLicense();
			// Starts from a left-placed scale with integer labels, lime for the low alarm and red
			// for the high alarm; the bar drawing methods overwrite the placement on every paint.
			m_scale = new AlarmedLinearScale(AxisPlacement.Left);
			m_scale.LabelsVisible = true;
			m_scale.LabelPrecision = 0;
			m_scale.LabelFont = new Font("Arial", 8);
			m_scale.LowAlarmColor = Color.Lime;
			m_scale.HighAlarmColor = Color.Red;
			m_orientation = Orientation.Veritcal;
			m_strHelpUrl = "Controls\\GUI\\Bar_meter_control.htm";
			m_controlSurface = ControlSurface.Highlighted;
			m_border = Border.Etched;
			m_barColor = Color.Aqua;
			// The stored and displayed values both start at the scale minimum, so a new meter
			// shows an empty bar until Value is set.
			m_value = m_internalValue = m_scale.MinValue;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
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

		/// <summary>
		/// The DefaultSize of the control
		/// </summary>
		protected override Size DefaultSize
		{ 
			// Taller than wide, so a newly placed control resolves to vertical orientation in
			// OnResize.
			get { return new Size(60, 200);}
		}

		/// <summary>
		/// Called when the control is resized
		/// </summary>
		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			// In the designer the control is kept at least 20 by 20 pixels so it can still be
			// grabbed and resized.
			if(DesignMode)
			{
				this.Height = Math.Max(this.Height, 20);
				this.Width = Math.Max(this.Width, 20);
			}
			// A square control counts as horizontal, because only a strictly greater height
			// selects vertical.
			if(this.Height > this.Width)
			{
				m_orientation = Orientation.Veritcal;
			}
			else
			{
				m_orientation = Orientation.Horizontal;
			}
			Refresh();
		}

		/// <summary>
		/// Called to paint the control
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rc = ClientRectangle;
			PaintBuffer pb = new PaintBuffer(e, rc);
			Graphics g = pb.Graphics;
			try
			{
				// The buffer is filled with the back colour and, for a highlighted surface,
				// overlaid with a translucent diagonal gradient from near-white to the back colour
				// darkened by 64.
				g.FillRectangle(new SolidBrush(this.BackColor), rc);
				if(m_controlSurface == ControlSurface.Highlighted)
				{
					LinearGradientBrush br = new LinearGradientBrush(rc, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(this.BackColor, 64)), LinearGradientMode.ForwardDiagonal);
					g.FillRectangle(br, rc);
					br.Dispose();
				}
				// Draw the border onto whatever the user specified
				// as their background color
				Rectangle borderRect = rc;
				// Shrinking by one pixel keeps the right and bottom border lines inside the client
				// area.
				borderRect.Width -= 1;
				borderRect.Height -= 1;
				GDIHelper.DrawBorder(g, this.BackColor, borderRect, m_border, 2);

				g.SmoothingMode = SmoothingMode.HighQuality;
				Rectangle drawingRectangle = rc;

				// The caption's height is removed from the drawing area; a top caption also moves
				// the area down, while a bottom caption leaves its top in place.
				if(m_caption.Visible)
				{
					m_caption.Rectangle = CalculateCaptionRectangle(rc);
					m_caption.Draw(g, m_caption.Rectangle);
					drawingRectangle.Height -= m_caption.Rectangle.Height;
					if(m_caption.Placement == CaptionPlacement.Top)
					{
						drawingRectangle.Offset(0, m_caption.Rectangle.Height);
					}
				}

				// The text is built from m_internalValue, while the bar itself is drawn from
				// m_value.
				string strValue = GetDisplayValue(m_internalValue);
				if(m_displayValue.Visible)
				{
					m_displayValue.Rectangle = CalculateValueRectangle(g, ClientRectangle, m_caption.Rectangle, strValue);
					m_displayValue.Rectangle.Offset(0,-2);
					// The value text's height is taken off the bottom of the drawing area so the
					// bar stays above the text.
					drawingRectangle.Height -= m_displayValue.Rectangle.Height;
				}
				// Margins: a vertical meter loses 6 pixels on each side, and 12 at the top and
				// bottom when there is no caption; a horizontal meter loses 12 at the left and
				// right and 6 at the top and bottom.
				if(m_orientation == Orientation.Veritcal)
				{
					if(m_caption.Visible)
					{
						drawingRectangle.Inflate(-6, -6);
					}
					else
					{
						drawingRectangle.Inflate(-6, -12);
					}
				}
				else
				{
					drawingRectangle.Inflate(-12, -6);
				}
				// The bar direction follows m_orientation as set by OnResize, which the margins
				// above and CalculateBarPosition read as well.
				if(m_orientation == Orientation.Veritcal)
				{
					DrawVerticalBar(g, drawingRectangle);
				}
				else
				{
					DrawHorizontalBar(g, drawingRectangle);
				}
				// This runs after the bar drawing method has replaced m_updateRgn with the bar
				// rectangle, so the union adds the value text to that new region.
				if(m_displayValue.Visible && m_displayValue.Rectangle != Rectangle.Empty)
				{
					m_displayValue.Draw(g, m_displayValue.Rectangle, strValue);
					m_updateRgn.Union(m_displayValue.Rectangle);
				}
			}
			catch(Exception ex)
			{
				// Any exception while drawing, including the division in CalculateBarPosition when
				// MinValue equals MaxValue, leaves only the back colour with a black outline; the
				// buffer is still flushed afterwards.
				string strMsg = ex.Message;
				Rectangle rcClient = ClientRectangle;
				g.SmoothingMode = SmoothingMode.None;
				g.FillRectangle(new SolidBrush(BackColor), rcClient);
				g.DrawRectangle(Pens.Black, rcClient);
			}
			pb.Flush();
		}

		/// <summary>
		/// Initialization after design time parameters have been loaded.
		/// </summary>
		protected override void InitLayout()
		{
			base.InitLayout();
			// The scale learns design mode here; at run time the displayed value is synced to any
			// Value loaded from the designer, and the control repaints.
			m_scale.DesignMode = DesignMode;
			if(!DesignMode)
			{
				m_internalValue = m_value;
				Refresh();
			}
		}

		/// <summary>
		/// The value of the control
		/// </summary>
		[Description("The control's value"), TypeConverter(typeof(TalroRix.SimpleObjectConverter))]
		public object Value
		{
			get
			{
				return m_value;
			}
			set
			{
				// A null value is ignored apart from clearing the earlier exception notification:
				// m_value stays as it was, and nothing is repainted or notified.
				m_exceptionNotification.Clear();
				if(value != null)
				{
					Type t = value.GetType();
					// Only one-dimensional arrays are accepted; each element is converted to float
					// and the total is divided by the element count, so {2, 4, 6} gives 12 / 3 =
					// 4. The average is not clamped to the scale range.
					if(t.IsArray)
					{
						Array array = (value as System.Array);
						int nDimCount = array.Rank;
						if(nDimCount == 1)
						{
							int nSize = array.Length;
							float fValue = 0;
							for(int i=0; i<nSize; i++)
							{
								try
								{
									fValue += (float)Convert.ChangeType(array.GetValue(i), TypeCode.Single);
								}
								catch(Exception e)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", e);
									break;
								}
							}
							// An empty array leaves m_value unchanged.
							if(nSize > 0)
							{
								m_value = (decimal)fValue/nSize;
							}
						}
						else
						{
							// For an array of rank two or more, the exception is recorded and
							// m_value keeps its previous value.
							m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", nDimCount, 1);
						}
					}
					else
					{
						try
						{
							// A scalar is converted to decimal and clamped to the scale range:
							// with MinValue 0 and MaxValue 100, 150 becomes 100 and -5 becomes 0.
							// A failed conversion records a NonNumericValueExeption and keeps the
							// old value.
							m_value = (decimal)Convert.ChangeType(value, TypeCode.Decimal);
							if(m_value < m_scale.MinValue)
							{
								m_value = m_scale.MinValue;
							}
							if(m_value > m_scale.MaxValue)
							{
								m_value = m_scale.MaxValue;
							}
						}
						catch(Exception e)
						{
							m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", e);
						}
					}

					// In the designer the new value shows at once; at run time the change goes
					// through PropertySet, and m_internalValue is not updated here.
					if(DesignMode)
					{
						m_internalValue = m_value;
						Refresh();
					}
					else
					{
						PropertySet("Value");
					}
				}
			}
		}
		/// <summary>
		/// The maximum value displayed by the control
		/// </summary>
		[Description("The control's maximum value")]
		public decimal MaxValue
		{
			get
			{
				return m_scale.MaxValue;
			}
			set
			{
				// The limits live only in the scale; when MinValue equals MaxValue, the bar
				// position division fails and painting falls back to the plain outline.
				m_scale.MaxValue = value;
				Refresh();
			}
		}
		/// <summary>
		/// The minimum value displayed by the control
		/// </summary>
		[Description("The control's minimum value")]
		public decimal MinValue
		{
			get
			{
				return m_scale.MinValue;
			}
			set
			{
				m_scale.MinValue = value;
				Refresh();
			}
		}
		/// <summary>
		/// Font used for tick labels
		/// </summary>
		[Description("The font used for tick labels")]
		public Font LabelFont
		{
			get
			{
				return m_scale.LabelFont;
			}
			set
			{
				m_scale.LabelFont = value;
				Refresh();
			}
		}
		/// <summary>
		/// Number of significant digits displayed by the tick labels
		/// </summary>
		[Description("The number of significant digits displayed by the tick labels")]
		public int LabelPrecision
		{
			get
			{
				return m_scale.LabelPrecision;
			}
			set
			{
				m_scale.LabelPrecision = value;
				Refresh();
			}
		}
		/// <summary>
		/// Tick labels color
		/// </summary>
		[Description("The number of significant digits displayed by the tick labels")]
		public Color TickLabelColor
		{
			get
			{
				return m_scale.TickLabelColor;
			}
			set
			{
				m_scale.TickLabelColor = value;
				Refresh();
			}
		}
		/// <summary>
		/// Number of major ticks between the two endpoints
		/// </summary>
		[Description("The number of major ticks between the two end points")]
		public int MajorTickCount
		{
			get
			{
				return m_scale.MajorTickCount;
			}
			set
			{
				m_scale.MajorTickCount = value;
				Refresh();
			}
		}
		/// <summary>
		/// Number of minor ticks between each major tick
		/// </summary>
		[Description("The number of minor ticks between each major tick")]
		public int MinorTickCount
		{
			get
			{
				return m_scale.MinorTickCount;
			}
			set
			{
				m_scale.MinorTickCount = value;
				Refresh();
			}
		}
		/// <summary>
		/// Color of the major ticks
		/// </summary>
		[Description("The color used for major ticks")]
		public Color MajorTickColor
		{
			get
			{
				return m_scale.MajorTickColor;
			}
			set
			{
				m_scale.MajorTickColor = value;
				Refresh();
			}
		}
		/// <summary>
		/// Color of the minor ticks
		/// </summary>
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
		/// <summary>
		/// The color used for the bar
		/// </summary>
		[Description("The color used for the meter's pointer")]
		public Color BarColor
		{
			get
			{
				return m_barColor;
			}
			set
			{
				m_barColor = value;
				Refresh();
			}
		}
		/// <summary>
		/// Flag to enable or disable the low alarm display
		/// </summary>
		[Description("Enables or disables the low alarm display")]
		public bool LowAlarmEnable
		{
			get
			{
				return m_scale.LowAlarmEnable;
			}
			set
			{
				m_scale.LowAlarmEnable = value;
				Refresh();
			}
		}
		/// <summary>
		/// Flag to enable or disable the high alarm display
		/// </summary>
		[Description("Enables or disables the high alarm display")]
		public bool HighAlarmEnable
		{
			get
			{
				return m_scale.HighAlarmEnable;
			}
			set
			{
				m_scale.HighAlarmEnable = value;
				Refresh();
			}
		}
		/// <summary>
		/// Low alarm threshold value
		/// </summary>
		[Description("The value used for the low alarm")]
		public decimal LowAlarmValue
		{
			get
			{
				return m_scale.LowAlarmValue;
			}
			set
			{
				m_scale.LowAlarmValue = value;
				Refresh();
			}
		}
		/// <summary>
		/// High alarm threshold value
		/// </summary>
		[Description("The value used for the high alarm")]
		public decimal HighAlarmValue
		{
			get
			{
				return m_scale.HighAlarmValue;
			}
			set
			{
				m_scale.HighAlarmValue = value;
				Refresh();
			}
		}
		/// <summary>
		/// Low alarm color
		/// </summary>
		[Description("The color used for the low alarm")]
		public Color LowAlarmColor
		{
			get
			{
				return m_scale.LowAlarmColor;
			}
			set
			{
				m_scale.LowAlarmColor = value;
				Refresh();
			}
		}
		/// <summary>
		/// High alarm color
		/// </summary>
		[Description("The color used for the high alarm")]
		public Color HighAlarmColor
		{
			get
			{
				return m_scale.HighAlarmColor;
			}
			set
			{
				m_scale.HighAlarmColor = value;
				Refresh();
			}
		}

		/// <summary>
		/// Gives code in the same assembly direct access to the scale object, for settings that
		/// have no wrapper property here.
		/// </summary>
		internal AlarmedLinearScale LinearScale
		{
			get
			{
				return m_scale;
			}
			set
			{
				m_scale = value;
			}
		}

		/// <summary>
		/// Draws the bar graph (vertically oriented)
		/// </summary>
		/// <param name="g">Graphics object used for drawing</param>
		/// <param name="drawingRectangle">Rectangle to write gauge in</param>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawVerticalBar(Graphics g, Rectangle drawingRectangle)
		{
			// This layout forces the scale to the left placement, whatever it was before.
			m_scale.Placement = AxisPlacement.Left;

			m_scaleRectangle = drawingRectangle;
			float fWidth;
			if(m_scale.LabelsVisible)
			{
				fWidth = m_scale.GetMaxLabelSize(g);
			}
			else
			{
				fWidth = 2;
			}
			// The scale strip sits at the left edge and is as wide as the widest tick label plus
			// one font height, or 2 pixels plus a font height when labels are hidden.
			m_scaleRectangle.Width = (int)fWidth + m_scale.LabelFont.Height;
			// The scale is inset 12 pixels at each end and the bar 10; DrawBarV takes 2 more off
			// the bar, so its segments start and end level with the scale's end points.
			m_scaleRectangle.Inflate(0, -12);
			m_scale.Draw(g, m_scaleRectangle);

			m_barRectangle = drawingRectangle;
			m_barRectangle.X = m_scaleRectangle.Right+2;
			m_barRectangle.Width = drawingRectangle.Width - m_scaleRectangle.Width - 2;
			m_barRectangle.Inflate(0, -10);
			g.FillRectangle(new SolidBrush(GDIHelper.DarkenBy(this.BackColor, 128)), m_barRectangle);
			GDIHelper.DrawBorder(g, this.BackColor, m_barRectangle, Border.Sunken, 2);

			// m_updateRgn is rebuilt from the bar rectangle on every paint, dropping any earlier
			// region before OnPaint adds the value text.
			GraphicsPath gp = new GraphicsPath();
			gp.AddRectangle(m_barRectangle);
			m_updateRgn = new Region(gp);
			gp.Dispose();

			// A full-scale bar is drawn first in translucent colours as a faint track of the alarm
			// zones, then the value bar is drawn opaque over it.
			DrawBarV(g, m_barRectangle, m_scale.MaxValue, m_scale.LowAlarmColor, m_scale.HighAlarmColor, m_barColor, true);
			DrawBarV(g, m_barRectangle, m_value, m_scale.LowAlarmColor, m_scale.HighAlarmColor, m_barColor, false);
		}
		/// <summary>
		/// Draws a bar graph (vertically oriented)
		/// </summary>
		/// <param name="g">Graphics object used for drawing</param>
		/// <param name="barRectangle">Rectangle to write gauge in</param>
		/// <param name="value">Bar value to use</param>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawBarV(Graphics g, Rectangle barRectangle, decimal value, Color lowColor, Color highColor, Color normalColor, bool bTransparent)
		{
			// The two-pixel inset keeps segments clear of the sunken border; the value's end point
			// and both alarm thresholds become y coordinates on the same scale rectangle.
			barRectangle.Inflate(0, -2);
			m_barPosition = CalculateBarPosition(value);

			int yLowAlarm = CalculateBarPosition(m_scale.LowAlarmValue).Y;
			int yHighAlarm = CalculateBarPosition(m_scale.HighAlarmValue).Y;

			Color	lightLowColor;
			Color	darkLowColor;
			Color	lightNormColor;
			Color	darkNormColor;
			Color	lightHighColor;
			Color	darkHighColor;

			// Each zone uses a pair of shades: the colour lightened by 16, and that shade darkened
			// by 64. The transparent variant sets alpha 75 on both.
			if(!bTransparent)
			{
				lightLowColor = GDIHelper.LightenBy(lowColor, 16);
				darkLowColor = GDIHelper.DarkenBy(lightLowColor, 64);
				lightNormColor = GDIHelper.LightenBy(normalColor, 16);
				darkNormColor = GDIHelper.DarkenBy(lightNormColor, 64);
				lightHighColor = GDIHelper.LightenBy(highColor, 16);
				darkHighColor = GDIHelper.DarkenBy(lightHighColor, 64);
			}
			else
			{
				int alpha = 75;
				lightLowColor = Color.FromArgb(alpha, GDIHelper.LightenBy(lowColor, 16));
				darkLowColor = Color.FromArgb(alpha, GDIHelper.DarkenBy(lightLowColor, 64));
				lightNormColor = Color.FromArgb(alpha, GDIHelper.LightenBy(normalColor, 16));
				darkNormColor = Color.FromArgb(alpha, GDIHelper.DarkenBy(lightNormColor, 64));
				lightHighColor = Color.FromArgb(alpha, GDIHelper.LightenBy(highColor, 16));
				darkHighColor = Color.FromArgb(alpha, GDIHelper.DarkenBy(lightHighColor, 64));
			}
			
			Point ptStart, ptEnd;
			ptStart = Point.Empty;
			ptEnd = Point.Empty;
			// Segment lines span the bar's width less two pixels at each side and start at its
			// bottom edge.
			ptStart.X = barRectangle.Left+2;
			ptStart.Y = barRectangle.Bottom;
			ptEnd.X = barRectangle.Right-2;
			ptEnd.Y = ptStart.Y;

			// Each step draws a dark line, then a light line one pixel above it, then skips two
			// pixels, so segments repeat every three pixels. The loop runs while the line is at or
			// below the value's y, and the final light line can land one pixel past it.
			while(ptStart.Y >= m_barPosition.Y)
			{
				// A line at or below the low threshold on screen uses the low colours, and one at
				// or above the high threshold uses the high colours; the low test comes first, so
				// it wins where the zones overlap. Example: with the scale running from y 180
				// (value 0) to y 20 (value 100) and a low alarm at 25, lines from y 180 up to y
				// 140 are low-coloured.
				if(m_scale.LowAlarmEnable && ptStart.Y >= yLowAlarm)
				{
					g.DrawLine(new Pen(darkLowColor, 1f), ptStart, ptEnd);
					ptStart.Y -= 1;
					ptEnd.Y -= 1;
					g.DrawLine(new Pen(lightLowColor, 1f), ptStart, ptEnd);
					ptStart.Y -= 2;
					ptEnd.Y -= 2;
				}
				else if(m_scale.HighAlarmEnable && ptStart.Y <= yHighAlarm)
				{
					g.DrawLine(new Pen(darkHighColor, 1f), ptStart, ptEnd);
					ptStart.Y -= 1;
					ptEnd.Y -= 1;
					g.DrawLine(new Pen(lightHighColor, 1f), ptStart, ptEnd);
					ptStart.Y -= 2;
					ptEnd.Y -= 2;
				}
				else
				{
					g.DrawLine(new Pen(darkNormColor, 1f), ptStart, ptEnd);
					ptStart.Y -= 1;
					ptEnd.Y -= 1;
					g.DrawLine(new Pen(lightNormColor, 1f), ptStart, ptEnd);
					ptStart.Y -= 2;
					ptEnd.Y -= 2;
				}
			}
		}
		/// <summary>
		/// Draws the bar graph (horizontally oriented)
		/// </summary>
		/// <param name="g">Graphics object used for drawing</param>
		/// <param name="drawingRectangle">Rectangle to write gauge in</param>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawHorizontalBar(Graphics g, Rectangle drawingRectangle)
		{
			// The horizontal layout puts the scale above the bar; the scale strip is two font
			// heights tall with labels and one without, inset 12 pixels at the left and right.
			m_scale.Placement = AxisPlacement.Top;
			m_scaleRectangle = drawingRectangle;
			int scaleHeight;
			if(m_scale.LabelsVisible)
			{
				scaleHeight = 2*m_scale.LabelFont.Height;
			}
			else
			{
				scaleHeight = m_scale.LabelFont.Height;
			}
			m_scaleRectangle.Height = scaleHeight;
			m_scaleRectangle.Inflate(-12, 0);
			m_scale.Draw(g, m_scaleRectangle);

			m_barRectangle = drawingRectangle;
			// The bar starts two pixels below the scale and takes the remaining height, inset 10
			// pixels; DrawBarH removes 2 more so its segments line up with the scale's 12-pixel
			// inset. Its background is darkened by 100 rather than the vertical layout's 128.
			m_barRectangle.Y = m_scaleRectangle.Bottom+2;
			m_barRectangle.Height = drawingRectangle.Height - m_scaleRectangle.Height - 2;
			m_barRectangle.Inflate(-10, 0);
			g.FillRectangle(new SolidBrush(GDIHelper.DarkenBy(this.BackColor, 100)), m_barRectangle);
			GDIHelper.DrawBorder(g, this.BackColor, m_barRectangle, Border.Sunken, 2);

			GraphicsPath gp = new GraphicsPath();
			gp.AddRectangle(m_barRectangle);
			m_updateRgn = new Region(gp);
			gp.Dispose();

			DrawBarH(g, m_barRectangle, m_scale.MaxValue, m_scale.LowAlarmColor, m_scale.HighAlarmColor, m_barColor, true);
			DrawBarH(g, m_barRectangle, m_value, m_scale.LowAlarmColor, m_scale.HighAlarmColor, m_barColor, false);
		}
		/// <summary>
		/// Draws a bar graph (horizontally oriented)
		/// </summary>
		/// <param name="g">Graphics object used for drawing</param>
		/// <param name="barRectangle">Rectangle to write gauge in</param>
		/// <param name="value">Bar value to use</param>
		[System.Reflection.Obfuscation(Exclude=false)]
		protected void DrawBarH(Graphics g, Rectangle barRectangle, decimal value, Color lowColor, Color highColor, Color normalColor, bool bTransparent)
		{
			// Mirrors DrawBarV along x: the end point and alarm thresholds become x coordinates,
			// and the translucent track lightens its colours by 24 instead of 16.
			barRectangle.Inflate(-2, 0);
			m_barPosition = CalculateBarPosition(value);

			int xLowAlarm = CalculateBarPosition(m_scale.LowAlarmValue).X;
			int xHighAlarm = CalculateBarPosition(m_scale.HighAlarmValue).X;

			Color	lightLowColor;
			Color	darkLowColor;
			Color	lightNormColor;
			Color	darkNormColor;
			Color	lightHighColor;
			Color	darkHighColor;

			if(!bTransparent)
			{
				lightLowColor = GDIHelper.LightenBy(lowColor, 16);
				darkLowColor = GDIHelper.DarkenBy(lightLowColor, 64);
				lightNormColor = GDIHelper.LightenBy(normalColor, 16);
				darkNormColor = GDIHelper.DarkenBy(lightNormColor, 64);
				lightHighColor = GDIHelper.LightenBy(highColor, 16);
				darkHighColor = GDIHelper.DarkenBy(lightHighColor, 64);
			}
			else
			{
				int alpha = 75;
				lightLowColor = Color.FromArgb(alpha, GDIHelper.LightenBy(lowColor, 24));
				darkLowColor = Color.FromArgb(alpha, GDIHelper.DarkenBy(lightLowColor, 64));
				lightNormColor = Color.FromArgb(alpha, GDIHelper.LightenBy(normalColor, 24));
				darkNormColor = Color.FromArgb(alpha, GDIHelper.DarkenBy(lightNormColor, 64));
				lightHighColor = Color.FromArgb(alpha, GDIHelper.LightenBy(highColor, 24));
				darkHighColor = Color.FromArgb(alpha, GDIHelper.DarkenBy(lightHighColor, 64));
			}
			
			
			Point ptStart, ptEnd;
			ptStart = Point.Empty;
			ptEnd = Point.Empty;
			// Lines run from two pixels below the bar's top to two pixels above its bottom,
			// starting at its left edge.
			ptStart.X = barRectangle.Left;
			ptStart.Y = barRectangle.Top+2;
			ptEnd.X = ptStart.X;
			ptEnd.Y = barRectangle.Bottom-2;

			// Segments advance rightwards in three-pixel steps (dark, light, gap) while at or left
			// of the value's x. Lines at or left of the low threshold use the low colours and
			// lines at or right of the high threshold use the high colours; low is tested first.
			while(ptStart.X <= m_barPosition.X)
			{
				if(m_scale.LowAlarmEnable && ptStart.X <= xLowAlarm)
				{
					g.DrawLine(new Pen(darkLowColor, 1f), ptStart, ptEnd);
					ptStart.X += 1;
					ptEnd.X += 1;
					g.DrawLine(new Pen(lightLowColor, 1f), ptStart, ptEnd);
					ptStart.X += 2;
					ptEnd.X += 2;
				}
				else if(m_scale.HighAlarmEnable && ptStart.X >= xHighAlarm)
				{
					g.DrawLine(new Pen(darkHighColor, 1f), ptStart, ptEnd);
					ptStart.X += 1;
					ptEnd.X += 1;
					g.DrawLine(new Pen(lightHighColor, 1f), ptStart, ptEnd);
					ptStart.X += 2;
					ptEnd.X += 2;
				}
				else
				{
					g.DrawLine(new Pen(darkNormColor, 1f), ptStart, ptEnd);
					ptStart.X += 1;
					ptEnd.X += 1;
					g.DrawLine(new Pen(lightNormColor, 1f), ptStart, ptEnd);
					ptStart.X += 2;
					ptEnd.X += 2;
				}
			}
		}
		protected void DrawDisplayValue(Graphics g, Rectangle rc)
		{
			Rectangle rectValue = Rectangle.Empty;
		}
		/// <summary>
		/// Computes the rectangle needed to display the value
		/// </summary>
		/// <param name="g">Graphics object to render with</param>
		/// <param name="clientRectangle">The control's client area</param>
		/// <param name="captionRectangle">The rectangle that contains the caption</param>
		/// <param name="value">The value to display</param>
		protected Rectangle CalculateValueRectangle(Graphics g, Rectangle clientRectangle, Rectangle captionRectangle, string value)
		{
			Rectangle rcValue = Rectangle.Empty;
			// The value box is one font height plus 2 pixels tall and, before narrowing, as wide
			// as the client area.
			int nHeight = m_displayValue.Font.Height + 2;
			float fWidth;
			// With a visible bottom caption the box sits directly above the caption; otherwise it
			// sits on the client's bottom edge.
			if(m_caption.Visible && captionRectangle != Rectangle.Empty && m_caption.Placement == CaptionPlacement.Bottom)
			{
				rcValue.X = captionRectangle.X;
				rcValue.Y = captionRectangle.Top - nHeight;
				rcValue.Width = clientRectangle.Width;
				rcValue.Height = nHeight;
				// Inflating by minus half the spare width centres a box 1.5 times as wide as the
				// text: with a 60-pixel client and 20-pixel text, fWidth is 30 and each side loses
				// 15. Text wider than 40 pixels makes the box wider than the client.
				fWidth = 1.5F * g.MeasureString(value, m_displayValue.Font).Width;
				rcValue.Inflate(-(rcValue.Width - (int)fWidth)/2, 0);
				return rcValue;
			}
			rcValue.X = clientRectangle.X;
			rcValue.Y = clientRectangle.Bottom - nHeight;
			rcValue.Width = clientRectangle.Width;
			rcValue.Height = nHeight;
			fWidth = 1.5F * g.MeasureString(value, m_displayValue.Font).Width;
			rcValue.Inflate(-(rcValue.Width - (int)fWidth)/2, 0);
			return rcValue;
		}
		/// <summary>
		/// Computes the dimensions of the bar
		/// </summary>
		/// <param name="barValue">The bar value</param>
		/// <returns>The point where the bar will be drawn to</returns>
		protected Point CalculateBarPosition(decimal barValue)
		{
			decimal minVal = m_scale.MinValue;
			decimal maxVal = m_scale.MaxValue;
			// The value becomes a fraction of the scale range; values outside the range give
			// fractions below 0 or above 1 and map past the scale's ends.
			float fRatio = (float)((barValue - minVal)/(maxVal - minVal));
			float temp;
			if(m_orientation == Orientation.Veritcal)
			{
				// Vertical: y runs upward from the scale's bottom. With the scale rectangle from y
				// 20 to 180, range 0 to 100 and value 25, the fraction is 0.25 and y = 180 - 0.25
				// * 160 = 140; x is the bar's centre.
				temp = m_scaleRectangle.Bottom - fRatio*(m_scaleRectangle.Bottom - m_scaleRectangle.Top);
				Point result = Point.Empty;
				result.X = (m_barRectangle.Left + m_barRectangle.Right)/2;
				result.Y = (int)temp;
				return result;
			}
			// Horizontal: x runs rightward from the scale's left edge, and y is the bar's vertical
			// centre.
			temp = m_scaleRectangle.Left + fRatio*(m_scaleRectangle.Right - m_scaleRectangle.Left);
			Point result2 = Point.Empty;
			result2.Y = (m_barRectangle.Top + m_barRectangle.Bottom)/2;
			result2.X = (int)temp;
			return result2;
		}
		/// <summary>
		/// Notification of the user double clicking on the control. Override for different functionality
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				// The editor opens only in the designer; at run time the method returns true
				// without doing anything, and it returns false only if the editor throws.
				if(DesignMode)
				{
					BarMeterEditor bme = new BarMeterEditor();
					bme.EditComponent(null, this);
				}
				return true;
			}
			catch(System.Exception)
			{
				return false;
			}
		}
	}

	/// <summary>
	/// Holds the labels, visibility flags and colours of chart series and draws them as coloured
	/// lamps with text. The three arrays are indexed together, so SeriesColors and LabelsVisible
	/// must be at least as long as Labels.
	/// </summary>
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	/// <summary>
	/// Defines a legend for multiseries displays
	/// </summary>
	[TypeConverter(typeof(TalroRix.VI.LegendTypeConverter))]
	public class Legend
	{
		protected bool			m_Visible = true;
		protected Font			m_Font = new Font("Arial", 8);
		protected Color			m_ForeColor = Color.Black;
		/// <summary>
		/// The parameterless constructor leaves this as Color.Empty, which makes Draw skip the
		/// background fill.
		/// </summary>
		protected Color			m_BackColor;
		protected LegendPlacement	m_Location;
		protected Size			m_Size = Size.Empty;
		protected string[]		m_Labels;
		protected bool[]		m_LabelsVisible;
		protected Color[]		m_SeriesColors;
		protected ControlSurface	m_controlSurface = ControlSurface.Highlighted;

		/// <summary>
		/// Constructor
		/// </summary>
		public Legend()
		{
		}
		/// <summary>
		/// Constructor
		/// </summary>
		/// <param name="visible">Default visibility</param>
		/// <param name="font">Font to use</param>
		/// <param name="foreColor">Foreground color</param>
		/// <param name="backColor">Background color</param>
		/// <param name="location">Default location</param>
		public Legend(bool visible, Font font, Color foreColor, Color backColor, LegendPlacement location)
		{
			m_Visible = visible;
			m_Font = font;
			m_ForeColor = foreColor;
			m_BackColor = backColor;
			m_Location = location;
		}
		/// <summary>
		/// Determines the visibility of the legend
		/// </summary>
		public bool Visible
		{
			get
			{
				return m_Visible;
			}
			set
			{
				m_Visible = value;
			}
		}
		/// <summary>
		/// Legend location within the chart
		/// </summary>
		public LegendPlacement Location
		{
			get
			{
				return m_Location;
			}
			set
			{
				m_Location = value;
			}
		}
		internal string[] Labels
		{
			get
			{
				return m_Labels;
			}
			set
			{
				m_Labels = value;
			}
		}
		internal bool[] LabelsVisible
		{
			get
			{
				return m_LabelsVisible;
			}
			set
			{
				m_LabelsVisible = value;
			}
		}
		internal Color[] SeriesColors
		{
			get
			{
				return m_SeriesColors;
			}
			set
			{
				m_SeriesColors = value;
			}
		}
		/// <summary>
		/// Font used by the legend
		/// </summary>
		public Font Font
		{
			get
			{
				return m_Font;
			}
			set
			{
				m_Font = value;
			}
		}
		/// <summary>
		/// Foreground color of the legend
		/// </summary>
		public Color ForeColor
		{
			get
			{
				return m_ForeColor;
			}
			set
			{
				m_ForeColor = value;
			}
		}
		/// <summary>
		/// Background color of the legend
		/// </summary>
		public Color BackColor
		{
			get
			{
				return m_BackColor;
			}
			set
			{
				m_BackColor = value;
			}
		}
		internal ControlSurface	ControlSurface
		{
			get
			{
				return m_controlSurface;
			}
			set
			{
				m_controlSurface = value;
			}
		}
		/// <summary>
		/// Draws the legend in the designated area
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		internal void Draw(Graphics g, Rectangle rc)
		{
			// Nothing is drawn when the legend is hidden or when no series has both a non-empty
			// label and its visibility flag set.
			if(!m_Visible)
				return;

			int nRealSeries = 0;
			if(m_Labels != null && m_LabelsVisible != null)
			{
				int nSeries = m_Labels.Length;
				for(int i=0; i<nSeries; i++)
				{
					if(m_Labels[i] != "" && m_LabelsVisible[i] == true)
						nRealSeries++;
				}
			}
			if(nRealSeries == 0)
				return;
			
			// The background and gradient are painted only when a back colour is set, but the
			// etched border is always drawn.
			if(m_BackColor != Color.Empty)
			{
				g.FillRectangle(new SolidBrush(m_BackColor), rc);
				if(m_controlSurface == ControlSurface.Highlighted)
				{
					LinearGradientBrush br = new LinearGradientBrush(rc, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(m_BackColor, 64)), LinearGradientMode.ForwardDiagonal);
					g.FillRectangle(br, rc);
					br.Dispose();
				}
			}
			GDIHelper.DrawBorder(g, m_BackColor, rc, Border.Etched, 2);
			
			int nMaxWidth = 0;
			for(int j=0; j<m_Labels.Length; j++)
			{
				if(m_Labels[j] != "" && m_LabelsVisible[j] == true)
				{
					nMaxWidth = Math.Max(nMaxWidth, (int)g.MeasureString(m_Labels[j], m_Font).Width);
				}
			}
			// Each label cell is as wide as the longest visible label plus 36 pixels for the lamp,
			// indent and padding.
			nMaxWidth += 36;			// 16 lamp width + 16 indent + 4 for padding

			int nColumns = 1;
			int nLampCount = 0;
			int nRows = 1;
			
			// A bottom legend fits as many columns as its width allows (at least one), and
			// nLampCount is the number of lamps per column. Example: width 300, 100-pixel cells
			// and five series give three columns, ceil(5 / 3) = 2 lamps per column, and nRows =
			// ceil(5 / 2) = 3 columns actually filled.
			if(m_Location == LegendPlacement.Bottom)
			{
				nColumns = Math.Max(1, rc.Width/nMaxWidth);
				nLampCount = (int)Math.Ceiling((double)nRealSeries/(double)nColumns);
				nRows = (int)Math.Ceiling((double)nRealSeries/(double)nLampCount);
			}
			else
			{
				nLampCount = nRealSeries;
			}
			
			// The column width divides the legend width by the number of filled columns, 300 / 3 =
			// 100 in that example; other placements keep a single column spanning the full width.
			int nColumnWidth = rc.Width/nRows;
			int xPos = rc.X + 8;
			int yPos = rc.Y + 8;
			// Rows are spaced 8 pixels plus the taller of the 16-pixel lamp and the font, and the
			// text is shifted by half the difference between 16 and the font height to centre it
			// on the lamp; the shift is negative for fonts taller than 16.
			int nSpacing = 8 + Math.Max(16, m_Font.Height);
			int nOffset = (16 - m_Font.Height)/2;
			StringFormat sf = new StringFormat();
			sf.Alignment = StringAlignment.Near;
			SolidBrush brText = new SolidBrush(m_ForeColor);
			int nColumnCounter = 0;
			for(int k=0; k<m_Labels.Length; k++)
			{
				// Hidden or empty entries are skipped without using a slot, but each drawn lamp
				// takes its colour from the same index k.
				if(m_LabelsVisible[k] && m_Labels[k] != "")
				{
					g.FillRectangle(new SolidBrush(m_SeriesColors[k]), xPos, yPos, 16, 16);
					g.DrawRectangle(Pens.Black, xPos, yPos, 16, 16);
					g.DrawString(m_Labels[k], m_Font, brText, xPos+20, yPos+nOffset, sf);
					yPos += nSpacing;
					nColumnCounter++;
					// Once a column holds nLampCount lamps, drawing moves one column right and
					// back to the top row.
					if(nColumnCounter >= nLampCount)
					{
						nColumnCounter = 0;
						xPos += nColumnWidth;
						yPos = rc.Y + 8;
					}
				}
			}
			brText.Dispose();
		}
		/// <summary>
		/// Returns Size.Empty when the legend is hidden or has no visible series; otherwise returns
		/// the given size with only the dimension the legend needs changed.
		/// </summary>
		internal Size GetSize(Graphics g, Size sz)
		{
			return GetLegendSize(g, sz);
		}
		private Size GetLegendSize(Graphics g, Size sz)
		{
			if(!m_Visible)
				return Size.Empty;

			int nRealSeries = 0;
			if(m_Labels != null && m_LabelsVisible != null)
			{
				for(int i=0; i<m_Labels.Length; i++)
				{
					if(m_Labels[i] != "" && m_LabelsVisible[i] == true)
						nRealSeries++;
				}
			}
			if(nRealSeries == 0)
				return Size.Empty;
			
			int width = 0;
			// A bottom legend lays out its columns within the available width less 8, and returns
			// the width it was given with a new height.
			if(m_Location == LegendPlacement.Bottom)
			{
				width = sz.Width-8;
			}
			int nMaxWidth = 0;
			for(int j=0; j<m_Labels.Length; j++)
			{
				if(m_Labels[j] != "" && m_LabelsVisible[j] == true)
				{
					nMaxWidth = Math.Max(nMaxWidth, (int)g.MeasureString(m_Labels[j], m_Font).Width);
				}
			}
			if(m_Location == LegendPlacement.Bottom)
			{
				nMaxWidth += 36;			// 16 lamp width + 16 indent + 4 for padding
				int nColumnCount = Math.Max(1, width/nMaxWidth);
				int nLampCount = (int)Math.Ceiling((double)nRealSeries/(double)nColumnCount);

				// Height covers one column of lamps: five series in width 308 give 300 usable
				// pixels, 100-pixel cells, three columns, two lamps each, and a height of 2 * (8 +
				// 16) + 8 + 4 = 60 for a font up to 16 pixels tall.
				sz.Height = nLampCount*(8+Math.Max(16, m_Font.Height))+8+4;
			}
			else//right or left
			{
				// Side legends keep the given height and are one cell wide: the longest label plus
				// 40 pixels, four more than the cell width Draw uses.
				sz.Width = nMaxWidth + 36 + 4;	// 16 lamp width + 16 indent + 4 for padding
			}
			return sz;
		}
		virtual internal string[] GetNames()
		{
			// Lists the names of the legend's public properties.
			string[] names = {"BackColor", "Font", "ForeColor", "Location", "Visible"};
			return names;
		}
	}
}
