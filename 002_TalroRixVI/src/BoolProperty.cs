/*
 * Holds one boolean in a mutable object so a property grid can edit it. Value is virtual so
 * subclasses can add their own grid description, and it defaults to false.
 */
using System.Reflection;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class BoolProperty
	{
		private bool m_value;

		public BoolProperty()
		{
			m_value = false;
		}

		public BoolProperty(bool value)
		{
			m_value = value;
		}

		public virtual bool Value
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
}
