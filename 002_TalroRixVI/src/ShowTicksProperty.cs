/*
 * Passes the inherited boolean through unchanged, overriding it only to attach a description about
 * showing ticks for property grids.
 */
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for ShowTicksProperty.
	/// </summary>
	internal class ShowTicksProperty: BoolProperty
	{
		#region Public Properties
		
		[Description("Determines if ticks are displayed")]
		public override bool Value
		{
			get
			{
				return base.Value;
			}
			set 
			{
				base.Value = value;
			}
		}

		#endregion
	}
}
