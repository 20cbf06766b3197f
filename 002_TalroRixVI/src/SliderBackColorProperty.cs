/*
 * Passes the inherited color value through unchanged; the override only attaches a description
 * naming it as the slider's background color, which property grids show.
 */
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for SliderBackColorProperty.
	/// </summary>
	internal class SliderBackColorProperty: ColorProperty
	{
		#region Public Properties
		
		[Description("The background color of the Slider")]
		public override Color Value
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
