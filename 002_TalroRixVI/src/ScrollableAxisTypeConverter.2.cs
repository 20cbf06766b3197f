using System;
using System.Collections;
using System.Windows.Forms;
using System.ComponentModel;
using System.Globalization;
using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.Reflection;
using System.Drawing;

namespace TalroRix.VI
{
	/// <summary>
	/// Designer converter for ScrollableAxis. Its constructor takes no min, max or alarm values, so
	/// only tick, color, font, precision, units and placement are saved.
	/// </summary>
	public class ScrollableAxisTypeConverter : AxisTypeConverter
	{

		/// <summary>
		/// Called to create a new instance of the object this type converter 
		/// supports.  This newly created instance is initialized with the 
		/// values of the passed-in property dictionary.  This is called by 
		/// the base type converter after it has round-tripped an existing 
		/// object to a string and back.
		/// </summary>
		/// <param name="context">A type descriptor through which we can look 
		/// up more information.</param>
		/// <param name="propertyValues">The set of properties that were 
		/// serialized, and is used to initialize the returned object.</param>
		/// <returns>A new instance of the Axis object this type converter 
		/// supports.</returns>
		public override object CreateInstance(ITypeDescriptorContext context,
			IDictionary propertyValues) 
		{
			// Any failure while rebuilding, such as a missing key or a wrong type, returns null
			// instead of throwing.
			try
			{
				AxisPlacement pl;

				// Placement comes from the property name, as in the alarmed converter: "XAxis"
				// gives Bottom, anything else gives Left.
				if (context.PropertyDescriptor.Name == "XAxis") 
				{
					pl = AxisPlacement.Bottom;
				}
				else 
				{
					pl = AxisPlacement.Left;
				}
    
				// Argument order must match the types array in ConvertTo and the ScrollableAxis
				// constructor.
				object oAxis = new ScrollableAxis((int)propertyValues["MajorTickCount"],
					(int)propertyValues["MinorTickCount"],
					(Color)propertyValues["MajorTickColor"],
					(Color)propertyValues["MinorTickColor"],
					(Color)propertyValues["TickLabelColor"],
					(Font)propertyValues["LabelFont"],
					(int)propertyValues["LabelPrecision"],
					(string)propertyValues["Units"],
					pl
					); 
				return oAxis;
			}
			catch(Exception)
			{
				return null;
			}    
		}

		/// <summary>
		/// Allows us to declare that we can do a format conversion to a 
		/// particular type.  Here we claim that we can convert to 
		/// an InstanceDescriptor.
		/// </summary>
		/// <param name="context">A type descriptor through which we can look 
		/// up more information.</param>
		/// <param name="cInfo">CultureInfo</param>
		/// <param name="value">The object to convert.</param>
		/// <param name="destinationType">The type the object is being 
		/// converted into.</param>
		/// <returns>This method returns an InstanceDescriptor that has been 
		/// initialized with the values of a Axis object.</returns>
		public override object ConvertTo(ITypeDescriptorContext context, 
			CultureInfo cInfo,
			object value, 
			Type destinationType) 
		{
			// If the output type is an instance descriptor create a new one
			// otherwise call the base version
			//
			if (destinationType == typeof(InstanceDescriptor)) 
			{

				// Declare the args we will use for InstanceDescriptor
				//
				Type[] types = new Type[] 
				{ 
					typeof(int), 
					typeof(int), 
					typeof(Color), 
					typeof(Color), 
					typeof(Color),
					typeof(Font),
					typeof(int),
					typeof(string),
					typeof(AxisPlacement)
				};

				// If no constructor matches these nine types, cInfoCtor is null and the
				// InstanceDescriptor below is built without a member.
				ConstructorInfo cInfoCtor = typeof(ScrollableAxis).GetConstructor(types);
				object[] args = null;
				ScrollableAxis axis = value as ScrollableAxis;
        
				// Reflection path for values that are not a ScrollableAxis. Each property name
				// must exist on the runtime type.
				if (axis == null) 
				{    
					// We'll have to assume properties are available and get at 
					// them with reflection
					//
					Type type = value.GetType();
        
					int majorTickCount, minorTickCount;
					Color majorTickColor, minorTickColor, tickLabelColor;
					Font labelFont;
					int labelPrecision;
					string units;
					AxisPlacement placement;
  
					majorTickCount = (int)type.GetProperty("MajorTickCount").GetValue(value, null);
					minorTickCount = (int)type.GetProperty("MinorTickCount").GetValue(value, null);
					majorTickColor = (Color)type.GetProperty("MajorTickColor").GetValue(value, null);
					minorTickColor = (Color)type.GetProperty("MinorTickColor").GetValue(value, null);
					tickLabelColor = (Color)type.GetProperty("TickLabelColor").GetValue(value, null);
					labelFont = (Font)type.GetProperty("LabelFont").GetValue(value, null);
					labelPrecision = (int)type.GetProperty("LabelPrecision").GetValue(value, null);
					units = (string)type.GetProperty("Units").GetValue(value, null);
					placement = (AxisPlacement)type.GetProperty("Placement").GetValue(value, null);

					args = new object[] 
					{  
						majorTickCount, 
						minorTickCount, 
						majorTickColor, 
						minorTickColor, 
						tickLabelColor, 
						labelFont, 
						labelPrecision, 
						units,
						placement
					};
				}
				else // we have the right object type
				{  
					args = new object[] 
					{         
						axis.MajorTickCount,    
						axis.MinorTickCount,
						axis.MajorTickColor, 
						axis.MinorTickColor, 
						axis.TickLabelColor, 
						axis.LabelFont, 
						axis.LabelPrecision,
						axis.Units,
						axis.Placement
					};
				}

				// Now create the instance descriptor
				//
				return new InstanceDescriptor(cInfoCtor, args);
			}

			// default invokation
			return base.ConvertTo(context, cInfo, value, destinationType);
		}

	}
}
