/*
 * Implements a two-state switch control that also acts as a processing block, with a boolean input
 * pin driving the switch and an output pin carrying the same value. Clicking or setting InputValue
 * updates both values, repaints and reports the change through PropertySet. During execution,
 * RunBlock copies input to output and GenerateDataEvents raises DataReady. OnPaint draws
 * background, gradient, border, caption, then a lever up for on or down for off, then the ON or
 * OFF text in the half the lever points away from. Each lever drawing records the area it used,
 * which OnMouseMove hit-tests for the hand cursor.
 */
namespace TalroRix.VI
{
	using System;
	using System.Windows.Forms;
	using System.Drawing;
	using System.Drawing.Design;
	using System.Drawing.Drawing2D;
	using System.ComponentModel;
	using System.Reflection;

	/// <summary>
	/// Summary description for Toggle Switch.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[ToolboxBitmap(typeof(ToggleSwitch))]
	[Editor(typeof(ToggleSwitchEditor), typeof(System.ComponentModel.ComponentEditor))]
	public class ToggleSwitch : UserControl
	{
		/// <summary>
		/// InitializeComponent never creates it, so it stays null and Dispose skips it.
		/// </summary>
		private System.ComponentModel.Container components;
		/// <summary>
		/// Holds the switch state: true draws the lever up with the ON text, false draws it down
		/// with OFF.
		/// </summary>
		private bool m_inputValue;
		/// <summary>
		/// Every write to the input value also copies it here, so both agree once a setter, click
		/// or RunBlock has returned.
		/// </summary>
		private bool m_outputValue;
		private Caption		    m_caption;
		private Border			m_border;
		private	Region			m_updateRgn;
		private ControlSurface  m_controlSurface;
		/// <summary>
		/// Set by the lever drawing to the whole lever area, with sizes rounded up to even. It is
		/// Rectangle.Empty until the first paint, and while empty the mouse cursor is left
		/// unchanged.
		/// </summary>
		private	Rectangle		m_switchRectangle;
		private Color			m_switchColor;
		/// <summary>
		/// Derived in the constructor from the initial gray, darkened by 64, and used for every
		/// lever outline.
		/// </summary>
		private Color			m_lineColor;
		private	TextDisplay		m_onText;
		private	TextDisplay		m_offText;

		public ToggleSwitch()
		{
			InitializeComponent();
			CheckLicense();
			m_switchColor	= Color.Gray;
			m_lineColor		= GDIHelper.DarkenBy(m_switchColor, 64);
			m_switchRectangle = Rectangle.Empty;
		
			m_border		= Border.Etched;
			m_controlSurface = VI.ControlSurface.Highlighted;
						
			m_caption		= new Caption();
			m_caption.Placement	= CaptionPlacement.Top;
		
			m_onText		= new TextDisplay(false, "ON", new Font("Arial", 8.0f), Color.Black, TextDisplayStyle.Sunken);
			m_offText		= new TextDisplay(false, "OFF", new Font("Arial", 8.0f), Color.Black, TextDisplayStyle.Sunken);

			m_strHelpUrl="Controls\\GUI\\Toggle_switch_control.htm";

			// "InputValue" is also the name handed to PropertySet when the state changes; keep the
			// strings equal.
			AddPin("InputValue", PinType.Boolean, PinGroup.None);
			AddPin("OutputValue", PinType.BooleanOutput, 1);
			// The switch starts off.
			m_inputValue=m_outputValue=false;
		}

		// Clean up any resources being used.
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null)) 
			{
				components.Dispose();
			}
			base.Dispose( disposing );
		}

		private void InitializeComponent()
		{
			this.Name="ToggleSwitch";
		}

		protected override Size DefaultSize
		{
			get{ return new Size(40, 96);}
		}

		protected override void OnCreateControl()
		{
			// Opaque stops Windows Forms painting the background first, which is not needed
			// because OnPaint fills the whole client area itself. The caption and text parts get
			// their ControlRef only outside the designer.
			SetStyle(ControlStyles.Opaque, true);
			base.OnCreateControl ();
			if(!DesignMode)
			{
				m_caption.ControlRef  = this;
				m_onText.ControlRef  = this;
				m_offText.ControlRef  = this;
			}	
		}
	
		// This function is called by the VI Framework during the VI execution
		protected override void RunBlock()
		{
			// Performs one execution step: the output takes the current input value.
			m_outputValue = m_inputValue;
		}

		/// <summary>
		/// Announces the new output to listeners through DataReady after each step.
		/// </summary>
		protected override void GenerateDataEvents()
		{
			RaiseDataReady();
		}

		/// <summary>
		/// Repaints on every resize because OnPaint recomputes all geometry from the client size.
		/// </summary>
		protected override void OnResize(EventArgs e)
		{
			base.OnResize (e);
			Refresh();
		}
	
		/// <summary>
		/// Draws into a PaintBuffer in a fixed order: background, optional translucent gradient,
		/// border, caption, lever, ON/OFF text. Any exception while drawing leaves a black outline
		/// in place of the remaining layers. The buffer is flushed either way, so the screen is
		/// updated.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected override void OnPaint( PaintEventArgs e )
		{
			// Retrive the client rectangle 
			Rectangle thisRect = ClientRectangle;
			// Declare the paint buffer for double buffering
			// Delcare the graphics surface
			PaintBuffer buffer =new PaintBuffer(e, thisRect);
			Graphics G = buffer.Graphics;

			try
			{
				// Clear the control
				G.FillRectangle(new SolidBrush(BackColor), thisRect);

				// Paint the control surface
				if(m_controlSurface == VI.ControlSurface.Highlighted)
				{
					// Highlighted adds a diagonal gradient from WhiteSmoke to the back colour
					// darkened by 64, both at alpha 120, so the fill below shows through.
					LinearGradientBrush brush = new LinearGradientBrush(thisRect, 
						Color.FromArgb(120,Color.WhiteSmoke), 
						Color.FromArgb(120,GDIHelper.DarkenBy(BackColor, 64)), LinearGradientMode.ForwardDiagonal);
					G.FillRectangle(brush, thisRect);
					brush.Dispose();
				}

				// Paint the border
				Rectangle borderRect = thisRect;
				borderRect.Width	-= 1;
				borderRect.Height	-= 1;
				GDIHelper.DrawBorder(G, BackColor, borderRect, m_border, 2);
					
				Rectangle controlRectangle = thisRect;

				G.SmoothingMode = SmoothingMode.HighQuality;
				
				// Paint the caption
				if(m_caption.Visible)
				{
					// The caption takes a strip from the top or bottom. The lever area loses that
					// height and, for a top caption, moves down by it. Example: a 40x96 client
					// with a 14-pixel caption font gives a 16-pixel strip, leaving a 40x80 lever
					// area starting at y = 16.
					m_caption.Rectangle	= CalculateCaptionRectangle(thisRect);
					m_caption.Draw(G, m_caption.Rectangle);

					controlRectangle.Height -= m_caption.Rectangle.Height;

					if(m_caption.Placement == CaptionPlacement.Top)
						controlRectangle.Offset(0, m_caption.Rectangle.Height);
				}

				// The lever points up for on and down for off.
				if(m_inputValue)
					DrawSwitchUp(G, controlRectangle);
				else
					DrawSwitchDown(G, controlRectangle);

				// The text band is placed in the half of the lever area opposite the lever.
				Rectangle valueRectangle	= CalculateValueRectangle(G, controlRectangle);
				DrawOnOffText(G, valueRectangle);
			}
			catch(Exception)
			{
				G.DrawRectangle(Pens.Black, thisRect);
			}
			buffer.Flush();
		}

		/// Handles the System.Windows.Forms.Control.MouseMove event.
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove (e);
			// Shows the hand cursor anywhere inside the last drawn lever area and the arrow
			// outside it. Comparing first avoids setting the same cursor on every move. Nothing
			// changes in the designer or before the first paint.
			if(!DesignMode && m_switchRectangle != Rectangle.Empty)
			{
				Point point = new Point(e.X, e.Y);
				if(m_switchRectangle.Contains(point))
				{
					if(Cursor != Cursors.Hand)
						Cursor = Cursors.Hand;
				}
				else if(Cursor != Cursors.Arrow)
					Cursor = Cursors.Arrow;
			}
		}

		/// Handles the System.Windows.Forms.Control.Click event.
		protected override void OnClick(EventArgs e)
		{
			// Flips the state, mirrors it to the output and repaints before base.OnClick raises
			// Click, so Click handlers read the new value. PropertySet reports the change
			// afterwards.
			m_inputValue = !m_inputValue;
			m_outputValue = m_inputValue;
			Refresh();

			base.OnClick(e);
			PropertySet("InputValue");
		}

		/// <summary>
		/// The setter does what a click does, but with a given value. There is no equality check,
		/// so setting the current value still repaints and calls PropertySet.
		/// </summary>
		public bool InputValue
		{
			get{ return m_inputValue;}
			set
			{ 
				m_inputValue = value;
				m_outputValue = m_inputValue;
				Refresh();

				PropertySet("InputValue");
			}
		}

		/// <summary>
		/// Read-only and hidden from the property grid; it changes only through the input value or
		/// RunBlock.
		/// </summary>
		[Browsable(false)]
		public bool OutputValue
		{
			get{ return m_outputValue;}
		}
	
		/// Specifies the caption
		[Description("The control's caption")]
		public Caption Caption
		{
			get{ return m_caption;}
			set{ m_caption = value; Refresh();}
		}

		/// Specifies the border styles for the display
		[Category("Appearance")]
		[Description("The control's border style")]
		public Border Border
		{
			get{ return m_border;}
			set{ m_border = value; Refresh();}
		}

		/// Specifies the text displayed when the switch is ON
		[Description("The text used for the display value when the switch is on")]
		public TextDisplay OnText
		{
			get{ return m_onText;}
			set{ m_onText = value; Refresh();}
		}

		/// Specifies the text displayed when the switch is OFF
		[Description("The text used for the display value when the switch is off")]
		public TextDisplay OffText
		{
			get{ return m_offText;}
			set{ m_offText = value; Refresh();}
		}

		/// Specifies how the control's surface is painted
		[Description("Determines how the contol's surface is painted")]
		public ControlSurface ControlSurface
		{
			get{ return m_controlSurface;}
			set{ m_controlSurface = value; Refresh();}
		}
	
		/// Specifies the color used for the switch
		[Description("The color used for the switch")]
		public Color SwitchColor
		{
			get{ return m_switchColor;}
			set{ m_switchColor = value; Refresh();}
		}

		/// <summary>
		/// Repaints only when the changed part is a Caption or a TextDisplay; any other type,
		/// including null, is ignored.
		/// </summary>
		public void SubComponentChanged(Type type)
		{
			if( type == typeof(Caption) || 
				type == typeof(TextDisplay))
					Refresh();
		}

		/// <summary>
		/// Draws the on state: a shaded ball centred in rc, with a lever rising from its centre
		/// line to above its top and a cap on the lever. Odd sizes are first rounded up to even so
		/// halving is exact; for example 39x79 becomes 40x80. rc is a copy, so the caller's
		/// rectangle is unchanged.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void DrawSwitchUp(Graphics g, Rectangle rc)
		{
			if( rc.Width % 2 != 0)
				rc.Width += 1;

			if( rc.Height % 2 != 0)
				rc.Height += 1;

			Color lightColor = Color.FromArgb(255, GDIHelper.LightenBy(m_switchColor, 128));
			Color darkColor = Color.FromArgb(255, GDIHelper.DarkenBy(m_switchColor, 64));

			// Stores the evened area for OnMouseMove's hit test.
			m_switchRectangle = rc;

			// Find the switch area
			Rectangle switchRect = GDIHelper.InflateRectangle(rc, -35.0f, -35.0f);
			// Makes the ball square from the smaller side, then centres it by shifting half the
			// gap difference. Example: a shrunk rectangle of 26x52 at (7,14) in rc 40x80 at (0,0)
			// becomes 26x26; the top gap is 14 and the bottom gap 80-40 = 40, so the shift is
			// (40-14)/2 = 13 and both gaps become 27.
			if( switchRect.Width > switchRect.Height)
				switchRect.Width = switchRect.Height;
			else if( switchRect.Height > switchRect.Width)
				switchRect.Height = switchRect.Width;
			int topOffset = switchRect.Top-rc.Top;
			int bottomOffset = rc.Bottom - switchRect.Bottom;
			if(topOffset != bottomOffset)
				switchRect.Offset(0, (bottomOffset-topOffset)/2);

			int leftOffset = switchRect.Left-rc.Left;
			int rightOffset = rc.Right - switchRect.Right;
			if(leftOffset != rightOffset)
				switchRect.Offset((rightOffset-leftOffset)/2, 0);

			LinearGradientBrush brush = new LinearGradientBrush(switchRect, lightColor, darkColor, LinearGradientMode.ForwardDiagonal);
			g.DrawEllipse(new Pen(m_lineColor), switchRect);
			g.FillEllipse(brush, switchRect);
			brush.Dispose();

			// The lever base runs from one third to two thirds across the ball's centre line and
			// is then re-centred. Example: ball left 7 and width 26 give x = 15 and 23; the left
			// gap is 8 and the right gap 10, so a shift of 1 gives 16 and 24.
			Point[]	points = new Point[5] {Point.Empty, Point.Empty, Point.Empty, Point.Empty, Point.Empty};
	
         	points[0].X = (switchRect.Left + switchRect.Width/3);
			points[0].Y = (switchRect.Top + switchRect.Height/2);

         	points[1].X = (switchRect.Left + 2*(switchRect.Width/3));
			points[1].Y = points[0].Y;

			leftOffset = points[0].X-switchRect.Left;
			rightOffset = switchRect.Right - points[1].X;
			if(leftOffset != rightOffset)
			{
				points[0].Offset((rightOffset-leftOffset)/2, 0);
				points[1].Offset((rightOffset-leftOffset)/2, 0);
			}

			// The lever top reaches past each side of the ball by 15% of rc's width and above it
			// by 25% of rc's height. With rc 40x80 and a ball at 7..33, 27..53, that puts x at 1
			// and 39 and y at 7. Point 4 repeats point 0 to close the outline.
			points[2].X = switchRect.Right + (int)(0.15f*rc.Width);
			points[2].Y = switchRect.Top - (int)(0.25f*rc.Height);
			
			points[3].X = switchRect.Left - (int)(0.15f*rc.Width);
			points[3].Y = points[2].Y;

			points[4] = points[0];


			g.DrawLines(new Pen(m_lineColor), points);

			// Bounding box of the lever, from its top corners down to the ball's centre line; it
			// is used only as the gradient area for the fill.
			Rectangle topCoverRect = Rectangle.Empty;
			topCoverRect.X = points[3].X;
			topCoverRect.Y = points[3].Y;
			topCoverRect.Width = points[2].X-points[3].X;
			topCoverRect.Height = points[0].Y-points[3].Y;
			brush = new LinearGradientBrush(topCoverRect, lightColor, darkColor, LinearGradientMode.ForwardDiagonal);
			g.FillPolygon(brush, points);

			// Reuses points 2 and 3 to build the cap, a band above the lever top inset by 10% of
			// the lever width and raised by 15% of its height. Example: a lever box 38 wide and 33
			// high gives a cap from (4,3)-(36,3) down to (1,7)-(39,7).
			points[0].X = points[3].X + (int)(0.1f*topCoverRect.Width);
			points[0].Y = points[3].Y - (int)(0.15f*topCoverRect.Height);

			points[1].X = points[2].X - (int)(0.1f*topCoverRect.Width);
			points[1].Y = points[0].Y;

			points[4] = points[0];	

			g.DrawLines(new Pen(m_lineColor), points);

			topCoverRect = Rectangle.Empty;
			topCoverRect.X = points[3].X;
			topCoverRect.Y = points[0].Y;
			topCoverRect.Width = points[2].X-points[3].X;
			topCoverRect.Height = points[3].Y-points[0].Y;
			Rectangle centerRect = topCoverRect;
			centerRect.Inflate(0, 10);
			// Uses a vertical gradient over the cap's box, stretched 10 pixels up and down.
			brush = new LinearGradientBrush(centerRect, lightColor, darkColor, LinearGradientMode.Vertical);
			g.FillPolygon(brush, points);
			brush.Dispose();
		}
		
		/// <summary>
		/// Uses the same ball and centring as DrawSwitchUp, but the lever extends below the ball
		/// and the cap gradient runs dark to light.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void DrawSwitchDown(Graphics g, Rectangle rc)
		{
			if( rc.Width % 2 != 0)
				rc.Width += 1;

			if( rc.Height % 2 != 0)
				rc.Height += 1;

			Color lightColor = Color.FromArgb(255, GDIHelper.LightenBy(m_switchColor, 128));
			Color darkColor = Color.FromArgb(255, GDIHelper.DarkenBy(m_switchColor, 64));

			m_switchRectangle = rc;

			// Find the switch area
			Rectangle switchRect = GDIHelper.InflateRectangle(rc, -35.0f, -35.0f);
			if( switchRect.Width > switchRect.Height)
				switchRect.Width = switchRect.Height;
			else if( switchRect.Height > switchRect.Width)
				switchRect.Height = switchRect.Width;
			int topOffset = switchRect.Top-rc.Top;
			int bottomOffset = rc.Bottom - switchRect.Bottom;
			if(topOffset != bottomOffset)
				switchRect.Offset(0, (bottomOffset-topOffset)/2);

			int leftOffset = switchRect.Left-rc.Left;
			int rightOffset = rc.Right - switchRect.Right;
			if(leftOffset != rightOffset)
				switchRect.Offset((rightOffset-leftOffset)/2, 0);

			LinearGradientBrush brush = new LinearGradientBrush(switchRect, lightColor, darkColor, LinearGradientMode.ForwardDiagonal);
			g.DrawEllipse(new Pen(m_lineColor), switchRect);
			g.FillEllipse(brush, switchRect);
			brush.Dispose();

			Point[]	points = new Point[5] {Point.Empty, Point.Empty, Point.Empty, Point.Empty, Point.Empty};
	
         	points[0].X = (switchRect.Left + switchRect.Width/3);
			points[0].Y = (switchRect.Top + switchRect.Height/2);

         	points[1].X = (switchRect.Left + 2*(switchRect.Width/3));
			points[1].Y = points[0].Y;

			leftOffset = points[0].X-switchRect.Left;
			rightOffset = switchRect.Right - points[1].X;
			if(leftOffset != rightOffset)
			{
				points[0].Offset((rightOffset-leftOffset)/2, 0);
				points[1].Offset((rightOffset-leftOffset)/2, 0);
			}

			points[2].X = switchRect.Right + (int)(0.15f*rc.Width);
			// The lever end sits 25% of rc's height below the ball: with rc 40x80 and ball bottom
			// 53, it is at y 73.
			points[2].Y = switchRect.Bottom + (int)(0.25f*rc.Height);
			
			points[3].X = switchRect.Left - (int)(0.15f*rc.Width);
			points[3].Y = points[2].Y;

			points[4] = points[0];


			g.DrawLines(new Pen(m_lineColor), points);

			Rectangle topCoverRect = Rectangle.Empty;
			topCoverRect.X = points[3].X;
			topCoverRect.Y = points[3].Y;
			topCoverRect.Width = points[2].X-points[3].X;
			topCoverRect.Height = points[0].Y-points[3].Y;
			brush = new LinearGradientBrush(topCoverRect, lightColor, darkColor, LinearGradientMode.ForwardDiagonal);
			g.FillPolygon(brush, points);

			points[0].X = points[3].X + (int)(0.1f*topCoverRect.Width);
			// Subtracting 15% of that negative height moves the cap below the lever end:
			// (int)(0.15f * -33) is -4, so the cap edge sits at 77.
			points[0].Y = points[3].Y - (int)(0.15f*topCoverRect.Height);

			points[1].X = points[2].X - (int)(0.1f*topCoverRect.Width);
			points[1].Y = points[0].Y;

			points[4] = points[0];	

			topCoverRect = Rectangle.Empty;
			topCoverRect.X = points[3].X;
			topCoverRect.Y = points[0].Y;
			topCoverRect.Width = points[2].X-points[3].X;
			// The cap box starts at 77 and is 4 high; centerRect moves it back up to 73 and
			// stretches it 10 pixels each way for the gradient.
			topCoverRect.Height = points[0].Y-points[3].Y;
			Rectangle centerRect = topCoverRect;
			centerRect.Offset(0, -topCoverRect.Height);
			centerRect.Inflate(0, 10);
			brush = new LinearGradientBrush(centerRect, darkColor, lightColor, LinearGradientMode.Vertical);

			g.DrawLines(new Pen(m_lineColor), points);
			g.FillPolygon(brush, points);
			brush.Dispose();
		}

		/// Calculates the rectangle occupied by the caption
		[Obfuscation(Exclude=false)]
		protected Rectangle CalculateCaptionRectangle(Rectangle clientRectangle)
		{
			// The height is the font height plus 2, and the strip spans the full width one pixel
			// inside the top or bottom edge. Example: a client of 40x96 at (0,0) with a 14-pixel
			// font gives (0,1,40,16) for a top caption, and y = 96-16-1 = 79 for a bottom one.
			int captionHeight = m_caption.Font.Height+2;
			Rectangle rect = Rectangle.Empty;
			rect.X = clientRectangle.X;
			rect.Y = clientRectangle.Y;
			rect.Width = clientRectangle.Width;
			if(m_caption.Placement == CaptionPlacement.Top)
				rect.Offset(0, 1);
			else
			{
				rect.Y = clientRectangle.Bottom-captionHeight;				
				rect.Offset(0, -1);
			}
			rect.Height = captionHeight;
			return rect;
		}

		/// <summary>
		/// Centres a text-high band vertically in the top half of the given area when off and in
		/// the bottom half when on, at full width. Example: an area 80 high at y 16 with font
		/// height 13 gives a band 15 high and an offset of (40-15)/2 = 12, so y is 28 when off and
		/// 68 when on. Text taller than half the area makes the offset negative.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected Rectangle CalculateValueRectangle(Graphics g, Rectangle switchRectangle)
		{
			Rectangle rc = Rectangle.Empty;
			int textHeight;
			if(!m_inputValue)
			{
				textHeight = m_offText.Font.Height + 2;
				rc.X = switchRectangle.Left;
				rc.Y = switchRectangle.Top;
				rc.Y+=  (switchRectangle.Height/2-textHeight)/2;
				rc.Width = switchRectangle.Width;
				rc.Height = textHeight;
			}
			else
			{
				textHeight = m_onText.Font.Height + 2;
				rc.X = switchRectangle.Left;
				rc.Y = switchRectangle.Top+switchRectangle.Height/2;
				rc.Y+=  (switchRectangle.Height/2-textHeight)/2;
				rc.Width = switchRectangle.Width;
				rc.Height = textHeight;
			}
			return rc;
		}

		/// <summary>
		/// Draws only the label for the current state, and nothing if that label is hidden.
		/// </summary>
		[Obfuscation(Exclude=false)]
		protected void DrawOnOffText(Graphics g, Rectangle textRectangle)
		{
			if(m_inputValue)
			{
				if(m_onText.Visible)
					m_onText.Draw(g, textRectangle);
			}
			else
			{
				if(m_offText.Visible)
					m_offText.Draw(g, textRectangle);
			}
		}
	
		/// <summary>
		/// Opens the switch's component editor with no context. Any exception is swallowed and
		/// reported as false; otherwise the result is true regardless of what EditComponent
		/// returned.
		/// </summary>
		protected override bool ShowPropertyPages()
		{
			try
			{
				ToggleSwitchEditor editor = new ToggleSwitchEditor();
				editor.EditComponent(null, this);
			}
			catch(Exception)
			{
				return false;
			}
			return true;
		}

		/// Raised when the switch has new data available
		public event EventHandler DataReady;

		/// <summary>
		/// Passes DataReady and 1 to the base RaiseEvent; GenerateDataEvents calls this after each
		/// execution step.
		/// </summary>
		public void RaiseDataReady()
		{
			RaiseEvent(DataReady, 1);
		}
	}
}
