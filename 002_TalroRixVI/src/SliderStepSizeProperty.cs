/*
 * Passes the inherited decimal through unchanged; the override only attaches a description calling
 * it the slider's minimum output change per move.
 */
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for SliderStepSizeProperty.
	/// </summary>
	internal class SliderStepSizeProperty: DecimalProperty
	{
		#region Public Properties
		
		[Description("The minimum change in output value as the Slider is moved")]
		public override decimal Value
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
