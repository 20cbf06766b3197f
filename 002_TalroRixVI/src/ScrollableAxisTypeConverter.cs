/*
 * Gives the form designer create and save support for a scrolling axis, described only by tick
 * counts, colours, label settings, units and placement. No minimum, maximum or logarithmic setting
 * is passed to its constructor. CreateInstance returns null instead of throwing when any property
 * value is missing or has the wrong type. ConvertTo describes the 10-argument ScrollableAxis
 * constructor, and property ordering is inherited from AxisTypeConverter.
 */
using System;
using System.Globalization;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel.Design.Serialization;
using System.Collections;
using System.Reflection;

namespace TalroRix.VI
{
	[System.Reflection.Obfuscation(ApplyToMembers = true, Exclude = true)]
	public class ScrollableAxisTypeConverter : AxisTypeConverter
	{
		public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
		{
			// A missing key yields a null entry, and the unboxing cast then throws; the catch
			// turns this, or any constructor failure, into a null result.
			try
			{
				AxisPlacement placement = AxisPlacement.Left;
				if(context.PropertyDescriptor.Name == "XAxis")
				{
					placement = AxisPlacement.Bottom;
				}

				// Placement follows the same rule as the base: XAxis gives Bottom, anything else
				// gives Left.
				object ret = new ScrollableAxis(
					(int)propertyValues["MajorTickCount"],
					(int)propertyValues["MinorTickCount"],
					(System.Drawing.Color)propertyValues["MajorTickColor"],
					(System.Drawing.Color)propertyValues["MinorTickColor"],
					(System.Drawing.Color)propertyValues["TickLabelColor"],
					(bool)propertyValues["TickLabelVisible"],
					(Font)propertyValues["LabelFont"],
					(int)propertyValues["LabelPrecision"],
					(string)propertyValues["Units"],
					placement);
				return ret;
			}
			catch(Exception e) { string s=e.Message; return null; }
		}

		public override object ConvertTo( ITypeDescriptorContext context,
			CultureInfo cInfo, object value, Type destinationType)
		{
#pragma warning disable 618
			if (destinationType == typeof(InstanceDescriptor))
			{
				ConstructorInfo ci;
				object[] args = null;
				// Must match the ScrollableAxis constructor exactly, with ints first and placement
				// last, or GetConstructor returns null.
				Type[] argTypes = {typeof(int),  typeof(int),
					typeof(Color), typeof(Color), typeof(Color),
					typeof(bool), typeof(Font), typeof(int), typeof(string),
					typeof(AxisPlacement)};
				ci = typeof(ScrollableAxis).GetConstructor(argTypes);

				Type t = value.GetType();

				
				int majorTickCount  = (int)t.GetProperty("MajorTickCount").GetValue(value, null);
				int minorTickCount  = (int)t.GetProperty("MinorTickCount").GetValue(value, null);
				
				Color majorTickColor = (System.Drawing.Color)t.GetProperty("MajorTickColor").GetValue(value, null);
				Color minorTickColor = (System.Drawing.Color)t.GetProperty("MinorTickColor").GetValue(value, null);
				Color tickLabelColor = (System.Drawing.Color)t.GetProperty("TickLabelColor").GetValue(value, null);

				bool tickLabelVisible = (bool)t.GetProperty("TickLabelVisible").GetValue(value, null);
				Font labelFont = (Font)t.GetProperty("LabelFont").GetValue(value, null);
				
				int labelPrecision = (int)t.GetProperty("LabelPrecision").GetValue(value, null);
				// The direct cast keeps a null Units as null, where the other converters call
				// ToString.
				string units = (string)t.GetProperty("Units").GetValue(value, null);
				AxisPlacement placement  = (AxisPlacement)t.GetProperty("Placement").GetValue(value, null);

				args = new object[] { majorTickCount, minorTickCount,
										majorTickColor,	minorTickColor, tickLabelColor, tickLabelVisible, labelFont,  
										labelPrecision, units, placement};

				// No catch here, so a failed property read throws out of ConvertTo.
				return new InstanceDescriptor(ci,  args);
			}
#pragma warning restore 618
			return base.ConvertTo(context, cInfo, value, destinationType);
		}
	}
	//END -- ScrollableAxisTypeConverter -------------------------------------------------------
}
