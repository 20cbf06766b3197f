/*
 * Gives the form designer create and save support for an axis with low and high alarm limits.
 * Property ordering and IsCustomPropertyPage come unchanged from AxisTypeConverter. Both overrides
 * use 18 arguments: the plain-axis settings without Logarithmic, then placement, then the two
 * enable flags, the two limit values and the two limit colours. Unlike the base converter,
 * CreateInstance does not correct an inverted range, and ConvertTo does not catch exceptions, so a
 * failure reaches the designer.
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
	public class AlarmedAxisTypeConverter : AxisTypeConverter
	{
		public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
		{
			AxisPlacement placement = AxisPlacement.Left;
			// Same rule as the base: XAxis gives Bottom, anything else gives Left.
			if(context.PropertyDescriptor.Name == "XAxis")
			{
				placement = AxisPlacement.Bottom;
			}

			// MinValue and MaxValue pass through unchecked; min 10 and max 5 stay as given.
			object ret = new AlarmedAxis(
				(double)propertyValues["MinValue"],
				(double)propertyValues["MaxValue"],
				(int)propertyValues["MajorTickCount"],
				(int)propertyValues["MinorTickCount"],
				(System.Drawing.Color)propertyValues["MajorTickColor"],
				(System.Drawing.Color)propertyValues["MinorTickColor"],
				(System.Drawing.Color)propertyValues["TickLabelColor"],
				(bool)propertyValues["TickLabelVisible"],
				(Font)propertyValues["LabelFont"],
				(int)propertyValues["LabelPrecision"],
				(string)propertyValues["Units"],
				placement,
				(bool)propertyValues["LowAlarmEnable"],
				(bool)propertyValues["HighAlarmEnable"],
				(double)propertyValues["LowAlarmValue"],
				(double)propertyValues["HighAlarmValue"],
				(System.Drawing.Color)propertyValues["LowAlarmColor"],
				(System.Drawing.Color)propertyValues["HighAlarmColor"]);
			
			return ret;
		}

		public override object ConvertTo( ITypeDescriptorContext context,
			CultureInfo cInfo, object value, Type destinationType)
		{
#pragma warning disable 618
			if (destinationType == typeof(InstanceDescriptor))
			{
				ConstructorInfo ci;
				object[] args = null;
				// Placement sits twelfth here, before the alarm arguments, whereas in the Axis
				// constructor it is last; this list must follow the AlarmedAxis constructor's
				// order.
				Type[] argTypes = {typeof(double), typeof(double),  typeof(int),
					typeof(int), typeof(Color), typeof(Color), typeof(Color),
					typeof(bool), typeof(Font), typeof(int), typeof(string),
					typeof(AxisPlacement), typeof(bool), typeof(bool),
					typeof(double), typeof(double), typeof(Color), typeof(Color)};
				ci = typeof(AlarmedAxis).GetConstructor(argTypes);

				Type t = value.GetType();

				
				// Every property is read by name through reflection, so the value must expose all
				// 18 properties with these types.
				double minimumValue  = (double)t.GetProperty("MinValue").GetValue(value, null);
				double maximumValue  = (double)t.GetProperty("MaxValue").GetValue(value, null);
				int majorTickCount  = (int)t.GetProperty("MajorTickCount").GetValue(value, null);
				int minorTickCount  = (int)t.GetProperty("MinorTickCount").GetValue(value, null);
				
				Color majorTickColor = (System.Drawing.Color)t.GetProperty("MajorTickColor").GetValue(value, null);
				Color minorTickColor = (System.Drawing.Color)t.GetProperty("MinorTickColor").GetValue(value, null);
				Color tickLabelColor = (System.Drawing.Color)t.GetProperty("TickLabelColor").GetValue(value, null);

				bool tickLabelVisible = (bool)t.GetProperty("TickLabelVisible").GetValue(value, null);
				Font labelFont = (Font)t.GetProperty("LabelFont").GetValue(value, null);
				
				int labelPrecision = (int)t.GetProperty("LabelPrecision").GetValue(value, null);
				// ToString throws if Units is null.
				string units = t.GetProperty("Units").GetValue(value, null).ToString();
				AxisPlacement placement  = (AxisPlacement)t.GetProperty("Placement").GetValue(value, null);

				bool lowAlarmEnable = (bool)t.GetProperty("LowAlarmEnable").GetValue(value, null);
				bool highAlarmEnable = (bool)t.GetProperty("HighAlarmEnable").GetValue(value, null);

				double lowAlarmValue = (double)t.GetProperty("LowAlarmValue").GetValue(value, null);
				double highAlarmValue = (double)t.GetProperty("HighAlarmValue").GetValue(value, null);

				Color lowAlarmColor =  (System.Drawing.Color)t.GetProperty("LowAlarmColor").GetValue(value, null);
				Color highAlarmColor =  (System.Drawing.Color)t.GetProperty("HighAlarmColor").GetValue(value, null);


				// Same order as argTypes, since the designer emits these values as positional
				// constructor arguments.
				args = new object[] { minimumValue, maximumValue, majorTickCount, minorTickCount,
										majorTickColor,	minorTickColor, tickLabelColor, tickLabelVisible, labelFont,  
										labelPrecision, units,
										placement, lowAlarmEnable, highAlarmEnable,
										lowAlarmValue, highAlarmValue, lowAlarmColor, highAlarmColor};

				return new InstanceDescriptor(ci,  args);
			}
#pragma warning restore 618
			return base.ConvertTo(context, cInfo, value, destinationType);
		}
	}
}
