/*
 * Holds one BarStyle value behind a Value property with a description attribute, so a bar fill
 * style can be edited as an object; the default constructor starts it at Solid.
 */
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for BarStyle.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class BarStyleProperty
	{
		#region Constructor
		/// <summary>
		/// Default constructor.
		/// </summary>
		public BarStyleProperty()
		{
			m_style = BarStyle.Solid;
		}

		public BarStyleProperty(BarStyle style)
		{
			m_style = style;
		}
		#endregion
			
		#region Public Properties 
		/// <summary>
		/// Fill Valve.
		/// </summary>
		[System.ComponentModel.Description("The fill style used for the bars")]
		public BarStyle Value
		{
			get
			{
				return m_style;
			}
			set
			{
				m_style = value;
			}
		}
		#endregion

		#region Private Member Variables
		/// <summary>
		/// The only state; both constructors and the Value setter write it without checks.
		/// </summary>
		private BarStyle m_style;
		#endregion
	}
}
