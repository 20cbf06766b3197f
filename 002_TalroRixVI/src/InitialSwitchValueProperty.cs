/*
 * Gives BoolProperty a grid description for the switch's initial state. Reads and writes go
 * straight to the base field without any check.
 */
using System.Reflection;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class InitialSwitchValueProperty : BoolProperty
	{
		#region Public Methods
		[Description("The Switch's inital value")]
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
