/*
 * A grid setting of visibility, colour and dash style, edited through GridTypeConverter. Every
 * setter calls NotifyControl after storing its value.
 */
namespace TalroRix.VI
{
	using System.Drawing;
	using System.Reflection;
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Windows.Forms.Design;
	using System.Drawing.Drawing2D;

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[TypeConverter (typeof(GridTypeConverter))]
	public class Grid : ViComponent
	{
		bool		m_bVisible;
		Color		m_color;
		DashStyle	m_style;

		/// <summary>
		/// A new Grid is hidden, gray and solid until changed.
		/// </summary>
		public Grid()
		{
			m_bVisible = false;
			m_color	   = Color.Gray;
			m_style    = DashStyle.Solid;
		}

		public Grid (bool visible, Color color, DashStyle style)
		{
			m_bVisible = visible;
			m_color    = color;
			m_style    = style;
		}


		[Description ("Determines whether the grid is visible or hidden")]
		public bool Visible
		{
			get	{ return m_bVisible; }
			set {
				m_bVisible = value;
				NotifyControl ();
			}
		}

		[Description ("The color of the grid")]
		public Color Color
		{
			get	{ return m_color; }
			set {
				m_color = value;
				NotifyControl ();
			}
		}

		[Description ("The line style of the grid")]
		public DashStyle Style
		{
			get	{ return m_style; }
			set {
				m_style = value;
				NotifyControl ();
			}
		}
	}
}
