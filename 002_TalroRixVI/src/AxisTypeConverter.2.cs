/*
 * Lets a property grid expand an Axis into sub-properties shown in the order given by
 * Axis.GetNames, and rebuilds an Axis from edited sub-property values. It also turns an axis into
 * an InstanceDescriptor, so designer serialization can emit a constructor call. CreateInstance and
 * ConvertTo both target the same eleven-argument Axis constructor. Its arguments run minimum,
 * maximum, the two tick counts, the three colours, font, precision, units and placement.
 * IsCustomPropertyPage switches off rebuilding through CreateInstance.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Reflection;

namespace TalroRix.VI {

    //======================================================================
    //======================================================================
    public class AxisTypeConverter : TypeConverter {

        /// <summary>
        /// When true, GetCreateInstanceSupported returns false, so edits to sub-properties do not
        /// lead to a new Axis being built via CreateInstance.
        /// </summary>
        private bool m_isCustom;

        //----------------------------------------------------
        public bool IsCustomPropertyPage {
            get { return m_isCustom; }
            set { m_isCustom = value; }
        }

        //----------------------------------------------------
        public AxisTypeConverter() {
            m_isCustom = false;
        }

        //----------------------------------------------------
        public override bool GetPropertiesSupported(
            ITypeDescriptorContext context
        ) {
            return true;
        }

        //----------------------------------------------------
        public override PropertyDescriptorCollection GetProperties(
            ITypeDescriptorContext context,
            object value,
            System.Attribute[] attributes
        ) {
            // All properties of the value that pass the attribute filter, in their default order.
            PropertyDescriptorCollection pdc =
                TypeDescriptor.GetProperties(value, attributes);
            int count = pdc.Count;
            PropertyDescriptor[] orderedProperties =
                new PropertyDescriptor[count];

            // The value must be an Axis here, since its GetNames list decides which properties
            // appear and in what order.
            string[] order = (value as Axis).GetNames();
            int index = 0;
            // For each name in order, linear search for a matching descriptor. Only the first
            // match is taken, and names with no matching property are skipped. Example: names
            // {"MaxValue","MinValue"} put MaxValue in slot 0 and MinValue in slot 1.
            foreach (string s in order) {
                for (int i = 0; i < count; i++) {
                    PropertyDescriptor pd = pdc[i];
                    if (pd.Name == s) {
                        orderedProperties[index++] = pd;
                        break;
                    }
                }
            }
            PropertyDescriptorCollection sortedPdc =
                new PropertyDescriptorCollection(orderedProperties);

            return sortedPdc;
        }

        //----------------------------------------------------
        public override bool GetCreateInstanceSupported(
            ITypeDescriptorContext context
        ) {
            // Simply the inverse of IsCustomPropertyPage.
            if (m_isCustom == false) return true;
            return false;
        }

        //----------------------------------------------------
        public override object CreateInstance(
            ITypeDescriptorContext context,
            IDictionary propertyValues
        ) {
            AxisPlacement axisPlacement;
            // Placement comes from the name of the property being edited: "XAxis" gets Bottom and
            // any other name gets Left. The context and its PropertyDescriptor must be present.
            if (context.PropertyDescriptor.Name == "XAxis")
                axisPlacement = AxisPlacement.Bottom;
            else
                axisPlacement = AxisPlacement.Left;
            // Each key must be in the dictionary, holding a value of exactly the cast type.
            double minValue = (double)propertyValues["MinValue"];
            double maxValue = (double)propertyValues["MaxValue"];
            // An empty or inverted range is widened to one unit. Example: min 5 with max 3, or
            // with max 5, yields max 6.
            if (minValue >= maxValue)
                maxValue = minValue + 1.0;
            object result = new Axis(
                minValue,
                maxValue,
                (int)propertyValues["MajorTickCount"],
                (int)propertyValues["MinorTickCount"],
                (Color)propertyValues["MajorTickColor"],
                (Color)propertyValues["MinorTickColor"],
                (Color)propertyValues["TickLabelColor"],
                (Font)propertyValues["LabelFont"],
                (int)propertyValues["LabelPrecision"],
                (string)propertyValues["Units"],
                axisPlacement
            );
            return result;
        }

        //----------------------------------------------------
        public override bool CanConvertTo(
            ITypeDescriptorContext context,
            Type destinationType
        ) {
            // Needed so the designer's code serializer can ask for a constructor-based description
            // of the axis.
            if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
                return true;

            return base.CanConvertTo(context, destinationType);
        }

        //----------------------------------------------------
        public override object ConvertTo(
            ITypeDescriptorContext context,
            CultureInfo cInfo,
            object value,
            Type destinationType
        ) {
            if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)) {
                // Must list the Axis constructor's parameters in exact order. GetConstructor finds
                // only a public constructor with this signature.
                Type[] types = new Type[] {
                    typeof(double),     // MinValue
                    typeof(double),     // MaxValue
                    typeof(int),        // MajorTickCount
                    typeof(int),        // MinorTickCount
                    typeof(Color),      // MajorTickColor
                    typeof(Color),      // MinorTickColor
                    typeof(Color),      // TickLabelColor
                    typeof(Font),       // LabelFont
                    typeof(int),        // LabelPrecision
                    typeof(string),     // Units
                    typeof(AxisPlacement) // Axis Placement
                };
                ConstructorInfo constructorInfo = typeof(Axis).GetConstructor(types);

                object[] parameters = null;
                Axis a = value as Axis;
                // For a value that is not an Axis, the same-named properties are read by
                // reflection. Placement is read from a property named "Placement", and Units is
                // passed through ToString.
                if (a == null) {
                    Type dynamicAxisType = value.GetType();
                    double minVal = (double)dynamicAxisType.GetProperty("MinValue").GetValue(value, null);
                    double maxVal = (double)dynamicAxisType.GetProperty("MaxValue").GetValue(value, null);
                    int majTicks = (int)dynamicAxisType.GetProperty("MajorTickCount").GetValue(value, null);
                    int minTicks = (int)dynamicAxisType.GetProperty("MinorTickCount").GetValue(value, null);
                    Color majColor = (Color)dynamicAxisType.GetProperty("MajorTickColor").GetValue(value, null);
                    Color minColor = (Color)dynamicAxisType.GetProperty("MinorTickColor").GetValue(value, null);
                    Color labColor = (Color)dynamicAxisType.GetProperty("TickLabelColor").GetValue(value, null);
                    Font labFont = (Font)dynamicAxisType.GetProperty("LabelFont").GetValue(value, null);
                    int precision = (int)dynamicAxisType.GetProperty("LabelPrecision").GetValue(value, null);
                    string units = dynamicAxisType.GetProperty("Units").GetValue(value, null).ToString();
                    AxisPlacement placement = (AxisPlacement)dynamicAxisType.GetProperty("Placement").GetValue(value, null);

                    parameters = new object[]{
                        minVal, maxVal, 
                        majTicks, minTicks, 
                        majColor, minColor, labColor, 
                        labFont, precision, units, placement
                    };
                }
                else {
                    // For a real Axis, the properties are read directly in constructor order, with
                    // Units passed unchanged.
                    parameters = new object[] {
                        a.MinValue,
                        a.MaxValue,
                        a.MajorTickCount,
                        a.MinorTickCount,
                        a.MajorTickColor,
                        a.MinorTickColor,
                        a.TickLabelColor,
                        a.LabelFont,
                        a.LabelPrecision,
                        a.Units,
                        a.Placement
                    };
                }
                // Pairs the constructor with its arguments. The serializer turns this into a new
                // Axis(...) call.
                return new System.ComponentModel.Design.Serialization.InstanceDescriptor(constructorInfo, parameters);
            }
            // Any other destination type is left to the base converter.
            return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }
}
