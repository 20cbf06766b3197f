/*
 * Double-buffers painting: drawing goes to the Graphics property, backed by a bitmap the size of
 * the rectangle. Flush copies that bitmap to the paint target at the rectangle and releases it, so
 * each instance serves one paint.
 */
using System.Drawing;
using System.Windows.Forms;

using TalroRix;

namespace TalroRix.VI
{
	[System.Reflection.Obfuscation(Exclude=false, ApplyToMembers=false)]
	public class PaintBuffer
	{
		private Graphics m_bufferedGraphics;
		private Graphics m_targetGraphics;

		private Rectangle m_drawingRectangle;
		private Bitmap m_bitmap;

		public PaintBuffer(PaintEventArgs e, Rectangle drawingRectangle)
		{
			m_targetGraphics = e.Graphics;
			m_drawingRectangle = drawingRectangle;

			// An empty or negative-size rectangle gets no bitmap; drawing then goes straight to
			// the target and Flush does nothing.
			if(m_drawingRectangle.Width > 0 && m_drawingRectangle.Height > 0)
			{
				m_bitmap = new Bitmap(m_drawingRectangle.Width, m_drawingRectangle.Height);
				m_bufferedGraphics = Graphics.FromImage(m_bitmap);
			}
			else
				m_bufferedGraphics = m_targetGraphics;
		}

		public Graphics Graphics
		{
			get
			{
				return m_bufferedGraphics;
			}

			set
			{
				m_bufferedGraphics = value;
			}
		}

		public void Flush()
		{
			if(m_bitmap != null && m_targetGraphics != null)
			{
				m_targetGraphics.DrawImage(m_bitmap, m_drawingRectangle);
				if(m_bufferedGraphics != m_targetGraphics) m_bufferedGraphics.Dispose();
				m_bitmap.Dispose();
			}
		}

		public Bitmap Bitmap { get{ return m_bitmap; } }
	}
}
