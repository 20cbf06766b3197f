/*
 * Describes the text elements a graph draws (plain display, text display, caption with a
 * placement) and the type converters the designer uses for them. Each converter orders the
 * properties the property grid shows and rebuilds the element through its constructor when a
 * sub-property is edited. It also turns an element into an InstanceDescriptor so generated code
 * recreates it with one constructor call. The element classes hold style state, call NotifyControl
 * from every setter and draw centred text with an optional one-pixel shadow.
 */
using System;
using System.Drawing;
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// TextDisplayConverter is a type converter for text-based display objects.
	/// 
	/// Instead of implementing a separate converter for each text display 
	/// variant, this functionality is shared among the following VI 
	/// components: Caption, ReadOnlyDisplay.
	/// </summary>
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class TextDisplayConverter : TypeConverter
	{
		#region Private members

		/// <summary>
		/// When true, the property grid is told it may not recreate the object from edited values;
		/// see GetCreateInstanceSupported.
		/// </summary>
		private bool m_isCustom;

		#endregion

		#region Constructors

		public TextDisplayConverter()
		{
			m_isCustom = false;
		}

		#endregion

		#region Public members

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

		#endregion

		#region Public type converter overrides

		/// <summary>
		/// Returning true makes the property grid show the object as expandable, with the
		/// sub-properties from GetProperties.
		/// </summary>
		public override bool GetPropertiesSupported(ITypeDescriptorContext context) 
		{
			return true;
		}


		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes) 
		{
			PropertyDescriptorCollection descriptors = TypeDescriptor.GetProperties(value, attributes);

			int nDescriptors = descriptors.Count;
			PropertyDescriptor [] sortedDescriptors = new PropertyDescriptor[nDescriptors];

			// Only descriptors named in this list are returned, in list order; each name takes its
			// first match and the object's other properties are not shown. For a TextDisplay the
			// grid thus shows Visible, Text, Color, Font, Style.
			string [] sortedProperties = new string[]{"Visible", "Text", "Color", "Font", "Style"};
			int idx = 0;
			
			// Re-arrange the order of properties in the property browser
			foreach(string propertyName in sortedProperties)
				for(int i = 0; i < nDescriptors; i++)
				{
					PropertyDescriptor desc = descriptors[i];
					if(desc.Name == propertyName)
					{
						sortedDescriptors[idx++] = desc;
						break;
					}
				}

			Array.Resize(ref sortedDescriptors, idx);
			return new PropertyDescriptorCollection(sortedDescriptors);
		}
          

		/// <summary>
		/// Returns false only when IsCustomPropertyPage is set; while true, the grid builds a new
		/// value with CreateInstance each time a sub-property is edited.
		/// </summary>
		public override bool GetCreateInstanceSupported(ITypeDescriptorContext context)
		{
			if(!m_isCustom) return true; else return false;
		}


		public override object CreateInstance(ITypeDescriptorContext context, System.Collections.IDictionary propertyValues)
		{
			// Every key must be present: a missing Visible or Color entry cannot be unboxed and
			// throws. Precision is not passed; the TextDisplay constructor fixes it at 0.
			object obj = new TalroRix.VI.TextDisplay((bool)propertyValues["Visible"],
				(string)propertyValues["Text"],
				(Font)propertyValues["Font"],
				(Color)propertyValues["Color"],
				(TextDisplayStyle)propertyValues["Style"]);

			return obj;
		}


		public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
		{
			// Declaring InstanceDescriptor support lets the designer's code serializer ask
			// ConvertTo for a constructor call instead of setting properties one by one.
			// CaptionConverter and ReadOnlyDisplayConverter inherit this.
			if(destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)) 
				return true;

			return base.CanConvertTo(context, destinationType);
		}


		public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)) 
			{
				Type [] paramTypes = new Type[]
						{
							typeof(bool), 
							typeof(string), 
							typeof(Font), 
							typeof(Color), 
							typeof(TalroRix.VI.TextDisplayStyle)
						};

				// GetConstructor returns null when no public constructor has exactly these types,
				// so this list and the TextDisplay constructor must change together.
				System.Reflection.ConstructorInfo constructor = typeof(TalroRix.VI.TextDisplay).GetConstructor(paramTypes);
				object [] saveParams = null;

				// Save property values
				Type type = value.GetType();
				// Properties are read by name through reflection, so any object with these public
				// properties works; Text must be non-null because ToString is called on it.
				bool visible    = (bool)type.GetProperty("Visible").GetValue(value, null);
				string text     = type.GetProperty("Text").GetValue(value, null).ToString();
				Font font       = (Font)type.GetProperty("Font").GetValue(value, null);
				Color color     = (Color)type.GetProperty("Color").GetValue(value, null);
				TextDisplayStyle style   = (TextDisplayStyle)type.GetProperty("Style").GetValue(value, null);

				// Values in constructor order: a TextDisplay with text Gain becomes new
				// TextDisplay(visible, "Gain", font, color, style) in generated code.
				saveParams = new object[]{visible, text, font, color, style};

				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(constructor, saveParams);
			}

			// Other destinations, such as string, fall back to the base TypeConverter.
			return base.ConvertTo(context, cInfo, value, destinationType);
		}

		#endregion
	}

	/// <summary>
	/// CaptionConverter is a converter for the caption object.
	/// 
	/// The caption is based on the TextDisplayConverter and
	/// adds the Placement property.
	/// </summary>
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class CaptionConverter : TextDisplayConverter
	{
		public CaptionConverter()
		{
		}

		#region Public type converter overrides

		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
		{
			PropertyDescriptorCollection descriptors = TypeDescriptor.GetProperties(value, attributes);

			int nDescriptors = descriptors.Count;
			PropertyDescriptor [] sortedDescriptors = new PropertyDescriptor[nDescriptors];

			// Placement is listed right after Visible, so a caption shows Visible, Placement,
			// Text, Color, Font, Style; the loop is otherwise the same as the base class's.
			string [] sortedProperties = new string[]{"Visible", "Placement", "Text", "Color", "Font", "Style"};
			int idx = 0;
			
			// Re-arrange the order of properties in the property browser
			foreach(string propertyName in sortedProperties)
				for(int i = 0; i < nDescriptors; i++)
				{
					PropertyDescriptor desc = descriptors[i];
					if(desc.Name == propertyName)
					{
						sortedDescriptors[idx++] = desc;
						break;
					}
				}

			Array.Resize(ref sortedDescriptors, idx);
			return new PropertyDescriptorCollection(sortedDescriptors);
		}


		public override object CreateInstance(ITypeDescriptorContext context, System.Collections.IDictionary propertyValues)
		{
			// Placement is unboxed like Visible and Color, so it too must be present in the
			// dictionary.
			object obj = new TalroRix.VI.Caption((bool)propertyValues["Visible"],
				(CaptionPlacement)propertyValues["Placement"],
				(string)propertyValues["Text"],
				(Font)propertyValues["Font"],
				(Color)propertyValues["Color"],
				(TextDisplayStyle)propertyValues["Style"]);

			return obj;
		}


		public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)) 
			{
				Type [] paramTypes = new Type[]
						{
							typeof(bool), 
							typeof(TalroRix.VI.CaptionPlacement),
							typeof(string), 
							typeof(Font), 
							typeof(Color), 
							typeof(TalroRix.VI.TextDisplayStyle)
						};

				// The types follow the Caption constructor, with placement second; saveParams
				// below keeps that order.
				System.Reflection.ConstructorInfo constructor = typeof(TalroRix.VI.Caption).GetConstructor(paramTypes);
				object [] saveParams = null;

				// Save property values
				Type type = value.GetType();
				bool visible = (bool)type.GetProperty("Visible").GetValue(value, null);
				CaptionPlacement placement = (CaptionPlacement)type.GetProperty("Placement").GetValue(value, null);
				string text  = type.GetProperty("Text").GetValue(value, null).ToString();
				Font font    = (Font)type.GetProperty("Font").GetValue(value, null);
				Color color  = (Color)type.GetProperty("Color").GetValue(value, null);
				TextDisplayStyle style = (TextDisplayStyle)type.GetProperty("Style").GetValue(value, null);

				saveParams = new object[]{visible, placement, text, font, color, style};

				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(constructor, saveParams);
			}

			return base.ConvertTo(context, cInfo, value, destinationType);
		}

		#endregion
	}

	/// <summary>
	/// The ReadOnlyDisplayConverter is based on the
	/// TextDisplayConverter, adding the Precision
	/// property.
	/// </summary>
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class ReadOnlyDisplayConverter : TextDisplayConverter
	{
		public ReadOnlyDisplayConverter()
		{
		}

		#region Public type converter overrides

		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes) 
		{
			PropertyDescriptorCollection descriptors = TypeDescriptor.GetProperties(value, attributes);

			int nDescriptors = descriptors.Count;
			PropertyDescriptor [] sortedDescriptors = new PropertyDescriptor[nDescriptors];

			// There is no Text here; Precision comes last, so the grid shows Visible, Color, Font,
			// Style, Precision.
			string [] sortedProperties = new string[]{"Visible", "Color", "Font", "Style", "Precision"};
			int idx = 0;
			
			// Re-arrange the order of properties in the property browser
			foreach(string propertyName in sortedProperties)
				for(int i = 0; i < nDescriptors; i++)
				{
					PropertyDescriptor desc = descriptors[i];
					if(desc.Name == propertyName)
					{
						sortedDescriptors[idx++] = desc;
						break;
					}
				}

			Array.Resize(ref sortedDescriptors, idx);
			return new PropertyDescriptorCollection(sortedDescriptors);
		}


		public override object CreateInstance(ITypeDescriptorContext context, System.Collections.IDictionary propertyValues)
		{
			// Precision is unboxed to int and passed to the constructor, which stores it without
			// the 0 to 5 clamp the property applies.
			object obj = new TalroRix.VI.ReadOnlyDisplay((bool)propertyValues["Visible"],
				(Font)propertyValues["Font"],
				(Color)propertyValues["Color"],
				(TextDisplayStyle)propertyValues["Style"],
				(int)propertyValues["Precision"]);

			return obj;
		}


		public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)) 
			{
				Type [] paramTypes = new Type[]
						{
							typeof(bool), 
							typeof(Font), 
							typeof(Color), 
							typeof(TalroRix.VI.TextDisplayStyle),
							typeof(int)
						};

				// The five types follow ReadOnlyDisplay(visible, font, color, style, precision),
				// matching the saveParams order below.
				System.Reflection.ConstructorInfo constructor = typeof(TalroRix.VI.ReadOnlyDisplay).GetConstructor(paramTypes);
				object [] saveParams = null;

				// Save property values
				Type type = value.GetType();
				bool visible    = (bool)type.GetProperty("Visible").GetValue(value, null);
				Font font       = (Font)type.GetProperty("Font").GetValue(value, null);
				Color color     = (Color)type.GetProperty("Color").GetValue(value, null);
				TextDisplayStyle style   = (TextDisplayStyle)type.GetProperty("Style").GetValue(value, null);
				int precision = (int)type.GetProperty("Precision").GetValue(value, null);

				saveParams = new object[]{visible, font, color, style, precision};

				return new System.ComponentModel.Design.Serialization.InstanceDescriptor(constructor, saveParams);
			}

			return base.ConvertTo(context, cInfo, value, destinationType);
		}

		#endregion
	}

	/// <summary>
	/// ReadOnlyDisplay is a text-based display class used as the base
	/// class for all text displays used in VI.
	/// </summary>
	[TypeConverter(typeof(ReadOnlyDisplayConverter))]
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class ReadOnlyDisplay : ViComponent
	{
		#region Private members

		internal Rectangle Rectangle;

		protected bool m_bVisible;
		protected Color m_color;
		protected Font m_font;
		protected TextDisplayStyle m_style;
		/// <summary>
		/// The parameterless constructor leaves this unassigned, so it defaults to 0 there.
		/// </summary>
		protected int m_precision;
		protected Rectangle m_rectangle;

		#endregion

		#region Constructors

		/// <summary>
		/// Defaults: hidden, 8-point Arial, black, Sunken style, precision 0.
		/// </summary>
		public ReadOnlyDisplay()
		{
			m_bVisible = false;
			m_font = new Font("Arial", 8);
			m_color = Color.Black;
			m_style = TextDisplayStyle.Sunken;
			Rectangle = System.Drawing.Rectangle.Empty;
		}

		public ReadOnlyDisplay(bool visible, Font font, Color color, TextDisplayStyle style, int precision)
		{
			m_bVisible = visible;
			m_font = font;
			m_color = color;
			m_style = style;
			m_precision = precision;
			Rectangle = System.Drawing.Rectangle.Empty;
		}

		#endregion


		#region	Public properties

		/// <summary>
		/// Every setter stores the value and then calls NotifyControl, even when the new value
		/// equals the old one.
		/// </summary>
		[Description("Determines whether the text is visible or hidden")]
		public bool Visible { get{ return m_bVisible; } set{ m_bVisible = value; NotifyControl(); } }

		[Description("The text color")]
		public Color Color { get{ return m_color; } set{ m_color = value; NotifyControl(); } }
		
		[Description("The text font")]
		public Font Font { get{ return m_font; } set{ m_font = value; NotifyControl(); } }

		[Description("The text display style")]
		public TextDisplayStyle Style { get{ return m_style; } set{ m_style = value; NotifyControl(); } }

		/// <summary>
		/// Returns or sets the number of significant digits used in the display value
		/// </summary>
		[Description("The number of significant digits used in the display value")]
		public virtual int Precision 
		{
			get{ return m_precision; } 
			set
			{
				// Out-of-range values are clamped rather than rejected: 7 becomes 5 and -2 becomes
				// 0.
				m_precision = value;
				if(m_precision < 0) m_precision = 0;
				else if(m_precision > 5) m_precision = 5;
				NotifyControl();
			}
		}

		/// <summary>
		/// Read-only and hidden from the property grid; follows the current font's line height.
		/// </summary>
		[Browsable(false)]
		public int Height	 { get {	return m_font.Height; } }

		#endregion

		#region Internal functions

		[System.Reflection.Obfuscation(Exclude=false)]
		internal virtual void Draw(Graphics g, Rectangle textRectangle, string text)
		{
			// Nothing is drawn when hidden or when the text is empty; text is centred both ways in
			// textRectangle and may wrap.
			if(m_bVisible && text != string.Empty)
			{
				StringFormat format = new StringFormat();
				format.Alignment = StringAlignment.Center;
				format.LineAlignment = StringAlignment.Center;

				// Sunken and Raised first draw a shadow copy one pixel down and right, WhiteSmoke
				// for Sunken and grey at alpha 150 for Raised, then the main text on top; any
				// other style draws only the main text.
				if(m_style == TalroRix.VI.TextDisplayStyle.Sunken)
				{
                    textRectangle.Offset(1, 1);
					g.DrawString(text, m_font, System.Drawing.Brushes.WhiteSmoke, textRectangle, format);
					// Moves the rectangle back so the main pass is drawn at the original position.
					textRectangle.Offset(-1, -1);
				}
				else if(m_style == TalroRix.VI.TextDisplayStyle.Raised)
				{
					textRectangle.Offset(1, 1);
					g.DrawString(text, m_font, new SolidBrush(Color.FromArgb(150, Color.Gray)), textRectangle, format);
					textRectangle.Offset(-1, -1);
				}

				g.DrawString(text, m_font, new SolidBrush(m_color), textRectangle, format);
			}
		}

		#endregion
	}

	/// <summary>
	/// TextDisplay is a text-based display class for displays
	/// that show a text value.
	/// </summary>
	[TypeConverter(typeof(TalroRix.VI.TextDisplayConverter))]
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class TextDisplay : ReadOnlyDisplay
	{
		#region Private members

		/// <summary>
		/// Empty string in the parameterless constructor; Draw skips drawing while it is empty.
		/// </summary>
		protected string m_text;

		#endregion

		#region Constructors

		public TextDisplay() : base()
		{
			m_text = string.Empty;
			m_precision = 0;
		}

		/// <summary>
		/// Precision is always passed as 0; text is stored as given.
		/// </summary>
		public TextDisplay(bool visible, string text, Font font, Color color, TextDisplayStyle style) 
			: base(visible, font, color, style, 0)
		{
			m_text = text;
		}

		#endregion


		#region	Public properties

		[Description("The text value")]
		public string Text { get{ return m_text; } set{ m_text = value; NotifyControl(); } }

		/// <summary>
		/// Returns or sets the number of significant digits used in the display value
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override int Precision 
		{
			get{ return base.Precision; } 
			set
			{
				// Unlike the base setter, this stores the value without clamping it to 0..5; the
				// property is hidden from the grid and from IntelliSense.
				m_precision = value;
				NotifyControl();
			}
		}

		#endregion

		#region Internal functions

		/// <summary>
		/// An overload with its own signature rather than an override: it draws m_text, and NoWrap
		/// keeps the text on one line instead of wrapping it inside the rectangle.
		/// </summary>
		[System.Reflection.Obfuscation(Exclude=false)]
		internal virtual void Draw(Graphics g, Rectangle textRectangle)
		{
			if(m_bVisible && m_text != string.Empty)
			{
				StringFormat format = new StringFormat();
				format.Alignment = StringAlignment.Center;
				format.LineAlignment = StringAlignment.Center;
				format.FormatFlags |= StringFormatFlags.NoWrap;

				// Same one-pixel shadow pass as ReadOnlyDisplay.Draw.
				if(m_style == TalroRix.VI.TextDisplayStyle.Sunken)
				{
					textRectangle.Offset(1, 1);
					g.DrawString(m_text, m_font, System.Drawing.Brushes.WhiteSmoke, textRectangle, format);
					textRectangle.Offset(-1, -1);
				}
				else if(m_style == TalroRix.VI.TextDisplayStyle.Raised)
				{
					textRectangle.Offset(1, 1);
					g.DrawString(m_text, m_font, new SolidBrush(Color.FromArgb(150, Color.Gray)), textRectangle, format);
					textRectangle.Offset(-1, -1);
				}

				g.DrawString(m_text, m_font, new SolidBrush(m_color), textRectangle, format);
			}
		}

		#endregion
	}

	/// <summary>
	/// Caption is a text-based display class used as the base
	/// class for all text captions used in VI, including chart
	/// titles and axis captions.
	/// </summary>
	[TypeConverter(typeof(CaptionConverter))]
	[System.Reflection.Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class Caption : TextDisplay
	{
		#region Private members

		/// <summary>
		/// Defaults to Top in the parameterless constructor.
		/// </summary>
		CaptionPlacement m_placement;

		#endregion

		#region Constructors

		/// <summary>
		/// Runs the TextDisplay parameterless constructor first, so a new caption is hidden with
		/// empty text.
		/// </summary>
		public Caption()
		{
			m_placement = CaptionPlacement.Top;
		}

		public Caption(bool visible, CaptionPlacement placement, string text,
			Font font, Color color, TextDisplayStyle style) : base(visible, text, font, color, style)
		{
			m_placement = placement;
		}

		#endregion

		#region Public properties

		public CaptionPlacement Placement { get{ return m_placement; } set{ m_placement = value; NotifyControl(); } }

		#endregion
	}
}
