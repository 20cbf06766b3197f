/*
 * Lets the Windows Forms designer and property grid rebuild and serialize an alarmed scale,
 * extending the plain scale converter with five alarm settings. CreateInstance turns the grid's
 * dictionary of property values into a new AlarmedLinearScale. ConvertTo turns a scale into an
 * InstanceDescriptor that names its fifteen-argument constructor and carries the current values,
 * which designer code generation can emit as a constructor call. Property listing, property
 * ordering and the InstanceDescriptor capability check are inherited from
 * LinearScaleTypeConverter. In both methods the argument order must match the constructor's
 * parameter order exactly.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Collections;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for AlarmedLinearScaleTypeConverter.
	/// </summary>
	public class AlarmedLinearScaleTypeConverter : LinearScaleTypeConverter
	{
		/// <summary>
		/// Reads fifteen entries by property name and passes them by position: the nine plain-scale
		/// settings first, then the low and high alarm enables, values and colors. Each cast
		/// unboxes, so a missing key (null) or a value of another type throws instead of producing
		/// a scale.
		/// </summary>
		public override object CreateInstance(System.ComponentModel.ITypeDescriptorContext context, System.Collections.IDictionary propertyValues)
		{
			object instance = new AlarmedLinearScale( (decimal)propertyValues["MinValue"],
				(decimal)propertyValues["MaxValue"], (int)propertyValues["MajorTickCount"], 
				(int)propertyValues["MinorTickCount"], (Color)propertyValues["MajorTickColor"],
				(Color)propertyValues["MinorTickColor"], (Color)propertyValues["TickLabelColor"],
				(Font)propertyValues["LabelFont"], (int)propertyValues["LabelPrecision"],
				(bool)propertyValues["LowAlarmEnable"], (bool)propertyValues["HighAlarmEnable"],
				(decimal)propertyValues["LowAlarmValue"], (decimal)propertyValues["HighAlarmValue"],
				(Color)propertyValues["LowAlarmColor"], (Color)propertyValues["HighAlarmColor"] );
			return instance;
		}

		public override object ConvertTo(System.ComponentModel.ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, System.Type destType)
		{
			if (destType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				// Lists the AlarmedLinearScale constructor's parameter types in order. Both
				// ctorArgs branches below must follow the same order, or the descriptor would pair
				// values with the wrong parameters.
				Type[] ctorParamTypes = {typeof(decimal), typeof(decimal), typeof(int), 
										  typeof(int), typeof(Color), typeof(Color), typeof(Color), 
										  typeof(Font), typeof(int), typeof(bool), 
										  typeof(bool), typeof(decimal), typeof(decimal), 
										  typeof(Color), typeof(Color)};
				
				ConstructorInfo ctor = typeof(AlarmedLinearScale).GetConstructor(ctorParamTypes);
				
				object[] ctorArgs = null;

				AlarmedLinearScale al = value as AlarmedLinearScale;
				// When the value is not an AlarmedLinearScale, the same fifteen values are read by
				// reflection from properties with those names, so any object exposing them with
				// matching types can be described. A missing property makes GetProperty return
				// null, and the read throws.
				if (al == null)
				{
					Type typ = value.GetType();
					decimal minVal              = (decimal) typ.GetProperty("MinValue").GetValue(value, null);
					decimal maxVal              = (decimal) typ.GetProperty("MaxValue").GetValue(value, null);
					int majorTickCt             = (int) typ.GetProperty("MajorTickCount").GetValue(value, null);
					int minorTickCt             = (int) typ.GetProperty("MinorTickCount").GetValue(value, null);
					Color majorColor            = (Color) typ.GetProperty("MajorTickColor").GetValue(value, null);
					Color minorColor            = (Color) typ.GetProperty("MinorTickColor").GetValue(value, null);
					Color tickLabelColor        = (Color) typ.GetProperty("TickLabelColor").GetValue(value, null);
					Font font                   = (Font) typ.GetProperty("LabelFont").GetValue(value, null); 
					int precision               = (int) typ.GetProperty("LabelPrecision").GetValue(value, null);
					bool lowAlarmEnable         = (bool) typ.GetProperty("LowAlarmEnable").GetValue(value, null);
					bool highAlarmEnable        = (bool) typ.GetProperty("HighAlarmEnable").GetValue(value, null);
					decimal lowAlarmValue       = (decimal) typ.GetProperty("LowAlarmValue").GetValue(value, null);
					decimal highAlarmValue      = (decimal) typ.GetProperty("HighAlarmValue").GetValue(value, null);
					Color lowAlarmColor         = (Color) typ.GetProperty("LowAlarmColor").GetValue(value, null);
					Color highAlarmColor        = (Color) typ.GetProperty("HighAlarmColor").GetValue(value, null);

					ctorArgs = new object[] {minVal, 
												   maxVal, 
												   majorTickCt, 
												   minorTickCt, 
												   majorColor, 
												   minorColor, 
												   tickLabelColor, 
												   font, 
												   precision,
												   lowAlarmEnable,
												   highAlarmEnable,
												   lowAlarmValue,
												   highAlarmValue,
												   lowAlarmColor,
												   highAlarmColor};
				}
				else
				{
					ctorArgs = new object[] {al.MinValue, 
												   al.MaxValue, 
												   al.MajorTickCount, 
												   al.MinorTickCount, 
												   al.MajorTickColor, 
												   al.MinorTickColor, 
												   al.TickLabelColor, 
												   al.LabelFont, 
												   al.LabelPrecision,
												   al.LowAlarmEnable,
												   al.HighAlarmEnable,
												   al.LowAlarmValue,
												   al.HighAlarmValue,
												   al.LowAlarmColor,
												   al.HighAlarmColor};
				}
				
				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor, ctorArgs); 
			}         
			
			// Any other destination type, such as string, is handled by the plain scale converter.
			return base.ConvertTo (context, cInfo, value, destType);
		}
	}
}
