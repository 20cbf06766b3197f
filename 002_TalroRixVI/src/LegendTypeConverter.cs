/*
 * Type converters that shape how a legend and certain numeric fields appear and persist in the
 * property editor. GetProperties asks the legend for an ordered list of names through a non-public
 * GetNames method and rebuilds the property list in that order. CreateInstance rebuilds a Legend
 * from edited values. ConvertTo describes the same five-argument constructor so the form designer
 * can write code that recreates the legend. The two numeric converters reject zero and negative
 * values.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Drawing;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;

namespace TalroRix.VI
{
    /// <summary>
    /// Provides a custom type converter for a legend object.  Used to clean up the properties
    /// window of the final control.
    /// </summary>
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    public class LegendTypeConverter : TypeConverter      
    {
        /// <summary>
        /// Backs IsCustomPropertyPage and starts false; while it is true,
        /// GetCreateInstanceSupported returns false, so the grid stops rebuilding the legend
        /// through CreateInstance.
        /// </summary>
        bool m_isCustom;

        public LegendTypeConverter()
            : base()
        {
            m_isCustom = false;
        }
        public bool IsCustomPropertyPage
        {
            get { return m_isCustom; }
            set { m_isCustom = value; }
        }

        public override bool GetPropertiesSupported(ITypeDescriptorContext context)
        {
            // Returning true makes the property grid show the legend as an expandable node whose
            // children come from GetProperties.
            return true;
        }

        public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
        {
            // Starts from the standard descriptors of the instance, filtered by the grid's
            // attributes; the code below only reorders these descriptors and never creates new
            // ones.
            PropertyDescriptorCollection coll = TypeDescriptor.GetProperties(value, attributes);
            int len = coll.Count;
            PropertyDescriptor[] list = new PropertyDescriptor[len];

            try
            {
                Type t = value.GetType();
                // The legend supplies its display order through a non-public instance method named
                // GetNames, so the method must be found and invoked by reflection on the runtime
                // type.
                MethodInfo getNamesMethod = t.GetMethod("GetNames", BindingFlags.Instance | BindingFlags.NonPublic);
                object answer = getNamesMethod.Invoke(value, null);
                String[] names = (String[])answer;
                int nameCount = 0;
                // The names set the order. For names Visible, Font and descriptors in the order
                // Font, Visible, the list becomes Visible, Font. A name with no matching
                // descriptor is skipped without advancing nameCount, and a descriptor whose name
                // is not returned is not placed.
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

            // If GetNames is absent or throws, the exception is caught and only the descriptors
            // placed before that point are kept.
            return new PropertyDescriptorCollection(list);
        }

        public override bool GetCreateInstanceSupported(ITypeDescriptorContext context)
        {
            // Disable custom legend editing if IsCustomPropertyPage is true
            if (m_isCustom)
                return false;

            // A true result tells the grid to build a new legend through CreateInstance after each
            // child property edit, instead of changing the old object.
            return true;
        }

        public override Object CreateInstance(ITypeDescriptorContext context, System.Collections.IDictionary propertyValues)
        {
            // Keys are property names, and each cast throws if its key holds a different type. The
            // arguments follow the same constructor order that ConvertTo describes.
            Object l = new Legend((bool)propertyValues["Visible"],
                                      (Font)propertyValues["Font"],
                                      (Color)propertyValues["ForeColor"],
                                      (Color)propertyValues["BackColor"],
                                      (LegendPlacement)propertyValues["Location"]);
            return l;
        }

        // Code added to make sure VS serializes the legend properly on design    
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
                return true;
            return base.CanConvertTo(context, destinationType);
        }

        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
        {
            // An InstanceDescriptor lets the designer serializer write a call to this constructor
            // with these arguments, so the legend is recreated from code when the form loads.
            if (destinationType == typeof(InstanceDescriptor))
            {
                Type[] argTypes = new Type[] {typeof(bool),
                                     typeof(Font),
                                     typeof(Color),
                                     typeof(Color),
                                     typeof(LegendPlacement)};
                // These parameter types must match a public Legend constructor exactly and in this
                // order, or GetConstructor finds nothing.
                ConstructorInfo ctor = typeof(Legend).GetConstructor(argTypes);
                Object[] args = null;

                // Get Input State Data
                Type type = value.GetType();
                // Values are read by property name through reflection. If a property is renamed,
                // GetProperty returns null and the GetValue call throws.
                bool v = (bool)type.GetProperty("Visible").GetValue(value, null);
                Font f = (Font)type.GetProperty("Font").GetValue(value, null);
                Color cf = (Color)type.GetProperty("ForeColor").GetValue(value, null);
                Color cb = (Color)type.GetProperty("BackColor").GetValue(value, null);
                LegendPlacement l = (LegendPlacement)type.GetProperty("Location").GetValue(value, null);
                // The order must match argTypes slot by slot: Visible, Font, ForeColor, BackColor,
                // Location.
                args = new Object[] { v, f, cf, cb, l };

                return new InstanceDescriptor(ctor, args);
            }

            return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }

    // Place after the custom type converter
    // See here http://support.microsoft.com/kb/555694/en-us 

    /// <summary>
    /// Provides a type converter for a positive-only single.  Used for designer/property grid purposes.
    /// </summary>
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    public class PositiveOnlySingleConverter : SingleConverter
    {
        /// <summary>
        /// Tests whether the value is valid
        /// </summary>
        /// <param name="context">Not used</param>
        /// <param name="value">The value to test for validity</param>
        public override bool IsValid(ITypeDescriptorContext context, object value)
        {
            // Only boxed float values are range-checked. The test is strictly greater than zero,
            // so 2.5f passes while 0f and -1f fail. Values of any other type are accepted here.
            if (value.GetType() == typeof(float))
            {
                if ((float)value > 0)
                    return true;
                else
                    return false;
            }
            else
            { return true; }
        }
    }

    /// <summary>
    /// Provides a type converter for a positive-only double.  Used for designer/property grid purposes.
    /// </summary>
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    public class PositiveOnlyDoubleConverter : DoubleConverter
    {
        /// <summary>
        /// Tests whether the value is valid
        /// </summary>
        /// <param name="context">Not used</param>
        /// <param name="value">The value to test for validity</param>
        public override bool IsValid(ITypeDescriptorContext context, object value)
        {
            // Same rule as the single converter, applied to double: 1e-9 passes, 0.0 and -3.0
            // fail, and values that are not double are accepted.
            if (value.GetType() == typeof(double))
            {
                if ((double)value > 0)
                    return true;
                else
                    return false;
            }
            else
            { return true; }
        }
    }

 }
