/*
 * Lets the form designer list, rebuild and save an Axis value. GetProperties orders the property
 * grid by the names returned from the value's non-public GetNames method. CreateInstance builds a
 * new Axis from the edited property values, taking its placement from the name of the property
 * being edited. ConvertTo returns an InstanceDescriptor for the 13-argument Axis constructor, so
 * the designer can write a constructor call into generated code. The alarmed and scrollable
 * converters inherit GetProperties and IsCustomPropertyPage and replace the other two methods.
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
	public class AxisTypeConverter : TypeConverter
	{
		/// <summary>
		/// When true, GetCreateInstanceSupported reports false, so the designer stops rebuilding
		/// the value from its edited properties.
		/// </summary>
		private bool m_isCustom;

		public AxisTypeConverter() : base()
		{
			m_isCustom = false;
		}

		public bool IsCustomPropertyPage
		{
			get
			{
				return m_isCustom;
			}
			set { m_isCustom = value; }
		}

		public override bool GetPropertiesSupported(ITypeDescriptorContext context)
		{
			return true;
		}
		
		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
		{
			// The array below is sized to all of these properties, but a slot is filled only when
			// its name appears in GetNames.
			PropertyDescriptorCollection ps = TypeDescriptor.GetProperties(value, attributes);
			int num = ps.Count;

			PropertyDescriptor[] p = new PropertyDescriptor[num];

			try
			{
				Type t = value.GetType();

				// GetMethod returns null when no such method exists; the Invoke call then throws,
				// and the empty catch leaves the array with whatever it held so far.
				MethodInfo getNamesMethod = t.GetMethod( "GetNames",
					BindingFlags.Instance | BindingFlags.NonPublic);

				object namesObject = getNamesMethod.Invoke(value, null);

				string[] names = (string[])namesObject;

				int outIndex = 0;
				// Output order follows names, not the descriptor collection. Names with no
				// matching descriptor are skipped, and break keeps only the first match.
				foreach(string name in names)
				{
					for(int i=0; i<num; i++)
					{
						PropertyDescriptor pd = ps[i];
						if(pd.Name == name)
						{
							p[outIndex++] = pd;
							break;
						}
					}
				}
			}
			catch { }

			return new PropertyDescriptorCollection(p);
		}

		public override bool GetCreateInstanceSupported(ITypeDescriptorContext context)
		{
			return !m_isCustom;
		}

		public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
		{
			AxisPlacement placement = AxisPlacement.Left;
			// A property named XAxis gets a bottom axis; any other property name, such as YAxis,
			// gets a left axis.
			if(context.PropertyDescriptor.Name == "XAxis")
			{
				placement = AxisPlacement.Bottom;
			}

			double min = (double)propertyValues["MinValue"];
			double max = (double)propertyValues["MaxValue"];
			// Ensures the range is not empty or inverted: with min 10 and max 5, max becomes 11.
			if(min >= max) { max = min+1; }

			object ret = new Axis(
				min,
				max,
				(int)propertyValues["MajorTickCount"],
				(int)propertyValues["MinorTickCount"],
				(System.Drawing.Color)propertyValues["MajorTickColor"],
				(System.Drawing.Color)propertyValues["MinorTickColor"],
				(System.Drawing.Color)propertyValues["TickLabelColor"],
				(bool)propertyValues["TickLabelVisible"],
				(Font)propertyValues["LabelFont"],
				(int)propertyValues["LabelPrecision"],
				(string)propertyValues["Units"],
                (bool)propertyValues["Logarithmic"],
				placement);
			
			return ret;
		}

		public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
		{
#pragma warning disable 618
			// Reporting InstanceDescriptor support is what makes the designer call ConvertTo when
			// it writes code.
			if (destinationType == typeof(InstanceDescriptor)) return true;
#pragma warning restore 618
			return base.CanConvertTo (context, destinationType);
		}

		public override object ConvertTo( ITypeDescriptorContext context,
			CultureInfo cInfo, object value, Type destinationType)
		{
#pragma warning disable 618
			if (destinationType == typeof(InstanceDescriptor))
			{
				// Any failure shows its message in a box and then falls through to the base
				// conversion below.
				try
				{
					ConstructorInfo ci;
					object[] args = null;
					// Order and types must match an Axis constructor exactly; otherwise
					// GetConstructor returns null.
					Type[] argTypes = {typeof(double), typeof(double),  typeof(int),
										  typeof(int), typeof(Color), typeof(Color), typeof(Color),
										  typeof(bool), typeof(Font), typeof(int), typeof(string), typeof(bool),
										  typeof(AxisPlacement)};
					ci = typeof(Axis).GetConstructor(argTypes);

					Type t = value.GetType();

					
					// Each value is read by property name through reflection, so a missing
					// property or a different type throws here.
					double minimumValue =  (double)t.GetProperty("MinValue").GetValue(value, null);
					double maximumValue =  (double)t.GetProperty("MaxValue").GetValue(value, null);
					int majorTickCount =   (int)t.GetProperty("MajorTickCount").GetValue(value, null);
					int minorTickCount =   (int)t.GetProperty("MinorTickCount").GetValue(value, null);
					
					Color majorTickColor =  (System.Drawing.Color)t.GetProperty("MajorTickColor").GetValue(value, null);
					Color minorTickColor =  (System.Drawing.Color)t.GetProperty("MinorTickColor").GetValue(value, null);
					Color tickLabelColor =  (System.Drawing.Color)t.GetProperty("TickLabelColor").GetValue(value, null);
	
					bool tickLabelVisible =  (bool)t.GetProperty("TickLabelVisible").GetValue(value, null);
					Font labelFont =  (Font)t.GetProperty("LabelFont").GetValue(value, null);
					
					int labelPrecision =   (int)t.GetProperty("LabelPrecision").GetValue(value, null);
					// ToString throws if Units is null.
					string units =   t.GetProperty("Units").GetValue(value, null).ToString();
					bool logarithmic =   (bool)t.GetProperty("Logarithmic").GetValue(value, null);
					AxisPlacement placement =   (AxisPlacement)t.GetProperty("Placement").GetValue(value, null);

					args = new object[] { minimumValue, maximumValue, majorTickCount, minorTickCount,
											majorTickColor,	minorTickColor, tickLabelColor, tickLabelVisible, labelFont,  
											labelPrecision, units, logarithmic, placement};

					// The args order must match argTypes, because the designer emits them as
					// positional constructor arguments.
					return new InstanceDescriptor(ci,  args);
				}
				catch (Exception ex) { MessageBox.Show(ex.Message); }
			}
#pragma warning restore 618
			return base.ConvertTo(context, cInfo, value, destinationType);
		}
	}
}
