/*
 * Passes the inherited boolean value through unchanged; overriding it only attaches a description
 * about showing tick labels for property grids.
 */
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for ShowLabelsProperty.
	/// </summary>
	internal class ShowLabelsProperty: BoolProperty
	{
		#region Public Properties
		
		[Description("Determines if tick labels are displayed")]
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
