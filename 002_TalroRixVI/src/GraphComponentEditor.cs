/*
 * Collection editor for the Graphs array. Its edit style is None, so the property grid shows no
 * editor button or drop-down for it.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Reflection;
using System.Drawing.Design;

using System.Drawing.Drawing2D;

namespace TalroRix.VI
{
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	public class GraphComponentEditor : CollectionEditor
	{
		public GraphComponentEditor(Type type) : base(type)
		{
		}
		
		public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
		{
			return UITypeEditorEditStyle.None;
		}
	}
}
