/*
 * Double-buffers painting. Drawing goes to an off-screen bitmap the size of the rectangle, and
 * Flush copies that bitmap to the control's Graphics at the rectangle.
 */
namespace TalroRix.VI {
	using System.Drawing;
	using System.Windows.Forms;

	public class PaintBuffer {
		public PaintBuffer(PaintEventArgs e, Rectangle drawingRectangle) {
			m_targetGraphics = e.Graphics;
			m_drawingRectangle = drawingRectangle;
			// For a rectangle with no width or height, no bitmap is made and drawing goes straight
			// to the target.
			if (m_drawingRectangle.Width > 0 && m_drawingRectangle.Height > 0 ) {
				m_bitmap = new Bitmap(m_drawingRectangle.Width, m_drawingRectangle.Height);
				m_bufferedGraphics = Graphics.FromImage(m_bitmap);
			}
			else {
				m_bufferedGraphics = m_targetGraphics;
			}
		}

		public Graphics Graphics {
			set {
				m_bufferedGraphics = value;
			}
			get {
				return m_bufferedGraphics;
			}
		}

		/// <summary>
		/// Call this once after drawing. Buffer coordinate (0,0) lands at the rectangle's top-left
		/// corner, and in the bitmap case the Graphics property afterwards holds a disposed object.
		/// </summary>
		public void Flush() {
			if ( m_bitmap != null && m_targetGraphics != null ) {
				m_targetGraphics.DrawImage(m_bitmap, m_drawingRectangle);
				if (m_bufferedGraphics != m_targetGraphics)
					m_bufferedGraphics.Dispose();
				m_bitmap.Dispose();
			}				
		}				
		private Graphics	m_bufferedGraphics;
		private Graphics	m_targetGraphics;
		private Rectangle	m_drawingRectangle;
		private Bitmap		m_bitmap;
	}
}
