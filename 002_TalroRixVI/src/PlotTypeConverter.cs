/*
 * Type converters that let the designer expand a plot in the property grid and serialize it as a
 * call to a public constructor through InstanceDescriptor. PlotTypeConverter reads Width, Style,
 * Color and Visible by reflection and passes them to Plot's four-argument constructor.
 * GraphTypeConverter adds Symbol and DrawingOptions for Graph's six-argument constructor. All
 * other target types fall back to the base TypeConverter.
 */
using System;
using System.Reflection;
using System.ComponentModel;
using System.Drawing.Drawing2D;

namespace TalroRix.VI
{
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	public class PlotTypeConverter : TypeConverter
	{
		public override bool GetPropertiesSupported(ITypeDescriptorContext context)
		{
			return true;
		}

		public override System.ComponentModel.PropertyDescriptorCollection GetProperties(System.ComponentModel.ITypeDescriptorContext context, object value, System.Attribute[] attributes) 
		{
			// Returns the object's own properties filtered by the given attributes, which is what
			// lets the grid expand it.
			return TypeDescriptor.GetProperties(value, attributes);
		}

		public override bool CanConvertTo(System.ComponentModel.ITypeDescriptorContext context, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				return true;
			}
			return base.CanConvertTo (context, destinationType);
		}

		public override object ConvertTo(System.ComponentModel.ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
		{
            if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
           {
				Type[] ctorTypes;
				ConstructorInfo ctor;
				object[] ctorParams;
             
				// This order must match both the target constructor's signature and the ctorParams
				// array built below.
				ctorTypes = new Type[] {typeof(int), typeof(DashStyle), typeof(System.Drawing.Color), typeof(bool)};
				ctor = typeof(Plot).GetConstructor(ctorTypes);
				ctorParams = null;

				// Properties are looked up by name, so the value only needs those properties with
				// those exact types. A missing or differently typed property makes the conversion
				// fail.
				Type t = value.GetType();
				int width = (int)t.GetProperty("Width").GetValue(value, null);
				DashStyle style = (DashStyle)t.GetProperty("Style").GetValue(value, null);
				System.Drawing.Color color = (System.Drawing.Color)t.GetProperty("Color").GetValue(value, null);
				bool visible = (bool)t.GetProperty("Visible").GetValue(value, null);
             
				ctorParams = new object[] {width, style, color, visible};
             
				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor, ctorParams);
			}
			return base.ConvertTo(context, cInfo, value, destinationType);
		}

	}


	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	public class GraphTypeConverter : PlotTypeConverter
	{
		public override object ConvertTo(System.ComponentModel.ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				Type[] ctorTypes;
				ConstructorInfo ctor;
				object[] ctorParams;
             
				// Same layout as the base converter, with Symbol and DrawingOptions appended in
				// the order Graph's constructor takes them.
				ctorTypes = new Type[] {typeof(int), typeof(DashStyle), typeof(System.Drawing.Color), typeof(bool), typeof(Symbol), typeof(DrawingOptions)};
				ctor = typeof(Graph).GetConstructor(ctorTypes);
				ctorParams = null;

				Type t = value.GetType();
				int width = (int)t.GetProperty("Width").GetValue(value, null);
				DashStyle style = (DashStyle)t.GetProperty("Style").GetValue(value, null);
				System.Drawing.Color color = (System.Drawing.Color)t.GetProperty("Color").GetValue(value, null);
				bool visible = (bool)t.GetProperty("Visible").GetValue(value, null);
				Symbol symbol = (Symbol)t.GetProperty("Symbol").GetValue(value, null);
				DrawingOptions drawingOption = (DrawingOptions)t.GetProperty("DrawingOptions").GetValue(value, null);

             
				ctorParams = new object[] {width, style, color, visible, symbol, drawingOption};
             
				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor, ctorParams);
			}
			return base.ConvertTo(context, cInfo, value, destinationType);
		}

	}


}
