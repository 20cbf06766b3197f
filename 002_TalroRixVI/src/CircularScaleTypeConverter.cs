/*
 * Type converters that let the property editor expand circular dial scales and let the form
 * designer write code that rebuilds them. GetProperties reorders the scale's descriptors to follow
 * the names returned by its non-public GetNames method. ConvertTo reads the scale's settings by
 * reflection and pairs them with a matching constructor in an InstanceDescriptor. The alarmed
 * variant inherits the property ordering and the CanConvertTo check. It overrides ConvertTo to
 * target its larger constructor, which adds tick, position, color and alarm settings.
 */
using System;
using System.Reflection;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;

namespace TalroRix.VI
{
    /// <summary>
    /// Provides a type converter for CircularScale and AlarmedCircularScale objects.
    /// </summary>
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    public class CircularScaleTypeConverter : TypeConverter
    {
        public override bool GetPropertiesSupported(ITypeDescriptorContext context)
        {
            // True makes the grid show the scale as an expandable node whose children come from
            // GetProperties.
            return true;
        }

        public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
        {
            // The standard descriptors for the instance, filtered by the grid's attributes, are
            // only reordered below.
            PropertyDescriptorCollection coll = TypeDescriptor.GetProperties(value, attributes);
            int len = coll.Count;
            PropertyDescriptor[] list = new PropertyDescriptor[len];
            try
            {
                Type t = value.GetType();
                // The scale supplies its display order from a non-public instance method named
                // GetNames, so reflection is needed to call it. Because the lookup uses the
                // runtime type, the same code serves both CircularScale and AlarmedCircularScale.
                MethodInfo getNamesMethod = t.GetMethod("GetNames", BindingFlags.Instance | BindingFlags.NonPublic);
                object answer = getNamesMethod.Invoke(value, null);
                String[] names = (String[])answer;
                int nameCount = 0;
                // Each returned name takes its first matching descriptor. For names MaxValue,
                // MinValue over descriptors MinValue, MaxValue, LabelFont, the list becomes
                // MaxValue then MinValue, and LabelFont is not placed because no name asks for it.
                foreach (String name in names)
                {
                    for (int i = 0; i < len; i++)
                    {
                        PropertyDescriptor p = coll[i];
                        if (p.Name == name)
                        {
                            list[nameCount++] = p;
                            break;
                        }
                    }
                }
            }
            catch { }
            // If GetNames is absent or throws, the caught exception leaves only the descriptors
            // placed before it in the result.
            return new PropertyDescriptorCollection(list);
        }

        // Code added to make sure VS serializes the scale properly on design    
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
        {
            // Reporting InstanceDescriptor support lets the designer serializer ask ConvertTo for
            // constructor-based code. The alarmed converter inherits this override unchanged.
            if (destinationType == typeof(InstanceDescriptor))
                return true;
            return base.CanConvertTo(context, destinationType);
        }

        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // These must be the public CircularScale constructor's parameter types in order:
                // minimum, maximum, major tick count, label font and label precision.
                Type[] argTypes = new Type[] {typeof(decimal),
                                     typeof(decimal),
                                     typeof(int),
                                     typeof(System.Drawing.Font),
                                     typeof(int)};
                ConstructorInfo ctor = typeof(CircularScale).GetConstructor(argTypes);
                Object[] args = null;

                // Get Input State Data
                Type type = value.GetType();
                // Each value is read by property name from the runtime type. If a property is
                // missing or renamed, GetProperty returns null and the GetValue call throws.
                decimal min = (decimal)type.GetProperty("MinValue").GetValue(value, null);
                decimal max = (decimal)type.GetProperty("MaxValue").GetValue(value, null);
                int major = (int)type.GetProperty("MajorTickCount").GetValue(value, null);
                System.Drawing.Font lf = (System.Drawing.Font)type.GetProperty("LabelFont").GetValue(value, null);
                int prec = (int)type.GetProperty("LabelPrecision").GetValue(value, null);

                // The argument order must mirror argTypes exactly, or the written constructor call
                // will not match.
                args = new Object[] { min, max, major, lf, prec };

                return new InstanceDescriptor(ctor, args);
            }

            return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }

    /// <summary>
    /// Serializes AlarmedCircularScale objects through a sixteen-argument constructor, while
    /// keeping the base converter's property ordering and CanConvertTo.
    /// </summary>
    public class AlarmedCircularScaleTypeConverter : CircularScaleTypeConverter
    {
        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // These sixteen parameter types follow the constructor's order, and GetConstructor
                // returns a constructor only on an exact match of every slot.
                Type[] argTypes = new Type[] {typeof(decimal),
                                     typeof(decimal),
                                     typeof(int),
                                     typeof(int),
                                     typeof(System.Drawing.Font),
                                     typeof(int),
                                     typeof(int),
                                     typeof(int),
                                     typeof(System.Drawing.Color),
                                     typeof(System.Drawing.Color),
                                     typeof(bool),
                                     typeof(bool),
                                     typeof(decimal),
                                     typeof(decimal),
                                     typeof(System.Drawing.Color),
                                     typeof(System.Drawing.Color)};
                ConstructorInfo ctor = typeof(AlarmedCircularScale).GetConstructor(argTypes);
                Object[] args = null;

                // Get Input State Data
                Type type = value.GetType();
                // The same reflective reads as the base converter, extended with tick, position,
                // color and alarm settings. Each unboxing cast must name the property's exact
                // type, or an InvalidCastException is thrown.
                decimal min = (decimal)type.GetProperty("MinValue").GetValue(value, null);
                decimal max = (decimal)type.GetProperty("MaxValue").GetValue(value, null);
                int major = (int)type.GetProperty("MajorTickCount").GetValue(value, null);
                int minor = (int)type.GetProperty("MinorTickCount").GetValue(value, null);
                System.Drawing.Font lf = (System.Drawing.Font)type.GetProperty("LabelFont").GetValue(value, null);
                int prec = (int)type.GetProperty("LabelPrecision").GetValue(value, null);
                Position startPos = (Position)type.GetProperty("StartPosition", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(value, null);
                Position stopPos = (Position)type.GetProperty("StopPosition", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(value, null);
                System.Drawing.Color majorCol = (System.Drawing.Color)type.GetProperty("MajorTickColor").GetValue(value, null);
                System.Drawing.Color minorCol = (System.Drawing.Color)type.GetProperty("MinorTickColor").GetValue(value, null);
                bool lowEna = (bool)type.GetProperty("LowAlarmEnable").GetValue(value, null);
                bool highEna = (bool)type.GetProperty("HighAlarmEnable").GetValue(value, null);
                decimal lowVal = (decimal)type.GetProperty("LowAlarmValue").GetValue(value, null);
                decimal highVal = (decimal)type.GetProperty("HighAlarmValue").GetValue(value, null);
                System.Drawing.Color lowCol = (System.Drawing.Color)type.GetProperty("LowAlarmColor").GetValue(value, null);
                System.Drawing.Color highCol = (System.Drawing.Color)type.GetProperty("HighAlarmColor").GetValue(value, null);

                // The array pairs with argTypes slot by slot. For example, lowEna and highEna fill
                // the two bool slots, and lowVal and highVal fill the last two decimal slots.
                args = new Object[] { min, max, major, minor, lf, prec, (int)startPos, (int)stopPos, 
                    majorCol, minorCol, lowEna, highEna, lowVal, highVal, lowCol, highCol };

                return new InstanceDescriptor(ctor, args);
            }

            // Any other destination type falls back to the standard TypeConverter behavior.
            return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }
}
