/*
 * Holds a single hatch style behind a read-write Value property, giving a fill pattern an object
 * of its own. The parameterless constructor starts at BackwardDiagonal.
 */
using System.Drawing.Drawing2D;
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// This class is used to represent the hatch style property.
	/// </summary>
	internal class HatchStyleProperty
	{
		#region Fields

		/// <summary>
		/// The only state; Value reads and writes it without checks, so any HatchStyle value is
		/// kept.
		/// </summary>
		private HatchStyle			m_hatch;

		#endregion // Fields

		#region Construction

		/// <summary> This constructor creates a hatch style property. </summary>
		public HatchStyleProperty()
		{
			m_hatch	= HatchStyle.BackwardDiagonal;
		}

		/// <summary> 
		/// This constructor creates a hatch style property.
		/// </summary>
		public HatchStyleProperty(HatchStyle hatch)
		{
			m_hatch	= hatch;
		}

		#endregion // Construction

		#region Properties

		/// <summary> 
		/// This property sets or gets the plot attribute specifying the Fill Pattern
		/// </summary>
		[Description("The fill pattern used for the bars")]
		public HatchStyle Value
		{
			get { return m_hatch; }
			set { m_hatch= value; }
		}
		#endregion // Properties		
	}
}
