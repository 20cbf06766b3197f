/*
 * Implements a rotary knob control that turns pointer drags around a dial into a stepped value
 * between the scale's minimum and maximum. It also paints the knob, ticks, caption and value.
 * Mouse moves go through MoveMouse, which finds the pointer angle and the turn direction. It pins
 * the pointer at either end while the drag pushes past it and snaps the value to the step list. It
 * then stores the result as the input and output value and invalidates the knob region. OnPaint
 * computes the center, radius and hit region that the mouse code relies on, so a paint must happen
 * before drags give meaningful angles. The value list built by UpdateValueList is shared by step
 * snapping, AdjustInputValue and the min/max setters.
 */
namespace TalroRix.VI
{
	using System;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.Reflection;
	using System.Windows.Forms;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing.Design;

	/// <summary>
	/// A knob control that can be used as an input or output control.
	/// </summary>
	[ObfuscationAttribute(Exclude = true, ApplyToMembers = true)]
	[System.Drawing.ToolboxBitmap (typeof(Knob))]
	[Editor(typeof(KnobEditor), typeof(ComponentEditor))]
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	public class Knob : BaseOutputControl
	{
		/// <summary>
		/// Pointer tip position in client coordinates; OnPaint shifts it by the center's movement
		/// while a resize repaint is running.
		/// </summary>
		Point m_mousePosition;
		Color m_knobColor;
		Color m_pointerColor;
		/// <summary>
		/// Indicator angle in radians, after any clamping and snapping; OnPaint draws the pointer
		/// line along it.
		/// </summary>
		float m_mouseAngle;
		float m_previousMouseAngle;
		int m_radius;
		bool m_bResizing;
		Point m_centerPoint;
		Point m_previousCenterPoint;
		/// <summary>
		/// True while the pointer is pinned at the minimum end; MoveMouse keeps it there until the
		/// drag turns clockwise outside the dead zone.
		/// </summary>
		bool m_bClampedCCW;
		/// <summary>
		/// True while the pointer is pinned at the maximum end, the mirror of m_bClampedCCW.
		/// </summary>
		bool m_bClampedCW;
		Direction m_mouseDirection;
		CircularScale m_scale;
		/// <summary>
		/// Raw angle from the previous mouse move, before clamping or snapping, so the turn
		/// direction compares successive real pointer angles.
		/// </summary>
		float m_realMouseAngle;

		/// <summary>
		/// Default constructor.
		/// </summary>
		public Knob()
			:base ()
		{
			CheckLicense ();

			// The center is still at the origin here, so the initial m_mousePosition is only
			// provisional until OnCreateControl recomputes it.
			m_knobColor = this.BackColor;
			m_pointerColor = Color.Red;
			m_centerPoint = new Point (0, 0);
			m_previousCenterPoint = m_centerPoint;
			m_mousePosition = Point.Empty;
			m_previousMouseAngle = m_mouseAngle;
			m_realMouseAngle = m_previousMouseAngle;
			m_bResizing = false;
			m_radius = 10;
			m_movement = Movement.Discrete;
			m_caption.Style = TextDisplayStyle.Sunken;
			m_displayValue.Style = TextDisplayStyle.Sunken;
			m_border = Border.Etched;
			m_controlSurface = ControlSurface.Highlighted;
			// The scale must exist before CalculateMouseAngle below, which reads its minimum,
			// maximum, range and start angle.
			m_scale = new CircularScale ();
			m_scale.MajorTickCount = 9;
			m_scale.MinorTickCount = 0;
			m_stepSize = 1;
			m_previousValue = 0.1m;
			m_internalValue = m_inputValue = m_outputValue = m_scale.MinValue;
			m_mouseAngle = this.CalculateMouseAngle (m_internalValue);
			m_mousePosition = this.CalculatePointOnKnob (m_radius, m_mouseAngle);
			m_mouseDirection = Direction.ClockWise;
			// The knob starts at the minimum value, so it starts pinned at the counter-clockwise
			// end.
			m_bClampedCCW = true;
			m_bClampedCW = false;

			m_strHelpUrl = @"Controls\GUI\Knob_control_(CKnob).htm";

			// While m_bLoading is set, the InputValue setter stores values without clamping or
			// snapping; InitLayout clears it.
			m_bLoading = true;
			// With the defaults set here and a step of 1, the list holds every whole number from
			// MinValue up to MaxValue.
			UpdateValueList ();
		}
	
		/// <summary>
		/// Gets the default size of the control as set by the designer
		/// </summary>
		protected override Size DefaultSize
		{
			get {return new Size (128, 128);}
		}

		/// <summary>
		/// Called during a control's initialization process for standard controls
		/// </summary>
		protected override void InitLayout ()
		{
			base.InitLayout ();

			m_scale.DesignMode = this.DesignMode;
			m_bLoading = false;
		}
		
		/// <summary>
		/// Called after a window and all its child controls are created
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl ();
			
			// Brings the stored input value into range and sets the end flags to match, so a value
			// set during loading starts pinned correctly.
			if (m_inputValue > m_scale.MaxValue)
				m_inputValue = m_scale.MaxValue;
			if (m_inputValue < m_scale.MinValue)
				m_inputValue = m_scale.MinValue;
			
			if (m_inputValue == m_scale.MinValue)
				m_bClampedCCW = true;
			else
				m_bClampedCCW = false;
			if (m_inputValue == m_scale.MaxValue)
				m_bClampedCW = true;
			else
				m_bClampedCW = false;

			m_mouseAngle = CalculateMouseAngle (m_inputValue);

			if (!DesignMode)
			{
				decimal currValue = m_internalValue;
				// Snaps the value down to the nearest step at or below it.
				m_internalValue = AdjustInputValue (currValue);
				// We want to make sure we generate the first data event
				m_previousValue = m_internalValue;

				m_mouseAngle = CalculateMouseAngle (m_internalValue);
				// The knob's radius and centre are only provisional before the first paint, so
				// the point is taken far out on the pointer's line, where the angle MoveMouse reads
				// back from it, and so the value, is the value's own.
				Point p = CalculatePointOnKnob (1000000, m_scale.RadiansToDegrees (m_mouseAngle));
				// Runs the value through the normal move path so the pointer position, direction
				// state and output values all agree before the first drag.
				this.MoveMouse (p);
				m_previousValue = m_internalValue;
			}
		}
		
		/// <summary>
		/// Occurs when the control receives a paint event
		/// </summary>
		[ObfuscationAttribute(Exclude = false)]
		protected override void OnPaint(PaintEventArgs e)
		{
			//Perform double buffering:
			Rectangle clientRect = this.ClientRectangle;
			// plottingRect starts as the full client area and is shrunk below to the caption-free,
			// square, centered knob area.
			Rectangle plottingRect = this.ClientRectangle;
			PaintBuffer pb = new PaintBuffer (e, clientRect);
			Graphics g = pb.Graphics;

			g.FillRectangle (new SolidBrush(this.BackColor), clientRect);
			
			if (m_controlSurface == ControlSurface.Highlighted)
			{
				LinearGradientBrush lgb = new LinearGradientBrush (clientRect,
					Color.FromArgb (120, Color.WhiteSmoke),
					Color.FromArgb (120, GDIHelper.DarkenBy(this.BackColor, 64)),
					LinearGradientMode.ForwardDiagonal);

				g.FillRectangle (lgb, clientRect);
				lgb.Dispose ();
			}

			g.SmoothingMode = SmoothingMode.HighQuality;
			try
			{
				Rectangle borderRect = clientRect;
				borderRect.Width -= 1;
				borderRect.Height -= 1;
				// The border is two pixels wide, so the content area is inset by two pixels, or
				// three for a raised border.
				GDIHelper.DrawBorder (g, SystemColors.Control, borderRect, m_border, 2);
				clientRect.Inflate (-2, -2);
				if (m_border == TalroRix.VI.Border.Raised)
					clientRect.Inflate (-1, -1);

				if (m_caption.Visible)
				{
					m_caption.Rectangle = this.CalculateCaptionRectangle (clientRect);
					m_caption.Draw (g, m_caption.Rectangle);
					// The caption band is taken off the knob's area; when Placement is Top the
					// caption sits above, so the area also moves down by the caption's height.
					plottingRect.Height -= m_caption.Rectangle.Height;
					if (m_caption.Placement == CaptionPlacement.Top)
						plottingRect.Offset (0, m_caption.Rectangle.Height);
				}

				clientRect = plottingRect;

				// Make it square:
				if (plottingRect.Width > plottingRect.Height)
					plottingRect.Width = plottingRect.Height;
				else if (plottingRect.Height > plottingRect.Width)
					plottingRect.Height = plottingRect.Width;
				// Passes -30 on both axes to leave room around the knob face for the scale's ticks
				// and labels.
				GDIHelper.InflateRectangle (ref plottingRect, -30, -30);

				// An even width and height put the center on a whole pixel; for example, a
				// 67-pixel square becomes 68 with its center 34 pixels in.
				if ((plottingRect.Width % 2) != 0)
					plottingRect.Width += 1;
				if ((plottingRect.Height % 2) != 0)
					plottingRect.Height += 1;

				// X centers on the width alone, while Y adds clientRect.Y so the knob stays below
				// a caption placed above it.
				plottingRect.X = (clientRect.Width - plottingRect.Width) / 2;
				plottingRect.Y = clientRect.Y + (clientRect.Height - plottingRect.Height) / 2;
				// The radius is half the knob width plus one pixel; a 68-pixel knob gives 35.
				// Pointer positions and the indicator length use this value.
				m_radius = (plottingRect.Width / 2) + 1;

				m_centerPoint.X = plottingRect.X + (plottingRect.Width / 2);
				m_centerPoint.Y = plottingRect.Y + (plottingRect.Height / 2);

				// Reposition after resize based on previous clientRect:
				if (m_bResizing)
				{
					// During a resize repaint the stored pointer tip moves by the same amount as
					// the center, keeping it at the same angle on the knob.
					m_mousePosition.X += m_centerPoint.X - m_previousCenterPoint.X;
					m_mousePosition.Y += m_centerPoint.Y - m_previousCenterPoint.Y;
				}

				// Update Clip Region:
				GraphicsPath gd = new GraphicsPath ();
				gd.AddEllipse (plottingRect);
				// This ellipse is the hit area for the hand cursor in OnMouseMove and the area
				// MoveMouse invalidates.
				m_updateRgn = new Region (gd);

				// Cheap 3D
				Rectangle knobRect = plottingRect;
				Color shadowColor = Color.FromArgb (50, Color.Gray);
				// The shadow is the knob ellipse shifted by 15% of its size down and right; for a
				// 68-pixel knob that is 10 pixels each way.
				knobRect.Offset ((int)(0.15 * plottingRect.Width),
					(int)(0.15 * plottingRect.Height));
				g.FillEllipse (new SolidBrush(shadowColor), knobRect);
				Color shade = GDIHelper.DarkenBy(m_knobColor, 64);
				Color lghtShade = GDIHelper.LightenBy (m_knobColor, 64);
				// The raised edge is 12% of the knob width, for example 8 pixels on a 68-pixel
				// knob; the outline ellipse below is spread by half of that plus one.
				int edgeSize = (int)(0.12 * plottingRect.Width);
				// A quick, free effect:
				GDIHelper.Draw3DEdge (g, plottingRect, lghtShade, shade, edgeSize,
									Shape3D.Circular, Effect3D.Raised);
				g.FillEllipse (new SolidBrush(m_knobColor), plottingRect);
				// Another "3D" effect
				LinearGradientBrush lgb = new LinearGradientBrush (plottingRect,
									Color.FromArgb (120, lghtShade),
									Color.FromArgb (120, shade),
									LinearGradientMode.ForwardDiagonal);
				g.FillEllipse (lgb, plottingRect);
				lgb.Dispose ();


				// Mouse Position and Indicator
				int px = (int)(Math.Cos(m_mouseAngle) * (float)(m_radius - 1));
				// The indicator line runs from the center to one pixel inside the radius along
				// m_mouseAngle; screen Y grows downward, so a positive angle turns clockwise.
				int py = (int)(Math.Sin (m_mouseAngle) * (float)(m_radius - 1));

				Point p = new Point (m_centerPoint.X + px, m_centerPoint.Y + py);
				if (m_mouseAngle >= m_scale.DegreesToRadians(225) &&
					m_mouseAngle <= m_scale.DegreesToRadians(45))
				{
					Pen lineHighlight = new Pen (Color.White, 3f);
					Pen lineShade = new Pen (shade, 3f);
					Pen lineAccent = new Pen (Color.FromArgb (100, Color.Red), 3f);
					Pen lineShade2 = new Pen (shade, 3f);
					lineShade.CompoundArray = new float[]{0f, .66f};
					lineAccent.CompoundArray = new float[]{0f, .66f};
					lineShade2.CompoundArray = new float[]{0f, .33f};

					g.DrawLine (lineHighlight, m_centerPoint, p);
					g.DrawLine (lineShade, m_centerPoint, p);
					g.DrawLine (lineAccent, m_centerPoint, p);
					g.DrawLine (lineShade2, m_centerPoint, p);
					lineHighlight.Dispose ();
					lineShade.Dispose ();
					lineAccent.Dispose ();
					lineShade2.Dispose ();
				}
				else
				{
					Pen lineShade = new Pen (shade, 3f);
					Pen lineAccent = new Pen (Color.FromArgb (100, Color.Red), 3f);
					Pen lineHighlight = new Pen (Color.White, 3f);
					lineAccent.CompoundArray = new float[]{0f, .66f};
					lineHighlight.CompoundArray = new float[]{0f, .33f};

					g.DrawLine (lineShade, m_centerPoint, p);
					g.DrawLine (lineAccent, m_centerPoint, p);
					g.DrawLine (lineHighlight, m_centerPoint, p);
					lineShade.Dispose ();
					lineAccent.Dispose ();
					lineHighlight.Dispose ();
				}

				Pen indentPen = new Pen (Color.FromArgb (150, shade), 1f);
				Rectangle knobOutlineRect = plottingRect;
				knobOutlineRect.Inflate (edgeSize / 2 + 1, edgeSize / 2 + 1);
				g.DrawEllipse (indentPen, knobOutlineRect);
				indentPen.Dispose ();

				// The scale reports whether the value text should be drawn, and that result gates
				// the value box below.
				bool bDrawValue = m_scale.Draw (g, m_radius, plottingRect, this.BackColor);
				

				if (bDrawValue && m_displayValue.Visible)
				{
					string strDisplayValue = GetDisplayValue (m_internalValue);
					m_displayValue.Rectangle = this.CalculateValueRectangle (g, this.ClientRectangle,
						m_caption.Rectangle, strDisplayValue);
					m_displayValue.Rectangle.Offset (0, -2);
					if (m_displayValue.Rectangle != Rectangle.Empty)
					{
						m_displayValue.Draw (g, m_displayValue.Rectangle, strDisplayValue);
						// Adding the value box to the update region makes it repaint with the knob
						// and also show the hand cursor when hovered.
						m_updateRgn.Union (m_displayValue.Rectangle);
					}
				}
			}
			catch (Exception)
			{
				// On any drawing failure the control shows just its background and a one-pixel
				// black frame instead of partial drawing.
				SolidBrush bg = new SolidBrush (this.BackColor);
				Pen p = new Pen (Color.Black, 1f);

				g.FillRectangle (bg, this.ClientRectangle);
				g.DrawRectangle (p, this.ClientRectangle);

				bg.Dispose ();
				p.Dispose ();
			}
			// Copies the buffered drawing to the screen in one step.
			pb.Flush ();
		}

		/// <summary>
		/// Called when the control is resized
		/// </summary>
		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			// Refresh paints at once, so OnPaint sees m_bResizing set and the old center saved,
			// and can move the pointer tip by the center's shift.
			m_previousCenterPoint = m_centerPoint;
			m_bResizing = true;
			this.Refresh ();
			m_bResizing = false;

		}
		
		/// <summary>
		/// Called when the mouse is moved over the control
		/// </summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove (e);

			if (DesignMode)
				return;

			// Runtime Behavior
			if (m_updateRgn != null)
			{
				Point p = new Point (e.X, e.Y);

				// The hand cursor shows over the knob, or anywhere while the mouse is captured
				// during a drag.
				if (m_updateRgn.IsVisible (p) ||
					Capture)
				{
					if (this.Cursor != Cursors.Hand)
						this.Cursor = Cursors.Hand;
				}
				else
				{
					if (this.Cursor != Cursors.Arrow)
						this.Cursor = Cursors.Arrow;
				}


				// Only a captured drag that actually moved the pointer changes the value.
				if (Capture && m_mousePosition != p)
				{
					this.MoveMouse (p);
					// The change is compared with the last reported value before that value is
					// updated, so a property notification goes out only when the output really
					// changes.
					if (m_outputValue != m_previousValue)
						base.PropertySet("InputValue");
					
					m_previousValue = m_outputValue;
				}
			}
		}

		[ObfuscationAttribute(Exclude = false)]
		protected void MoveMouse (Point p)
		{
			// Finds the pointer angle, pins it at an end or snaps it to a step, then stores the
			// value as both input and output. m_previousValue is the last reported value and is
			// used as the snapping reference.
			m_previousMouseAngle = m_mouseAngle;
			m_mousePosition.X = p.X;
			m_mousePosition.Y = p.Y;

			m_mouseAngle = this.CalculateMouseAngle (m_mousePosition);
			m_mouseDirection = CalculateMouseDirection (m_mouseAngle, m_realMouseAngle);
			m_realMouseAngle = m_mouseAngle;
			
			// Deal with clamping and dead zone cases:
			if ((m_bClampedCCW) && (this.InDeadZone (m_mouseAngle)))
				this.ClampMouseCCW ();
			else if ((m_bClampedCW) && (this.InDeadZone (m_mouseAngle)))
				this.ClampMouseCW ();
			else if ((m_bClampedCCW) && (m_mouseDirection == Direction.CounterClockWise))
				this.ClampMouseCCW ();
			else if ((m_bClampedCW) && (m_mouseDirection == Direction.ClockWise))
				this.ClampMouseCW ();
			else if (m_mouseDirection == Direction.CounterClockWise)
			{
				m_bClampedCW = false;
				m_bClampedCCW = false;
				if (this.InDeadZone (m_mouseAngle) ||
					Math.Abs (m_mouseAngle - m_scale.DegreesToRadians(m_scale.MinAngle)) <= m_scale.DegreesToRadians(1))
					this.ClampMouseCCW ();
			}
			else
			{
				m_bClampedCW = false;
				m_bClampedCCW = false;
				if (this.InDeadZone (m_mouseAngle) || Math.Abs (m_mouseAngle -
					m_scale.DegreesToRadians(m_scale.MaxAngle)) <= m_scale.DegreesToRadians(1))
					this.ClampMouseCW ();
			}

			// Converts the possibly clamped angle into a raw value on the scale.
			m_internalValue = this.CalculateInternalValue (m_mouseAngle);
			
			// A pinned pointer keeps the end value unsnapped; step snapping applies only between
			// the ends.
			if ((!m_bClampedCW) && (!m_bClampedCCW))
			{
				if (m_mouseDirection == Direction.CounterClockWise)
				{
					if (m_stepSize < 1)
					{
						if (m_internalValue < m_previousValue)
						{
							// Fine steps count down from the ceiling. With step 0.25 and raw 4.6,
							// the ceiling is 5, the difference is 0.4, one step fits, and the
							// result is 4.75. A raw value not below the previous one keeps the
							// previous value.
							decimal lowerBound = (decimal)Math.Ceiling ((double)m_internalValue);
							decimal diff = lowerBound - m_internalValue;
							int steps = (int)(diff / m_stepSize);
							m_internalValue = lowerBound - m_stepSize * (decimal)steps;
						}
						else
							m_internalValue = m_previousValue;
					}
					else
					{
						decimal sn = m_internalValue;
						// Takes the lowest step between the raw value and the previous one. With
						// steps 0..10, previous 5 and raw 3.4, the result is 4. If no step lies
						// between them, the previous value is kept.
						for (int i = 0; i < m_valueList.Length; i++)
						{
							if ((m_internalValue <= m_valueList[i]) && (m_previousValue >= m_valueList[i]))
							{
								sn = m_valueList[i];
								break;
							}
							else
								sn = m_previousValue;
						}
						m_internalValue = sn;
					}
				}
				else
				{
					if (m_stepSize < 1)
					{
						if (m_internalValue > m_previousValue)
						{
							// Fine steps count up from the floor. With step 0.25 and raw 4.6, the
							// floor is 4, the difference is 0.6, two steps fit, and the result is
							// 4.5.
							decimal upperBound = (decimal)Math.Floor ((double)m_internalValue);
							decimal diff = m_internalValue - upperBound;
							int steps = (int)(diff / m_stepSize);
							m_internalValue = upperBound + (m_stepSize) * (decimal)steps;
						}
						else
							m_internalValue = m_previousValue;
					}
					else
					{
						decimal sn = m_internalValue;
						// Scans from the top for the highest step between the previous value and
						// the raw value. With previous 5 and raw 7.2, the result is 7; with no
						// step in between, the previous value is kept.
						for (int i = m_valueList.Length - 1; i >= 0; i--)
						{
							if ((m_internalValue >= m_valueList[i]) &&
								(m_previousValue <= m_valueList[i]))
							{
								sn = m_valueList[i];
								break;
							}
							else
								sn = m_previousValue;
						}
						m_internalValue = sn;
					}
				}

				// In discrete mode the pointer jumps to the snapped value's angle instead of
				// following the mouse exactly.
				if (m_movement == Movement.Discrete)
				{
					m_mouseAngle = this.CalculateMouseAngle (m_internalValue);
					m_mousePosition = this.CalculatePointOnKnob (m_radius, 
									m_scale.RadiansToDegrees (m_mouseAngle));
				}
			}
			this.Invalidate (m_updateRgn);
			m_inputValue = m_internalValue;
			m_outputValue = m_internalValue;
		}

		protected override void GenerateDataEvents()
		{
			base.GenerateDataEvents ();
		}		
		
		/// <summary>
		/// Called when a the mouse button is pressed
		/// </summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown (e);

			if(DesignMode)
				return;

			if (e.Button == MouseButtons.Left)
			{
				// Moves the system cursor onto the pointer tip, so the drag starts from the knob's
				// current angle and does not make it jump.
				Point ptMouse = CalculatePointOnKnob (m_radius,
					m_scale.RadiansToDegrees (m_mouseAngle));
				Cursor.Position = PointToScreen (ptMouse);
				
				// Capture keeps mouse moves coming to the control while the drag leaves the knob
				// or the control.
				if (!this.Capture)
					this.Capture = true;
			}
		}
		/// <summary>
		/// Called when the mouse button is let go.
		/// </summary>
		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);

			if (DesignMode)
				return;

			if (e.Button == MouseButtons.Left)
			{
				if (this.Capture)
					this.Capture = false;
			}
		}

		/// <summary>
		/// The input value.
		/// </summary>
		[Description("The control's input value")]
		public override decimal InputValue
		{
			get
			{return m_inputValue;}
			set
			{
				// After loading, a set value is clamped to the range, the end flags are set to
				// match, and the value is snapped down to a step. For example, with steps 0,3,6,9,
				// setting 7 stores 6.
				decimal valInput = value;
				if (!m_bLoading)
				{
					if (valInput > m_scale.MaxValue)
						valInput = m_scale.MaxValue;
					if (valInput < m_scale.MinValue)
						valInput = m_scale.MinValue;
					
					if (valInput == m_scale.MinValue)
						m_bClampedCCW = true;
					else
						m_bClampedCCW = false;
					if (valInput == m_scale.MaxValue)
						m_bClampedCW = true;
					else
						m_bClampedCW = false;
	
					valInput = AdjustInputValue (valInput);
				}

				m_mouseAngle = CalculateMouseAngle (valInput);
				base.InputValue = valInput;
			}
		}
		
		/// <summary>
		/// The minimum allowed value to put on the knob.
		/// </summary>
		[Description("The knob's minimum value")]
		public decimal MinValue
		{
			get
			{return m_scale.MinValue;}
			set
			{
				// Raises the current value to the new minimum if needed and rebuilds the step
				// list; the stored input value is left as it was.
				m_scale.MinValue = value;
				
				if (m_internalValue < m_scale.MinValue)
					m_internalValue = m_scale.MinValue;
				
				UpdateValueList ();
				this.Refresh ();
			}
		}

		/// <summary>
		/// The maximum allowed value to put on the knob.
		/// </summary>
		[Description("The knob's maximum value")]
		public decimal MaxValue
		{
			get
			{return m_scale.MaxValue;}
			set
			{
				// Lowers the current value to the new maximum if needed and rebuilds the step
				// list.
				m_scale.MaxValue = value;
				
				if (m_internalValue > m_scale.MaxValue)
					m_internalValue = m_scale.MaxValue;
				
				UpdateValueList ();
				this.Refresh ();
			}
		}

		/// <summary>
		/// The number of major tick divisions along the knob.
		/// </summary>
		[Description("The number of major ticks between the two end points")]
		public int MajorTickCount
		{
			get
			{return m_scale.MajorTickCount;}
			set
			{
				m_scale.MajorTickCount = value;
				this.Refresh ();
			}
		}
	
		/// <summary>
		/// The number of minor tick divisions within each major.
		/// </summary>
		[Description("The number of minor ticks between each major tick")]
		public int MinorTickCount
		{
			get
			{return m_scale.MinorTickCount;}
			set
			{
				m_scale.MinorTickCount = value;
				this.Refresh ();
			}
		}

		/// <summary>
		/// Precision used for tick labels.
		/// </summary>
		[Description("The number of significant digits displayed by the tick labels")]
		public int LabelPrecision
		{
			get
			{return m_scale.LabelPrecision;}
			set
			{
				m_scale.LabelPrecision = value;
				this.Refresh ();
			}
		}
		
		/// <summary>
		/// Font used for tick labels.
		/// </summary>
		[Description("The font used for the tick labels")]
		public Font LabelFont
		{
			get
			{return m_scale.LabelFont;}
			set
			{
				m_scale.LabelFont = value;
				this.Refresh ();
			}
		}

		/// <summary>
		/// The knob's color.
		/// </summary>
		[Description("The knob's face color")]
		public Color FaceColor
		{
			get
			{return m_knobColor;}
			set
			{
				m_knobColor = value;
				this.Refresh ();
			}
		}
	
		internal CircularScale CircularScale
		{
			get
			{return m_scale;}
			set
			{m_scale = value;}
		}

		/// <summary>
		/// Calculates point on knob edge at which the mouse pointer lies.
		/// </summary>
		/// <param name="radius"></param>
		/// <param name="angle"></param>
		/// <returns></returns>
		protected Point CalculatePointOnKnob (int radius, float angle)
		{
			// Takes the angle in degrees and returns the point on a circle of the given radius
			// around the knob center, with Y growing downward. For example, center (64,64), radius
			// 20 and angle 90 give (64,84). Only a single 360 is taken off angles above 360.
			Point pt = Point.Empty;
			
			float fangle = angle;
			if (fangle > 360)
				fangle -= 360;

			float radians = m_scale.DegreesToRadians (fangle);
			float fcos = (float)Math.Cos (radians);
			float fsin = (float)Math.Sin (radians);
			pt.X = m_centerPoint.X + (int)(radius * fcos);
			pt.Y = m_centerPoint.Y + (int)(radius * fsin);
		
			return pt;
		}
		
		/// <summary>
		/// Calculates the angle between the mouse pointer and center of knob.
		/// </summary>
		/// <param name = "mousePoint"> Current mouse position corrected to
		/// center of knob as origin </param>
		/// <returns></returns>
		protected float CalculateMouseAngle (Point mousePoint)
		{
			// Angles come from Atan2 in radians, except on the axes, which are set directly. A
			// point exactly at the center gives 0.
			int dx = mousePoint.X - m_centerPoint.X;
			int dy = mousePoint.Y - m_centerPoint.Y;
			float mouseAngle = 0f;
			
			if (dx != 0 && dy != 0)
				mouseAngle = (float)Math.Atan2 ((double)dy, (double)dx);
			else if (dx == 0 && dy == 0)
				mouseAngle = 0f;
			else if (dx == 0)
				mouseAngle = (dy > 0) ? m_scale.DegreesToRadians(90) : 
					m_scale.DegreesToRadians(270);
			else
				mouseAngle = (dx > 0) ? 0 : 
					m_scale.DegreesToRadians(180);
			
			return mouseAngle;
		}

		/// <summary>
		/// Converts from a given value to its corresponding angle on the knob.
		/// </summary>
		/// <param name="value">Value that should be converted.</param>
		/// <returns></returns>
		protected float CalculateMouseAngle (decimal value)
		{
			// Maps the value's share of the range onto the scale's range of degrees starting at
			// MinAngle, then returns radians. For example, with min 0 and max 10, a value of 5
			// lands halfway through Range past MinAngle. Decimal division throws when MaxValue
			// equals MinValue.
			decimal dnumerator = value - m_scale.minValue;
			decimal ddenominator = m_scale.maxValue - m_scale.minValue;
			decimal fraction = (dnumerator / ddenominator);
			float degrees = (float)fraction * m_scale.Range + m_scale.MinAngle;
			return m_scale.DegreesToRadians (degrees);
		}

		/// <summary>
		/// Determines the direction that the cursor is moving around the knob.
		/// </summary>
		/// <param name="currentAngle"> The current mouse position.</param>
		/// <param name="previousAngle"> The previous mouse position.</param>
		/// <returns></returns>
		[ObfuscationAttribute(Exclude = false)]
		protected Direction CalculateMouseDirection (float currentAngle, float previousAngle)
		{
			// Angles from Atan2 jump between +π and -π on the left side, so the sign checks below
			// set the direction for moves across that seam before the plain difference test is
			// used.
			Direction dir;
			// Account for rounding errors:
			if (currentAngle == previousAngle)
				dir = m_mouseDirection;
				
			// This checks whether you're moving CCW over the 180deg barrier
			else if (previousAngle < 0 && currentAngle > 0 && previousAngle < -System.Math.PI/2)
				dir = Direction.CounterClockWise;
			
			// This checks whether you're moving CW over the 180deg barrier
			else if (currentAngle < 0 && previousAngle > 0 && previousAngle > System.Math.PI/2)
				dir = Direction.ClockWise;
			
			// This checks whether you've confused CCW and CW by going outnit the 
			// dead zone top-left, covering the 180deg barrier
			else if (previousAngle > 0 && currentAngle < 0 && previousAngle > System.Math.PI/2)
				dir = Direction.CounterClockWise;
			
			// This checks whether you've confused CCW and CW by going outnit the 
			// dead zone top-left, from the 180deg barrier
			else if (currentAngle > 0 && previousAngle < 0 && previousAngle > -System.Math.PI/2)
				dir = Direction.CounterClockWise;

			// This checks whether we're just going backwards
			else if (currentAngle - previousAngle < 0)
				dir = Direction.CounterClockWise;
			
			// Otherwise we're just going CW.
			else
				dir = Direction.ClockWise;

			return dir;
		}

		[ObfuscationAttribute(Exclude = false)]
		protected bool InDeadZone (float mouseAngle)
		{
			// The dead zone is the arc strictly between the maximum-end angle and the minimum-end
			// angle, compared in radians.
			if ((mouseAngle > m_scale.DegreesToRadians(m_scale.MaxAngle)) &&
				(mouseAngle < m_scale.DegreesToRadians(m_scale.MinAngle)))
				return true;
			else
				return false;
		}

		[ObfuscationAttribute(Exclude = false)]
		protected decimal CalculateInternalValue (float mouseAngle)
		{
			// Inverts CalculateMouseAngle; degrees below MinAngle wrap past 360. For example, with
			// MinAngle 135 and a pointer at 10 degrees, the angle measured from the start is 235,
			// which is divided by Range and scaled onto the value range.
			decimal dMouseAngle = (decimal)m_scale.RadiansToDegrees (mouseAngle);
			decimal dMinAngle = (decimal)m_scale.MinAngle;
			decimal dRange = (decimal)m_scale.Range;

			decimal dAngleScale;
			if (dMouseAngle >= dMinAngle)
				dAngleScale = (dMouseAngle - dMinAngle) / dRange;
			else
				dAngleScale = ((360 - dMinAngle) + dMouseAngle) / dRange;
	
			return dAngleScale * (m_scale.maxValue - m_scale.minValue) +
				m_scale.minValue;
		}

		/// <summary>
		/// Clamps the mouse to outside a dead zone to the clockwise end of the knob.
		/// </summary>
		[ObfuscationAttribute(Exclude = false)]
		protected void ClampMouseCW ()
		{
			// Sets the angle to the maximum end, moves the system cursor onto that point so the
			// real pointer stops there, and marks the knob pinned clockwise.
			m_mouseAngle = m_scale.DegreesToRadians (m_scale.MaxAngle);
			m_mousePosition = CalculatePointOnKnob (m_radius, 
				m_scale.RadiansToDegrees (m_mouseAngle));
			Cursor.Position = PointToScreen (m_mousePosition);
			m_bClampedCW = true;
		}
		
		/// <summary>
		/// Clamps the mouse to outside a dead zone to the counter-clockwise end of the knob.
		/// </summary>
		[ObfuscationAttribute(Exclude = false)]
		protected void ClampMouseCCW ()
		{
			// Mirror of ClampMouseCW for the minimum end.
			m_mouseAngle = m_scale.DegreesToRadians (m_scale.MinAngle);
			m_mousePosition = CalculatePointOnKnob (m_radius,
				m_scale.RadiansToDegrees (m_mouseAngle));
			Cursor.Position = PointToScreen (m_mousePosition);
			m_bClampedCCW = true;
		}
		
		//Step size:
		/// <summary>
		/// Updates the value list with the interval-allowed values.
		/// </summary>
		protected override void UpdateValueList ()
		{
			// Holds MinValue plus whole multiples of the step, up to MaxValue. For example, with
			// min 0, max 10 and step 3, the count is 10/3 truncated plus 1, which is 4, giving
			// 0,3,6,9. If MaxValue is not above MinValue, the previous list is kept.
			if (m_scale.MaxValue > m_scale.MinValue)
			{
				int steps = (int)((m_scale.MaxValue - m_scale.MinValue) / m_stepSize) + 1;
				m_valueList = new decimal[steps];
				m_valueList[0] = m_scale.MinValue;
				for (int i = 1; i < steps; i++)
				{
					m_valueList[i] = m_scale.MinValue + (m_stepSize * i);
				}
			}
		}

		protected decimal AdjustInputValue (decimal val)
		{
			// The list is ascending, so the loop ends on the largest step not above val. Values
			// below every step are returned unchanged.
			decimal dValue = val;
			
			for (int i = 0, n = m_valueList.Length; i < n; i++)
			{
				decimal dBreakValue = m_valueList[i];
				if (val >= dBreakValue)
					dValue = dBreakValue;
			}

			return dValue;
		}
		
		protected override bool ShowPropertyPages()
		{
			try
			{
				// Opens the knob editor for this control and returns false if that throws.
				KnobEditor kd = new KnobEditor ();
				kd.EditComponent (null, this);
			}
			catch (Exception)
			{
				return false;
			}
			return true;
		}
	}
}
