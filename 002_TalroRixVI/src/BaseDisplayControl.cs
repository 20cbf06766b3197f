/*
 * Base for read-only display controls: it holds the value, the caption, the read-only value
 * display, and the border and surface settings, and paints the common background, an optional
 * diagonal gradient surface and the border. A new value goes into m_value. RunBlock copies it to
 * m_internalValue, which is the value actually shown, and invalidates m_updateRgn plus the
 * value-display rectangle. If an exception was recorded, it reports the error instead. Every
 * appearance setter repaints at once, and derived controls reuse CalculateCaptionRectangle and
 * GetDisplayValue to lay out and format their text.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Windows.Forms;
using System.Reflection;

namespace TalroRix.VI
{
	// ------------------------------------------------------------------
	// Obfuscation(Exclude=true)
	// ------------------------------------------------------------------
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public abstract class BaseDisplayControl : UserControl
	{
		private System.ComponentModel.Container components;

		/// <summary>
		/// Last value assigned by a caller; the paint code shows m_internalValue, which RunBlock
		/// copies from here.
		/// </summary>
		protected decimal			m_value;
		protected decimal			m_internalValue;
		protected Caption			m_caption;
		protected Border			m_border;
		/// <summary>
		/// Region invalidated when the value changes; the constructor does not create it, and
		/// derived painting code assigns it (Thermometer sets it to its bar rectangle on each
		/// paint).
		/// </summary>
		protected Region			m_updateRgn;
		protected ReadOnlyDisplay	m_displayValue;
		protected ControlSurface	m_controlSurface;

		// ******************************************************************
		// BaseDisplayControl::Constructor
		// ******************************************************************
		public BaseDisplayControl()
		{
			InitializeComponent();

			m_caption				= new Caption();
			m_caption.Style			= TextDisplayStyle.Sunken;
			m_displayValue			= new ReadOnlyDisplay();
			m_displayValue.Style	= TextDisplayStyle.Sunken;
			m_border				= Border.None;
			m_controlSurface		= ControlSurface.Flat;
			// Registers the single data input through which the value arrives.
			AddPin("Value", PinType.DataInput, PinGroup.None);
		}

		// ******************************************************************
		// BaseDisplayControl::Dispose
		// ******************************************************************
		protected override void Dispose( bool disposing )
		{
			if( disposing )
				if(components != null)
					components.Dispose();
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

		// ******************************************************************
		// BaseDisplayControl::OnPaint
		// ******************************************************************
		[Obfuscation(Exclude=false)]
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rect = ClientRectangle;
			// All drawing goes to buffer.Graphics; Flush sits after the try, so it still runs when
			// a drawing step throws.
			PaintBuffer buffer = new PaintBuffer(e, rect);
			Graphics g = buffer.Graphics;

			try{
				// Draw the background
				g.FillRectangle(new SolidBrush(BackColor), rect);

				// Draw control surface
				if(m_controlSurface == ControlSurface.Highlighted)
				{
					// Both gradient ends use alpha 120 of 255, so the gradient tints the
					// background instead of replacing it.
					LinearGradientBrush sbrush = new LinearGradientBrush(rect, 
						Color.FromArgb(120, Color.WhiteSmoke),
						Color.FromArgb(120, GDIHelper.DarkenBy(BackColor, 64)), 
						LinearGradientMode.ForwardDiagonal);
					
					g.FillRectangle(sbrush, rect);
					sbrush.Dispose();
				}

				// Draw the border
				Rectangle rc = rect;
				// One pixel comes off width and height so the right and bottom edges land on the
				// last pixel column and row rather than one past them.
				rc.Width -= 1;
                rc.Height -= 1;
				GDIHelper.DrawBorder(g, BackColor, rc, m_border, 2);
			}
			catch(Exception){}

			buffer.Flush();
		}
		
		protected override void OnCreateControl()
		{
			// Opaque tells Windows Forms not to paint the background separately, since OnPaint
			// fills the whole client area itself.
			this.SetStyle(ControlStyles.Opaque, true);
			base.OnCreateControl();
			// The caption and value display get their owner only here, once the control has been
			// created.
			m_caption.ControlRef = this;
			m_displayValue.ControlRef = this;

		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize (e);
			Refresh();
		}

		[Obfuscation(Exclude=false)]
		protected override void RunBlock()
		{
			// When the last value assignment recorded a conversion error, the shown value stays
			// unchanged and the error is reported instead.
			if(!m_exceptionNotification.Flag)
			{
				m_internalValue = m_value;

				// The value text changes with the value, so its rectangle joins the region to
				// repaint. Until a paint has set the region (DVM sets none), it is null and the
				// whole control is repainted.
				if (m_displayValue.Visible && m_updateRgn != null)
					m_updateRgn.Union(m_displayValue.Rectangle);

				Invalidate(m_updateRgn);
			}
			else
				ReportError(m_exceptionNotification.Exception);
		}

		#region Properties
		/// <summary>
		/// Gets/Sets the Control's caption
		/// </summary>
		[Description("The control's caption")]
		public Caption Caption
		{
			get{return m_caption;}
			set
			{
				m_caption = value;
				Refresh();
			}
		}

		/// <summary>
		/// Gets/Sets the Control's Readonly display
		/// </summary>
		[Description("The control's display of its current value")]
		public ReadOnlyDisplay DisplayValue
		{
			get{return m_displayValue;}
			set
			{
				m_displayValue = value;
				Refresh();
			}
		}

		/// <summary>
		/// Gets/Sets the Control's border
		/// </summary>
		[Category("Appearance")]
		[Description("The control's border style")]
		public Border Border
		{
			get{return m_border;}
			set
			{
				m_border = value;
				Refresh();
			}
		}

		/// <summary>
		/// Gets/Sets the control's surface
		/// </summary>
		[Description("Determines how the contol's surface is painted")]
		public ControlSurface ControlSurface
		{
			get{return m_controlSurface;}
			set
			{
				m_controlSurface = value;
				Refresh();
			}
		}
		#endregion

		/// <summary>
		/// Make a notification that a subcomponent (subproperty) has changed
		/// </summary>
		public void SubComponentChanged(Type type)
		{
			// Only the text-drawing subcomponent types trigger a repaint; any other type is
			// ignored.
			if(type == typeof(Caption) ||
				type == typeof(ReadOnlyDisplay) ||
				type == typeof(TextDisplay))
				Refresh();
		}

		protected Rectangle CalculateCaptionRectangle(Rectangle clientRectangle)
		{
			// Example: a caption font 13 px high gives a 15 px strip. At the bottom of a 200 px
			// client area the strip starts at Y 185 and is moved up 1 to 184. At the top it starts
			// at Y 1.
			int captionHeight = m_caption.Font.Height + 2;

			Rectangle rectCap	= Rectangle.Empty;
			rectCap.X			= clientRectangle.X;
			rectCap.Y			= clientRectangle.Y;
			rectCap.Width		= clientRectangle.Width;

			if(m_caption.Placement == CaptionPlacement.Top)
			{
				rectCap.Offset(0, 1);
			}
			else
			{
				rectCap.Y			= clientRectangle.Bottom - captionHeight;
				rectCap.Offset(0, -1);
			}
			rectCap.Height		= captionHeight;
			
			return rectCap;
		}

		/// <summary>
		/// Returns the value in text format
		/// </summary>
		protected string GetDisplayValue(decimal value)
		{
			// Builds a composite format at run time: Precision 2 gives "{0:f2}", so 3.14159
			// becomes "3.14", with the decimal separator of the current culture.
			string format = String.Format("0:f{0}", m_displayValue.Precision);
			string strVar = "{" + format + "}";

			return String.Format(strVar, value);
		}

	}
}
