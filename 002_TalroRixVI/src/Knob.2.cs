/*
 * Implements a rotary knob control whose value is set by dragging the mouse around its face.
 * OnPaint lays out and draws the knob and, along the way, records the centre, radius and hit
 * region that the mouse code relies on. Mouse-down moves the cursor onto the pointer and captures
 * it, and each captured move goes through MoveMouse. MoveMouse turns the cursor position into an
 * angle, holds it at the scale's end angles, maps it to a value and snaps that value to the step
 * list. Values and angles convert both ways through the CircularScale held in m_scale, which also
 * supplies the range limits and draws the ticks.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Drawing2D;

namespace TalroRix.VI
{
	[Editor(typeof(KnobEditor), typeof(ComponentEditor))]
	[ToolboxBitmap(typeof(Knob))]
	[LicenseProvider(typeof(TalroRixLicenseProvider))]
	public class Knob : BaseOutputControl
	{
		/// <summary>
		/// Last cursor position in client coordinates; OnPaint shifts it by the centre's movement
		/// during a resize.
		/// </summary>
		private Point m_mousePosition;
		private Color m_knobColor;
		private Color m_pointerColor;
		private float m_mouseAngle;
		private float m_previousMouseAngle;
	
		/// <summary>
		/// Radius and centre are computed only by OnPaint, so they stay zero until the first paint.
		/// </summary>
		private int m_radius;
		private bool m_bResizing;
		private Point m_centerPoint;
		private Point m_previousCenterPoint;

		/// <summary>
		/// Set while the pointer is held at the minimum (CCW) or maximum (CW) end, so that further
		/// turning past that end keeps it pinned there.
		/// </summary>
		private bool m_bClampedCCW;
		private bool m_bClampedCW;

		private Direction m_mouseDirection;

		private CircularScale m_scale;

		/// <summary>
		/// Raw angle of the previous cursor reading, kept apart from m_mouseAngle because clamping
		/// and discrete snapping overwrite m_mouseAngle; direction must compare raw angle with raw
		/// angle.
		/// </summary>
		private float m_realMouseAngle;

		protected override Size DefaultSize
		{
			get
			{
				return new Size(128, 128);
			}
		}

		protected override void InitLayout ()
		{
			base.InitLayout ();
			// Clearing m_bLoading here lets the InputValue setter clamp and snap values from now
			// on; values assigned before layout are passed through unchanged.
			m_scale.DesignMode = DesignMode;
			m_bLoading = false;
		}

		protected override void OnCreateControl ()
		{
			base.OnCreateControl ();
			// Brings a value loaded without clamping into range, and marks it as pinned when it
			// sits exactly on an end, so the first drag beyond that end is held.
			if (m_inputValue > m_scale.MaxValue)
			{
				m_inputValue = m_scale.MaxValue;
			}
			if (m_inputValue < m_scale.MinValue)
			{
				m_inputValue = m_scale.MinValue;
			}
			if (m_inputValue == m_scale.MinValue)
			{
				m_bClampedCCW = true;
			}
			else
			{
				m_bClampedCCW = false;
			}
			if (m_inputValue == m_scale.MaxValue)
			{
				m_bClampedCW = true;
			}
			else
			{
				m_bClampedCW = false;
			}

			m_mouseAngle = CalculateMouseAngle(m_inputValue);

			if (!DesignMode)
			{
				m_internalValue = AdjustInputValue(m_internalValue);
				m_previousValue = m_internalValue;
				m_mouseAngle = CalculateMouseAngle(m_internalValue);
				// The knob's radius and centre are still zero before the first paint, so the point
				// is taken far out on the pointer's line, where the angle MoveMouse reads back from
				// it, and so the value, is the value's own.
				Point p = CalculatePointOnKnob(1000000, m_scale.RadiansToDegrees(m_mouseAngle));
				MoveMouse(p);
				// MoveMouse has just set m_internalValue, so the previous value is reset to match
				// it; the first drag then compares against the knob's real starting value.
				m_previousValue = m_internalValue;
			}
		}


		protected override void OnPaint (System.Windows.Forms.PaintEventArgs e)
		{			
			Rectangle clientRect = ClientRectangle;
			Rectangle drawRect = ClientRectangle;

			// All drawing goes into a PaintBuffer, which reaches the screen only at Flush at the
			// end of this method.
			PaintBuffer buffer = new PaintBuffer(e,clientRect);
			Graphics g = buffer.Graphics;

				//Paint background
				g.FillRectangle(new SolidBrush(BackColor), clientRect);
				if (m_controlSurface == ControlSurface.Highlighted)
				{
					LinearGradientBrush lgb = new LinearGradientBrush(clientRect, (Color.FromArgb(120,Color.WhiteSmoke)), (Color.FromArgb(120,GDIHelper.DarkenBy(BackColor,64))),LinearGradientMode.ForwardDiagonal);
					g.FillRectangle(lgb, clientRect);
					lgb.Dispose();
				}
				//Anti-alias all graphics
				g.SmoothingMode = SmoothingMode.AntiAlias;
				
				Rectangle r;
				GraphicsPath p;
				try
				{
					// The border is drawn one pixel inside the client area. The content is then
					// inset by 2 pixels, or 3 pixels for a raised border.
					r = clientRect; 
					r.Width -= 1;
					r.Height -= 1;
					GDIHelper.DrawBorder(g, SystemColors.Control, r, m_border, 2);

					clientRect.Inflate(-2,-2);
					if (m_border == Border.Raised)
					{ 
						clientRect.Inflate(-1,-1);
					}

					if (m_caption.Visible)
					{
						m_caption.Rectangle = CalculateCaptionRectangle(clientRect);
						m_caption.Draw(g, m_caption.Rectangle);
						// The caption's height is taken from the knob's area, and for a top
						// caption the area is also moved down below it.
						drawRect.Height -= m_caption.Rectangle.Height;
						if (m_caption.Placement == CaptionPlacement.Top)
						{
							drawRect.Offset(0,m_caption.Rectangle.Height);
						}
					}

					//Draw knob
					clientRect = drawRect;
					// figure out draw rect
					if (drawRect.Width > drawRect.Height)
					{
						drawRect.Width = drawRect.Height;
					}
					else if (drawRect.Height > drawRect.Width)
					{
						drawRect.Height = drawRect.Width;
					}

					GDIHelper.InflateRectangle(ref drawRect,-30f,-30f);
					// Width and height are made even so that half the width, used for the centre
					// and the radius, is a whole pixel.
					if (drawRect.Width % 2 != 0)
					{
						drawRect.Width += 1;
					}
					if (drawRect.Height % 2 != 0)
					{
						drawRect.Height += 1;
					}

					drawRect.X = (clientRect.Width - drawRect.Width)/2;
					drawRect.Y = clientRect.Y + (clientRect.Height - drawRect.Height)/2;

					// Example: a 68-pixel draw rectangle gives a radius of 35 and a centre 34
					// pixels in from its left and top edges.
					m_radius = drawRect.Width/2 + 1;
					
					// assume knob is square... nothing else makes sense
					m_centerPoint.X = drawRect.X + drawRect.Width/2;
					m_centerPoint.Y = drawRect.Y + drawRect.Height/2;

					// if we're resizing, adjust the mouse position point to compensate
					if (m_bResizing)
					{
						// OnResize sets m_bResizing and saves the old centre before calling
						// Refresh, so this shift moves the stored cursor point by the same amount
						// as the knob.
						m_mousePosition.X += m_centerPoint.X - m_previousCenterPoint.X;
						m_mousePosition.Y += m_centerPoint.Y - m_previousCenterPoint.Y;
					}

					p = new GraphicsPath();
					// add the new ellipse
					p.AddEllipse(drawRect);

					// The ellipse region is reused elsewhere: OnMouseMove tests against it to
					// choose the cursor, and MoveMouse invalidates only this region.
					m_updateRgn = new Region(p);

					// draw shadow first
					Rectangle shadow = drawRect;
					Color shadowColor = Color.FromArgb(50,Color.Gray);
					// The shadow is the knob ellipse offset by 15% of its size down and to the
					// right. The 3D edge uses 12% of the width.
					shadow.Offset((int)(drawRect.Width*0.15), (int)(drawRect.Height*0.15));
					g.FillEllipse(new SolidBrush(shadowColor), shadow);

					// then draw the knob into the center
					Color knobDark = GDIHelper.DarkenBy(m_knobColor,64);
					Color knobLight = GDIHelper.LightenBy(m_knobColor,64);
					int edgeWidth = (int)(drawRect.Width*0.12);
					GDIHelper.Draw3DEdge (g, drawRect, knobLight, knobDark, edgeWidth, Shape3D.Circular, Effect3D.Raised);

					g.FillEllipse(new SolidBrush(m_knobColor), drawRect);
					LinearGradientBrush lgb = new LinearGradientBrush(drawRect, (Color.FromArgb(120,knobLight)), 
						(Color.FromArgb(120,knobDark)), LinearGradientMode.ForwardDiagonal);
					g.FillEllipse(lgb, drawRect);
					lgb.Dispose();

					// now draw the line pointer
					// if the angle is in the knob's *dead zone* then draw a
					// broken line indicator
					int xMove = (int)(Math.Cos(m_mouseAngle) * (m_radius - 1));
					int yMove = (int)(Math.Sin(m_mouseAngle) * (m_radius - 1));
					Point movePoint = new Point (m_centerPoint.X + xMove, m_centerPoint.Y + yMove);
					if (m_mouseAngle >= m_scale.DegreesToRadians(225) && m_mouseAngle <= m_scale.DegreesToRadians(45))
					{
						Pen p1 = new Pen (Color.White, 3f);
						Pen p2 = new Pen (knobDark, 3f);
						Pen p3 = new Pen (Color.FromArgb(100, Color.Red), 3f);
						Pen p4 = new Pen(knobDark,3f);
					    
						// A CompoundArray of {0, 0.66} draws only the first two thirds of the
						// pen's width. Stacking pens with narrower arrays gives the pointer its
						// coloured stripes.
						p2.CompoundArray = new float[] {0.0f, 0.66f};
						p3.CompoundArray = new float[] {0.0f, 0.66f};
						p4.CompoundArray = new float[] {0.0f, 0.33f};
						g.DrawLine(p1, m_centerPoint, movePoint);
						g.DrawLine(p2, m_centerPoint, movePoint);
						g.DrawLine(p3, m_centerPoint, movePoint);
						g.DrawLine(p4, m_centerPoint, movePoint);
						p1.Dispose();
						p2.Dispose();
						p3.Dispose();
						p4.Dispose();
					}
					else
					{
						Pen p1 = new Pen (knobDark, 3f);
						Pen p2 = new Pen (Color.FromArgb(100, Color.Red), 3f);
						Pen p3 = new Pen (Color.White, 3f);
						p2.CompoundArray = new float[] {0.0f, 0.66f};
						p3.CompoundArray = new float[] {0.0f, 0.33f};
						g.DrawLine(p1, m_centerPoint, movePoint);
						g.DrawLine(p2, m_centerPoint, movePoint);
						g.DrawLine(p3, m_centerPoint, movePoint);
						p1.Dispose();
						p2.Dispose();
						p3.Dispose();
					}
					// lastly draw an outline around the knob's edge
				
					Pen backColorPen = new Pen(Color.FromArgb(150, knobDark), 1f);
					Rectangle backColorRect = drawRect;
					// The outline sits half an edge width plus one pixel outside the knob face,
					// around the 3D edge.
					backColorRect.Inflate(edgeWidth/2 + 1, edgeWidth/2 + 1);
					g.DrawEllipse(backColorPen, backColorRect);
					backColorPen.Dispose();

					// Draw the scale
					bool calculateScale = m_scale.Draw (g, m_radius, drawRect, BackColor);

					// The value text is recalculated and redrawn only when the scale reports that
					// it recalculated. Its rectangle is then added to the region that MoveMouse
					// invalidates.
					if (calculateScale && m_displayValue.Visible)
					{	// we should redraw the value display along with the scale
						string displayValue = GetDisplayValue(m_internalValue);
						m_displayValue.Rectangle = CalculateValueRectangle(g, ClientRectangle, m_caption.Rectangle,displayValue);
						m_displayValue.Rectangle.Offset(0,-2);
						if (m_displayValue.Rectangle != Rectangle.Empty)
						{	
							m_displayValue.Draw(g, m_displayValue.Rectangle, displayValue);
							m_updateRgn.Union(m_displayValue.Rectangle);
						}
					}
				}
				catch (Exception)
				{
					// If any drawing step throws, the control is painted as a plain background
					// with a black frame instead, and the buffer is still flushed.
					Brush b = new SolidBrush(this.BackColor);
					Pen borderPen = new Pen(Color.Black, 1);
					g.FillRectangle(b, ClientRectangle);
					g.DrawRectangle(borderPen, ClientRectangle);
					b.Dispose();
					borderPen.Dispose();
				}

				buffer.Flush();
		}

		protected override void OnResize (EventArgs e)
		{
			base.OnResize (e);
            // Refresh paints at once, so OnPaint runs while m_bResizing is true and can move the
            // cursor point with the new centre; the flag is cleared afterwards.
            m_previousCenterPoint = m_centerPoint;
            m_bResizing = true;
            Refresh();
            m_bResizing = false;
		}
		

		protected override void OnMouseMove (System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove (e);
			if (!DesignMode && m_updateRgn != null)
			{	// the cursor correction has to be implemented *here* because
				// we CANNOT move the cursor programmatically during the
				// OnPaint event *without* losing something in between!
				Point p = new Point(e.X, e.Y);
				// if we're on the control surface itself (and not the border)
				if (m_updateRgn.IsVisible(p) || Capture)
				{	// ...then change the cursor to look like a hand if it's not already
					if (Cursor != Cursors.Hand)
						Cursor = Cursors.Hand;
				}
				else
				{	// ...otherwise it's still over the control but not the focus surface
					// so use the default arrow cursor
					if (Cursor != Cursors.Arrow)
						Cursor = Cursors.Arrow;
				}

				// if we've captured the mouse and haven't already
				// moved this far, then we need to reposition the
				// mouse and continue with calculations
				if (Capture && m_mousePosition != p)
				{
					MoveMouse(p);

					// check for out-of-bounds on either end
					if (m_outputValue != m_previousValue)
					{
						// The property-change notice is sent only when the value actually changed.
						// Recording it afterwards as the previous value gives the next MoveMouse a
						// base for its step snapping.
						PropertySet("InputValue");
					}
					m_previousValue = m_outputValue;
				}
			}
		}

		protected void MoveMouse (Point p)
		{
			// MoveMouse is the single path from a cursor point to a value; OnMouseMove calls it on
			// each captured move, and OnCreateControl calls it once at startup.
			m_previousMouseAngle = m_mouseAngle;

			m_mousePosition.X = p.X;
			m_mousePosition.Y = p.Y;
			
			// calculate new angle
			m_mouseAngle = CalculateMouseAngle(m_mousePosition);
			
			// calculate the direction the mouse is moving - need previous angle
			// to do that, so calculate new angle first
			m_mouseDirection = CalculateMouseDirection(m_mouseAngle, m_realMouseAngle);
			m_realMouseAngle = m_mouseAngle;
			
			// While pinned at an end, entering the dead zone or turning further past that end
			// snaps the pointer back to the end angle.
			if (m_bClampedCCW && InDeadZone(m_mouseAngle))
			{
				ClampMouseCCW();
			}
			else if (m_bClampedCW && InDeadZone(m_mouseAngle))
			{
				ClampMouseCW();
			}
			else if (m_bClampedCCW && m_mouseDirection == Direction.CounterClockWise)
			{
				ClampMouseCCW();
			}
			else if (m_bClampedCW && m_mouseDirection == Direction.ClockWise)
			{
				ClampMouseCW();
			}
			else if (m_mouseDirection == Direction.CounterClockWise)
			{	// check for lower bounds clamping
				// Turning the other way releases both pins. The pointer is pinned again if it
				// enters the dead zone or comes within one degree of an end angle.
				m_bClampedCW = false;
				m_bClampedCCW = false;
				// see if we've moved into the dead zone (below minimum)
				if (InDeadZone(m_mouseAngle) || 
					Math.Abs(m_mouseAngle - m_scale.DegreesToRadians(m_scale.MinAngle)) <= m_scale.DegreesToRadians(1))
				{
					ClampMouseCCW();
				}	
			}
			else
			{	// check for upper bounds clamping
				m_bClampedCW = false;
				m_bClampedCCW = false;
				// see if we've moved into the dead zone (above maximum)
				if (InDeadZone(m_mouseAngle) || 
					Math.Abs(m_mouseAngle - m_scale.DegreesToRadians(m_scale.MaxAngle)) <= m_scale.DegreesToRadians(1))
				{
					ClampMouseCW();
				}
			}
			// Value from angle. The steps below run only when the pointer is not pinned at an end.
			m_internalValue = CalculateInternalValue(m_mouseAngle);

			if (!m_bClampedCW && !m_bClampedCCW)
			{ 
				if (m_mouseDirection == Direction.CounterClockWise)
				{
					if (m_stepSize < 1)
					{
						if (m_internalValue < m_previousValue)
						{
							// For a step below 1, moving down. Example with step 0.25 and raw
							// value 3.37: Ceiling gives 4, delta 0.63, steps 2, so the value
							// becomes 3.5. A raw value that did not fall keeps the previous value.
							decimal floor = decimal.Ceiling(m_internalValue);
							decimal delta = floor - m_internalValue;
							int steps = (int)(delta/m_stepSize);
							m_internalValue = floor - (m_stepSize*steps);
						}
						else
						{
							m_internalValue = m_previousValue;
						}
					}
					else
					{	
						decimal newVal = m_internalValue;
						// For a step of 1 or more, the value becomes the lowest list entry between
						// the new and previous values. Example with list 0..10, previous 5 and raw
						// 3.4: result 4. If no entry lies between them, the previous value is
						// kept; if the list is empty, the raw value is used.
						for (int i=0; i<m_valueList.Length; i++)
						{
							if (m_internalValue <= m_valueList[i] && m_previousValue >= m_valueList[i])
							{
								newVal = m_valueList[i];
								break;
							}
							else
							{
								newVal = m_previousValue;
							}
						}
						m_internalValue = newVal;
					}
				}
				else	// moving clockwise
				{
					if (m_stepSize < 1)
					{
						if (m_internalValue > m_previousValue)
						{
							// Example with step 0.25 and raw value 3.37 while moving up: Floor
							// gives 3, delta 0.37, steps 1, so the value becomes 3.25.
							decimal floor = decimal.Floor(m_internalValue);
							decimal delta = m_internalValue - floor;
							int steps = (int)(delta/m_stepSize);
							m_internalValue = floor + (m_stepSize*steps);
						}
						else
						{
							m_internalValue = m_previousValue;
						}
					}
					else
					{	
						decimal newVal = m_internalValue;
						// Searches from the top of the list for the highest entry between the
						// previous and new values. Example with previous 5 and raw 6.7: result 6.
						for (int i=m_valueList.Length-1; i>=0; i--)
						{
							if (m_internalValue >= m_valueList[i] && m_previousValue <= m_valueList[i])
							{
								newVal = m_valueList[i];
								break;
							}
							else
							{
								newVal = m_previousValue;
							}
						}
						m_internalValue = newVal;
					}
				}
				if (m_movement == Movement.Discrete)
				{			
					// In discrete movement the pointer and the stored cursor point jump to the
					// angle of the snapped value, not the cursor's own angle.
					m_mouseAngle = CalculateMouseAngle(m_internalValue);
					m_mousePosition = CalculatePointOnKnob(m_radius, m_scale.RadiansToDegrees(m_mouseAngle));
				}
			}

			Invalidate(m_updateRgn);

			// Input and output are both set to the snapped value. OnMouseMove compares the output
			// with m_previousValue to decide whether to notify.
			m_inputValue = m_internalValue;
			m_outputValue = m_internalValue;
		}

		protected override void GenerateDataEvents ()
		{
			base.GenerateDataEvents ();
		}

		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);

			if (!DesignMode && e.Button == MouseButtons.Left)
			{
				// move the cursor onto the knob's pointer
				Point mouseMovePoint = CalculatePointOnKnob(m_radius, m_scale.RadiansToDegrees(m_mouseAngle));
				Cursor.Position = PointToScreen(mouseMovePoint);
				if (!Capture)
				{
					Capture = true;	
				}
			}
		}

		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			
			if (!DesignMode && e.Button == MouseButtons.Left && Capture)
			{
				Capture = false;
			}
		}

		#region properties

		[Description("The control's input value")]
		public override decimal InputValue
		{
			get
			{
				return m_inputValue;
			}
			set
			{
				// The value is clamped, pinned and snapped only after loading has finished. The
				// pointer angle follows the value in every case.
				decimal newVal = value;

				if (!m_bLoading)
				{
					if (newVal > m_scale.MaxValue)
					{
						newVal = m_scale.MaxValue;
					}
					if (newVal < m_scale.MinValue)
					{
						newVal = m_scale.MinValue;
					}
					if (newVal == m_scale.MinValue)
					{
						m_bClampedCCW = true;
					}
					else
					{
						m_bClampedCCW = false;
					}
					if (newVal == m_scale.MaxValue)
					{
						m_bClampedCW = true;
					}
					else
					{
						m_bClampedCW = false;
					}
					// AdjustInputValue rounds down to the step list. Example with list 0, 0.5, 1:
					// 0.7 becomes 0.5.
					newVal = AdjustInputValue(newVal);
				}
			
				m_mouseAngle = CalculateMouseAngle(newVal);
				base.InputValue = newVal;
			}
		}

		[Description("The knob's minimum value")]
		public decimal MinValue
		{
			get 
			{
				return m_scale.MinValue;
			}
			set
			{
				m_scale.MinValue = value;
				// Lowering the range's upper end or raising its lower end pulls the current value
				// back inside. The step list is then rebuilt for the new range.
				if (m_internalValue < m_scale.MinValue)
				{
					m_internalValue = m_scale.MinValue;
				}

				UpdateValueList();
				this.Refresh();
			}
		}

		[Description("The knob's maximum value")]
		public decimal MaxValue
		{
			get 
			{
				return m_scale.MaxValue;
			}
			set
			{
				m_scale.MaxValue = value;
				if (m_internalValue > m_scale.MaxValue)
				{
					m_internalValue = m_scale.MaxValue;
				}

				UpdateValueList();
				this.Refresh();
			}
		}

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
				this.Refresh();
			}
		}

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
				this.Refresh();
			}
		}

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
				this.Refresh();
			}
		}
		
		[Description("The font used for the tick labels")]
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

		[Description("The knob's face color")]
		public Color FaceColor
		{
			get 
			{
				return m_knobColor;
			}
			set
			{
				m_knobColor = value;
				Refresh();
			}
		}
		#endregion


		internal CircularScale CircularScale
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

		#region calculation methods

		protected Point CalculatePointOnKnob(int radius, float angle)
		{
			// The angle is in degrees, and 360 is subtracted only once. Example: radius 50 at 90°
			// gives the point 50 pixels straight below the centre, because screen y grows
			// downward.
			Point p = Point.Empty;
			float a = angle;
			if (a > 360)
			{
				a -= 360;
			}
			float theta = m_scale.DegreesToRadians(a);
			float xDist = (float)Math.Cos(theta);
			float yDist = (float)Math.Sin(theta);
			p.X = m_centerPoint.X + (int)(radius * xDist);
			p.Y = m_centerPoint.Y + (int)(radius * yDist);
			return p;
		}
		
		protected float CalculateMouseAngle(Point mousePoint)
		{	
			// calculate changes in loc
			int dx = mousePoint.X - m_centerPoint.X;
			int dy = mousePoint.Y - m_centerPoint.Y;
			
			float theta = 0f;

			// theta always points towards the mouse pointer
			if (dx != 0 && dy != 0)
			{
				theta = (float)Math.Atan2(dy, dx);
			}
			else if (dx == 0 && dy == 0)
			{
				theta = 0f;
			}
			else if (dx == 0)
			{
				// On the axes, straight up gives 270° in radians rather than the −90° that Atan2
				// would return; the centre point itself gives 0.
				theta = dy > 0 ? m_scale.DegreesToRadians(90f) : m_scale.DegreesToRadians(270f);
			}
			else
			{
				theta = dx > 0 ? 0f : m_scale.DegreesToRadians(180f);
			}
			return theta;
		}

		protected float CalculateMouseAngle(decimal value)
		{	// given value, see where on knob it lies
			// Maps a value linearly onto the scale's arc. Example with range 0..10, MinAngle 135
			// and Range 270: the value 5 gives 0.5 × 270 + 135 = 270°. If MaxValue equals
			// MinValue, this decimal division throws.
			decimal normVal = (value - m_scale.minValue)/(m_scale.maxValue - m_scale.minValue);
			float displayAngle = ((float)normVal * m_scale.Range) + m_scale.MinAngle;
			return m_scale.DegreesToRadians(displayAngle);
		}

		// this does not consider when the mouse is within close proximity
		// to the center of the dial
		protected Direction CalculateMouseDirection (float currentAngle, float previousAngle)
		{
			Direction d;
			if (currentAngle == previousAngle)
			{
				// An unchanged angle keeps the last direction.
				d = m_mouseDirection;
			}
			// handle the transition from -pi to pi
			else if (previousAngle < 0 && currentAngle > 0 && previousAngle < -(float)Math.PI/2)
			{
				d = Direction.CounterClockWise;
			}
			else if (currentAngle < 0 && previousAngle > 0 && previousAngle > (float)Math.PI/2)
			{
				d = Direction.ClockWise;
			}
			else if (previousAngle > 0 && currentAngle < 0 && previousAngle > (float)Math.PI/2)
			{
				d = Direction.CounterClockWise;
			}
			else if (currentAngle > 0 && previousAngle < 0 && previousAngle > -(float)Math.PI/2)
			{
				d = Direction.CounterClockWise;
			}
			else if ((float)(currentAngle - previousAngle) < 0)
			{
				d = Direction.CounterClockWise;
			}
			else
			{
				d = Direction.ClockWise;
			}			
			return d;
		}

		protected bool InDeadZone (float mouseAngle)
		{
			// The dead zone is the gap strictly between MaxAngle and MinAngle, in radians. It can
			// be non-empty only when MaxAngle is below MinAngle.
			if (mouseAngle > m_scale.DegreesToRadians(m_scale.MaxAngle))
			{
				if (mouseAngle < m_scale.DegreesToRadians(m_scale.MinAngle))
				{
					return true;
				}
			}
			return false;
		}

		protected decimal CalculateInternalValue(float mouseAngle)
		{	
			decimal normVal;
			decimal angle = (decimal)m_scale.RadiansToDegrees(mouseAngle);
			decimal minAngle = (decimal)m_scale.MinAngle;
			decimal range = (decimal) m_scale.Range;
			// Angles below MinAngle are wrapped by adding 360. Example with MinAngle 135 and Range
			// 270: 135° gives 0, 45° gives (360 − 135 + 45) / 270 = 1, and −90° from Atan2 gives
			// 0.5.
			if (angle >= minAngle)
			{
				normVal = (angle-minAngle)/range;
			}
			else
			{	// below min val
				normVal = (360 - minAngle + angle)/range;
			}
			
			decimal val = normVal * (m_scale.maxValue-m_scale.minValue) + m_scale.minValue;
			return val;
		}

		protected void ClampMouseCW()
		{
			// Pins the pointer at the end angle and moves the real screen cursor there, so the
			// cursor cannot drift past the end of the scale.
			m_mouseAngle = m_scale.DegreesToRadians(m_scale.MaxAngle);
			m_mousePosition = CalculatePointOnKnob(m_radius, m_scale.RadiansToDegrees(m_mouseAngle));
			Cursor.Position = PointToScreen(m_mousePosition);
			m_bClampedCW = true;
		}

		protected void ClampMouseCCW()
		{
			m_mouseAngle = m_scale.DegreesToRadians(m_scale.MinAngle);
			m_mousePosition = CalculatePointOnKnob(m_radius, m_scale.RadiansToDegrees(m_mouseAngle));
			Cursor.Position = PointToScreen(m_mousePosition);
			m_bClampedCCW = true;
		}

		protected override void UpdateValueList()
		{
			// When MaxValue is not above MinValue, the previous list is kept. The integer cast
			// truncates. Example with range 0..10 and step 3: four entries, 0, 3, 6 and 9, so
			// MaxValue is included only when the range is a whole multiple of the step.
			if (m_scale.MaxValue > m_scale.MinValue)
			{
				int count = (int)((m_scale.MaxValue - m_scale.MinValue)/m_stepSize) + 1;
				m_valueList = new decimal[count];
				m_valueList[0] = m_scale.MinValue;
				for (int i=1; i<count; i++)
				{
					m_valueList[i] = m_scale.MinValue + i*m_stepSize;
				}
			}
		}

		protected decimal AdjustInputValue(decimal val)
		{
			// Because the list is ascending, this returns the largest entry not above val. A value
			// below every entry, or an empty list, is returned unchanged.
			decimal newVal = val;
			for (int i=0, count=m_valueList.Length; i<count; i++)
			{
				decimal step = m_valueList[i];
				if (val >= step)
				{
					newVal = step;
				}
			}
			return newVal;
		}


		protected override bool ShowPropertyPages()
		{
			try
			{
				// Any exception while running the editor is reported as a false result.
				KnobEditor editor = new KnobEditor();
				editor.EditComponent(null, this);
			}
			catch (Exception)
			{
				return false;
			}
			return true;
		}
		#endregion
	}


	/// <summary>
	/// Helper class for movement property in Knob
	/// </summary>
	internal class MovementProperty
	{
		private Movement m_movement;

		public MovementProperty()
		{
			// Movement defaults to Discrete.
			m_movement = Movement.Discrete;
		}

		public MovementProperty(Movement movement)
		{
			m_movement = movement;
		}

		[Description("The Knob's movement style")]
		public virtual Movement Value
		{
			get
			{
				return m_movement;
			}
			set
			{
				m_movement = value;
			}
		}
	}

	/// <summary>
	/// Helper class for decimal properties
	/// </summary>
	internal class DecimalProperty
	{
		private decimal m_value;

		public DecimalProperty()
		{
			// The value defaults to zero.
			m_value = new decimal(0);
		}

		public DecimalProperty(decimal value)
		{
			m_value = value;
		}

		public virtual decimal Value
		{
			get
			{
				return m_value;
			}
			set
			{
				m_value = value;
			}
		}
	}

	/// <summary>
	/// Helper class for 'StepSize' property in Knob
	/// </summary>
	internal class KnobStepSizeProperty : DecimalProperty
	{
		/// <summary>
		/// This override and those in the classes below only forward to the base property; they
		/// attach a Description attribute to Value.
		/// </summary>
		[Description("The minimum change in output value as the Knob is rotated")]
		public override decimal Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}

	/// <summary>
	/// Helper class for the 'BackColor' property in Knob control
	/// </summary>
	internal class KnobBackColorProperty : ColorProperty
		{
		[Description("The background color of the Knob")]
		public override Color Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}
	
	/// <summary>
	/// Helper class for FaceColor property
	/// </summary>
	internal class KnobFaceColorProperty : ColorProperty
	{
		[Description("The Knob's face color")]
		public override Color Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}

	/// <summary>
	/// Helper class for 'Value' property in Knob.
	/// </summary>
	internal class InputValueProperty : DecimalProperty
	{
		[Description("The control's initial value")]
		public override decimal Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}	
}
