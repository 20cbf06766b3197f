/*
 * Passes the inherited Movement value through unchanged, overriding it only to attach a
 * description of the slider's movement style.
 */
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for SliderMovementProperty.
	/// </summary>
	internal class SliderMovementProperty: MovementProperty
	{
		#region Public Properties
		
		[Description("The Slider's movement style")]
		public override Movement Value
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
