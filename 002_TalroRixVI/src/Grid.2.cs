/*
 * Holds the display settings for a grid: whether it is shown, its colour and its dash style. Each
 * property setter stores the new value and then calls NotifyControl, so the owning control can
 * react to every change.
 */
using System.Drawing;
using System.ComponentModel;
using System.Drawing.Drawing2D;

namespace TalroRix.VI
{
	[TypeConverter(typeof(GridTypeConverter))]
	public class Grid : ViComponent
	{
		private bool m_bVisible;
		private System.Drawing.Color m_color;
		private System.Drawing.Drawing2D.DashStyle m_style;

		/// <summary>
		/// A grid starts hidden, gray and solid. The overload below sets all three settings at once
		/// and does not call NotifyControl.
		/// </summary>
		public Grid()
		{
			m_bVisible = false;
			m_color = Color.Gray;
			m_style = DashStyle.Solid;
		}

		public Grid(bool visible, Color color, DashStyle style)
		{
			m_bVisible = visible;
			m_color = color;
			m_style = style;
		}

		[Description("Determines whether the grid is visible or hidden")]
		public bool Visible
		{
			get
			{
				return m_bVisible;
			}
			set
			{
				m_bVisible = value;
				NotifyControl();
			}
		}

		[Description("The color of the grid")]
		public Color Color
		{
			get 
			{
				return m_color;
			}
			set
			{
				m_color = value;
				NotifyControl();
			}
		}

		[Description("The line style of the grid")]
		public DashStyle Style
		{
			get 
			{
				return m_style;
			}
			set
			{
				m_style = value;
				NotifyControl();
			}
		}

	}	
}
