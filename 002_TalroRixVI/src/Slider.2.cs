/*
 * Implements a Windows Forms slider that keeps its knob position and its value in step. Painting
 * lays out a scale rectangle and a groove rectangle, and the mouse handlers convert pointer
 * positions on those rectangles into values and back. OnResize picks vertical or horizontal layout
 * from the control's aspect ratio. Each paint rebuilds m_scaleRectangle, m_sliderRectangle and
 * m_updateRgn for the mouse code to use. A left press warps the cursor onto the knob and captures
 * the mouse; each later move runs MoveMouse, which clamps the pointer to the track, converts it to
 * a value, limits that value to the step grid or value list, and reports changes through
 * PropertySet("InputValue").
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.Windows.Forms.Design;

using TalroRix.VI;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for Slider.
	/// </summary>
	[ToolboxBitmap(typeof(Slider))]
	[LicenseProvider(typeof(TalroRix.TalroRixLicenseProvider))]
	[Editor(typeof(SliderEditor), typeof(ComponentEditor))]
	public class Slider : BaseOutputControl
	{
		#region Constants

		/// <summary>
		/// Chosen in OnResize from the control's shape: taller than wide gives Veritcal, otherwise
		/// Horizontal, including a square control.
		/// </summary>
		private enum Orientation
		{
			Horizontal,
			Veritcal
		}

		#endregion
		#region Locals

		private System.ComponentModel.Container components = null;

		//Slider
		private LinearScale m_scale;

		/// <summary>
		/// Span of the scale along which values map to pixels, rebuilt on every paint with 12 px
		/// trimmed from each end; value/position conversions and pointer clamping all measure
		/// against it.
		/// </summary>
		private Rectangle m_scaleRectangle;
		/// <summary>
		/// Groove area beside or below the scale; its centre line is where the knob and the warped
		/// cursor are placed.
		/// </summary>
		private Rectangle m_sliderRectangle;
		private Orientation m_orientation;
		private bool m_bShowTicks;

		/// <summary>
		/// Knob centre in client coordinates, set either from the value or from the pointer and
		/// read when drawing the knob.
		/// </summary>
		private Point m_mousePosition;
		/// <summary>
		/// Pointer position before the latest move, used only to tell which way the pointer
		/// travelled.
		/// </summary>
		private Point m_previousMousePosition;
		/// <summary>
		/// True from control creation until the first drag step; while it is set, painting and
		/// mouse presses place the knob from the value instead of from m_mousePosition.
		/// </summary>
		private bool m_bUseInitialValue;

		#endregion
		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
		}
		#endregion
		#region Dispose

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#endregion
		#region Construction

		/// <summary>
		/// Taller than wide, so OnResize lays out a default-sized slider vertically.
		/// </summary>
		protected override Size DefaultSize
		{
			get { return new Size(64, 200); }
		}

		/// <summary>
		/// Clearing m_bLoading switches the InputValue setter from storing values as given to
		/// clamping and snapping them.
		/// </summary>
		protected override void InitLayout()
		{
			//Parent Class
			base.InitLayout();
		
			//Adjustments
			m_bLoading = false;
		}

		#endregion
		
		#region Public Events

		/// <summary>
		/// Brings the stored input value inside the scale range directly, bypassing the InputValue
		/// setter, and marks the knob to be placed from the value. The position computed here uses
		/// whatever rectangles exist before any paint; because m_bUseInitialValue is set, the draw
		/// methods recompute it. At run time the value is snapped onto the value list and copied
		/// into m_previousValue, the baseline the first drag step is compared against; this relies
		/// on UpdateValueList having built m_valueList.
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl ();

			m_bUseInitialValue = true;

			//Limit Input Value To Within Scale
			if (m_inputValue > m_scale.MaxValue)
			{
				m_inputValue = m_scale.MaxValue;
			}
			if (m_inputValue < m_scale.MinValue)
			{
				m_inputValue = m_scale.MinValue;
			}
			m_scale.DesignMode = DesignMode;

			//Initialize Slider:
			m_mousePosition = CalculateSliderPosition(m_inputValue);

			//Don't need this at design time:
			if (!DesignMode)
			{
				m_internalValue = AdjustInputValue(m_inputValue);
				m_previousValue = m_internalValue;
			}
		}

		/// <summary>
		/// Keeps each side at least 20 px, then picks orientation: 64 × 200 becomes vertical, 200 ×
		/// 200 horizontal.
		/// </summary>
		protected override void OnResize (EventArgs e)
		{
			base.OnResize (e);

			Height = Math.Max(Height, 20);
			Width = Math.Max(Width, 20);

			if (Height > Width)
			{
				m_orientation = Orientation.Veritcal;
			}
			else
			{
				m_orientation = Orientation.Horizontal;
			}

			Refresh ();
		}

		/// <summary>
		/// Draws the background, an optional highlight gradient and the border. It then carves the
		/// slider area out of the client rectangle by removing caption and display-value space,
		/// insets that area, and hands it to the orientation's draw method. All drawing goes to
		/// pb.Graphics and is committed by the Flush at the end, which also runs after the fallback
		/// path.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle r = ClientRectangle;
			PaintBuffer pb = new PaintBuffer (e, r);
			Graphics g = pb.Graphics;

			try
			{
				g.FillRectangle(new SolidBrush (BackColor), r);

				if (m_controlSurface == ControlSurface.Highlighted)
				{
					LinearGradientBrush lgb = new LinearGradientBrush (r,
						Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(BackColor, 64)), LinearGradientMode.ForwardDiagonal);

					g.FillRectangle(lgb, r);
					lgb.Dispose ();
				}
				Rectangle outer = r;
				outer.Width -= 1;
				outer.Height -= 1;
				GDIHelper.DrawBorder(g, BackColor, outer, m_border, 2);

				g.SmoothingMode = SmoothingMode.HighQuality;
				Rectangle drawingRectangle = r;

				//Draw Caption If Neccesary
				if (m_caption.Visible)
				{
					m_caption.Rectangle = CalculateCaptionRectangle (r);
					m_caption.Draw (g, m_caption.Rectangle);
					// The caption's height leaves the drawing area; with top placement the area
					// also moves down so it starts below the caption.
					drawingRectangle.Height -= m_caption.Rectangle.Height;
					if (m_caption.Placement == CaptionPlacement.Top)
					{
						drawingRectangle.Offset (0, m_caption.Rectangle.Height);
					}
				}

				//Draw DisplayValue If Neccesary
				string s = GetDisplayValue(m_internalValue);
				if (m_displayValue.Visible)
				{
					m_displayValue.Rectangle = CalculateValueRectangle (g, ClientRectangle, m_caption.Rectangle, s);
					// Only the height shrinks, so the drawing area loses space at its bottom edge;
					// the value rectangle itself is then raised 2 px.
					drawingRectangle.Height -= m_displayValue.Rectangle.Height;
					m_displayValue.Rectangle.Offset (0, -2);
				}

				//Draw Slider Itself
				if (!m_bShowTicks)
				{
					// Without ticks every side is inset 6 px. With ticks the inset along the track
					// grows to 12 px, except on a vertical slider with a caption, which keeps 6
					// px. Example: a 64 × 200 client area with ticks, no caption and no display
					// value gives (6, 12, 52, 176).
					drawingRectangle.Inflate (-6, -6);
				}
				else
				{
					//Draw Slider Differently: Scale First, Slider Second
					if (m_orientation == Orientation.Veritcal)
					{
						if (m_caption.Visible)
						{
							drawingRectangle.Inflate (-6, -6);
						}
						else
						{
							drawingRectangle.Inflate (-6, -12);
						}
					}
					else
					{
						drawingRectangle.Inflate (-12, -6);
					}
				}

				// Besides drawing, these rebuild m_scaleRectangle, m_sliderRectangle and
				// m_updateRgn, which the mouse handlers and position conversions read until the
				// next paint.
				if (m_orientation == Orientation.Veritcal)
				{
					DrawVerticalSlider (g, drawingRectangle);
				}
				else
				{
					DrawHorizontalSlider (g, drawingRectangle);
				}

				//Render DisplayValue After Slider To Make Sure It Lays On Top
				if (m_displayValue.Visible && m_displayValue.Rectangle != Rectangle.Empty)
				{
					m_displayValue.Draw (g, m_displayValue.Rectangle, s);
					// Adding the value's rectangle to m_updateRgn makes MoveMouse's Invalidate
					// repaint the value text too, and makes the hand cursor appear over it.
					m_updateRgn.Union(m_displayValue.Rectangle);
				}
			}
			catch (Exception ex)
			{
				string str = ex.Message;

				// Any drawing failure falls back to a plain background with a black outline.
				Rectangle clientRectangle = ClientRectangle;

				g.SmoothingMode = SmoothingMode.None;
				g.FillRectangle(new SolidBrush (this.BackColor), clientRectangle);
				g.DrawRectangle(System.Drawing.Pens.Black, clientRectangle);
			}

			pb.Flush ();
		}

		/// <summary>
		/// At run time a left press does not move the knob to the pointer. Instead it warps the
		/// cursor onto the knob centre, taken from the value before the first drag and from the
		/// last drag position afterwards. On horizontal sliders the cursor's Y is forced to the
		/// groove's centre line. Capturing the mouse keeps move events arriving while the button is
		/// held, even outside the control.
		/// </summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);

			if (!DesignMode)
			{
				if (e.Button == MouseButtons.Left)
				{
					Point position;
					if (m_bUseInitialValue)
					{
						position = CalculateSliderPosition(m_internalValue);
					}
					else
					{
						position = m_mousePosition;
					}
					if (m_orientation == Orientation.Horizontal)
					{
						position.Y = m_sliderRectangle.Top + m_sliderRectangle.Height / 2;
					}
					Cursor.Position = PointToScreen (position);
				
					if (!Capture)
					{
						//Ensure Mouse Capture
						Capture = true;
					}
				}
			}
		}

		/// <summary>
		/// Shows the hand cursor over m_updateRgn or during capture, and while captured turns each
		/// pointer change into a drag step. Nothing happens while m_updateRgn is null, and here
		/// only the draw methods assign it.
		/// </summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);

			if (!DesignMode && m_updateRgn != null)
			{
				Point p = new Point (e.X, e.Y);
				
				//Determine If Cursor Is Over Slider
				if (m_updateRgn.IsVisible (p) || Capture)
				{
					//Show Hand-Pointing Cursor
					if (Cursor != Cursors.Hand)
					{
						Cursor = Cursors.Hand;
					}
				}
				else if (Cursor != Cursors.Arrow)
				{
					Cursor = Cursors.Arrow;
				}

				//Handle Slider Dragging
				if (Capture)
				{
					// Skips events at the knob's current position. Clearing m_bUseInitialValue
					// makes later paints draw the knob where the pointer put it.
					if (m_mousePosition != p)
					{
						m_bUseInitialValue = false;
						MoveMouse (p);
						// PropertySet fires only when the stepped value actually changed, and
						// m_previousValue then becomes the baseline for the next step.
						if (m_outputValue != m_previousValue)
						{
							PropertySet ("InputValue");
						}
						m_previousValue = m_outputValue;
					}
				}
			}
		}

		#endregion
		#region Protected Helpers

		/// <summary>
		/// Turns a pointer position into a new value in four stages: find the travel direction,
		/// clamp the pointer to the track end it is heading past, convert the position to a value,
		/// then restrict that value to the step grid or value list. It finishes by repainting
		/// m_updateRgn and storing the result as both input and output value.
		/// </summary>
		protected void MoveMouse (Point p)
		{
			m_previousMousePosition = m_mousePosition;

			//First Set Position To Cursor Position
			m_mousePosition.X = p.X;
			m_mousePosition.Y = p.Y;

			//First Determine The Mouse Movement Direction:
			Direction direction;
			// Down means towards lower values: downwards on a vertical slider, leftwards on a
			// horizontal one.
			if (m_orientation == Orientation.Veritcal)
			{
				direction = m_mousePosition.Y > m_previousMousePosition.Y ? Direction.Down : Direction.Up;
			}
			else
			{
				direction = m_mousePosition.X < m_previousMousePosition.X ? Direction.Down : Direction.Up;
			}

			// Only the track end in the direction of travel is checked. A pointer past it is
			// pinned to that end on the groove's centre line, and the cursor is warped back there.
			if (direction == Direction.Down)
			{
				//Mouse Moved Down:
				//Check If We Need To Constrain The Mouse To The Slider's Track

				if (m_orientation == Orientation.Veritcal && m_mousePosition.Y >= m_scaleRectangle.Bottom)
				{
					m_mousePosition.X = m_sliderRectangle.X + m_sliderRectangle.Width / 2;
					m_mousePosition.Y = m_scaleRectangle.Bottom;
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				else if (m_orientation == Orientation.Horizontal && m_mousePosition.X <= m_scaleRectangle.Left)
				{
					m_mousePosition.X = m_scaleRectangle.Left;
					m_mousePosition.Y = m_sliderRectangle.Top + m_sliderRectangle.Height / 2;
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				m_previousMousePosition = m_mousePosition;
			}
			else
			{
				//Mouse Moved Up:
				//Check If We Need To Constrain The Mouse To The Slider's Track
				if (m_orientation == Orientation.Veritcal && m_mousePosition.Y <= m_scaleRectangle.Top)
				{
					m_mousePosition.X = m_sliderRectangle.X + m_sliderRectangle.Width / 2;
					m_mousePosition.Y = m_scaleRectangle.Top;
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				else if (m_orientation == Orientation.Horizontal && m_mousePosition.X >= m_scaleRectangle.Right)
				{
					m_mousePosition.X = m_scaleRectangle.Right;
					m_mousePosition.Y = m_sliderRectangle.Top + m_sliderRectangle.Height / 2;
					Cursor.Position = PointToScreen(m_mousePosition);
				}
				m_previousMousePosition = m_mousePosition;
			}

			//Calculate New Value
			m_internalValue = CalculateInternalValue (m_mousePosition);

			//Ensure Change In Output Values Does Not Exceed The Step Size
			if (m_outputValue > m_internalValue)
			{
				// This branch handles a value lower than the current output. With a step of at
				// most 1, the value is rounded up onto a grid of steps counted down from the next
				// whole number: step 0.25 and value 3.6 give ceiling 4, change 0.4, one whole
				// step, result 3.75. If the new value is not below m_previousValue, it is held
				// there instead.
				if (m_stepSize <= 1)
				{
					if (m_internalValue < m_previousValue)
					{
						//Ensure Output Value Does Not Change By More Than The Stepsize
						decimal correct = (decimal)System.Math.Ceiling ((double)m_internalValue);
						decimal change = correct - m_internalValue;
						int cIncrement = (int)(change / m_stepSize);
						m_internalValue = correct - m_stepSize * cIncrement;
					}
					else
					{
						//Not Allowed To Move This Direction
						m_internalValue = m_previousValue;
					}
				}
				else
				{
					// With steps above 1, the value list is scanned upwards for the first entry
					// between the new value and m_previousValue; with list 0, 5, 10, 15, previous
					// 15 and new 8.3, that is 10. When no entry qualifies, the previous value is
					// kept.
					decimal closestValue = m_internalValue;
					for (int i = 0;i < m_valueList.Length;i ++)
					{
						if (m_internalValue <= m_valueList[i] && m_previousValue >= m_valueList[i])
						{
							closestValue = m_valueList[i];
							break;
						}
						else
						{
							closestValue = m_previousValue;
						}
					}
					m_internalValue = closestValue;
				}
			}
			else
			{
				// For a value at or above the output, the mirror rule rounds down onto steps
				// counted up from the whole number below: step 0.25 and value 3.6 give floor 3,
				// change 0.6, two steps, result 3.5. A value not above m_previousValue is held
				// there.
				if (m_stepSize <= 1)
				{
					if (m_internalValue > m_previousValue)
					{
						//Ensure Output Value Does Not Change By More Than The Stepsize
						decimal correct = (decimal)System.Math.Floor ((double)m_internalValue);
						decimal change = m_internalValue - correct;
						int cIncrement = (int)(change / m_stepSize);
						m_internalValue = correct + m_stepSize * cIncrement;
					}
					else
					{
						//Not Allowed To Move This Direction
						m_internalValue = m_previousValue;
					}
				}
				else
				{
					// The scan runs downwards for the highest entry between m_previousValue and
					// the new value; with list 0, 5, 10, 15, previous 0 and new 8.3, that is 5.
					decimal closestValue = m_internalValue;
					for (int i = m_valueList.Length - 1;i >= 0;i --)
					{
						if (m_internalValue >= m_valueList[i] && m_previousValue <= m_valueList[i])
						{
							closestValue = m_valueList[i];
							break;
						}
						else
						{
							closestValue = m_previousValue;
						}
					}
					m_internalValue = closestValue;
				}
			}

			// Discrete movement snaps the knob to the stepped value; otherwise the knob keeps
			// following the pointer while the value moves in steps.
			if (m_movement == Movement.Discrete)
			{
				//Amend Mouse Position To Show This New Value
				m_mousePosition = CalculateSliderPosition (m_internalValue);
			}

			Invalidate (m_updateRgn);

			// Setting both fields keeps OnMouseMove's change check, which reads m_outputValue, in
			// line with the new value.
			m_inputValue = m_internalValue;
			m_outputValue = m_internalValue;
		}

		protected override void GenerateDataEvents ()
		{
			base.GenerateDataEvents ();
		}

		#endregion
		#region Public Properties

		/// <summary>
		/// Once loading has finished, an assigned value is clamped to the scale and snapped down
		/// onto the value list. The knob position is then recomputed and the base setter is called;
		/// during loading the value is stored as given. Example with range 0 to 100 and step 5: 103
		/// becomes 100, and 42 becomes 40.
		/// </summary>
		[Description("The control's input value")]
		public override decimal InputValue
		{
			get
			{
				return m_inputValue;
			}
			set 
			{
				decimal val = value;
				
				//Ensure Control Has Loaded  
				if (!m_bLoading)
				{
					//Limit Input Value To Within Scale
					if (val > m_scale.MaxValue)
					{
						val = m_scale.MaxValue;
					}
					if (val < m_scale.MinValue)
					{
						val = m_scale.MinValue;
					}

					//Adjust With Regards To Valididty Checks
					val = AdjustInputValue (val);
				}

				m_mousePosition = CalculateSliderPosition (val);
				
				//Generate Events
				base.InputValue = val;
			}
		}

		/// <summary>
		/// Only m_internalValue is pulled into the new range before the value list is rebuilt.
		/// UpdateValueList leaves the old list in place when the new minimum is not below MaxValue.
		/// </summary>
		[Description("The Slider's minimum value")]
		public decimal MinValue
		{
			get
			{
				return m_scale.MinValue;
			}
			set 
			{
				m_scale.MinValue = value;

				//Limit The Current Output Value To Within The Scale
				if (m_internalValue < m_scale.MinValue)
				{
					m_internalValue = m_scale.MinValue;
				}

				UpdateValueList ();
				Refresh ();
			}
		}

		/// <summary>
		/// Mirror of MinValue: clamps m_internalValue from above and rebuilds the value list.
		/// </summary>
		[Description("The Slider's maximum value")]
		public decimal MaxValue
		{
			get
			{
				return m_scale.MaxValue;
			}
			set 
			{
				m_scale.MaxValue = value;

				//Limit The Current Output Value To Within The Scale
				if (m_internalValue > m_scale.MaxValue)
				{
					m_internalValue = m_scale.MaxValue;
				}

				UpdateValueList ();
				Refresh ();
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
				Refresh ();
			}
		}

		[Description("The number of mninor ticks between each major tick")]
		public int MinorTickCount
		{
			get
			{
				return m_scale.MinorTickCount;
			}
			set 
			{
				m_scale.MinorTickCount = value;
				Refresh ();
			}
		}

		/// <summary>
		/// Hiding ticks also hides the scale labels, but showing ticks again does not bring the
		/// labels back.
		/// </summary>
		public bool ShowTicks 
		{
			get
			{
				return m_bShowTicks;
			}
			set 
			{
				m_bShowTicks = value;
				if (!value)
				{
					m_scale.LabelsVisible = value;
				}
				Refresh ();
			}
		}

		public bool ShowLabels
		{
			get
			{
				return m_scale.LabelsVisible;
			}
			set 
			{
				m_scale.LabelsVisible = value;
				Refresh ();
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
				Refresh ();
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
				Refresh ();
			}
		}

		[Description("The color used for the tick labels")]
		public Color TickLabelColor
		{
			get
			{
				return m_scale.TickLabelColor;
			}
			set 
			{
				m_scale.TickLabelColor = value;
				Refresh ();
			}
		}

		[Description("The color used for the major ticks")]
		public Color MajorTickColor
		{
			get
			{
				return m_scale.MajorTickColor;
			}
			set 
			{
				m_scale.MajorTickColor = value;
				Refresh ();
			}
		}

		[Description("The color used for the minor ticks")]
		public Color MinorTickColor
		{
			get
			{
				return m_scale.MinorTickColor;
			}
			set 
			{
				m_scale.MinorTickColor = value;
				Refresh ();
			}
		}

		#endregion
		#region Internal Properties

		/// <summary>
		/// Swapping the scale changes the object that every scale-related property of the slider
		/// reads and writes.
		/// </summary>
		internal LinearScale LinearScale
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

		#endregion
		#region Private Helpers

		/// <summary>
		/// Lays the scale along the left of the drawing area and the groove to its right, with a 2
		/// px gap. With ticks, the scale is as wide as the widest label plus the label font height,
		/// or 2 plus that height without labels. Without ticks it has zero width but the same 12 px
		/// trim at each end, so the track length does not change. Example: area (6, 12, 52, 176),
		/// labels off and font height 13 give scale (6, 24, 15, 152) and a groove at X 23 with
		/// width 35.
		/// </summary>
		protected void DrawVerticalSlider (Graphics g, Rectangle drawingRectangle)
		{
			//Create And Draw Scale
			m_scale.Placement = AxisPlacement.Left;
			m_scaleRectangle = drawingRectangle;

			//Find Scale Size
			float size;
			if (m_bShowTicks)
			{
				if (m_scale.LabelsVisible)
				{
					size = m_scale.GetMaxLabelSize(g);
				}
				else
				{
					size = 2;
				}
				m_scaleRectangle.Width = (int)size + m_scale.LabelFont.Height;

				m_scaleRectangle.Inflate (0, -12);
				m_scale.Draw (g, m_scaleRectangle);
			}
			else
			{
				m_scaleRectangle.Width = 0;
				m_scaleRectangle.Inflate (0, -12);
			}
			
			m_sliderRectangle = drawingRectangle;
			m_sliderRectangle.X = m_scaleRectangle.Right + 2;
			m_sliderRectangle.Width = drawingRectangle.Width - m_scaleRectangle.Width - 2;
			// A zero-width groove is widened to 2 px; the knob gets the same treatment below.
			if (m_sliderRectangle.Width == 0)
			{
				m_sliderRectangle.Width = 2;
			}

			//Draw Background
			g.FillRectangle (new SolidBrush (GDIHelper.DarkenBy (BackColor, 16)), m_sliderRectangle);

			//Draw Gradient Overlay
			LinearGradientBrush backgroundBrush = new LinearGradientBrush (m_sliderRectangle, 
				Color.FromArgb(100, Color.WhiteSmoke), Color.FromArgb(100, GDIHelper.DarkenBy(BackColor, 64)), LinearGradientMode.BackwardDiagonal);
			g.FillRectangle (backgroundBrush, m_sliderRectangle);
			backgroundBrush.Dispose ();

			//Draw Border
			GDIHelper.DrawBorder(g, BackColor, m_sliderRectangle, TalroRix.VI.Border.Sunken, 2);

			GraphicsPath gp = new GraphicsPath();
			gp.AddRectangle (m_sliderRectangle);
			// The groove becomes m_updateRgn, replacing the previous paint's region; it is both
			// the hover area and the area MoveMouse invalidates.
			m_updateRgn = new Region (gp);
			gp.Dispose ();

			//Draw Central Line
			Rectangle center = Rectangle.Empty;
			// The centre line runs the scale's length, marking the part of the groove that maps to
			// values.
			center.X = m_sliderRectangle.X + m_sliderRectangle.Width / 2;
			center.Y = m_scaleRectangle.Y;
			center.Width = 2;
			center.Height = m_scaleRectangle.Height;
			GDIHelper.DrawBorder(g, Color.DarkGray, center, TalroRix.VI.Border.Sunken, 1);

			// Before the first drag, and always in the designer, the knob follows the value;
			// otherwise it stays where the pointer left it.
			if (DesignMode || m_bUseInitialValue)
			{
				m_mousePosition = CalculateSliderPosition (m_inputValue);
			}

			Rectangle knob = Rectangle.Empty;
			knob.X = m_sliderRectangle.X;
			knob.Y = m_sliderRectangle.Y;
			knob.Width = m_sliderRectangle.Width;
			knob.Height = 25;
			// The knob is 25 px tall before a 2 px inset on every side, which leaves 21 px, and it
			// is centred vertically on m_mousePosition.Y.
			knob.Inflate (-2, -2);
			knob.Y = m_mousePosition.Y - knob.Height / 2;

			if (knob.Width == 0)
			{
				knob.Width = 2;
			}

			//Draw Shadow
			Region clipRegion = g.Clip;
			// The shadow, offset 3 px right and 4 px down, is clipped to the groove so it cannot
			// spill onto the scale; the saved clip is restored afterwards.
			g.Clip = new Region (this.m_sliderRectangle);
			
			Rectangle shadow = knob;
			shadow.Offset (3, 4);
			g.FillRectangle (new SolidBrush(Color.FromArgb(100, Color.Gray)), shadow);

			g.Clip = clipRegion;

			//Draw Knob
			g.FillRectangle (new SolidBrush (this.BackColor), knob);

			backgroundBrush = new LinearGradientBrush (knob, 
				Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(this.BackColor, 64)), LinearGradientMode.ForwardDiagonal);
			g.FillRectangle (backgroundBrush, knob);
			backgroundBrush.Dispose ();

			//Draw Highlights
			Point[] linePoints = new Point[] {Point.Empty, Point.Empty};
			// Two 1 px lines across the knob's middle, a light one below and a major-tick-coloured
			// one above, form its grip mark.
			linePoints[0].X = knob.Left;
			linePoints[0].Y = knob.Top + knob.Height / 2 + 1;
			linePoints[1].X = knob.Right;
			linePoints[1].Y = linePoints[0].Y;
			g.DrawLines (new Pen (Color.WhiteSmoke, 1.0F), linePoints);
			linePoints[0].Y -= 1;
			linePoints[1].Y -= 1;
			g.DrawLines (new Pen (m_scale.MajorTickColor, 1.0F), linePoints);

			//Draw Knob Border
			GDIHelper.DrawBorder(g, this.BackColor, knob, TalroRix.VI.Border.Raised, 1);
		}

		/// <summary>
		/// Horizontal counterpart of DrawVerticalSlider. The scale runs along the top, one
		/// label-font height tall without labels or two with them, trimmed 12 px at each side. The
		/// groove sits below it after a 2 px gap.
		/// </summary>
		protected void DrawHorizontalSlider (Graphics g, Rectangle drawingRectangle)
		{
			//Create And Draw Scale
			m_scale.Placement = AxisPlacement.Top;
			m_scaleRectangle = drawingRectangle;

			//Find Scale Size
			int size;
			if (m_bShowTicks)
			{
				if (m_scale.LabelsVisible)
				{
					size = 2 * m_scale.LabelFont.Height;
				}
				else
				{
					size = m_scale.LabelFont.Height;
				}
				m_scaleRectangle.Height = size;

				m_scaleRectangle.Inflate (-12, 0);
				m_scale.Draw (g, m_scaleRectangle);
			}
			else
			{
				m_scaleRectangle.Height = 0;
				m_scaleRectangle.Inflate (-12, 0);
			}
			
			m_sliderRectangle = drawingRectangle;
			m_sliderRectangle.Y = m_scaleRectangle.Bottom + 2;
			m_sliderRectangle.Height = drawingRectangle.Height - m_scaleRectangle.Height - 2;
			if (m_sliderRectangle.Height == 0)
			{
				m_sliderRectangle.Height = 2;
			}

			//Draw Background
			g.FillRectangle (new SolidBrush(GDIHelper.DarkenBy (this.BackColor, 16)), m_sliderRectangle);

			//Draw Gradient Overlay
			LinearGradientBrush backgroundBrush = new LinearGradientBrush (m_sliderRectangle, 
				Color.FromArgb(100, GDIHelper.DarkenBy(this.BackColor, 64)), Color.FromArgb(100, Color.WhiteSmoke), LinearGradientMode.Vertical);
			g.FillRectangle (backgroundBrush, m_sliderRectangle);
			backgroundBrush.Dispose ();

			//Draw Border
			GDIHelper.DrawBorder(g, BackColor, m_sliderRectangle, TalroRix.VI.Border.Sunken, 2);

			GraphicsPath gp = new GraphicsPath();
			gp.AddRectangle (m_sliderRectangle);
			m_updateRgn = new Region (gp);
			gp.Dispose ();

			//Draw Central Line
			Rectangle center = Rectangle.Empty;
			center.X = m_scaleRectangle.X;
			center.Y = m_sliderRectangle.Y + m_sliderRectangle.Height / 2;
			center.Width = m_scaleRectangle.Width;
			center.Height = 2;
			GDIHelper.DrawBorder(g, Color.DarkGray, center, TalroRix.VI.Border.Sunken, 1);

			if (DesignMode || m_bUseInitialValue)
			{
				m_mousePosition = CalculateSliderPosition (m_inputValue);
			}

			Rectangle knob = Rectangle.Empty;
			knob.X = m_sliderRectangle.X;
			knob.Y = m_sliderRectangle.Y;
			knob.Height = m_sliderRectangle.Height;
			knob.Width = 25;
			// A 25 px wide knob inset 2 px each way, so 21 px wide and 4 px shorter than the
			// groove, centred on m_mousePosition.X.
			knob.Inflate (-2, -2);
			knob.X = m_mousePosition.X - knob.Width / 2;

			//Draw Shadow
			Region clipRegion = g.Clip;
			Rectangle clipRect = m_sliderRectangle;
			clipRect.Inflate (0, -2);
			// The shadow's clip is the groove shrunk 2 px top and bottom, and the shadow sits 3 px
			// right and 2 px down.
			g.Clip = new Region (clipRect);
			
			Rectangle shadow = knob;
			shadow.Offset (3, 2);
			g.FillRectangle (new SolidBrush(Color.FromArgb(100, Color.Gray)), shadow);

			g.Clip = clipRegion;

			//Draw Knob
			g.FillRectangle (new SolidBrush (this.BackColor), knob);

			backgroundBrush = new LinearGradientBrush (knob, 
				Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, GDIHelper.DarkenBy(this.BackColor, 64)), LinearGradientMode.ForwardDiagonal);
			g.FillRectangle (backgroundBrush, knob);
			backgroundBrush.Dispose ();

			//Draw Highlights
			Point[] linePoints = new Point[] {Point.Empty, Point.Empty};
			// The grip mark here is a pair of vertical lines just right of the knob's centre.
			linePoints[0].X = (knob.Left + knob.Right) / 2 + 1;
			linePoints[0].Y = knob.Top;
			linePoints[1].X = linePoints[0].X;
			linePoints[1].Y = knob.Bottom;
			g.DrawLines (new Pen (Color.WhiteSmoke, 1.0F), linePoints);
			linePoints[0].X -= 1;
			linePoints[1].X -= 1;
			g.DrawLines (new Pen (m_scale.MajorTickColor, 1.0F), linePoints);

			//Draw Knob Border
			GDIHelper.DrawBorder(g, this.BackColor, knob, TalroRix.VI.Border.Raised, 1);
		}

		/// <summary>
		/// Maps a value to the knob centre. p is the value's fraction of the scale range, measured
		/// up from the scale rectangle's bottom when vertical and right from its left edge when
		/// horizontal, and the result is truncated to int. Example: range 0 to 100, scale top 24
		/// and bottom 176, and value 25 give p 0.25 and Y = 176 − 0.25 × 152 = 138. Values outside
		/// the range land beyond the track ends.
		/// </summary>
		protected Point CalculateSliderPosition (decimal sliderValue)
		{
			decimal minValue = m_scale.MinValue;
			decimal maxValue = m_scale.MaxValue;
			decimal p = (sliderValue - minValue) / (maxValue - minValue);
			if (m_orientation == Orientation.Veritcal)
			{
				decimal y = (decimal)m_scaleRectangle.Bottom - p * (decimal)(m_scaleRectangle.Bottom - m_scaleRectangle.Top);
				Point pt = Point.Empty;
				pt.X = (m_sliderRectangle.Left + m_sliderRectangle.Right) / 2;
				pt.Y = (int)y;
				return pt;
			}
			else
			{
				decimal x = (decimal)m_scaleRectangle.Left + p * (decimal)(m_scaleRectangle.Right - m_scaleRectangle.Left);
				Point pt = Point.Empty;
				pt.Y = (m_sliderRectangle.Top + m_sliderRectangle.Bottom) / 2;
				pt.X = (int)x;
				return pt;
			}
		}

		/// <summary>
		/// Inverse of CalculateSliderPosition, with no clamping or truncation: Y 138 on the same
		/// scale gives (176 − 138) / 152 = 0.25, so 25. A pointer past a track end yields a value
		/// outside the range.
		/// </summary>
		protected decimal CalculateInternalValue (Point mousePosition)
		{
			decimal minValue = m_scale.MinValue;
			decimal maxValue = m_scale.MaxValue;
			if (m_orientation == Orientation.Veritcal)
			{
				decimal p = (decimal)(m_scaleRectangle.Bottom - mousePosition.Y) / (decimal)(m_scaleRectangle.Bottom - m_scaleRectangle.Top);
				decimal val = minValue + p * (maxValue - minValue);
				return val;
			}
			else
			{
				decimal p = (decimal)(mousePosition.X - m_scaleRectangle.Left) / (decimal)(m_scaleRectangle.Right - m_scaleRectangle.Left);
				decimal val = minValue + p * (maxValue - minValue);
				return val;
			}
		}

		/// <summary>
		/// Builds the ascending grid of legal values from MinValue in whole steps. count is the
		/// number of steps that fit plus one, so range 0 to 100 with step 30 gives 0, 30, 60, 90
		/// and leaves MaxValue out. When MaxValue is not above MinValue, the existing list is kept.
		/// </summary>
		protected override void UpdateValueList ()
		{
			if (m_scale.MaxValue > m_scale.MinValue)
			{
				int count = (int)((m_scale.MaxValue - m_scale.MinValue) / m_stepSize) + 1;
				
				m_valueList = new decimal [count];
				m_valueList[0] = m_scale.MinValue;
				
				for (int i = 1;i < count;i ++)
				{
					m_valueList[i] = m_scale.MinValue + i * m_stepSize;
				}
			}
		}

		/// <summary>
		/// Returns the last list entry not above val; for the ascending list UpdateValueList
		/// builds, that is the nearest grid value at or below it, so list 0, 5, 10 turns 7 into 5.
		/// A value below every entry, or an empty list, returns val unchanged.
		/// </summary>
		protected decimal AdjustInputValue (decimal val)
		{
			decimal ret = val;
			int count = m_valueList.Length;
			for (int i = 0;i < count;i ++)
			{
				decimal currValue = m_valueList[i];
				if (val >= currValue)
				{
					ret = currValue;
				}
			}
			return ret;
		}

		/// <summary>
		/// Opens SliderEditor on this control only in the designer. Any exception it throws makes
		/// the result false, and outside the designer the result is true without anything being
		/// shown.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				//Edit Object
				if (this.DesignMode)
				{
					SliderEditor sliderEditor = new SliderEditor ();
					sliderEditor.EditComponent (null, this);
				}
			}
			catch (Exception)
			{
				return false;
			}
			return true;
		}

		#endregion
	}
}
