/*
 * Serves as the base for output controls. It holds a decimal value in input, internal, output and
 * previous form, plus caption, display-value, border, movement and surface settings. Setting
 * InputValue copies the value through, repaints, then shifts the old output to previous and
 * publishes the new output. Layout helpers place the caption strip and a centred value box.
 * TextDisplayConverter shows five text-display properties in the designer, rebuilds a TextDisplay
 * from them and serializes it as a constructor call.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Collections;
using System.ComponentModel;
using System.Drawing.Design;
using System.Windows.Forms;

namespace TalroRix.VI
{
	/// <summary>
	/// Base control for all output controls.
	/// </summary>
	public class BaseOutputControl: UserControl
	{
		protected decimal m_internalValue;
		protected decimal m_inputValue;
		protected decimal m_outputValue;
		protected decimal m_previousValue;
		protected decimal m_stepSize;
		
		/// <summary>
		/// Only stored here; setting it triggers no repaint.
		/// </summary>
		protected Movement m_movement;

		protected Caption m_caption;
		protected Border m_border;
		protected ReadOnlyDisplay m_displayValue;

		protected bool m_bEventRaised;

		protected ControlSurface m_controlSurface;

		/// <summary>
		/// Left for derived classes to fill through UpdateValueList.
		/// </summary>
		protected decimal[] m_valueList;

		protected bool m_bLoading;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Backing delegate for the DataReady event, handed to RaiseEvent by RaiseDataReady.
		/// </summary>
		EventHandler OnDataReady;

		protected Region m_updateRgn = null;

        public BaseOutputControl()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			m_movement = Movement.Discrete;
			m_caption = new Caption();
			m_caption.Style = TextDisplayStyle.Sunken;

			m_displayValue = new ReadOnlyDisplay();
			m_displayValue.Style = TextDisplayStyle.Sunken;
			m_border = Border.None;
			m_previousValue = (Decimal)0.0;

			// All three values start at 5 with a step of 1, while the previous value starts at 0.
			m_internalValue = m_inputValue = m_outputValue = new decimal(5);
			m_stepSize = (Decimal)1;

			m_bEventRaised = false;

			m_controlSurface = ControlSurface.Flat;

			// Declares an input pin named InputValue with no group and an output pin named
			// OutputValue in the Data group.
			AddPin("InputValue", PinType.In, PinGroup.None);
			AddPin("OutputValue", PinType.Out, PinGroup.Data);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}
		#endregion

		protected override void InitLayout()
		{
			base.InitLayout();
		}

		protected override void OnCreateControl()
		{
			// Opaque means the framework does not erase the background first, so painting must
			// cover the whole client area.
			SetStyle(ControlStyles.Opaque, true);
			base.OnCreateControl();
			m_bEventRaised = false;
			// The sub-objects get their owner reference once the handle exists, not in the
			// constructor.
			m_caption.ControlRef = this;
			m_displayValue.ControlRef = this;
		}

		protected override void RunBlock()
		{
		}

		protected override void GenerateDataEvents()
		{
			RaiseDataReady();
		}

		[Description("The control's input value")]
		public virtual decimal InputValue 
		{
			get {return m_inputValue;}
			set 
			{
				// Refresh paints synchronously while m_outputValue still holds the old value, and
				// only after that does the old output move to m_previousValue.
				m_inputValue =  value;
				m_internalValue = m_inputValue;
				Refresh();
				m_previousValue = m_outputValue;
				m_outputValue = m_internalValue;
				PropertySet("InputValue");
			}
		}

		[Browsable(false)]
		public decimal OutputValue 
		{
			get {return m_outputValue;}
		}

		[Description("The control's caption")]
		public Caption Caption 
		{
			get {return m_caption;}
			set 
			{
				m_caption = value;
				Refresh();
			}
		}

		[Description("The control's display of its current value")]
		public ReadOnlyDisplay DisplayValue 
		{
			get {return m_displayValue;}
			set 
			{
				// Visibility and area are captured before replacement because the new object may
				// differ in both.
				bool oldVisible = m_displayValue.Visible;
				Rectangle oldRect = m_displayValue.Rectangle;
				
				m_displayValue = value;
				
				// If the old area is known and visibility is unchanged, only that area is
				// invalidated, otherwise the whole control is repainted.
				if (oldRect != Rectangle.Empty && m_displayValue.Visible == oldVisible)
				{
					Invalidate(oldRect);
					return;
				}
			
				Refresh();
			}
		}

		[Category("Appearance")]
		[Description("The control's border style")]
		public Border Border
		{
			get {return m_border;}
			set
			{
				m_border = value;
				Refresh();
			}
		}

		[Description("The knob's movement style")]
		public Movement Movement
		{
			get {return m_movement;}
			set 
			{
				m_movement = value;
			}
		}

		[Description("The minimum change in output value control's pointer is moved")]
		public virtual decimal StepSize
		{
			get {return m_stepSize;}
			set 
			{
				// The base UpdateValueList does nothing, so here the step size is only stored.
				m_stepSize = value;
				UpdateValueList();
			}
		}

		[Description("Determines how the contol's surface is painted")]
		public ControlSurface ControlSurface
		{
			get {return m_controlSurface;}
			set
			{
				m_controlSurface = value;
				Refresh();
			}
		}

		protected virtual void UpdateValueList()
		{
		}

		public void SubComponentChanged(Type type)
		{
			// Any other type is ignored and causes no repaint.
			if (type == typeof(Caption) || type == typeof(ReadOnlyDisplay))
			{
				Refresh();
			}
		}

		protected string GetDisplayValue(decimal value)
		{
			// Builds "{0:fN}" with N equal to the precision, e.g. precision 2 turns 3.14159 into
			// "3.14" under the current culture.
			string format = String.Format("0:f{0}", m_displayValue.Precision);
			string input = "{" + format + "}";
			return String.Format(input, value);
		}

		protected Rectangle CalculateCaptionRectangle(Rectangle clientRectangle)
		{
			// The strip is the font height plus 2 pixels, inset 1 pixel from the top or bottom
			// edge, e.g. client height 80 and font height 13 give a bottom strip at Y 64, height
			// 15.
			int height = m_caption.Font.Height + 2;
			Rectangle rect = Rectangle.Empty;
			rect.X = clientRectangle.X;
			rect.Y = clientRectangle.Y;
			rect.Width = clientRectangle.Width;
			// Visibility is not checked here, so callers get a rectangle even for a hidden
			// caption.
			if (m_caption.Placement == CaptionPlacement.Top)
			{
				rect.Offset(0, 1);
			}
			else
			{
				rect.Y = clientRectangle.Bottom - height;
				rect.Offset(0, -1);
			}
			rect.Height = height;

			return rect;
		}

		protected Rectangle CalculateValueRectangle(Graphics g, Rectangle clientRectangle, Rectangle captionRectangle, string value)
		{
			Rectangle rect = Rectangle.Empty;
			int height = m_displayValue.Font.Height + 2;
			float width;
			// When a visible caption sits at the bottom, the value box is stacked directly above
			// it, otherwise the box takes the client's bottom edge.
			if (m_caption.Visible && captionRectangle != Rectangle.Empty 
				&& m_caption.Placement == CaptionPlacement.Bottom)
			{
				rect.X = captionRectangle.X;
				rect.Y = captionRectangle.Top - height;
				rect.Width = clientRectangle.Width;
				rect.Height = height;

				width = 1.5f * g.MeasureString(value, m_displayValue.Font).Width;
				// The box is 1.5 times the text width, centred: client width 100 and text 20 give
				// 30 wide, shrunk 35 on each side; text wider than the client makes the box grow
				// past it.
				rect.Inflate( -(int)((rect.Width - (int) width) / 2), 0);
				return rect;
			}

			rect.X = clientRectangle.X;
			rect.Y = clientRectangle.Bottom - height;
			rect.Width = clientRectangle.Width;
			rect.Height = height;

			width = 1.5f * g.MeasureString(value, m_displayValue.Font).Width;
			rect.Inflate( -(int)((rect.Width - (int) width) / 2), 0);

			return rect;
		}

		public event EventHandler DataReady
		{
			add
			{
				OnDataReady += value;
			}
			remove
			{
				OnDataReady -= value;
			}
		}

		public void RaiseDataReady()
		{
			// The 1 is passed through to RaiseEvent unchanged together with the backing delegate.
			RaiseEvent(OnDataReady, 1);
		}
	}

	public class TextDisplayConverter: TypeConverter
	{
		/// <summary>
		/// When true, GetCreateInstanceSupported reports false, so the designer stops rebuilding
		/// the value through CreateInstance.
		/// </summary>
		private bool m_isCustom;

		public TextDisplayConverter()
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
		/// Returns only Visible, Text, Color, Font and Style, in that order, so the designer shows
		/// them consistently. The array is cut to the matches when the value has more
		/// properties than these five.
		/// </summary>
		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
		{
			PropertyDescriptorCollection collection = TypeDescriptor.GetProperties(value, attributes);
			int count = collection.Count;
			PropertyDescriptor[] properties = new PropertyDescriptor[(uint) count];
		
			string[] names = { "Visible", "Text", "Color", "Font", "Style" };
			int index = 0;
			foreach (string name in names)
			{
				// The first property matching each name is taken, and names with no match are
				// skipped, so index ends as the number found.
				for (int i = 0; i < count; i++)
				{
					PropertyDescriptor current = collection[i];
					if (current.Name == name)
					{
						properties[index++] = current;
						break;
					}
				}
			}

			Array.Resize(ref properties, index);
			PropertyDescriptorCollection collection2 = 
				new PropertyDescriptorCollection(properties);
			return collection2;	
		}

		public override bool GetCreateInstanceSupported(ITypeDescriptorContext context)
		{
			if (m_isCustom) return false;
			return true;
		}

		public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
		{
			// Each of the five entries is cast directly, so a missing Visible or Style entry
			// throws when unboxed, and constructor order puts Font before Color.
			object obj = new TextDisplay((bool) propertyValues["Visible"],
				(string) propertyValues["Text"], (Font) propertyValues["Font"],
				(Color) propertyValues["Color"], (TextDisplayStyle) propertyValues["Style"]);
			return obj;
		}


		public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				return true;
			}
			return base.CanConvertTo (context, destinationType);
		}

		public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType)
		{
			if (destinationType == typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			{
				System.Type[] parameterTypes = { typeof(bool), typeof(string), typeof(Font), typeof(Color), typeof(TextDisplayStyle) };
				// The five-argument TextDisplay constructor is the one the generated designer code
				// will call.
				System.Reflection.ConstructorInfo constructorInfo = typeof(TextDisplay).GetConstructor(parameterTypes);
				object[] parameters = null;
				TextDisplay display = value as TextDisplay;

				// Values that are not TextDisplay are read by reflection through the same five
				// property names, and Text is taken through ToString.
				if (display == null)
				{
					Type valueType = value.GetType();
					bool visible = (bool) valueType.GetProperty("Visible").GetValue(value, null);
					string text = (string) valueType.GetProperty("Text").GetValue(value, null).ToString();
					Font font = (Font) valueType.GetProperty("Font").GetValue(value, null);
					Color color = (Color) valueType.GetProperty("Color").GetValue(value, null);
					TextDisplayStyle style = (TextDisplayStyle) valueType.GetProperty("Style").GetValue(value, null);
					parameters = new object[] { visible, text, font, color, style };
				}
				else
				{
					parameters = new object[] { display.Visible, display.Text, display.Font, display.Color, display.Style };
				}

				// The descriptor pairs the constructor with its arguments so the designer can
				// write the value as a constructor call.
				System.ComponentModel.Design.Serialization.InstanceDescriptor descriptor = 
					new System.ComponentModel.Design.Serialization.InstanceDescriptor(constructorInfo, parameters);
				return descriptor;
			}
			return base.ConvertTo (context, cInfo, value, destinationType);
		}

	}
}
