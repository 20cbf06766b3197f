using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;
using TalroRix;

namespace TalroRix.VI
{
	/// <summary>
	/// Base for value display controls: holds the caption, numeric readout, border and surface
	/// style, and an input pin named "Value". Derived classes paint the gauge itself.
	/// </summary>
	public abstract class BaseDisplayControl : UserControl
	{
		protected decimal m_value;
		/// <summary>
		/// Value actually painted. It is copied from m_value only when the block runs (or directly
		/// in design mode), so a value set between runs is not shown until then.
		/// </summary>
		protected decimal m_internalValue;
		protected Caption m_caption;
		protected Border m_border;
		protected ReadOnlyDisplay m_displayValue;
		protected ControlSurface m_controlSurface;

		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Region to invalidate on each run; null until a derived class has painted once, in which
		/// case Invalidate(null) repaints the whole control.
		/// </summary>
		protected Region m_updateRgn = null;

		public BaseDisplayControl()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			m_caption = new Caption();
			m_caption.Style = TextDisplayStyle.Sunken;
			m_displayValue = new ReadOnlyDisplay();
			m_displayValue.Style = TextDisplayStyle.Sunken;
			m_border = Border.None;
			m_controlSurface = ControlSurface.Flat;


			AddPin("Value", PinType.Input, PinGroup.None);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if( components != null )
					components.Dispose();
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
		/// <see cref="Control.OnPaint"/>.
		/// </summary>
		/// <param name="e">A <see cref="PaintEventArgs"/> that contains the event data.</param>
		/// <exception cref="NullReferenceException">If <c>e</c> is a null reference.</exception>
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rc = this.ClientRectangle;

			// All drawing goes to the buffer and is copied to the screen by Flush, which must run
			// even if drawing throws.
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
				// Shrink by one pixel so the right and bottom border lines fall inside the client
				// area.
				rcBorder.Width -= 1;
				rcBorder.Height -= 1;
				GDIHelper.DrawBorder(g, BackColor, rcBorder, m_border, 2);
			}
			catch (System.Exception)
			{
			}

			pb.Flush();
		}

		protected override void OnCreateControl()
		{
			// Opaque: the control fills its whole background itself, so the system background
			// erase is skipped.
			SetStyle(ControlStyles.Opaque, true);
			base.OnCreateControl();
			// Sub-components get their owner only once the control exists, which lets them request
			// repaints.
			m_caption.ControlRef = this;
			m_displayValue.ControlRef = this;
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize (e);
			Refresh();
		}

		protected override void RunBlock()
		{
			// A failed conversion in the Value setter is held here and reported on the next run
			// instead of drawing.
			if (!m_exceptionNotification.Flag)
			{
				m_internalValue = m_value;

				if (m_displayValue.Visible && m_updateRgn != null)
				{
					// The readout changes with the value, so its rectangle is added to the needle
					// region before invalidating.
					m_updateRgn.Union(m_displayValue.Rectangle);
				}
				Invalidate(m_updateRgn);
			}
			else
				ReportError(m_exceptionNotification.Exception);
		}

		[Description("The control's caption")]
		public Caption Caption
		{
			get {return m_caption;}
			set {m_caption = value; Refresh();}
		}
		[Description("The control's display of its current value")]
		public ReadOnlyDisplay DisplayValue
		{
			get {return m_displayValue;}
			set {m_displayValue = value; Refresh();}
		}
		[Category("Appearance"), Description("The control's border style")]
		public Border Border
		{
			get {return m_border;}
			set {m_border = value; Refresh();}
		}
		[Description("Determines how the contol's surface is painted")]
		public ControlSurface ControlSurface
		{
			get {return m_controlSurface;}
			set {m_controlSurface = value; Refresh();}
		}
		/// <summary>Notifies the control that an aggregate control has been changed.</summary>
		/// <param name="type">The Type of the control that was changed.</param>
		public void SubComponentChanged(Type type)
		{
			if (type == typeof(Caption) || type == typeof(ReadOnlyDisplay))
				Refresh();
		}
		/// <summary>Calculates the size and position of the caption rectangle, based on the caption placement.</summary>
		/// <param name="clientRectangle">The control's boundary rectangle.</param>
		/// <returns>The caption rectangle.</returns>
		protected Rectangle CalculateCaptionRectangle(Rectangle clientRectangle)
		{
			// Two pixels taller than the font. Example: a 13-pixel font gives a 15-pixel caption
			// band, placed one pixel in from the top or bottom edge.
			int captionHeight = m_caption.Font.Height + 2;
			Rectangle captionRectangle = Rectangle.Empty;

			captionRectangle.X = clientRectangle.X;
			captionRectangle.Y = clientRectangle.Y;
			captionRectangle.Width = clientRectangle.Width;
			if (m_caption.Placement == TextDisplayPosition.Top)
			{
				captionRectangle.Offset(0, 1);
			}
			else
			{
				captionRectangle.Y = clientRectangle.Bottom - captionHeight;
				captionRectangle.Offset(0, -1);
			}
			captionRectangle.Height = captionHeight;

			return captionRectangle;
		}
		protected string GetDisplayValue(decimal value)
		{
			// Builds a format such as "{0:f2}" when Precision is 2, so 3.14159 shows as "3.14".
			string format = string.Format("0:f{0}", m_displayValue.Precision);
			string s = "{" + format + "}";
			return string.Format(s, value);
		}
	}
}
