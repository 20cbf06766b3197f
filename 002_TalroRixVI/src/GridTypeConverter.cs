/*
 * Lets the forms designer show a Grid as an expandable property and write it into code.
 * GetProperties limits and orders the sub-properties to Visible, Color and Style. When
 * IsCustomPropertyPage is false, CreateInstance rebuilds a Grid from those three edited values.
 * ConvertTo turns a Grid into an InstanceDescriptor for its three-argument constructor, so the
 * generated code is a single constructor call.
 */
namespace TalroRix.VI
{
	using System;
	using System.Collections;
	using System.ComponentModel;
	using System.Reflection;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.ComponentModel.Design.Serialization;
	using System.Globalization;

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class GridTypeConverter : TypeConverter
	{
		private bool	m_isCustom;

		public GridTypeConverter()
		{
			m_isCustom = false;
		}

		public bool IsCustomPropertyPage
		{
			get {return m_isCustom;}
			set {m_isCustom = value;}
		}

		public override bool GetPropertiesSupported(ITypeDescriptorContext context) 
		{ 
			return true; 
		}

		/// <summary>
		/// The properties are picked by name in the order of propNames, and any other properties
		/// are left out of the returned collection.
		/// </summary>
		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value,  Attribute[] attributes) 
		{
			PropertyDescriptorCollection	properties = TypeDescriptor.GetProperties (value, attributes);
			int count = properties.Count;
			PropertyDescriptor[]	sorted = new PropertyDescriptor [count];

			string[]	propNames= new string[3] {	"Visible",
													"Color",
													"Style"
												};
			PropertyDescriptor	pd;

			int index = 0;
			foreach (string name in propNames)
			{
				for (int j = 0; j < count; j ++) {
					pd = properties[j];
					if (pd.Name == name) {
						sorted[index ++] = pd;
						break;
					}
				}
			}
			
			return new PropertyDescriptorCollection (sorted);
		}
		/// <summary>
		/// Returning true makes the property grid build a new Grid through CreateInstance whenever
		/// a sub-property changes. Setting IsCustomPropertyPage turns this off.
		/// </summary>
		public override bool GetCreateInstanceSupported(ITypeDescriptorContext context) 
		{ 
			if (!m_isCustom)
				return true; 
			return false;
		}

		public override object CreateInstance(ITypeDescriptorContext context,IDictionary propertyValues) 
		{ 
			// Each key must be present with the right type, or the unboxing cast throws.
			return new Grid((bool) propertyValues["Visible"], (System.Drawing.Color)propertyValues["Color"], (DashStyle) propertyValues["Style"]);
		}


		public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
		{
			// We only want to add code generation support for an InstanceDescriptor 
			if (destinationType == typeof(InstanceDescriptor)) 
			{
				return true;
			}
			return base.CanConvertTo(context, destinationType);  
		}


		public override object ConvertTo(ITypeDescriptorContext context, CultureInfo cInfo, object value, Type destinationType)
		{
			if (destinationType == typeof(InstanceDescriptor))
			{
				Type[]			types = new Type [3] {typeof (bool), typeof (Color), typeof (DashStyle) };

				// The lookup needs Grid(bool, Color, DashStyle) to exist with exactly these
				// parameter types. The values below are passed in the same order.
				ConstructorInfo	ci = typeof (Grid).GetConstructor (types);

				object[] properties = null;
				// The three values are read by reflection from the object's runtime type, so that
				// type must expose public Visible, Color and Style properties.
				Type valueType = value.GetType();

				bool	visible  = (bool)		 valueType.GetProperty ("Visible").GetValue (value, null);
				Color	color	 = (Color)		 valueType.GetProperty ("Color").GetValue (value, null);
				DashStyle style  = (DashStyle)	 valueType.GetProperty ("Style").GetValue (value, null);

				properties = new object[3] {visible, color, style};

				return new InstanceDescriptor (ci, properties);
			}
			
			return base.ConvertTo(context, cInfo, value, destinationType);
		}
	}
}
