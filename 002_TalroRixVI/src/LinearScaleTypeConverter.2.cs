/*
 * Connects LinearScale to the property grid and to the designer's code serializer. GetProperties
 * shows only the properties that the scale's GetNames lists, in that order. When
 * IsCustomPropertyPage is false, the grid can rebuild a scale from edited values through
 * CreateInstance. ConvertTo produces an InstanceDescriptor that pairs the nine-argument
 * constructor with the scale's current values. The AlarmedLinearScale converter derives from this
 * one and reuses its property listing.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Collections;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for LinearScaleTypeConverter.
	/// </summary>
	public class LinearScaleTypeConverter : TypeConverter
	{
		/// <summary>
		/// When true, GetCreateInstanceSupported reports false, so the grid does not rebuild the
		/// scale through CreateInstance after sub-property edits.
		/// </summary>
		private bool m_isCustom;
		
		/// <summary>
		/// Constructor
		/// </summary>
		public LinearScaleTypeConverter()
		{
			m_isCustom = false;
		}

		/// <summary>
		/// Getter/Setter for CustomPropertyPage
		/// </summary>
		public bool IsCustomPropertyPage
		{
			get
			{
				return m_isCustom;
			}
			set
			{
				m_isCustom = value;
			}
		}

		public override bool GetPropertiesSupported(ITypeDescriptorContext context)
		{
			return true;
		}

		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
		{
			// Takes every descriptor of the object, then keeps only the names from GetNames, in
			// GetNames order; properties not listed are dropped from the grid. Example: 12
			// descriptors and 9 matching names give a 12-slot array that is cut to 9.
			PropertyDescriptorCollection pdc = TypeDescriptor.GetProperties(value, attributes);

			int names = pdc.Count;
			// Sized to every descriptor, but only as many slots as GetNames matches are filled;
			// the array is cut to those below.
			PropertyDescriptor[] ordered = new PropertyDescriptor[names];
			// The cast throws InvalidCastException unless value is a LinearScale or a derived
			// scale.
			LinearScale scale = (LinearScale) value;

			string[] propertiesForOrder = scale.GetNames();
			int counter = 0;
			foreach (string propName in propertiesForOrder)
			{
				for(int j = 0; j < names; j++)
				{
					PropertyDescriptor descriptor = pdc[j];
					if(descriptor.Name == propName)
					{
						// Only names that match a descriptor advance the counter, so an unmatched
						// name leaves a spare slot at the end of the array.
						ordered[counter++] = descriptor;
						break;
					}				
				}
			}

			Array.Resize(ref ordered, counter);
			return new PropertyDescriptorCollection(ordered);
		}

		public override bool GetCreateInstanceSupported(ITypeDescriptorContext context)
		{
			if (!m_isCustom)
				return true;
			else
				return false;
		}

		public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
		{
			// Each entry is unboxed by property name, so a missing key or a value of another type
			// throws.
			object instance = new LinearScale( (decimal)propertyValues["MinValue"],
				(decimal)propertyValues["MaxValue"], (int)propertyValues["MajorTickCount"], 
				(int)propertyValues["MinorTickCount"], (Color)propertyValues["MajorTickColor"],
				(Color)propertyValues["MinorTickColor"], (Color)propertyValues["TickLabelColor"],
				(Font)propertyValues["LabelFont"], (int)propertyValues["LabelPrecision"] );

			return instance;
		}

		public override bool CanConvertTo(ITypeDescriptorContext context, Type destType)
		{
			// Reporting InstanceDescriptor support lets designer serialization call ConvertTo
			// below.
			if (destType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
				return true;
			else
				return base.CanConvertTo(context, destType);
		}

		public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destType)
		{
			if (destType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				// These parameter types and both ctorArgs arrays must follow the constructor's
				// parameter order.
				Type[] ctorParamTypes = {typeof(decimal), typeof(decimal), typeof(int), typeof(int), typeof(Color), typeof(Color), typeof(Color), typeof(Font), typeof(int)};

				ConstructorInfo ctor = typeof(LinearScale).GetConstructor(ctorParamTypes);

				object[] ctorArgs = null;

				LinearScale scale = value as LinearScale;
				// For an object of another type, the nine values are read by reflection from
				// properties with these names. A missing property makes GetProperty return null,
				// and the read throws.
				if (scale == null)
				{
					Type typ = value.GetType();
					decimal minVal = (decimal) typ.GetProperty("MinValue").GetValue(value, null);
					decimal maxVal = (decimal) typ.GetProperty("MaxValue").GetValue(value, null);
					int majorTickCt = (int) typ.GetProperty("MajorTickCount").GetValue(value, null);
					int minorTickCt = (int) typ.GetProperty("MinorTickCount").GetValue(value, null);
					Color majorColor = (Color) typ.GetProperty("MajorTickColor").GetValue(value, null);
					Color minorColor = (Color) typ.GetProperty("MinorTickColor").GetValue(value, null);
					Color tickLabelColor = (Color) typ.GetProperty("TickLabelColor").GetValue(value, null);
					Font font  = (Font) typ.GetProperty("LabelFont").GetValue(value, null); 
					int precision = (int) typ.GetProperty("LabelPrecision").GetValue(value, null);
					ctorArgs = new object[]{minVal, maxVal, majorTickCt, minorTickCt, majorColor, minorColor, tickLabelColor, font, precision};
				}
				else
				{
					ctorArgs = new object[]{scale.MinValue, scale.MaxValue, scale.MajorTickCount, scale.MinorTickCount,
					scale.MajorTickColor, scale.MinorTickColor, scale.TickLabelColor, scale.LabelFont, scale.LabelPrecision};
				}
				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor, ctorArgs); 
			}		
			
			return base.ConvertTo (context, cInfo, value, destType);
		}
	}
}
