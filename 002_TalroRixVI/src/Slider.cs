/*
 * Implements a designer-editable slider: the user drags a handle along a track beside a linear
 * scale, and the handle's position becomes a decimal value snapped against a step list built from
 * the scale's range and step size. Painting lays out the caption, value readout, scale and track,
 * and stores the scale rectangle, track rectangle and update region. The mouse handlers and the
 * position math then read those stored shapes, so positions only mean something after a paint. A
 * mouse press warps the cursor onto the handle and captures the mouse, and each captured move goes
 * through MoveMouse, which maps the point to a value, snaps it relative to the previous value and
 * reports any change. The InputValue setter works the other way, clamping and snapping a value and
 * placing the handle for it.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Design;
using System.Drawing;
using System.Reflection;
using System.ComponentModel.Design;

namespace TalroRix.VI
{
    /// <summary>
    /// A slider control whose value is set by dragging its handle along a scale
    /// </summary>
    [ToolboxBitmap(typeof(Slider))]
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    [Editor(typeof(SliderEditor), typeof(System.ComponentModel.ComponentEditor))]
    [LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
    public class Slider : BaseOutputControl
    {
        private System.ComponentModel.Container components;

        /// <summary>
        /// Holds the range, ticks and labels; the range, tick and label properties below all read
        /// and write through this object.
        /// </summary>
        private LinearScale m_scale = null;
        /// <summary>
        /// Scale area from the last paint, inset 12 px at both ends of the slider's length; its
        /// ends are the handle positions for the minimum and the maximum.
        /// </summary>
        private Rectangle m_scaleRectangle;
        /// <summary>
        /// Track area from the last paint, beside the scale; its centre line gives the handle's
        /// position across the slider.
        /// </summary>
        private Rectangle m_sliderRectangle;

        private Orientation m_orientation;

        private bool m_bShowTicks;
        /// <summary>
        /// Centre of the handle in client coordinates; during a drag it follows the mouse,
        /// otherwise it is recomputed from the value.
        /// </summary>
        private Point m_mousePosition;
        private Point m_previousMousePosition;

        /// <summary>
        /// True from control creation until the first drag, while paints place the handle from the
        /// input value rather than from the mouse.
        /// </summary>
        private bool m_bUseInitialValue;

        public Slider()
        {
            CheckLicense();

            m_scale = new LinearScale(AxisPlacement.Left);

            m_bShowTicks = true;
            m_scale.LabelsVisible = true;
            m_scale.LabelPrecision = 0;
            m_previousMousePosition = new Point(0, 0);

            m_bUseInitialValue = false;

            m_controlSurface = ControlSurface.Highlighted;
            m_border = Border.Etched;
            // Stays true until InitLayout, so values the designer sets during initialisation are
            // stored without clamping or snapping.
            m_bLoading = true;

            m_orientation = Orientation.Veritcal;
            m_internalValue = m_inputValue = m_outputValue = m_scale.MinValue;
            m_strHelpUrl = "Controls\\GUI\\Slider_control.htm";

            // The step list has to exist before InputValue or OnCreateControl snap anything
            // against it.
            UpdateValueList();
        }

        private void InitializeComponent()
        {
        }
		#region Dispose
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
		#endregion 

        /// <summary>
        /// Taller than wide, so OnResize keeps a new control vertical.
        /// </summary>
        protected override Size DefaultSize
		{
			get
			{
                return new System.Drawing.Size(64, 200);
			}
		}

		#region InitLayout, OnCreateControl, OnResize

		protected override void InitLayout()
		{
			base.InitLayout ();
			// From here on, InputValue clamps and snaps what it is given.
			m_bLoading = false;

		} // InitLayout

		protected override void OnCreateControl ()
		{
			base.OnCreateControl ();
			// Until the first drag, paints place the handle from the input value.
			m_bUseInitialValue = true;

			// ensure that our initial value is within bounds
			if (m_inputValue > m_scale.MaxValue)
				m_inputValue = m_scale.MaxValue;
			if (m_inputValue < m_scale.MinValue)
				m_inputValue = m_scale.MinValue;

			m_scale.DesignMode=DesignMode;
			m_mousePosition= CalculateSliderPosition(m_inputValue);
            
            // At run time the value is snapped down to the step list, and m_previousValue is
            // seeded so that the first drag compares against the starting value.
            if (!DesignMode)
			{
				m_internalValue = AdjustInputValue(m_inputValue);
                m_previousValue = m_internalValue;
			} 
		} // OnCreateControl

		protected override void OnResize(System.EventArgs e)
		{
			base.OnResize(e);
			// The 20 px minimum applies only in the designer.
			if (DesignMode)
			{
				this.Height = Math.Max(this.Height,20);
				this.Width = Math.Max(this.Width,20);
			}
			// Orientation follows the aspect ratio: a control taller than wide draws vertically,
			// and a square or wider one draws horizontally.
			if (this.Height > this.Width)
				m_orientation = Orientation.Veritcal;
			else
				m_orientation = Orientation.Horizontal;

			Refresh();
		} // OnResize

		#endregion
        
                /// <summary>
        /// Overridden to custoimize the control's painting
        /// </summary>
        /// <param name="e">Event data</param>
        protected override void OnPaintBackground(System.Windows.Forms.PaintEventArgs e){
            }


		[Obfuscation(Exclude=false)]
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
            	// Everything is drawn through the buffer's Graphics, and Flush at the end runs
            	// after both the normal path and the fallback path.
            	Rectangle drawingRectangle = ClientRectangle ;
                PaintBuffer paintBuffer = new PaintBuffer(e, drawingRectangle);
                Graphics g = paintBuffer.Graphics;

            try
			{
				// draw the background
				g.FillRectangle(new SolidBrush(BackColor),drawingRectangle);
                
		
				// draws the surface properties
				if (m_controlSurface == ControlSurface.Highlighted)
				{
					using (System.Drawing.Drawing2D.LinearGradientBrush surfaceBrush
						= new System.Drawing.Drawing2D.LinearGradientBrush(
						drawingRectangle,
						Color.FromArgb(120,Color.WhiteSmoke),
                        Color.FromArgb(120,GDIHelper.DarkenBy(BackColor,64)),
						System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
						)
					{
						g.FillRectangle(surfaceBrush,drawingRectangle);
					}
				}

				// draw the outer border
                Rectangle borderRectangle = drawingRectangle;
                borderRectangle.Width  -= 1;
                borderRectangle.Height -= 1;
                GDIHelper.DrawBorder(g, BackColor, borderRectangle, m_border, 2);
                g.SmoothingMode=System.Drawing.Drawing2D.SmoothingMode.HighQuality;

				Rectangle controlRectangle = drawingRectangle;
				// Check property settings and caluculate the rectangles for drawing
				if (m_caption.Visible)
				{
					m_caption.Rectangle = CalculateCaptionRectangle(drawingRectangle);
					m_caption.Draw(g,m_caption.Rectangle);
					// The caption takes its height from the control area, and a top caption also
					// pushes that area down by the same height.
					controlRectangle.Height -= m_caption.Rectangle.Height;
					if (m_caption.Placement == CaptionPlacement.Top)
						controlRectangle.Offset(0,m_caption.Rectangle.Height);
				}
				string displayValue = GetDisplayValue(m_internalValue);
				if (m_displayValue.Visible)
				{
					m_displayValue.Rectangle=CalculateValueRectangle(g,ClientRectangle,m_caption.Rectangle,displayValue);
					// The readout's height is likewise taken from the bottom of the control area.
					controlRectangle.Height -= m_displayValue.Rectangle.Height;
					m_displayValue.Rectangle.Offset(0,-2);
				}

			    
				// Margins are 6 px all round without ticks; with ticks the slider's length gets 12
				// px per side, except for a vertical slider with a caption, which keeps 6.
				if(!m_bShowTicks)
				{
					controlRectangle.Inflate(-6,-6);
				}
				else if (m_orientation == Orientation.Veritcal)
				{
					if (m_caption.Visible)
						controlRectangle.Inflate(-6,-6);
					else
						controlRectangle.Inflate(-6,-12);
				}
				else
				{
					controlRectangle.Inflate(-12,-6);
				}

				if (m_orientation == Orientation.Veritcal)
					DrawVerticalSlider(g,controlRectangle);
				else
					DrawHorizontalSlider(g,controlRectangle);
				
				if (m_displayValue.Visible
					&& m_displayValue.Rectangle!=Rectangle.Empty)
				{
					m_displayValue.Draw(g,m_displayValue.Rectangle,displayValue);
					
					// Adding the readout to the update region makes MoveMouse's invalidation
					// repaint the number as well as the track, and makes the pointer a hand over
					// the number too.
					m_updateRgn.Union(m_displayValue.Rectangle);
				}
			}
			catch(Exception exp)
			{
                // Any drawing failure leaves a plain background with a black outline, rather than
                // a half-drawn control or an exception escaping the paint handler.
                string msg = exp.Message;
                Rectangle drawingRectangle2 = ClientRectangle;
				g.SmoothingMode=System.Drawing.Drawing2D.SmoothingMode.None;
				g.FillRectangle(new SolidBrush(BackColor),drawingRectangle2);
				g.DrawRectangle(Pens.Black,drawingRectangle2);
			}

            paintBuffer.Flush();
		}
        
       

		#region Event handlers

		/// <summary>
		/// Handler for OnMouseDown event. 
		/// Forces the mouse cursor to refocus on the sliders handle
		/// </summary>
		/// <param name="e">Seent data</param>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown (e);

			if (!DesignMode && e.Button ==MouseButtons.Left)
			{
				Point p;

				// Before the first drag the handle sits at the value's position; afterwards it
				// sits where the last drag left it.
				if (m_bUseInitialValue)
					p= CalculateSliderPosition(m_internalValue);
				else
					p=m_mousePosition;

				// A horizontal handle is put back on the track's middle row so that the cursor
				// lands on it.
				if (m_orientation == Orientation.Horizontal)
				{
					p.Y = m_sliderRectangle.Top + m_sliderRectangle.Height/2;
				}
				// Warping the cursor onto the handle and capturing the mouse makes every drag
				// start from the handle, wherever the press happened.
				Cursor.Position = PointToScreen(p);
				if (!Capture)
					Capture=true;
			}
		}

		/// <summary>
		/// Hander for the OnMouseMove event
		/// This events is handled only if the mouse is within 
		/// the slider's handle area
		/// </summary>
		/// <param name="e">Event data</param>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove (e);

			if (!DesignMode && m_updateRgn !=null)
			{

				Point p = new Point(e.X,e.Y);

				// The pointer shows a hand over the track and the readout, and for the whole drag
				// while the mouse is captured.
				if (m_updateRgn.IsVisible(p)||Capture)
				{
					if (Cursor != Cursors.Hand)
						Cursor =Cursors.Hand;
				}
				else
				{
					if (Cursor != Cursors.Arrow)
						Cursor = Cursors.Arrow;
				}

				// Only captured moves that really change position drive the slider; the point is
				// compared with the handle position that MoveMouse last stored.
				if (Capture && m_mousePosition!=p)
				{
					m_bUseInitialValue = false;
					MoveMouse(p);
					// The change is reported through PropertySet only when the snapped value
					// differs, so moves within one step stay silent; the new value then becomes
					// the reference for the next snap.
					if (m_outputValue !=m_previousValue)
                    {
						PropertySet("InputValue");
                    }
					m_previousValue = m_outputValue;

				}
			}
		}
		#endregion

		#region Data event

		protected override void GenerateDataEvents()
		{
			base.GenerateDataEvents();
		}

		#endregion

		#region Properties

		[Description("The control's input value")]
		public override decimal InputValue
		{
			get
			{
				return m_inputValue;
			}
			set
			{
				decimal newValue = value;
				// While loading, the value is stored as given and OnCreateControl clamps it later.
				// Otherwise it is clamped to the range and snapped down to the step list: with
				// steps 0, 3, 6, 9, an input of 7 becomes 6 and 12 becomes 9.
				if (!m_bLoading)
				{
					if (newValue > m_scale.MaxValue)
						newValue = m_scale.MaxValue;
					if (newValue < m_scale.MinValue)
						newValue = m_scale.MinValue;
					newValue = AdjustInputValue(newValue);
				}
				// The handle position is recomputed on every set, so the next paint or mouse press
				// uses it.
				m_mousePosition = CalculateSliderPosition(newValue);
				base.InputValue = newValue;
			}
		}

		[Description("The Slider's minimum value")]
		public decimal MinValue
		{
			get { return m_scale.MinValue; }
			set
			{
				// Only m_internalValue is pulled inside the new bound, and the step list is
				// rebuilt for the new range.
				m_scale.MinValue = value;
				if (m_internalValue < m_scale.MinValue)
					m_internalValue = m_scale.MinValue;
				UpdateValueList();
				Refresh();
			}
		}

		[Description("The Slider's maximum value")]
		public decimal MaxValue
		{
			get { return m_scale.MaxValue; }
			set
			{
				// Mirrors MinValue: m_internalValue is pulled down to the new bound and the step
				// list is rebuilt.
				m_scale.MaxValue = value;
				if (m_internalValue > m_scale.MaxValue)
					m_internalValue = m_scale.MaxValue;
				UpdateValueList();
				Refresh();
			}
		}

		[Description("The number of major ticks between the two end points")]
		public int MajorTickCount
		{
			get { return m_scale.MajorTickCount; }
			set
			{
				m_scale.MajorTickCount = value;
				Refresh();
			}
		}

		[Description("The number of mninor ticks between each major tick")]
		public int MinorTickCount
		{
			get { return m_scale.MinorTickCount; }
			set
			{
				m_scale.MinorTickCount = value;
				Refresh();
			}
		}

		public bool ShowTicks
		{
			get { return m_bShowTicks; }
			set
			{
				// Hiding ticks also hides labels, but showing ticks again leaves labels hidden
				// until ShowLabels is set.
				m_bShowTicks = value;
				// labels cannot be shown without ticks
				if (!value)
					m_scale.LabelsVisible = value;
				Refresh();
			}
		}

		public bool ShowLabels
		{
			get { return m_scale.LabelsVisible; }
			set
			{
				m_scale.LabelsVisible = value;
				Refresh();
			}
		}

		[Description("The number of significant digits displayed by the tick labels")]
		public int LabelPrecision
		{
			get { return m_scale.LabelPrecision; }
			set
			{
				m_scale.LabelPrecision = value;
				Refresh();
			}
		}

		[Description("The font used for the tick labels")]
		public Font LabelFont
		{
			get { return m_scale.LabelFont; }
			set
			{
				m_scale.LabelFont = value;
				Refresh();
			}
		}

		[Description("The color used for the tick labels")]
		public Color TickLabelColor
		{
			get { return m_scale.TickLabelColor; }
			set
			{
				m_scale.TickLabelColor = value;
				Refresh();
			}
		}

		[Description("The color used for the major ticks")]
		public Color MajorTickColor
		{
			get { return m_scale.MajorTickColor; }
			set
			{
				m_scale.MajorTickColor = value;
				Refresh();
			}
		}

		[Description("The color used for the minor ticks")]
		public Color MinorTickColor
		{
			get { return m_scale.MinorTickColor; }
			set
			{
				m_scale.MinorTickColor = value;
				Refresh();
			}
		}

		internal LinearScale LinearScale
		{
			get { return m_scale; }
			set { m_scale = value; }
		}

		#endregion

		#region Helpers


		/// <summary>
		/// Moves the slider's handle to the specified mouse position
		/// and updates the slider's value accordingly
		/// </summary>
		/// <param name="p">The new mouse position</param>
		[Obfuscation(Exclude=false)]
		protected void MoveMouse(Point p)
		{
			Direction moveDirection;

			// The new point becomes the handle position. Vertically, a growing Y (toward the
			// minimum end) counts as Down; horizontally, a shrinking X counts as Down.
			m_previousMousePosition = m_mousePosition;

			m_mousePosition.X = p.X;
			m_mousePosition.Y = p.Y;

			if (m_orientation == Orientation.Veritcal)
				moveDirection =(m_mousePosition.Y > m_previousMousePosition.Y )? Direction.Down : Direction.Up;
			else
				moveDirection =m_mousePosition.X < m_previousMousePosition.X ? Direction.Down : Direction.Up;

			// Moving toward the minimum past the scale's end pins the handle to that end and warps
			// the cursor back onto it, so dragging beyond the end stops there; the Up branch does
			// the same at the maximum end.
			if (moveDirection == Direction.Down)
			{
				if (m_orientation == Orientation.Veritcal && m_mousePosition.Y >= m_scaleRectangle.Bottom)
				{
					m_mousePosition.X =  m_sliderRectangle.X + m_sliderRectangle.Width/2;
					m_mousePosition.Y = m_scaleRectangle.Bottom;
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				else if (m_orientation == Orientation.Horizontal && m_mousePosition.X <= m_scaleRectangle.Left)
				{
					m_mousePosition.X = m_scaleRectangle.Left;

					m_mousePosition.Y = m_sliderRectangle.Top + m_sliderRectangle.Height/2;
					
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				m_previousMousePosition = m_mousePosition;
			}
			else
			{
				if (m_orientation == Orientation.Veritcal && m_mousePosition.Y <= m_scaleRectangle.Top)
				{
					m_mousePosition.X =  m_sliderRectangle.X + m_sliderRectangle.Width/2;
					
					m_mousePosition.Y = m_scaleRectangle.Top;
					
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				else if (m_orientation == Orientation.Horizontal && m_mousePosition.X >= m_scaleRectangle.Right)
				{
					m_mousePosition.X =  m_scaleRectangle.Right;
					
					m_mousePosition.Y = m_sliderRectangle.Top + m_sliderRectangle.Height/2;
					
					Cursor.Position = PointToScreen(m_mousePosition);
				}

				m_previousMousePosition = m_mousePosition;
			}

			m_internalValue = CalculateInternalValue(m_mousePosition);

			// Snapping compares the raw value with the last output, and a raw value below it
			// counts as moving toward the minimum.
			if (m_outputValue > m_internalValue)
			{
				// For steps of 1 or less, the grid is counted from a whole number. Moving down
				// from a higher previous value, a raw 4.37 with step 0.25 gives ceiling 5, delta
				// 0.63 and 2 whole steps, so 4.5, the step at or above the raw value. A raw value
				// that is not below the previous value keeps the previous value.
				if (m_stepSize <= 1)
				{
					if(m_internalValue < m_previousValue)
					{
						decimal m_internalCeiling = (decimal)Math.Ceiling((double)m_internalValue);
						decimal delta = m_internalCeiling-m_internalValue;
						int steps = (int)(delta/m_stepSize);
						m_internalValue = m_internalCeiling - m_stepSize*steps;
					}
					else
						m_internalValue = m_previousValue;
				}
				else
				{
					// Larger steps use the ascending step list, and the first entry between the
					// raw and previous values wins: with 0, 5, 10, 15, previous 15 and raw 7.3,
					// the result is 10. If no entry lies between them, the previous value is kept.
					decimal tempVal = m_internalValue;
					for (int i=0;i< m_valueList.Length; i++)
					{
						if (m_internalValue <=m_valueList[i] && m_previousValue>=m_valueList[i])
						{
							tempVal = m_valueList[i];
							break;
						}
						else
							tempVal = m_previousValue;
					}
					m_internalValue = tempVal;
				}
			}
			else
			{
				if (m_stepSize <= 1)
				{
					// Moving up mirrors this: a raw 4.37 with step 0.25 and a lower previous value
					// gives floor 4, delta 0.37 and one step, so 4.25, the step at or below the
					// raw value.
					if(m_internalValue > m_previousValue)
					{
						decimal m_internalFloor = (decimal)Math.Floor((double)m_internalValue);
						decimal delta = m_internalValue-m_internalFloor;
						int steps = (int)(delta/m_stepSize);
						m_internalValue = m_internalFloor + m_stepSize*steps;
					}
					else
						m_internalValue = m_previousValue;
				}
				else
				{
					// The list is scanned from the top, taking the largest entry between the
					// previous and raw values, so previous 0 and raw 7.3 give 5.
					decimal tempVal = m_internalValue;
					for (int i=m_valueList.Length-1;i>=0; i--)
					{
						if (m_internalValue >=m_valueList[i] && m_previousValue<=m_valueList[i])
						{
							tempVal = m_valueList[i];
							break;
						}
						else
							tempVal = m_previousValue;
					}
					m_internalValue = tempVal;
				}
			}

			// In discrete movement the handle jumps to the snapped value's position; otherwise it
			// stays under the pointer while the value still snaps.
			if(m_movement == Movement.Discrete)
			{
				m_mousePosition = CalculateSliderPosition(m_internalValue);
			}

			// Only the track and readout region is repainted.
			Invalidate(m_updateRgn);

			// Input and output both take the snapped value, and OnMouseMove compares the output
			// with m_previousValue to decide whether to report it.
			m_inputValue = m_internalValue;
			m_outputValue = m_internalValue;

		}

		/// <summary>
		/// Draws the scale, track and handle of a vertical slider
		/// </summary>
		/// <param name="g">Graphics to draw on</param>
		/// <param name="drawingRectangle">Area available for the slider</param>
		[Obfuscation(Exclude=false)]
		protected void DrawVerticalSlider(Graphics g, Rectangle drawingRectangle)
		{
			// The placement is set on every draw because the same scale object serves both
			// orientations.
			m_scale.Placement = AxisPlacement.Left;
			m_scaleRectangle = drawingRectangle;

			// the scale
			if (m_bShowTicks)
			{
				float labelSize;
				if (m_scale.LabelsVisible)
					labelSize = m_scale.GetMaxLabelSize(g);
				else
					labelSize = 2f;
				// The scale is as wide as its widest label plus one font height (2 px plus a font
				// height without labels). It is 12 px shorter at each end, so the handle, 21 px
				// long after its 2 px inset, overhangs each scale end by 10 px and still stays on
				// the track.
				m_scaleRectangle.Width = (int)labelSize + m_scale.LabelFont.Height;
				m_scaleRectangle.Inflate(0,-12);
				m_scale.Draw(g,m_scaleRectangle);
			}
			else
			{
				m_scaleRectangle.Width = 0;
				m_scaleRectangle.Inflate(0,-12);
			}

			// the track
			m_sliderRectangle = drawingRectangle;
			// The track takes the rest of the width, 2 px right of the scale, and a zero width is
			// raised to 2 so that the gradient brush below gets a non-empty rectangle.
			m_sliderRectangle.X = m_scaleRectangle.Right + 2;
			m_sliderRectangle.Width = drawingRectangle.Width - m_scaleRectangle.Width - 2;
			if (m_sliderRectangle.Width == 0)
				m_sliderRectangle.Width = 2;

			g.FillRectangle(new SolidBrush(GDIHelper.DarkenBy(BackColor,16)),m_sliderRectangle);
			using (System.Drawing.Drawing2D.LinearGradientBrush trackBrush
				= new System.Drawing.Drawing2D.LinearGradientBrush(
				m_sliderRectangle,
				Color.FromArgb(100,Color.WhiteSmoke),
				Color.FromArgb(100,GDIHelper.DarkenBy(BackColor,64)),
				System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
				)
			{
				g.FillRectangle(trackBrush,m_sliderRectangle);
			}
			GDIHelper.DrawBorder(g,BackColor,m_sliderRectangle,Border.Sunken,2);

			using (System.Drawing.Drawing2D.GraphicsPath sliderPath = new System.Drawing.Drawing2D.GraphicsPath())
			{
				sliderPath.AddRectangle(m_sliderRectangle);
				// The update region is rebuilt from the track on every paint; hover tests and
				// MoveMouse's invalidation use it, and OnPaint may add the readout to it.
				m_updateRgn = new Region(sliderPath);
			}

			// the groove the handle runs in
			Rectangle grooveRectangle = Rectangle.Empty;
			grooveRectangle.X = m_sliderRectangle.X + m_sliderRectangle.Width/2;
			grooveRectangle.Y = m_scaleRectangle.Y;
			grooveRectangle.Width = 2;
			grooveRectangle.Height = m_scaleRectangle.Height;
			GDIHelper.DrawBorder(g,Color.DarkGray,grooveRectangle,Border.Sunken,1);

			// In the designer and before the first drag, the handle is placed from the input
			// value, so it follows resizes and range changes; during a drag it keeps the mouse
			// position.
			if (DesignMode || m_bUseInitialValue)
				m_mousePosition = CalculateSliderPosition(m_inputValue);

			// the handle
			Rectangle handleRectangle = Rectangle.Empty;
			handleRectangle.X = m_sliderRectangle.X;
			handleRectangle.Y = m_sliderRectangle.Y;
			handleRectangle.Width = m_sliderRectangle.Width;
			handleRectangle.Height = 25;
			handleRectangle.Inflate(-2,-2);
			// The handle is centred on the handle position's Y.
			handleRectangle.Y = m_mousePosition.Y - handleRectangle.Height/2;
			if (handleRectangle.Width == 0)
				handleRectangle.Width = 2;

			// the handle's shadow, clipped to the track
			Region previousClip = g.Clip;
			g.Clip = new Region(m_sliderRectangle);
			Rectangle shadowRectangle = handleRectangle;
			shadowRectangle.Offset(3,4);
			g.FillRectangle(new SolidBrush(Color.FromArgb(100,Color.Gray)),shadowRectangle);
			g.Clip = previousClip;

			g.FillRectangle(new SolidBrush(BackColor),handleRectangle);
			using (System.Drawing.Drawing2D.LinearGradientBrush handleBrush
				= new System.Drawing.Drawing2D.LinearGradientBrush(
				handleRectangle,
				Color.FromArgb(120,Color.WhiteSmoke),
				Color.FromArgb(120,GDIHelper.DarkenBy(BackColor,64)),
				System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
				)
			{
				g.FillRectangle(handleBrush,handleRectangle);
			}

			// the handle's grip line
			Point[] gripLine = new Point[2];
			// Two adjacent lines, light below and tick-coloured above, form the grip mark across
			// the handle's middle.
			gripLine[0].X = handleRectangle.Left;
			gripLine[0].Y = handleRectangle.Top + handleRectangle.Height/2 + 1;
			gripLine[1].X = handleRectangle.Right;
			gripLine[1].Y = gripLine[0].Y;
			g.DrawLines(new Pen(Color.WhiteSmoke,1f),gripLine);
			gripLine[0].Y -= 1;
			gripLine[1].Y -= 1;
			g.DrawLines(new Pen(m_scale.MajorTickColor,1f),gripLine);

			GDIHelper.DrawBorder(g,BackColor,handleRectangle,Border.Raised,1);
		}

		/// <summary>
		/// Draws the scale, track and handle of a horizontal slider
		/// </summary>
		/// <param name="g">Graphics to draw on</param>
		/// <param name="drawingRectangle">Area available for the slider</param>
		[Obfuscation(Exclude=false)]
		protected void DrawHorizontalSlider(Graphics g, Rectangle drawingRectangle)
		{
			m_scale.Placement = AxisPlacement.Top;
			m_scaleRectangle = drawingRectangle;

			// the scale
			if (m_bShowTicks)
			{
				// With labels the scale is two font heights tall, otherwise one; as in the
				// vertical layout, it is inset 12 px at each end.
				int scaleHeight;
				if (m_scale.LabelsVisible)
					scaleHeight = 2*m_scale.LabelFont.Height;
				else
					scaleHeight = m_scale.LabelFont.Height;
				m_scaleRectangle.Height = scaleHeight;
				m_scaleRectangle.Inflate(-12,0);
				m_scale.Draw(g,m_scaleRectangle);
			}
			else
			{
				m_scaleRectangle.Height = 0;
				m_scaleRectangle.Inflate(-12,0);
			}

			// the track
			m_sliderRectangle = drawingRectangle;
			// The track sits 2 px below the scale and takes the remaining height.
			m_sliderRectangle.Y = m_scaleRectangle.Bottom + 2;
			m_sliderRectangle.Height = drawingRectangle.Height - m_scaleRectangle.Height - 2;
			if (m_sliderRectangle.Height == 0)
				m_sliderRectangle.Height = 2;

			g.FillRectangle(new SolidBrush(GDIHelper.DarkenBy(BackColor,16)),m_sliderRectangle);
			using (System.Drawing.Drawing2D.LinearGradientBrush trackBrush
				= new System.Drawing.Drawing2D.LinearGradientBrush(
				m_sliderRectangle,
				Color.FromArgb(100,GDIHelper.DarkenBy(BackColor,64)),
				Color.FromArgb(100,Color.WhiteSmoke),
				System.Drawing.Drawing2D.LinearGradientMode.Vertical)
				)
			{
				g.FillRectangle(trackBrush,m_sliderRectangle);
			}
			GDIHelper.DrawBorder(g,BackColor,m_sliderRectangle,Border.Sunken,2);

			using (System.Drawing.Drawing2D.GraphicsPath sliderPath = new System.Drawing.Drawing2D.GraphicsPath())
			{
				sliderPath.AddRectangle(m_sliderRectangle);
				m_updateRgn = new Region(sliderPath);
			}

			// the groove the handle runs in
			Rectangle grooveRectangle = Rectangle.Empty;
			grooveRectangle.X = m_scaleRectangle.X;
			grooveRectangle.Y = m_sliderRectangle.Y + m_sliderRectangle.Height/2;
			grooveRectangle.Width = m_scaleRectangle.Width;
			grooveRectangle.Height = 2;
			GDIHelper.DrawBorder(g,Color.DarkGray,grooveRectangle,Border.Sunken,1);

			if (DesignMode || m_bUseInitialValue)
				m_mousePosition = CalculateSliderPosition(m_inputValue);

			// the handle
			Rectangle handleRectangle = Rectangle.Empty;
			handleRectangle.X = m_sliderRectangle.X;
			handleRectangle.Y = m_sliderRectangle.Y;
			handleRectangle.Height = m_sliderRectangle.Height;
			handleRectangle.Width = 25;
			handleRectangle.Inflate(-2,-2);
			handleRectangle.X = m_mousePosition.X - handleRectangle.Width/2;

			// the handle's shadow, clipped to the track
			Region previousClip = g.Clip;
			// Here the shadow's clip is also trimmed by 2 px at the top and bottom of the track.
			Rectangle clipRectangle = m_sliderRectangle;
			clipRectangle.Inflate(0,-2);
			g.Clip = new Region(clipRectangle);
			Rectangle shadowRectangle = handleRectangle;
			shadowRectangle.Offset(3,2);
			g.FillRectangle(new SolidBrush(Color.FromArgb(100,Color.Gray)),shadowRectangle);
			g.Clip = previousClip;

			g.FillRectangle(new SolidBrush(BackColor),handleRectangle);
			using (System.Drawing.Drawing2D.LinearGradientBrush handleBrush
				= new System.Drawing.Drawing2D.LinearGradientBrush(
				handleRectangle,
				Color.FromArgb(120,Color.WhiteSmoke),
				Color.FromArgb(120,GDIHelper.DarkenBy(BackColor,64)),
				System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
				)
			{
				g.FillRectangle(handleBrush,handleRectangle);
			}

			// the handle's grip line
			Point[] gripLine = new Point[2];
			// The grip mark runs vertically through the handle's centre.
			gripLine[0].X = (handleRectangle.Left + handleRectangle.Right)/2 + 1;
			gripLine[0].Y = handleRectangle.Top;
			gripLine[1].X = gripLine[0].X;
			gripLine[1].Y = handleRectangle.Bottom;
			g.DrawLines(new Pen(Color.WhiteSmoke,1f),gripLine);
			gripLine[0].X -= 1;
			gripLine[1].X -= 1;
			g.DrawLines(new Pen(m_scale.MajorTickColor,1f),gripLine);

			GDIHelper.DrawBorder(g,BackColor,handleRectangle,Border.Raised,1);
		}

		/// <summary>
		/// Calculates the slider's mouse position for the
		/// specified slider value
		/// </summary>
		/// <param name="sliderValue">The sliders current value</param>
		/// <returns></returns>
		[Obfuscation(Exclude=false)]
		protected Point CalculateSliderPosition(decimal sliderValue)
		{
			// Maps a value linearly onto the scale rectangle from the last paint, with the track's
			// centre as the other coordinate. A vertical slider runs from Bottom at the minimum to
			// Top at the maximum: with Top 12, Bottom 188 and range 0 to 100, the value 25 gives
			// 188 − 0.25 × 176 = 144. A horizontal slider runs from Left to Right, and fractions
			// are cut off by the int cast.
			decimal minValue = m_scale.MinValue;
			decimal maxValue = m_scale.MaxValue;

			decimal val = (sliderValue - minValue)/(maxValue - minValue);
			decimal pos;
			Point p;
			if (m_orientation == Orientation.Veritcal)
			{
				pos =  (decimal)m_scaleRectangle.Bottom 
					- (val)*(decimal)(m_scaleRectangle.Bottom - m_scaleRectangle.Top);
				p = Point.Empty;
				p.X= (m_sliderRectangle.Left + m_sliderRectangle.Right)/2;
				p.Y = (int)pos;

				return p;
			}
			else
			{
				pos =  (decimal)m_scaleRectangle.Left
					+ (val)*(decimal)(m_scaleRectangle.Right - m_scaleRectangle.Left);
				p = Point.Empty;
				p.Y= (m_sliderRectangle.Top + m_sliderRectangle.Bottom)/2;
				p.X = (int)pos;
				return p;
			}
		}

		/// <summary>
		/// Calculate's the slidr's value for the specified position of the mouse
		/// </summary>
		/// <param name="mousePosition">The sliders mouse position</param>
		/// <returns></returns>
		[Obfuscation(Exclude=false)]
		protected decimal CalculateInternalValue(Point mousePosition)
		{
			decimal minValue = m_scale.MinValue;
			decimal maxValue = m_scale.MaxValue;

			decimal val;
			decimal sliderVal;

			if (m_orientation == Orientation.Veritcal)
			{
				// Inverse of CalculateSliderPosition, with no clamping: Y 144 on the same 12 to
				// 188 scale gives (188 − 144) / 176 = 0.25, so 25 in a 0 to 100 range, and points
				// past the ends give values outside the range.
				val = ((decimal)m_scaleRectangle.Bottom - (decimal)mousePosition.Y )/
					((decimal)m_scaleRectangle.Bottom - (decimal)m_scaleRectangle.Top) ;
				sliderVal = minValue + val*(maxValue - minValue);
				return sliderVal;
			}
			else
			{
				val = ((decimal)mousePosition.X  - (decimal)m_scaleRectangle.Left)/
					((decimal)m_scaleRectangle.Right - (decimal)m_scaleRectangle.Left) ;
				sliderVal = minValue + val*(maxValue - minValue);
				return sliderVal;
			}
		}


        protected override void UpdateValueList()
        {
            // The list holds every value reachable from the minimum in whole steps up to the
            // maximum. Range 0 to 10 with step 2.5 gives 5 entries: 0, 2.5, 5, 7.5, 10. With step
            // 3 the count is cut to 3 + 1, giving 0, 3, 6, 9, so the maximum itself is left out.
            // An empty or inverted range leaves the previous list in place.
            if (m_scale.MaxValue > m_scale.MinValue)
            {
                int numberOfValues = (int)((m_scale.MaxValue - m_scale.MinValue) / m_stepSize)+1;
                m_valueList = new decimal[numberOfValues];
                m_valueList[0] = m_scale.MinValue;
                for (int i = 1; i < numberOfValues; i++)
                {
                    m_valueList[i] = m_scale.MinValue + i * m_stepSize;
                }
            }
        }

		/// <summary>
		/// Adjusts the control's input value to fall within the control's
		/// value range. If the control is using a range list, it also ensures 
		/// that the input value falls within the list.
		/// </summary>
        /// <param name="val">Value to be adjusted</param>
		/// <returns></returns>
		protected decimal AdjustInputValue(decimal val)
		{
			decimal newValue=val;
            int numVals = m_valueList.Length;
            // Because the list is ascending, the last entry not above val wins, which snaps down:
            // with 0, 3, 6, 9, a val of 7 gives 6. A val below every entry, or an empty list,
            // returns val unchanged.
            for (int i = 0; i < numVals; i++)
            {
                decimal item = m_valueList[i];
                if (val >= item)
                    newValue = item;
            }


            return newValue;
		}

        #endregion

		#region ShowPropertyPages
		/// <summary>
		/// Overridden to show the property editor
		/// </summary>
		/// <returns></returns>
		protected override bool ShowPropertyPages()
		{
			try
			{
                // The editor opens only in the designer; elsewhere nothing happens and true is
                // still returned, while any exception from the editor turns into false.
                if (DesignMode)
                {

                    SliderEditor dlg = new SliderEditor();
                    dlg.EditComponent(null, this);
                }
			}
			catch(Exception)
			{
				return false;
			}
			return true;
		}

		#endregion

        /// <summary>
        /// OnResize picks the value, and layout, drag direction and position math all branch on it.
        /// </summary>
        private enum Orientation
        {
            Horizontal = 0,
            Veritcal = 1
        }
	}
}
