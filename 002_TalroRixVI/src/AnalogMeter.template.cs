/*
 * Draws a round meter whose pointer shows one decimal value. That value is either a single number
 * clamped to the scale's range or the mean of a one-dimensional array. Most public properties
 * forward to the AlarmedCircularScale held in m_scale and repaint at once. Drawing reads
 * m_internalValue, not m_value: the Value setter copies one into the other directly only in design
 * mode, while at runtime it calls PropertySet and InitLayout does the copy. OnPaint lays out the
 * background, border, caption and readout, then gives the remaining area to DrawMeter, which draws
 * the scale, pointer and hub and records the circle the pointer can sweep.
 */
namespace TalroRix.VI
{
	#region Using directives
	using System;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Drawing.Drawing2D;
	using System.Windows.Forms;
	using System.ComponentModel;
	using System.Reflection;

	using TalroRix;
	#endregion

	/// <summary>
	///		AnalogMeter Virtual Instrument Control
	/// </summary>
	[DefaultEvent("PreRunBlock")]
	[Editor(typeof(AnalogMeterEditor), typeof(ComponentEditor))]
	[ToolboxBitmap(typeof(AnalogMeter))]
	[Obfuscation(Exclude = true, ApplyToMembers = true)]
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	public class AnalogMeter : BaseDisplayControl
	{
		/////////////////////////////////////////////////////////////////////////
		#region Constructor and Destructor
		public AnalogMeter()
		{
			// This call is required by the Windows.Forms Form Designer.
			InitializeComponent();

			CheckLicense();

			// set some control defaults
			m_controlSurface = ControlSurface.Highlighted;
			m_meterColor = Color.Beige;

			// create meter
			m_scale = new AlarmedCircularScale();
			// The scale runs clockwise from eight o'clock to four o'clock, with 9 major ticks, 3
			// minor ticks between each pair, and whole-number labels.
			m_scale.StartPosition = Position.EightOClock;
			m_scale.StopPosition = Position.FourOClock;
			m_scale.MajorTickCount = 9;
			m_scale.MinorTickCount = 3;
			m_scale.LabelFont = new Font("Arial", 10F);
			m_scale.LabelPrecision = 0;
			m_pointerColor = Color.DarkRed;

			m_centerPoint = new Point(0, 0);
			m_horizontalOffset = 0;
			m_verticalOffset = 0;
			m_scaleStretch = 0;

			m_displayValueAlign = ContentAlignment.BottomCenter;
			m_displayValue.Precision = 0;

			m_caption.Visible = false;
			m_border = Border.Flat;

			// set base class defaults for caption
			m_caption.Placement = CaptionPlacement.Top;
			m_strHelpUrl = @"Controls\GUI\Analog_meter_control.htm";
			m_caption.Text = "Meter 1";
			m_caption.Font = new Font("Arial", 10F);
			m_caption.Style = TextDisplayStyle.Raised;

			this.BackColor = Color.Ivory;

			// Both values start at the scale minimum, so a new meter rests its pointer on the
			// start position.
			m_value = m_internalValue = m_scale.MinValue;
		}


		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only managed components are released here; the base class handles the rest.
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
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region Overriden properties and methods
		protected override Size DefaultSize 
		{ 
			get { return new Size(150,150); }
		}

		[Obfuscation(Exclude=false)]
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rc = ClientRectangle;

			// Everything is drawn through pb.Graphics. pb.Flush sits after the try block, so
			// whatever was drawn still reaches the screen even when a step throws.
			PaintBuffer pb = new PaintBuffer(e, rc);
			Graphics g = pb.Graphics;

			try
			{
				// fill the background
				g.FillRectangle(new SolidBrush(BackColor), rc);

				// Draw the control's surface if specified
				if (m_controlSurface == ControlSurface.Highlighted)
				{
					// A semi-transparent diagonal wash (alpha 120) runs from near-white to the
					// back color darkened by 64, giving the raised look of the Highlighted
					// surface.
					LinearGradientBrush b = new LinearGradientBrush(rc, Color.FromArgb(120, Color.WhiteSmoke), 
						Color.FromArgb(120, GDIHelper.DarkenBy(BackColor, 64)), 
						LinearGradientMode.ForwardDiagonal);		
					g.FillRectangle(b, rc);
					b.Dispose();
				}

				// draw border
				Rectangle rcOuterBorder = rc;
				// The border rectangle is one pixel narrower and shorter so its right and bottom
				// edges stay inside the client area.
				rcOuterBorder.Width -= 1;
				rcOuterBorder.Height -= 1;
				GDIHelper.DrawBorder(g, SystemColors.Control, rcOuterBorder, m_border, 2);

				// adjust the gauge bounds to not include the caption.
				Rectangle rcMeter = rc;

				// draw the caption if visible. If we are going to use a captation
				// we adjust the clientRectangle here to not include the caption.
				if (m_caption.Visible)
				{
					m_caption.Rectangle = CalculateCaptionRectangle(rc);
					m_caption.Draw(g, m_caption.Rectangle);

					// The meter area loses the caption's height and moves down only for top
					// placement. With a 150-pixel control and a 20-pixel caption on top, the meter
					// gets 130 pixels starting at y = 20; a bottom caption just shortens the area.
					rcMeter.Height -= m_caption.Rectangle.Height;
					if (m_caption.Placement == CaptionPlacement.Top)
					{
						rcMeter.Offset(0, m_caption.Rectangle.Height);
					}
				}

				// paint the value label
				if (m_displayValue.Visible)
					DrawDisplayValue(g, rc);

				// set the center point here so we don't have to re-calculate it
				m_centerPoint.X = rcMeter.X + rcMeter.Width / 2;
				m_centerPoint.Y = rcMeter.Y + rcMeter.Height / 2;

				// draw the meter
				DrawMeter(g, rcMeter);
			}
			catch(Exception)
			{
				// If any drawing step throws, the control shows a plain black outline instead of a
				// partial meter.
				g.DrawRectangle(Pens.Black, ClientRectangle);
			}
			pb.Flush();
		}

		protected override void InitLayout()
		{
			// call the base class
			base.InitLayout ();

			// The scale is told whether it is being designed before any value is copied for
			// display.
			m_scale.DesignMode = DesignMode;

			// Fill the control with the latest value
			if (!this.DesignMode) {
				// At runtime a value assigned before layout only reaches the display here, because
				// the Value setter then writes only m_value.
				m_internalValue = m_value;
				Refresh();
			}
		}
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region Data Management Properties and Methods
		[Description("The control's value")]
		[TypeConverter(typeof(SimpleObjectConverter))]
		public object Value
		{
			set 
			{
				// The previous error is cleared first, so a later valid assignment removes an
				// earlier error. A null assignment only clears it and changes nothing else.
				m_exceptionNotification.Clear();
				if (value == null) return;

				Type t = value.GetType();
				if (t.IsArray)
				{
					Array a = (Array)value;
					int rank = a.Rank;
					if (rank == 1)
					{
						// The array's elements are summed as floats and divided by the element
						// count. For example, {10, 20, 30} gives 60 / 3 = 20.
						int iValuesToAverage = a.Length;
						float fValue = 0;
						for (int i = 0; i < iValuesToAverage; i++)
						{
							try
							{
								fValue += (float)Convert.ChangeType(a.GetValue(i), TypeCode.Single);
							}
							catch(Exception e)
							{
								m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", e);
								// The loop stops at the first element that cannot be converted to
								// a number and records the error.
								break;
							}
						}
						// An empty array leaves m_value unchanged.
						if (iValuesToAverage > 0) m_value = (decimal)fValue / (decimal)iValuesToAverage;
					}
					else
					{
						// Arrays of any rank other than 1 are rejected with an error, and m_value
						// keeps its previous value.
						m_exceptionNotification.Exception = new InvalidArrayDimensionException(ControlName, "Value", rank, 1);
					}
				}
				else
				{
					try
					{
						m_value = (decimal)Convert.ChangeType(value, TypeCode.Decimal);

						// truncate to bounds
						if (m_value < m_scale.MinValue) m_value = m_scale.MinValue;
						if (m_value > m_scale.MaxValue) m_value = m_scale.MaxValue;
					}
					catch(Exception e)
					{
						m_exceptionNotification.Exception = new NonNumericValueExeption(ControlName, "Value", e);
					}
				}
				
				// In the designer the new value is shown at once. At runtime the change is handed
				// to the base class by property name instead.
				if (DesignMode)
				{
					m_internalValue = m_value;
					Refresh();
				}
				else
				{
					PropertySet("Value");
				}
			}
			get
			{
				return m_value;
			}
		}
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region Meter Scale Properties
		[Description("The position on the meter for the minimum value")]
		public Position StartPosition
		{
			set
			{
				// Like the other scale properties, this setter writes straight into m_scale and
				// repaints immediately, so every change costs a full redraw.
				m_scale.StartPosition = value;
				Refresh();
			}
			get
			{
				return m_scale.StartPosition;
			}
		}


		[Description("The position on the meter for the maximum value")]
		public Position StopPosition
		{
			set
			{
				m_scale.StopPosition = value;
				Refresh();
			}
			get
			{
				return m_scale.StopPosition;
			}
		}


		/// <summary>
		/// The bounds are not checked against each other or against the current value. The pointer
		/// angle is computed from the stored value whatever the new range is.
		/// </summary>
		[Description("The control's maximum value")]
		public decimal MaxValue
		{
			set
			{
				m_scale.MaxValue = value;
				Refresh();
			}
			get
			{
				return m_scale.MaxValue ;
			}
		}


		[Description("The control's minimum value")]
		public decimal MinValue
		{
			set
			{
				m_scale.MinValue = value;
				Refresh();
			}
			get
			{
				return m_scale.MinValue;
			}
		}


		[Description("The font used for tick labels")]
		public Font LabelFont
		{
			set
			{
				m_scale.LabelFont = value;
				Refresh();
			}
			get
			{
				return m_scale.LabelFont;
			}
		}


		[Description("The number of significant digits displayed by the tick labels")]
		public int LabelPrecision
		{
			set
			{
				m_scale.LabelPrecision = value;
				Refresh();
			}
			get
			{
				return m_scale.LabelPrecision;
			}
		}


		[Description("The number of major ticks between the two end points")]
		public int MajorTickCount
		{
			set
			{
				m_scale.MajorTickCount = value;
				Refresh();
			}
			get
			{
				return m_scale.MajorTickCount;
			}
		}


		[Description("The number of minor ticks between each major tick")]
		public int MinorTickCount
		{
			set
			{
				m_scale.MinorTickCount = value;
				Refresh();
			}
			get
			{
				return m_scale.MinorTickCount;
			}
		}


		[Description("The color used for major ticks")]
		public Color MajorTickColor
		{
			set
			{
				m_scale.MajorTickColor = value;
				Refresh();
			}
			get
			{
				return m_scale.MajorTickColor;
			}
		}


		[Description("The color used for minor ticks")]
		public Color MinorTickColor
		{
			set
			{
				m_scale.MinorTickColor = value;
				Refresh();
			}
			get
			{
				return m_scale.MinorTickColor;
			}
		}


		[Description("The color used for the meter's pointer")]
		public Color PointerColor
		{
			set
			{
				m_pointerColor = value;
				Refresh();
			}
			get
			{
				return m_pointerColor;
			}
		}


		/// <summary>
		/// The value is a percentage of the control's width, applied in DrawMeter. For example, 10
		/// on a 150-pixel-wide control shifts the scale and pointer 15 pixels right.
		/// </summary>
		[Description("Offsets the scale and pointer horizontally as a percentage of the control's width")]
		public int HorizontalOffset
		{
			set
			{
				m_horizontalOffset = value;
				Refresh();
			}
			get
			{
				return m_horizontalOffset;
			}
		}


		[Description("Offsets the scale and pointer vertically as a percentage of the control's height")]
		public int VerticalOffset
		{
			set
			{
				m_verticalOffset = value;
				Refresh();
			}
			get
			{
				return m_verticalOffset;
			}
		}
		 

		/// <summary>
		/// The value is a percentage of the squared meter width, split evenly over both sides. For
		/// example, 20 on a 140-pixel square adds 28 pixels, so the width becomes 168 and the
		/// radius 84.
		/// </summary>
		[Description("Increases or decreases the radius of the scale and pointer as a percentage of the scale size")]
		public int ScaleStretch
		{
			set
			{
				m_scaleStretch = value;
				Refresh();
			}
			get
			{
				return m_scaleStretch;
			}
		}
		 

		/// <summary>
		/// Chooses one of the nine cells of a 3×3 grid over the control where DrawDisplayValue puts
		/// the readout.
		/// </summary>
		public ContentAlignment DisplayValueAlignment
		{
			set
			{
				m_displayValueAlign = value;
				Refresh();
			}
			get
			{
				return m_displayValueAlign;
			}
		}
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region Alarm properties
		[Description("Enables or disables the low alarm display")]
		public bool LowAlarmEnable
		{
			// The alarm settings live only in m_scale. This control only forwards them and
			// repaints.
			set
			{
				m_scale.LowAlarmEnable = value;
				Refresh();
			}
			get
			{
				return m_scale.LowAlarmEnable;
			}
		}


		[Description("Enables or disables the high alarm display")]
		public bool HighAlarmEnable
		{
			set
			{
				m_scale.HighAlarmEnable = value;
				Refresh();
			}
			get
			{
				return m_scale.HighAlarmEnable;
			}
		}


		[Description("The value used for the low alarm")]
		public decimal LowAlarmValue
		{
			set
			{
				m_scale.LowAlarmValue = value;
				Refresh();
			}
			get
			{
				return m_scale.LowAlarmValue;
			}
		}


		[Description("The value used for the high alarm")]
		public decimal HighAlarmValue
		{
			set
			{
				m_scale.HighAlarmValue = value;
				Refresh();
			}
			get
			{
				return m_scale.HighAlarmValue;
			}
		}


		[Description("The color used for the low alarm")]
		public Color LowAlarmColor
		{
			set
			{
				m_scale.LowAlarmColor = value;
				Refresh();
			}
			get
			{
				return m_scale.LowAlarmColor;
			}
		}


		[Description("The color used for the high alarm")]
		public Color HighAlarmColor
		{
			set
			{
				m_scale.HighAlarmColor = value;
				Refresh();
			}
			get
			{
				return m_scale.HighAlarmColor;
			}
		}
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region protected members
		internal AlarmedCircularScale CircularScale
		{
			// Gives code in the same assembly direct access to the scale. Changes made through it
			// skip the Refresh that the wrapper properties perform.
			get
			{
				return m_scale;
			}
			set
			{
				m_scale = value;
			}
		}
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region Private methods
		[Obfuscation(Exclude=false)]
		protected void DrawMeter(Graphics g, Rectangle clientRectangle)
		{
			// The area is inset and then cut to a square of its shorter side. For example, a
			// 150×120 area (before the inset) becomes 120×120.
			Rectangle rc = GDIHelper.InflateRectangle(clientRectangle, -5F, -5F);

			// adjust the height and width to get a square 
			if (rc.Width > rc.Height)
			{
				rc.Width = rc.Height;
			}
			else
			{
				if (rc.Height > rc.Width)
					rc.Height = rc.Width;
			}
			
			// use even numbers
			if (rc.Width % 2 != 0) 
				rc.Width += 1;
			// Even sides let halving give an exact center and radius with no rounding.
			if (rc.Height % 2 != 0) 
				rc.Height += 1;

			// center the control
			rc.X = (clientRectangle.Width - rc.Width) / 2;

			// use high quality rendering
			g.SmoothingMode = SmoothingMode.HighQuality;

			// apply offsets
			int offX = (int)(clientRectangle.Width * (m_horizontalOffset / 100.0F));
			// Offsets are taken from the unsquared client size, so the same percentage moves
			// further along the longer side.
			int offY = (int)(clientRectangle.Height * (m_verticalOffset / 100.0F));
			rc.Offset(offX, offY);

			// stretch the scale and pointer
			int offStretch = (int)(rc.Width * (m_scaleStretch / 100.0F));
			rc.Inflate(offStretch / 2, offStretch / 2);

			int radius = rc.Width / 2;

			// draw scale
			m_scale.Draw(g, radius, rc, Color.Black);

			// draw pointer
			float angle = CalculatePointerAngle(m_internalValue);
			// The pointer's length and origin come from the scale itself (Radius and CenterPoint),
			// not from the local radius and rc.
			int arrowLength = m_scale.Radius;
			// The angle goes in as degrees because CalculatePointOnMeter converts from degrees to
			// radians itself.
			Point p = CalculatePointOnMeter(arrowLength, m_scale.RadiansToDegrees(angle));

			Point p1 = m_scale.CenterPoint, p2 = p;
			if (angle >= m_scale.DegreesToRadians(225) && angle <= m_scale.DegreesToRadians(45))
			{
				p1.Offset(1, 1);
				p2.Offset(1, 1);
			}
			else
			{
				p1.Offset(-1, 1);
				p2.Offset(-1, 1);
			}
				
			// A translucent gray line one pixel off the pointer is drawn first as a shadow, so the
			// colored pointer lies on top of it.
			g.DrawLine(new Pen(Color.FromArgb(100,Color.Gray), 2), p1, p2);

			Pen p4 = new Pen(m_pointerColor, 2);
			g.DrawLine(p4, m_scale.CenterPoint, p);
			p4.Dispose();

			// The hub disc is drawn after the pointer so it covers the pointer's pivot. It is rc
			// shrunk by 47 on each side through GDIHelper.InflateRectangle.
			Rectangle rcInside = GDIHelper.InflateRectangle(rc, -47F, -47F);

			LinearGradientBrush lb = new LinearGradientBrush(rcInside, 
				Color.FromArgb(255, Color.WhiteSmoke), 
				Color.FromArgb(255, Color.Black), LinearGradientMode.ForwardDiagonal);		
			g.FillEllipse(lb, rcInside);
			lb.Dispose();

			// create the update region
			Rectangle rcUpdate = Rectangle.Empty;
			rcUpdate.X = m_scale.CenterPoint.X - arrowLength;
			rcUpdate.Y = m_scale.CenterPoint.Y - arrowLength;
			// The update region is the full circle the pointer tip can reach: a square of side 2 ×
			// arrowLength centered on the scale center, with an ellipse inside it.
			rcUpdate.Width = rcUpdate.Height = 2 * arrowLength;

			GraphicsPath gp = new GraphicsPath();
			gp.AddEllipse(rcUpdate);

			m_updateRgn = new Region(gp);
		}


		[Obfuscation(Exclude=false)]
		protected void DrawDisplayValue(Graphics g, Rectangle rc)
		{

			switch(m_displayValueAlign)
			{
				case ContentAlignment.TopLeft:
					// Each case picks a cell of a 3×3 grid over rc. On a 150×150 control, TopRight
					// starts at x = 100, y = 0.
					this.m_displayValue.Rectangle.X = rc.Left;
					this.m_displayValue.Rectangle.Y = rc.Top;
					break;
				case ContentAlignment.TopCenter:
					this.m_displayValue.Rectangle.X = rc.Left + rc.Width / 3;
					this.m_displayValue.Rectangle.Y = rc.Top;
					break;
				case ContentAlignment.TopRight:
					this.m_displayValue.Rectangle.X = rc.Left + (rc.Width/3)*2;
					this.m_displayValue.Rectangle.Y = rc.Top;
					break;
				case ContentAlignment.MiddleLeft:
					this.m_displayValue.Rectangle.X = rc.Left;
					this.m_displayValue.Rectangle.Y = rc.Top + rc.Height / 3;
					break;
				case ContentAlignment.MiddleCenter:
					this.m_displayValue.Rectangle.X = rc.Left + rc.Width / 3;
					this.m_displayValue.Rectangle.Y = rc.Top + rc.Height / 3;
					break;
				case ContentAlignment.MiddleRight:
					this.m_displayValue.Rectangle.X = rc.Left + (rc.Width/3)*2;
					this.m_displayValue.Rectangle.Y = rc.Top + rc.Height / 3;
					break;
				case ContentAlignment.BottomLeft:
					this.m_displayValue.Rectangle.X = rc.Left;
					this.m_displayValue.Rectangle.Y = rc.Top + (rc.Height/3)*2;
					break;
				case ContentAlignment.BottomRight:
					this.m_displayValue.Rectangle.X = rc.Left + (rc.Width/3)*2;
					this.m_displayValue.Rectangle.Y = rc.Top + (rc.Height/3)*2;
					break;
				default:
					// BottomCenter, the constructor's default, lands here along with any unlisted
					// value. On a 150×150 control it gives x = 50, y = 100.
					this.m_displayValue.Rectangle.X = rc.Left + rc.Width / 3;
					this.m_displayValue.Rectangle.Y = rc.Top + (rc.Height/3)*2;
					break;
			}

			// Every cell is one third of rc in each direction. The text comes from
			// m_internalValue, so it always matches the pointer.
			this.m_displayValue.Rectangle.Width = rc.Width /3;
			this.m_displayValue.Rectangle.Height = rc.Height/3;

			string strValue = GetDisplayValue(m_internalValue);

			m_displayValue.Draw(g, m_displayValue.Rectangle, strValue);
		}


		[Obfuscation(Exclude=false)]
		protected float CalculatePointerAngle(decimal value)
		{
			// The value's fraction of the range scales the scale's angular Range, and MinAngle is
			// added to it. With min 0 and max 100, a value of 25 sits a quarter of the way along
			// the arc.
			decimal fracTemp = (value - m_scale.minValue) / (m_scale.maxValue - m_scale.minValue);
			float angle1 = (float)fracTemp * m_scale.Range + m_scale.MinAngle;
			return m_scale.DegreesToRadians(angle1);
		}


		[Obfuscation(Exclude=false)]
		protected Point CalculatePointOnMeter(int radius, float angle)
		{
			Point p = Point.Empty;

			float modAngle = angle;
			// Only a single turn is removed, so angles between 360 and 720 are brought back into
			// one circle.
			if (modAngle > 360) modAngle -= 360;

			float a = m_scale.DegreesToRadians(modAngle);
			float cos = (float)Math.Cos(a);
			float sin = (float)Math.Sin(a);
			Point cp = m_scale.CenterPoint;

			p.X = cp.X + (int)(radius * cos);
			// Screen y grows downward, so adding the sine makes angles increase clockwise. At 0°
			// the point lies right of the center, and at 90° it lies directly below.
			p.Y = m_scale.CenterPoint.Y + (int)(radius * sin);
			return p;
		}

		protected override bool ShowPropertyPages()
		{
			try
			{
				// At runtime no editor is shown and true is still returned. False is returned only
				// when opening the editor throws.
				if (DesignMode)
				{
					// show the custom editor
					AnalogMeterEditor d = new AnalogMeterEditor();
					// The editor is opened with no designer context and edits this control
					// directly.
					d.EditComponent(null, this);
				}
			}
			catch(Exception)
			{
				return false;
			}

			return true;
		}
		#endregion

		/////////////////////////////////////////////////////////////////////////
		#region Private members
		private System.ComponentModel.Container components;
		/// <summary>
		/// Holds the range, ticks, labels and alarms. Most public properties read and write it.
		/// </summary>
		private AlarmedCircularScale m_scale;
		private Color	m_meterColor;
		private Color m_pointerColor;
		private Point m_centerPoint;
		private int m_horizontalOffset;
		private int m_verticalOffset;
		/// <summary>
		/// These three percentages are used only in DrawMeter to move and resize the drawn meter,
		/// not the readout or caption.
		/// </summary>
		private int m_scaleStretch;
		ContentAlignment m_displayValueAlign;
		#endregion
	}	// end class AnalogMeter
}		// end namespace TalroRix.VI
