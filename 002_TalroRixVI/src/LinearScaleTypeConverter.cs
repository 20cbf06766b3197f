/*
 * Lets the designer's property grid expand a LinearScale and lets generated designer code save it.
 * GetProperties lists the value's properties in the order returned by its non-public GetNames
 * method. CreateInstance rebuilds the object from nine edited values, and ConvertTo describes it
 * as a call to the nine-parameter LinearScale constructor so the generated code can recreate it.
 * The argument order decimal, decimal, int, int, Color, Color, Color, Font, int must match in
 * CreateInstance, ConvertTo and that constructor.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Collections;
using System.Drawing;
using System.Globalization;
using System.Reflection;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class LinearScaleTypeConverter : TypeConverter
	{
		/// <summary>
		/// When true, GetCreateInstanceSupported reports false, so the grid edits sub-properties in
		/// place instead of rebuilding the object through CreateInstance.
		/// </summary>
		bool			m_isCustom;

		// *********************************************************************
		// LinearScaleTypeConverter::Constructor
		//
		// *********************************************************************
		public LinearScaleTypeConverter() : base()
		{
			m_isCustom = false;
		}

		// *********************************************************************
		// LinearScaleTypeConverter::IsCustomPropertyPage
		//
		// *********************************************************************
		public bool IsCustomPropertyPage
		{
			get{return m_isCustom;}
			set{m_isCustom= value;}
		}

		// *********************************************************************
		// LinearScaleTypeConverter::GetPropertiesSupported
		//
		// *********************************************************************
		public override bool GetPropertiesSupported(ITypeDescriptorContext context)
		{
			return true;
		}

		// *********************************************************************
		// LinearScaleTypeConverter::GetProperties
		//
		// *********************************************************************
		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute [] attributes)
		{
			// Starts from the standard descriptors for the value, filtered by the grid's
			// attributes.
			PropertyDescriptorCollection propDescColl = TypeDescriptor.GetProperties(value, attributes);

			int nNumProps = propDescColl.Count;
			PropertyDescriptor[] arrPropDesc = new PropertyDescriptor[nNumProps];

			try
			{
				// order the properties alphabetically
				Type valueType = value.GetType();
				// GetNames is looked up by reflection as a non-public, parameterless instance
				// method, so whatever value type defines it controls the order shown.
				MethodInfo method = valueType.GetMethod("GetNames",
					BindingFlags.NonPublic | BindingFlags.Instance);
				object result = method.Invoke(value, null);
				string [] arrNames = (string []) result;
				int index = 0;

				foreach(string strName in arrNames)
				{
					// Each name is matched against every descriptor. Names without a matching
					// descriptor are skipped; the array is cut to the matches after the loop.
					for(int i = 0; i < nNumProps; i ++)
					{
						PropertyDescriptor propDesc = propDescColl[i];
						if(propDesc.Name == strName)
						{
							arrPropDesc[index] = propDesc;
							++index;
							break;
						}
					}
				}
				Array.Resize(ref arrPropDesc, index);
			}
			catch
			{
			}

			// Built from arrPropDesc whether or not ordering succeeded; if GetNames is missing or
			// throws, the catch above keeps what was placed so far.
			return new PropertyDescriptorCollection(arrPropDesc);
		}

		// *********************************************************************
		// LinearScaleTypeConverter::GetCreateInstanceSupported
		//
		// *********************************************************************
		public override bool GetCreateInstanceSupported(
			ITypeDescriptorContext context)
		{
			if(!m_isCustom)
				return true;
			else
				return false;
		}

		// *********************************************************************
		// LinearScaleTypeConverter::CreateInstance
		//
		// *********************************************************************
		public override object CreateInstance(
			ITypeDescriptorContext context,
			IDictionary propertyValues)
		{
			// Each key must be present with exactly the type cast here, or the cast throws; this
			// is how the grid turns edited sub-property values back into a new LinearScale.
			object ret = new LinearScale(
				(decimal)propertyValues["MinValue"],
				(decimal)propertyValues["MaxValue"],
				(int)propertyValues["MajorTickCount"],
				(int)propertyValues["MinorTickCount"],
				(Color)propertyValues["MajorTickColor"],
				(Color)propertyValues["MinorTickColor"],
				(Color)propertyValues["TickLabelColor"],
				(Font)propertyValues["LabelFont"],
				(int)propertyValues["LabelPrecision"]);
			return ret;
		}

		// *********************************************************************
		// LinearScaleTypeConverter::CanConvertTo
		//
		// *********************************************************************
		public override bool CanConvertTo(
			ITypeDescriptorContext context,
			Type destinationType)
		{
			// Advertising InstanceDescriptor lets the designer serializer write the scale as a
			// constructor call.
			if(destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
				return true;
			return base.CanConvertTo(context, destinationType);
		}

		// *********************************************************************
		// LinearScaleTypeConverter::ConvertTo
		//
		// *********************************************************************
		public override object ConvertTo(
			ITypeDescriptorContext context,
			CultureInfo cInfo,
			object value,
			Type destinationType)
		{
			if(destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				Type[] types = new Type[9];

				types[0] = typeof(decimal);
				types[1] = typeof(decimal);
				types[2] = typeof(int);
				types[3] = typeof(int);
				types[4] = typeof(Color);
				types[5] = typeof(Color);
				types[6] = typeof(Color);
				types[7] = typeof(Font);
				types[8] = typeof(int);

				// Looks up the LinearScale constructor with exactly this nine-parameter signature.
				ConstructorInfo constructorInfo = typeof(LinearScale).GetConstructor(types);
				object[] initargs = null;

				// Values are read by property name through reflection, so the object only needs
				// public properties with these names and types.
				Type objType = value.GetType();

				decimal min		 = (decimal)objType.GetProperty("MinValue").GetValue(value, null);
				decimal max		 = (decimal)objType.GetProperty("MaxValue").GetValue(value, null);
				int nMajorTicks  = (int)objType.GetProperty("MajorTickCount").GetValue(value, null);
				int nMinorTicks =(int)objType.GetProperty("MinorTickCount").GetValue(value, null);
				Color colorMajorTicks = (Color)objType.GetProperty("MajorTickColor").GetValue(value, null);
				Color colorMinorTicks = (Color)objType.GetProperty("MinorTickColor").GetValue(value, null);
				Color colorLabels = (Color)objType.GetProperty("TickLabelColor").GetValue(value, null);
				Font font		 = (Font)objType.GetProperty("LabelFont").GetValue(value, null);
				int nPrecision	 = (int)objType.GetProperty("LabelPrecision").GetValue(value, null);

				// Arguments follow the same order as the types array; only these nine settings are
				// written, so nothing else on the object is saved through this path.
				object[] arrNams = new object[]{
												min,
												max,
												nMajorTicks,
												nMinorTicks,
												colorMajorTicks,
												colorMinorTicks,
												colorLabels,
												font,
												nPrecision
											   };

				initargs = arrNams;

				return new InstanceDescriptor(constructorInfo, initargs);
			}
			// Other destination types fall back to the default TypeConverter behaviour.
			return base.ConvertTo(context, cInfo, value, destinationType);
		}
	}
}
