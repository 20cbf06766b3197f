/*
 * Wraps ColorProperty so the toggle-switch dialog's property grid edits the switch's own colour
 * under its own description. Reads and writes go straight to the base value.
 */
using System.Reflection;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class SwitchColorProperty : ColorProperty
	{
		#region Public Methods
		[Description("The color used for the Switch")]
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
