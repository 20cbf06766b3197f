/*
 * Draws a dial gauge with a needle and exposes its appearance and alarm settings, most of which
 * are passed straight through to an AlarmedCircularScale and followed by a repaint. Setting Value
 * converts the input to a decimal in m_value. In design mode the needle moves at once; at runtime
 * the base class's RunBlock later copies m_value into m_internalValue and invalidates m_updateRgn.
 * OnPaint lays out the background, border, caption and display value, then DrawMeter fits a square
 * gauge into the space that is left. DrawMeter draws the scale, the needle, its shadow and the
 * hub, and records the circle the needle sweeps for later partial repaints.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using TalroRix;

namespace TalroRix.VI
{
	/// <summary>
	/// A gauge control whose scale geometry, ticks, labels and alarms belong to m_scale, while the
	/// needle colour, offsets, stretch and display-value alignment are kept here. Each public
	/// setter repaints synchronously through Refresh.
	/// </summary>
	[ToolboxBitmap(typeof(AnalogMeter))]
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	[DefaultEvent("PreRunBlock")]
	[Editor(typeof(TalroRix.VI.AnalogMeterEditor), typeof(System.ComponentModel.ComponentEditor))]
	public class AnalogMeter : TalroRix.VI.BaseDisplayControl
	{
		private System.ComponentModel.Container components;
		/// <summary>
		/// Holds the range, ticks, labels and alarm settings that most properties forward to, and
		/// supplies the CenterPoint and Radius used to place the needle.
		/// </summary>
		private AlarmedCircularScale m_scale;
		private Color m_meterColor;
		private Color m_pointerColor;
		/// <summary>
		/// Recomputed on every paint as the middle of the area left after the caption is removed.
		/// </summary>
		private Point m_centerPoint;
		/// <summary>
		/// HorizontalOffset and VerticalOffset are percentages of the client area's width and
		/// height, applied in DrawMeter.
		/// </summary>
		private int m_horizontalOffset;
		private int m_verticalOffset;
		/// <summary>
		/// Percentage of the gauge square's width added to it. A negative value shrinks the gauge.
		/// </summary>
		private int m_scaleStretch;
		private ContentAlignment m_displayValueAlign;
		
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
					components.Dispose();
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}
		#endregion


		/// <summary>
		/// A 150 by 150 control leaves room for a square gauge before the caption is subtracted.
		/// </summary>
		protected override Size DefaultSize {get{return new Size(150, 150);}}

		/// <summary>
		/// Paints into a PaintBuffer and flushes it once at the end. If any drawing step throws,
		/// the catch draws only a black outline, and the buffer is still flushed.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rc = ClientRectangle;
			Rectangle rcParent = rc;

			PaintBuffer pb = new PaintBuffer(e, rc);
			Graphics g = pb.Graphics;

			try
			{
				g.FillRectangle(new SolidBrush(this.BackColor), rc);
				if (m_controlSurface == ControlSurface.Highlighted)
				{
					System.Drawing.Drawing2D.LinearGradientBrush brush = new System.Drawing.Drawing2D.LinearGradientBrush(rc, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(this.BackColor, 64)), System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal);
					g.FillRectangle(brush, rc);
					brush.Dispose();
				}
				Rectangle rcBorder = rc;
				rcBorder.Width -= 1;
				rcBorder.Height -= 1;
				GDIHelper.DrawBorder(g, SystemColors.Control, rcBorder, m_border, 2);


				if (m_caption.Visible)
				{
					m_caption.Rectangle = CalculateCaptionRectangle(rc);
					m_caption.Draw(g, m_caption.Rectangle);
					// The caption's height comes out of the space given to the meter. For a top
					// caption the remaining area is also moved down by that height, so the gauge
					// sits below the text.
					rcParent.Height -= m_caption.Rectangle.Height;
					if (m_caption.Placement == TextDisplayPosition.Top)
						rcParent.Offset(0, m_caption.Rectangle.Height);
				}
				// The display value is placed against the whole client rectangle, not the reduced
				// rcParent.
				if (m_displayValue.Visible)
				{
					DrawDisplayValue(g, rc);
				}

				m_centerPoint.X = rcParent.X + (rcParent.Width/2);
				m_centerPoint.Y = rcParent.Y + (rcParent.Height/2);

				DrawMeter(g, rcParent);
			}
			catch (System.Exception)
			{
				g.DrawRectangle(Pens.Black, ClientRectangle);
			}

			// Flush sits outside the try, so whatever was drawn reaches the screen even after a
			// failure.
			pb.Flush();
		}

		/// <summary>
		/// The scale is told whether it is in design mode. At runtime m_internalValue is seeded
		/// from m_value, so a Value set before layout shows before the first RunBlock.
		/// </summary>
		protected override void InitLayout()
		{
			base.InitLayout ();
			m_scale.DesignMode = DesignMode;
			if (!DesignMode)
			{
				m_internalValue = m_value;
				Refresh();
			}
		}
		[TypeConverter(typeof(TalroRix.SimpleObjectConverter))]
		[Description("The control's value")]
		public object Value
		{
			get{return m_value;}
			set 
			{
				// Clearing the notification first means a good value wipes out an earlier
				// conversion error. A null value does nothing after this point: it causes no
				// change and no repaint.
				m_exceptionNotification.Clear();


				if (value != null)
				{
					Type type = value.GetType();
					if (type.IsArray)
					{
						Array array = value as Array;
						int rank = array.Rank;
						if (rank == 1)
						{
							
							int len = array.Length;
							float dTmp = 0;
							for (int i=0;i<len;i++)
							{
								try
								{
									// Each element is converted to float and summed. For example,
									// {10, 20, 30} gives a sum of 60 and an average of 20.
									dTmp += (float)Convert.ChangeType(array.GetValue(i), TypeCode.Single);
								}
								catch (Exception exc)
								{
									m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", exc);
									break;
								}
							}

							// Unlike a single value, the average is not clamped to the scale
							// range. An empty array leaves m_value unchanged.
							if (len > 0)
							{
								m_value = (decimal)dTmp/(decimal)len;
							}
						}
						else
						{
							m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", rank, 1);
						}
					}
					else
					{
						try
						{
							// A scalar is converted to decimal and then clamped to the scale
							// range. With MinValue 0 and MaxValue 100, an input of "150" becomes
							// 100 and -5 becomes 0.
							m_value = (decimal)Convert.ChangeType(value, TypeCode.Decimal);
							if (m_value < m_scale.MinValue)
							{
								m_value = m_scale.MinValue;
							}
							if (m_value > m_scale.MaxValue)
							{
								m_value = m_scale.MaxValue;
							}
						}
						catch (System.Exception exc)
						{
							// When conversion fails, m_value keeps its old value. RunBlock in the
							// base class sees the flag and reports the error instead of moving the
							// needle.
							m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", exc);
						}
					}

					// in design mode, call Refresh() to update the needle's position
					// at runtime, it's called (in a thread-safe way) by RunBlock(),
					//  which is called by the scheduler
					if (DesignMode)
					{
						m_internalValue = m_value;
						Refresh();
					}
					else
					{
						// At runtime only m_value changes here. The needle moves when RunBlock
						// copies it to m_internalValue and invalidates m_updateRgn.
						PropertySet("Value");
					}
				}
			}
		}
		#region Properties

		#region AnalogMeter Properties
		[Description("The position on the meter for the minimum value")]
		public Position StartPosition
		{
			get{return m_scale.StartPosition;}
			// Changing either end position changes the arc that CalculatePointerAngle maps values
			// onto.
			set {m_scale.StartPosition = value; Refresh();}
		}
		[Description("The position on the meter for the maximum value")]
		public Position StopPosition
		{
			get {return m_scale.StopPosition;}
			set {m_scale.StopPosition = value; Refresh();}
		}
	
		#endregion

		#region AlarmedCircularScale properties

		// +++++ Min(Max)Value +++++++++++++++++++++++
		[Description("The control's maximum value")]
		public decimal MaxValue
		{
			get{return m_scale.MaxValue;}
			set{m_scale.MaxValue = value; Refresh();}
		}
		[Description("The control's minimum value")]
		public decimal MinValue
		{
			get{return m_scale.MinValue;}
			set{m_scale.MinValue = value; Refresh();}
		}

		// +++++ LabelFont & LabelPrecision +++++++++
		[Description("The font used for tick labels")]
		public Font LabelFont
		{
			get {return m_scale.LabelFont;}
			set{m_scale.LabelFont = value; Refresh();}
		}
		[Description("The number of significant digits displayed by the tick labels")]
		public int LabelPrecision
		{
			get {return m_scale.LabelPrecision;}
			set{m_scale.LabelPrecision = value; Refresh();}
		}


		// +++++ Ticks +++++++++++++++++++++++++++++++
		[Description("The number of major ticks between the two end points")]
		public int MajorTickCount
		{
			get{return m_scale.MajorTickCount;}
			set {m_scale.MajorTickCount = value; Refresh();}
		}
		[Description("The number of minor ticks between each major tick")]
		public int MinorTickCount
		{
			get{return m_scale.MinorTickCount;}
			set{m_scale.MinorTickCount = value; Refresh();}
		}
		[Description("The color used for major ticks")]
		public Color MajorTickColor
		{
			get{return m_scale.MajorTickColor;}
			set{m_scale.MajorTickColor = value; Refresh();}
		}
		[Description("The color used for minor ticks")]
		public Color MinorTickColor
		{
			get{return m_scale.MinorTickColor;}
			set{m_scale.MinorTickColor = value; Refresh();}
		}

		#endregion

		#region Misc. Appearance
		[Description("The color used for the meter's pointer")] 
		public Color PointerColor
		{
			get {return m_pointerColor;}
			set {m_pointerColor = value; Refresh();}
		}

		//++++++++++++++++++++++++++++++++++++++++++++
		[Description("Offsets the scale and pointer horizontally as a percentage of the control's width")]
		public int HorizontalOffset
		{
			get {return m_horizontalOffset;}
			set {m_horizontalOffset = value; Refresh();}
		}
		[Description("Offsets the scale and pointer vertically as a percentage of the control's height")]
		public int VerticalOffset
		{
			get {return m_verticalOffset;}
			set {m_verticalOffset = value; Refresh();}
		}
		//++++++++++++++++++++++++++++++++++++++++++++
		[Description("Increases or decreases the radius of the scale and pointer as a percentage of the scale size")]
		public int ScaleStretch
		{
			get {return m_scaleStretch;}
			set {m_scaleStretch = value; Refresh();}
		}

		//++++++++++++++++++++++++++++++++++++++++++++
		public ContentAlignment DisplayValueAlignment
		{
			get{return m_displayValueAlign;}
			set {m_displayValueAlign = value; Refresh();}
		}
		#endregion

		#region Alarms
		// ++++++++++++++Alarms++++++++++++++
		[Description("Enables or disables the low alarm display")]
		public bool LowAlarmEnable
		{
			get {return m_scale.LowAlarmEnable;}
			set {m_scale.LowAlarmEnable = value; Refresh();}
		}
		[Description("Enables or disables the high alarm display")]
		public bool HighAlarmEnable
		{
			get {return m_scale.HighAlarmEnable;}
			set {m_scale.HighAlarmEnable = value; Refresh();}
		}

		// +++++++++++++++++++++++++++++
		[Description("The value used for the low alarm")]
		public decimal LowAlarmValue
		{
			get {return m_scale.LowAlarmValue;}
			set {m_scale.LowAlarmValue = value; Refresh();}
		}
		[Description("The value used for the high alarm")]
		public decimal HighAlarmValue
		{
			get {return m_scale.HighAlarmValue;}
			set {m_scale.HighAlarmValue = value; Refresh();}
		}
		// ++++++++++++++++++++++++++++++
		[Description("The color used for the low alarm")]
		public Color LowAlarmColor
		{
			get {return m_scale.LowAlarmColor;}
			set {m_scale.LowAlarmColor = value; Refresh();}
		}
		[Description("The color used for the high alarm")]
		public Color HighAlarmColor
		{
			get {return m_scale.HighAlarmColor;}
			set {m_scale.HighAlarmColor = value; Refresh();}
		}
		#endregion

		/// <summary>
		/// Swapping the scale does not repaint the control and does not copy the current DesignMode
		/// setting into the new scale.
		/// </summary>
		internal AlarmedCircularScale CircularScale
		{
			get {return m_scale;}
			set {m_scale = value;}
		}

		

		#endregion

		/// <summary>
		/// The order matters here. The scale must be drawn before the needle, because the needle
		/// reads the scale's CenterPoint and Radius. The hub is drawn after the needle so that it
		/// covers the needle's base.
		/// </summary>
		protected void DrawMeter(Graphics g, Rectangle clientRectangle)
		{
			Rectangle meterRectangle = GDIHelper.InflateRectangle(clientRectangle, -5, -5);

			// The gauge is made square by cutting the longer side down to the shorter one.
			if (meterRectangle.Width > meterRectangle.Height)
			{
				meterRectangle.Width = meterRectangle.Height;
			}
			else if (meterRectangle.Height > meterRectangle.Width)
			{
				meterRectangle.Height = meterRectangle.Width;
			}
			
			// adjust dimensions and location to eliminate jagged lines in the scale border
			if (meterRectangle.Width % 2 != 0)
			{
				meterRectangle.Width += 1;
			}

			if (meterRectangle.Height % 2 != 0)
			{
				meterRectangle.Height += 1;
			}
			// Only X is centred, and it uses the client width rather than its X. Y keeps the inset
			// value. For example, a client width of 150 and an odd side of 111 that is rounded up
			// to 112 give X = (150 - 112) / 2 = 19.
			meterRectangle.X = (clientRectangle.Width - meterRectangle.Width)/2;
			g.SmoothingMode = SmoothingMode.AntiAlias;

			// For example, a HorizontalOffset of 10 on a client area 150 wide moves the gauge dx =
			// 15 pixels to the right.
			int dx = (int)(clientRectangle.Width * (this.HorizontalOffset/100.0f));
			int dy = (int)(clientRectangle.Height * (this.VerticalOffset/100.0f));
			meterRectangle.Offset(dx, dy);

			// Inflate grows each side by dz/2. A ScaleStretch of 20 on a 112-pixel square gives dz
			// = 22, so the square grows by 11 on each side to 134.
			int dz = (int)(meterRectangle.Width * (this.ScaleStretch/100.0f));
			meterRectangle.Inflate(dz/2, dz/2);
			int r = meterRectangle.Width/2;
			m_scale.Draw(g, r, meterRectangle, Color.Black);


			// draw the pointer
			float angle = CalculatePointerAngle(m_internalValue);
			// The needle's length comes from the scale's Radius property, not from r.
			int radius = m_scale.Radius;
			// CalculatePointerAngle returns radians, but CalculatePointOnMeter expects degrees, so
			// the angle is converted back here.
			Point ptEnd = CalculatePointOnMeter(radius, m_scale.RadiansToDegrees(angle));


			// draw shadow first
			Point center = m_scale.CenterPoint;
			// A semi-transparent grey copy of the needle, shifted one pixel, is drawn first so
			// that the real needle covers it.
			Point shadowHead = ptEnd;

			if (angle >= m_scale.DegreesToRadians(225) && angle <= m_scale.DegreesToRadians(45))
			{
				center.Offset(1, 1);
				shadowHead.Offset(1, 1);
			}
			else
			{
				center.Offset(-1, 1);
				shadowHead.Offset(-1, 1);
			}
			g.DrawLine(new Pen(Color.FromArgb(100, Color.Gray), 2), center, shadowHead);
			//now draw the actual pointer
			Pen p = new Pen(m_pointerColor, 2);
			g.DrawLine(p, m_scale.CenterPoint, ptEnd);

			p.Dispose();

			// +++++++++++++++++
			Rectangle rcPlatform = GDIHelper.InflateRectangle(meterRectangle, -47, -47);
			// The hub disk is drawn after the pointer so it hides the pointer's base; it is the
			// gauge square shrunk by 47 percent of its size on each side.
			LinearGradientBrush brush = new LinearGradientBrush(rcPlatform, Color.FromArgb(255, Color.WhiteSmoke), Color.FromArgb(255, Color.Black), LinearGradientMode.BackwardDiagonal);
			g.FillEllipse(brush, rcPlatform);
			brush.Dispose();

			//======================================================================
			Rectangle rcPointerArea = Rectangle.Empty;
			// The update region is the disc swept by the needle around the scale centre. RunBlock
			// invalidates only this disc, plus the display value's rectangle when it is visible,
			// so value updates skip repainting the rest of the control.
			rcPointerArea.X = m_scale.CenterPoint.X - radius;
			rcPointerArea.Y = m_scale.CenterPoint.Y - radius;
			rcPointerArea.Width = rcPointerArea.Height = (2) * radius;
			GraphicsPath path = new GraphicsPath();
			path.AddEllipse(rcPointerArea);
			m_updateRgn = new Region(path);
		}

		/// <summary>
		/// Splits rc into a 3 by 3 grid and puts the text in the cell chosen by
		/// DisplayValueAlignment. With rc at 0,0 and 150 by 150, MiddleRight gives X = 100, Y = 50
		/// and a 50 by 50 cell. BottomCenter and any unlisted value use the middle column of the
		/// bottom row.
		/// </summary>
		protected void DrawDisplayValue(Graphics g, Rectangle rc)
		{
			switch(m_displayValueAlign)
			{
				case ContentAlignment.TopLeft:
					m_displayValue.Rectangle.X = rc.Left;
					m_displayValue.Rectangle.Y = rc.Top;
					break;
				case ContentAlignment.TopCenter:
					m_displayValue.Rectangle.X = rc.Left + (rc.Width/3);
					m_displayValue.Rectangle.Y = rc.Top;
					break;
				case ContentAlignment.TopRight:
					m_displayValue.Rectangle.X = rc.Left + 2*(rc.Width/3);
					m_displayValue.Rectangle.Y = rc.Top;
					break;
				case ContentAlignment.MiddleLeft:
					m_displayValue.Rectangle.X = rc.Left;
					m_displayValue.Rectangle.Y = rc.Top + (rc.Height/3);
					break;
				case ContentAlignment.MiddleCenter:
					m_displayValue.Rectangle.X = rc.Left + (rc.Width/3);
					m_displayValue.Rectangle.Y = rc.Top + (rc.Height/3);
					break;
				case ContentAlignment.MiddleRight:
					m_displayValue.Rectangle.X = rc.Left + 2*(rc.Width/3);
					m_displayValue.Rectangle.Y = rc.Top + (rc.Height/3);
					break;
				case ContentAlignment.BottomLeft:
					m_displayValue.Rectangle.X = rc.Left;
					m_displayValue.Rectangle.Y = rc.Top + 2*(rc.Height/3);
					break;
				case ContentAlignment.BottomRight:
					m_displayValue.Rectangle.X = rc.Left + 2*(rc.Width/3);
					m_displayValue.Rectangle.Y = rc.Top + 2*(rc.Height/3);
					break;
				case ContentAlignment.BottomCenter:
				default:
					m_displayValue.Rectangle.X = rc.Left + (rc.Width/3);
					m_displayValue.Rectangle.Y = rc.Top + 2*(rc.Height/3);
					break;
			}
			m_displayValue.Rectangle.Width = rc.Width/3;
			m_displayValue.Rectangle.Height = rc.Height/3;

			// Shows m_internalValue rather than m_value, so the text changes at the same time as
			// the needle.
			string s = GetDisplayValue(m_internalValue);
			m_displayValue.Draw(g, m_displayValue.Rectangle, s);
		}
		
		
		/// <summary>
		/// Maps the value linearly onto the scale's arc in degrees and returns the result in
		/// radians. For example, with min 0, max 100, value 25, Range 270 and MinAngle 135, the
		/// angle is 0.25 * 270 + 135 = 202.5 degrees.
		/// </summary>
		protected float CalculatePointerAngle(decimal value)
		{
			// If MinValue equals MaxValue this decimal division throws, and OnPaint's catch then
			// draws only an outline.
			decimal percentOfRange = (value - m_scale.minValue)/(m_scale.maxValue - m_scale.minValue);
			float angle = (float)percentOfRange * m_scale.Range + m_scale.MinAngle;
			return m_scale.DegreesToRadians(angle);
		}
		/// <summary>
		/// Takes an angle in degrees and returns the point at the given radius from the scale
		/// centre. Screen Y grows downward, so 90 degrees with radius 50 lands 50 pixels below the
		/// centre.
		/// </summary>
		protected Point CalculatePointOnMeter(int radius, float angle)
		{
			Point pt = Point.Empty;

			float a = angle;
			// Only one turn is removed: 400 becomes 40, but 800 stays above 360.
			if (a > 360)
			{
				a -= 360;
			}
			float fAngle = m_scale.DegreesToRadians(a);

			float cos = (float)Math.Cos(fAngle);
			float sin = (float)Math.Sin(fAngle);

			// The (int) casts truncate toward zero, so the end point can be up to one pixel short
			// on each axis.
			pt.X = m_scale.CenterPoint.X + (int)(radius * cos);
			pt.Y = m_scale.CenterPoint.Y + (int)(radius * sin);

			return pt;
		}

		/// <summary>
		/// Opens AnalogMeterEditor only in design mode. At runtime it does nothing and still
		/// returns true. It returns false only if the editor throws.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				if (DesignMode)
				{
					AnalogMeterEditor editor = new AnalogMeterEditor();

					editor.EditComponent(null, this);
				}
			}
			catch (System.Exception)
			{
				return false;
			}

			return true;
		}

	}

	#region ColorProperties
	/// <summary>
	/// Holds one colour, which starts as black when no value is given.
	/// </summary>
	class ColorProperty
	{
		private Color m_value;

		public ColorProperty()
		{
			m_value = Color.Black;
		}
		public ColorProperty(Color value)
		{
			m_value = value;
		}

		public virtual Color Value
		{
			get {return m_value;}
			set {m_value = value;}
		}
	}


	/// <summary>
	/// Overrides Value only to attach a Description to it. The other one-value subclasses below
	/// follow the same pattern.
	/// </summary>
	class PointerColorProperty : ColorProperty
	{
		[Description("The color used for the pointer")]
		public override Color Value{get{return base.Value;} set {base.Value = value;}}
	}
	#endregion

	#region IntProperty
	/// <summary>
	/// Holds one integer, which starts at 0 when no value is given.
	/// </summary>
	class IntProperty
	{
		private int m_value;

		public IntProperty()
		{
			m_value = 0;
		}
		public IntProperty(int value)
		{
			m_value = value;
		}

		public virtual int Value
		{
			get {return m_value;}
			set {m_value = value;}
		}
	}

	class ScaleStretchProperty : IntProperty
	{
		[Description("Increases or decreases the radius of the scale and pointer as a percentage of the scale size")]
		public override int Value{get{return base.Value;} set {base.Value = value;}}
	}

	class HorizontalOffsetProperty : IntProperty
	{
		[Description("Offsets the scale and pointer horizontally as a percentage of the control's width")]
		public override int Value{get{return base.Value;} set {base.Value = value;}}
	}

	class VerticalOffsetProperty : IntProperty
	{
		[Description("Offsets the scale and pointer vertically as a percentage of the control's height")]
		public override int Value{get{return base.Value;} set {base.Value = value;}}
	}
	#endregion

	#region GaugeProperties
	/// <summary>
	/// StartPositionProperty and StopPositionProperty each hold one Position, which starts as that
	/// type's default value.
	/// </summary>
	class StartPositionProperty
	{
		private Position m_position;

		[Description("The position on the meter for the minimum value")]
		public Position Value{get{return m_position;} set {m_position = value;}}
	}
	class StopPositionProperty
	{
		private Position m_position;

		[Description("The position on the meter for the maximum value")]
		public Position Value{get{return m_position;} set {m_position = value;}}
	}
	/// <summary>
	/// Defaults to BottomCenter, the same cell that DrawDisplayValue uses for its default branch.
	/// </summary>
	class DisplayAlignmentProperty
	{
		private ContentAlignment m_alignment;

		public DisplayAlignmentProperty()
		{
			m_alignment = ContentAlignment.BottomCenter;
		}
		public DisplayAlignmentProperty(ContentAlignment value)
		{
			m_alignment = value;
		}

		[Description("The location used for the display value")]
		public ContentAlignment Value
		{
			get{return m_alignment;}
			set{m_alignment = value;}
		}
	}
	#endregion
}
