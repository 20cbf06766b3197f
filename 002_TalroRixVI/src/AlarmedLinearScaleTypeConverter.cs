/*
 * Lets a visual designer save and rebuild an AlarmedLinearScale through its public 15-argument
 * constructor. CreateInstance rebuilds a scale from a dictionary of property values keyed by
 * property name. ConvertTo, when asked for an InstanceDescriptor, reads the same fifteen
 * properties by reflection and pairs them with that constructor, so serialization code can emit a
 * constructor call. Both methods depend on one fixed argument order: min, max, the two tick
 * counts, three colours, font, precision, then the alarm enables, values and colours. Every other
 * conversion is left to LinearScaleTypeConverter.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.Drawing;
using System.Globalization;
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
    /// Provides a type converter to convert 
	/// AlarmedLinearScale objects to and from various 
	/// other representations.
	/// </summary>
	[Obfuscation(Exclude=true,ApplyToMembers=true)]
    public class AlarmedLinearScaleTypeConverter : LinearScaleTypeConverter
    {
        /// <summary>
        /// Each entry is unboxed with a direct cast. A missing key gives null, and unboxing null to
        /// a value type throws NullReferenceException; a value of another type throws
        /// InvalidCastException. The dictionary must therefore hold all fifteen names with matching
        /// types.
        /// </summary>
        public override object CreateInstance(ITypeDescriptorContext context,IDictionary propertyValues) 
        {   
            AlarmedLinearScale als;
            
            als = new AlarmedLinearScale(
                (decimal)propertyValues["MinValue"],
                (decimal)propertyValues["MaxValue"],
                (int)propertyValues["MajorTickCount"],
                (int)propertyValues["MinorTickCount"],
                (Color)propertyValues["MajorTickColor"],
                (Color)propertyValues["MinorTickColor"],
                (Color)propertyValues["TickLabelColor"],
                (Font)propertyValues["LabelFont"],
                (int)propertyValues["LabelPrecision"],
                (bool)propertyValues["LowAlarmEnable"],
                (bool)propertyValues["HighAlarmEnable"],
                (decimal)propertyValues["LowAlarmValue"],
                (decimal)propertyValues["HighAlarmValue"],
                (Color)propertyValues["LowAlarmColor"],
                (Color)propertyValues["HighAlarmColor"]);

            return als;
        }

        public override object ConvertTo(ITypeDescriptorContext context,CultureInfo cInfo,object value,Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // The types must follow exactly the order of the constructor's parameters and of
                // propValues1 below. GetConstructor returns null if no public constructor matches
                // this list.
                Type[] params1 = {
                    typeof(Decimal), typeof(Decimal), typeof(int), typeof(int),
                    typeof(Color), typeof(Color),typeof(Color), typeof(Font),
                    typeof(int),typeof(bool),typeof(bool),typeof(Decimal),typeof(Decimal),
                    typeof(Color), typeof(Color)};

                ConstructorInfo ctor1       = typeof(AlarmedLinearScale).GetConstructor(params1);
                object[]        propValues1 = null;
                // Properties are looked up on the runtime type of value, so any object exposing
                // these names with these types can be read. If a property is missing, GetProperty
                // returns null and the GetValue call on it throws.
                Type            t           = value.GetType();

                Decimal min     = (Decimal)t.GetProperty("MinValue").GetValue(value,null);
                Decimal max     = (Decimal)t.GetProperty("MaxValue").GetValue(value,null);
                int   majCount  = (int)t.GetProperty("MajorTickCount").GetValue(value,null);
                int   minCount  = (int)t.GetProperty("MinorTickCount").GetValue(value,null);
                Color majColor  = (Color)t.GetProperty("MajorTickColor").GetValue(value,null);
                Color minColor  = (Color)t.GetProperty("MinorTickColor").GetValue(value,null);
                Color lColor    = (Color)t.GetProperty("TickLabelColor").GetValue(value,null);
                Font  font      = (Font)t.GetProperty("LabelFont").GetValue(value,null);
                int   labelPrec = (int)t.GetProperty("LabelPrecision").GetValue(value,null);
				bool  lowEnable = (bool)t.GetProperty("LowAlarmEnable").GetValue(value,null);
				bool  highEnable = (bool)t.GetProperty("HighAlarmEnable").GetValue(value,null);
				Decimal lowVal = (Decimal)t.GetProperty("LowAlarmValue").GetValue(value,null);
				Decimal highVal = (Decimal)t.GetProperty("HighAlarmValue").GetValue(value,null);
				Color lowAlarmColor = (Color)t.GetProperty("LowAlarmColor").GetValue(value,null);
				Color highAlarmColor = (Color)t.GetProperty("HighAlarmColor").GetValue(value,null);

				// Keep the same order as params1. If two entries of the same type were swapped,
				// such as the two alarm values, the constructor would still match but would
				// rebuild a different scale.
				propValues1 = new object[] {
                    min, max, majCount, minCount, majColor, minColor, lColor,
                    font, labelPrec,lowEnable,highEnable,lowVal,highVal,lowAlarmColor,highAlarmColor};

                return new InstanceDescriptor(ctor1,propValues1);
            }

            return base.ConvertTo(context, cInfo, value, destinationType);
        }

    }
}
