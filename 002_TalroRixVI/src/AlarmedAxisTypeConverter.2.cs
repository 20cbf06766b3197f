/*
 * Converts alarmed axis values for the Windows Forms designer, in both directions. CreateInstance
 * rebuilds an AlarmedAxis from a dictionary of property values. ConvertTo turns an axis into an
 * InstanceDescriptor, which pairs a 17-parameter AlarmedAxis constructor with the matching
 * argument values so the designer can write the object out as a constructor call. Both methods use
 * the same argument order: range, tick counts, colors, font, precision, units, placement, then the
 * low/high alarm settings. Any conversion other than to InstanceDescriptor goes to the base
 * AxisTypeConverter.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using System.ComponentModel;
using System.Globalization;
using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.Reflection;
using System.Drawing;

namespace TalroRix.VI
{

public class AlarmedAxisTypeConverter : AxisTypeConverter {


	/// <summary>
	/// Each dictionary entry is looked up by property name and unboxed with a direct cast, so a
	/// missing entry throws NullReferenceException and a value of the wrong type throws
	/// InvalidCastException.
	/// </summary>
	public override object CreateInstance(ITypeDescriptorContext context, 
                                           IDictionary propertyValues) 
    {
		AxisPlacement pl;

		// Placement is not read from the dictionary; it comes from the name of the property being
		// edited, so "XAxis" gives Bottom and any other name, such as "YAxis", gives Left.
		if (context.PropertyDescriptor.Name == "XAxis") {
			pl = AxisPlacement.Bottom;
		}
		else {
			pl = AxisPlacement.Left;
		}
    
		// The arguments must follow the constructor's parameter order, which is the same order as
		// the types array in ConvertTo.
		object oAxis = new AlarmedAxis((double)propertyValues["MinValue"],
                                             (double)propertyValues["MaxValue"],
                                             (int)propertyValues["MajorTickCount"],
                                             (int)propertyValues["MinorTickCount"],
                                             (Color)propertyValues["MajorTickColor"],
                                             (Color)propertyValues["MinorTickColor"],
                                             (Color)propertyValues["TickLabelColor"],
                                             (Font)propertyValues["LabelFont"],
                                             (int)propertyValues["LabelPrecision"],
                                             (string)propertyValues["Units"],
		                                    pl,
		                                     (bool)propertyValues["LowAlarmEnable"],
		                                     (bool)propertyValues["HighAlarmEnable"],
		                                     (double)propertyValues["LowAlarmValue"],
		                                     (double)propertyValues["HighAlarmValue"],
		                                     (Color)propertyValues["LowAlarmColor"],	
		                                     (Color)propertyValues["HighAlarmColor"] );
		return oAxis;
    
	}


	public override object ConvertTo(ITypeDescriptorContext context, 
                                              CultureInfo cInfo,
                                              object value, 
                                              Type destinationType) 
    {
		// If the output type is an instance descriptor create a new one
		// otherwise call the base version
		//
		if (destinationType == typeof(InstanceDescriptor)) {
			// GetConstructor matches parameter types exactly and in order, so this list must
			// mirror the AlarmedAxis constructor signature.
			Type[] types = new Type[] 
                { typeof(double), 
                  typeof(double), 
                  typeof(int), 
                  typeof(int), 
                  typeof(Color), 
                  typeof(Color), 
                  typeof(Color),
                  typeof(Font),
                  typeof(int),
                  typeof(string),
				typeof(AxisPlacement),
				typeof(bool),
				typeof(bool),
				typeof (double),
				typeof (double),
				typeof (Color),
				typeof (Color)
			};

			// If no public constructor has exactly this signature, GetConstructor returns null,
			// and that null is what gets passed to the InstanceDescriptor.
			ConstructorInfo cInfoCtor = typeof(AlarmedAxis).GetConstructor(types);
			AlarmedAxis axis = value as AlarmedAxis;
			object[] args = null;
        
			// Any object that is not an AlarmedAxis is read property by property through
			// reflection. If a named property is absent, GetProperty returns null and the GetValue
			// call throws.
			if (axis == null) {    
				// We'll have to assume properties are available and get at them with reflection
				//
				Type type = value.GetType();
        
				double minValue, maxValue;
				int majorTickCount, minorTickCount;
				Color majorTickColor, minorTickColor, tickLabelColor;
				Font labelFont;
				int labelPrecision;
				string units;
				AxisPlacement placement;
				bool lowEnable, highEnable;
				double lowAlarm, highAlarm;
				Color lowColor, highColor;

				minValue = (double)type.GetProperty("MinValue").GetValue(value, null);
				maxValue = (double)type.GetProperty("MaxValue").GetValue(value, null);
				majorTickCount = (int)type.GetProperty("MajorTickCount").GetValue(value, null);
				minorTickCount = (int)type.GetProperty("MinorTickCount").GetValue(value, null);
				majorTickColor = (Color)type.GetProperty("MajorTickColor").GetValue(value, null);
				minorTickColor = (Color)type.GetProperty("MinorTickColor").GetValue(value, null);
				tickLabelColor = (Color)type.GetProperty("TickLabelColor").GetValue(value, null);
				labelFont = (Font)type.GetProperty("LabelFont").GetValue(value, null);
				labelPrecision = (int)type.GetProperty("LabelPrecision").GetValue(value, null);
				// Units is turned into a string with ToString rather than cast, so a non-string
				// Units property still yields text.
				units = (type.GetProperty("Units").GetValue(value, null)).ToString();
				// Unlike CreateInstance, which derives placement from the property name, this path
				// keeps whatever placement the object already reports.
				placement = (AxisPlacement)type.GetProperty("Placement").GetValue(value, null);
				lowEnable = (bool)type.GetProperty("LowAlarmEnable").GetValue(value, null);
				highEnable = (bool)type.GetProperty("HighAlarmEnable").GetValue(value, null);
				lowAlarm = (double)type.GetProperty("LowAlarmValue").GetValue(value, null);
				highAlarm = (double)type.GetProperty("HighAlarmValue").GetValue(value, null);
				lowColor = (Color)type.GetProperty("LowAlarmColor").GetValue(value, null);
				highColor = (Color)type.GetProperty("HighAlarmColor").GetValue(value, null);

				// This array must be in the same order as the types array, because
				// InstanceDescriptor passes its arguments to the constructor by position.
				args = new object[] 
				{ 
					minValue, 
					maxValue, 
					majorTickCount, 
					minorTickCount, 
					majorTickColor, 
					minorTickColor, 
					tickLabelColor, 
					labelFont, 
					labelPrecision, 
					units,
					placement,
					lowEnable,
					highEnable,
					lowAlarm,
					highAlarm,
					lowColor,
					highColor
				};
			}
			else {  // we have the right object type
				// The typed path reads the same 17 properties directly, in the same positional
				// order as the reflection path.
				args = new object[] 
                { 
                    axis.MinValue, 
                    axis.MaxValue, 
                    axis.MajorTickCount,    
                    axis.MinorTickCount,
                    axis.MajorTickColor, 
                    axis.MinorTickColor, 
                    axis.TickLabelColor, 
                    axis.LabelFont, 
                    axis.LabelPrecision,
                    axis.Units,
                    axis.Placement,
                	axis.LowAlarmEnable,
                	axis.HighAlarmEnable,
			        axis.LowAlarmValue,
			        axis.HighAlarmValue,
			        axis.LowAlarmColor,
			        axis.HighAlarmColor
					
				};
			}

			// Now create the instance descriptor
			//
			return new InstanceDescriptor(cInfoCtor, args);
		}

		// default invokation
		return base.ConvertTo(context, cInfo, value, destinationType);
	}

}
}
