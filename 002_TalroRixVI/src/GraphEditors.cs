/*
 * Provides design-time support for plots and graphs. GraphComponentEditor is a collection editor
 * that reports no edit style. PlotTypeConverter makes Plot properties expandable and converts a
 * Plot into an InstanceDescriptor naming its four-argument constructor, so generated code
 * recreates a plot from width, style, color and visibility. GraphTypeConverter does the same for
 * Graph with its six-argument constructor and inherits everything else.
 */
namespace TalroRix.VI {
	using System;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.ComponentModel.Design.Serialization;
	using System.Drawing;
	using System.Globalization;
	using System.Reflection;

	public class GraphComponentEditor : CollectionEditor {
		public GraphComponentEditor(Type type) : base(type) {
		}

		/// <summary>
		/// An edit style of None means no drop-down or dialog button is offered for this editor.
		/// </summary>
		public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
			return System.Drawing.Design.UITypeEditorEditStyle.None;
		}
	}

	public class PlotTypeConverter : TypeConverter {
		public override bool GetPropertiesSupported(ITypeDescriptorContext context) { 
			return true; 
		} 

		/// <summary>
		/// Lists the value's own properties, filtered by the attributes passed in.
		/// </summary>
		public override PropertyDescriptorCollection GetProperties (ITypeDescriptorContext context, object value, Attribute[] attributes) {
			PropertyDescriptorCollection col = TypeDescriptor.GetProperties (value, attributes);
			return col;
		}

		public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType) {
			if (typeof(InstanceDescriptor) == destinationType)
				return true;

			return base.CanConvertTo (context, destinationType);
		}

		public override Object ConvertTo(ITypeDescriptorContext context, CultureInfo cInfo, Object value, Type destinationType) {
			if (typeof(InstanceDescriptor) == destinationType) {
				// Get constructor args
				Type[] scTypes = new Type[] { typeof (int),
											typeof (System.Drawing.Drawing2D.DashStyle),
											typeof (Color),
											typeof(bool)};
				ConstructorInfo scCtor = typeof(Plot).GetConstructor(scTypes);
				object[] scVals = null;

				Plot pl = value as Plot;
				// When the value is not a Plot, the four values are read by name through
				// reflection. If a property with that name is missing, GetProperty returns null
				// and the call throws.
				if( pl == null )
				{
					Type t = value.GetType();
					int width = (int) t.GetProperty("Width").GetValue(value, null);
					System.Drawing.Drawing2D.DashStyle style = (System.Drawing.Drawing2D.DashStyle) t.GetProperty("Style").GetValue(value, null);
					Color c = (Color) t.GetProperty("Color").GetValue(value, null);
					bool visible = (bool) t.GetProperty("Visible").GetValue(value, null);
					scVals = new object[]{ width, style,c,visible };
				}
				else
					scVals = new object[]{ pl.Width, pl.Style, pl.Color, pl.Visible };

				// Data and YAxisIndex are not among the arguments, so this descriptor does not
				// write them out.
				return new InstanceDescriptor(scCtor, scVals);
			}

			return base.ConvertTo (context, cInfo, value, destinationType);
		}
	}

	public class GraphTypeConverter : PlotTypeConverter {
		public override Object ConvertTo (ITypeDescriptorContext context, CultureInfo cInfo, Object value, Type destinationType) {
			if (typeof(InstanceDescriptor) == destinationType) 
			{
				// Get constructor args
				Type[] scTypes = new Type[] { typeof (int),
											typeof (System.Drawing.Drawing2D.DashStyle),
											typeof (Color),
											typeof(bool),
											typeof(Symbol),
											typeof(DrawingOptions) };
				ConstructorInfo scCtor = typeof(Graph).GetConstructor(scTypes);
				object[] scVals = null;

				Graph graph = value as Graph;
				if( graph == null )
				{
					Type t = value.GetType();
					int width = (int) t.GetProperty("Width").GetValue(value, null);
					System.Drawing.Drawing2D.DashStyle style = (System.Drawing.Drawing2D.DashStyle) t.GetProperty("Style").GetValue(value, null);
					Color c = (Color) t.GetProperty("Color").GetValue(value, null);
					bool visible = (bool) t.GetProperty("Visible").GetValue(value, null);
					Symbol s = (Symbol) t.GetProperty("Symbol").GetValue(value, null);
					DrawingOptions o = (DrawingOptions) t.GetProperty("DrawingOptions").GetValue(value, null);
					scVals = new object[]{width, style,c,visible,s,o};
				}
				else
					scVals = new object[]{ graph.Width, graph.Style, graph.Color, graph.Visible, graph.Symbol, graph.DrawingOptions};

				// X, Y and the base buffer are left out of the descriptor.
				return new InstanceDescriptor(scCtor, scVals);
			}
			
			// Other target types go to PlotTypeConverter.ConvertTo, which passes them on to the
			// base TypeConverter.
			return base.ConvertTo (context, cInfo, value, destinationType);
		}
	}
}
