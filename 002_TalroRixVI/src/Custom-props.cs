/*
 * Holds single property values in small objects: a caption's text, color and font, a border style,
 * buffer and display sizes, a step size, background colors, auto-scale and date/time options, and
 * flags. Each has a parameterless constructor that sets a default and an overload that takes the
 * starting value. Everything except the caption is exposed through a get/set Value property with a
 * description for the property grid. None of them checks or converts what is assigned.
 */
namespace TalroRix.VI
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Reflection;
	using System.ComponentModel.Design;
	using System.Drawing.Design;

	/// <summary>
	/// With no arguments, the text is an empty string, the color is Color.Empty and the font is
	/// null until set.
	/// </summary>
	[ObfuscationAttribute(Exclude = true, ApplyToMembers = true)]
	internal class CaptionProperty
	{
		string m_caption;
		Color m_color;
		Font m_font;

		public CaptionProperty()
		{
			m_caption = String.Empty;
		}

		public CaptionProperty (string caption, Color color, Font font)
		{
			m_caption = caption;
			m_color = color;
			m_font = font;
		}
		
		/// <summary>
		/// Gets or sets the caption's text.
		/// </summary>
		[Description("The control's caption")]
		public string Text
		{
			get
			{return m_caption;}
			set
			{m_caption = value;}
		}

		/// <summary>
		/// Gets or sets the color of the caption text
		/// </summary>
		[Description("The caption's color")]
		public Color Color
		{
			get
			{return m_color;}
			set
			{m_color = value;}
		}

		/// <summary>
		/// Gets or sets the caption's font
		/// </summary>
		[Description("The caption's font")]
		public Font Font
		{
			get
			{return m_font;}
			set
			{m_font = value;}
		}
	}

	/// <summary>
	/// The parameterless form starts with no border.
	/// </summary>
	internal class BorderProperty
	{
		Border m_border;

		public BorderProperty()
		{
			m_border = Border.None;
		}

		public BorderProperty (Border border)
		{
			m_border = border;
		}
		
		/// <summary>
		/// Gets or sets the border style.
		/// </summary>
		[Description("The control's border style")]
		public Border Value
		{
			get
			{return m_border;}
			set
			{m_border = value;}
		}
	}

	/// <summary>
	/// The parameterless form holds 1000 data points.
	/// </summary>
	internal class HistoryBufferProperty
	{
		int m_bufferSize;

		public HistoryBufferProperty()
		{
			m_bufferSize = 1000;
		}

		public HistoryBufferProperty (int size)
		{
			m_bufferSize = size;
		}
		
		/// <summary>
		/// Gets or sets the number of data point stored.
		/// </summary>
		[Description("The total number of data points in the history buffer")]
		public int Value
		{
			get
			{return m_bufferSize;}
			set
			{m_bufferSize = value;}
		}
	}

	/// <summary>
	/// The parameterless form displays 1000 data points.
	/// </summary>
	internal class DisplaySizeProperty
	{
		int m_displaySize;

		public DisplaySizeProperty()
		{
			m_displaySize = 1000;
		}

		public DisplaySizeProperty (int size)
		{
			m_displaySize = size;
		}
		
		/// <summary>
		/// Gets or sets the number of data points displayed.
		/// </summary>
		[Description("The total number of data points displayed")]
		public int Value
		{
			get
			{return m_displaySize;}
			set
			{m_displaySize = value;}
		}
	}

	/// <summary>
	/// The parameterless form starts at 1000; the value is a double and is not tied to the knob's
	/// decimal step.
	/// </summary>
	internal class StepSizeProperty
	{
		double m_stepSize;

		public StepSizeProperty()
		{
			m_stepSize = 1000;
		}

		public StepSizeProperty (double size)
		{
			m_stepSize = size;
		}
		
		/// <summary>
		/// Sets the step size for the x-axis.
		/// </summary>
		[Description("The divisor applied to the sample number as shown on the x-axis")]
		public double Value
		{
			get
			{return m_stepSize;}
			set
			{m_stepSize = value;}
		}
	}

	/// <summary>
	/// Overrides Value with its own field, which stays Color.Empty until assigned.
	/// </summary>
	internal class BackgroundColorProperty : ColorProperty
	{	
		Color m_color;
		[Description("The control's background color")]
		public override Color Value
		{
			get
			{return m_color;}
			set
			{m_color = value;}
		}
	}

	/// <summary>
	/// Like BackgroundColorProperty but described as the plot area's color; it also starts as
	/// Color.Empty.
	/// </summary>
	internal class PlotBackgroundColorProperty : ColorProperty
	{	
		Color m_color;
		[Description("The background color of the plot area")]
		public override Color Value
		{
			get
			{return m_color;}
			set
			{m_color = value;}
		}
	}

	// This class is the property type for the BarColor property.
	// It is used to set the color used for the bars.
	internal class BarColorProperty : ColorProperty
	{
		private Color m_color;

		// Constructors.
		public BarColorProperty(){}

		[Description("The color used for the bars")]
		public override Color Value
		{
			get
			{
				return m_color;
			}
			set
			{
				m_color = value;
			}
		}
	}

	/// <summary>
	/// The bar meter's bar color, passed straight through to the base.
	/// </summary>
	internal class BarMeterColorProperty : ColorProperty
	{
		[Description("The color used for the meter's bar")]
		public override Color Value
		{
			get
			{return base.Value;}
			set
			{base.Value = value;}
		}
	}

	/// <summary>
	/// The parameterless form scales both axes.
	/// </summary>
	internal class AutoScaleProperty
	{
		AutoScale m_autoScale;

		public AutoScaleProperty()
		{
			m_autoScale = AutoScale.Both;
		}

		public AutoScaleProperty (AutoScale autoScale)
		{
			m_autoScale = autoScale;
		}
		
		[Description("Axis auto scaling options")]
		public AutoScale Value
		{
			get
			{return m_autoScale;}
			set
			{m_autoScale = value;}
		}
	}

	/// <summary>
	/// The parameterless form keeps date/time units off.
	/// </summary>
	internal class DateTimeModeProperty
	{
		bool m_mode;

		public DateTimeModeProperty()
		{
			m_mode = false;
		}

		public DateTimeModeProperty (bool mode)
		{
			m_mode = mode;
		}
		
		[Description("If true, x-axis will use date/time units")]
		public bool Value
		{
			get
			{return m_mode;}
			set
			{m_mode = value;}
		}
	}

	/// <summary>
	/// The parameterless form uses the Time_HHMMSS label format.
	/// </summary>
	internal class DateLabelFormatProperty
	{
		DateLabelFormat m_format;

		public DateLabelFormatProperty()
		{
			m_format = DateLabelFormat.Time_HHMMSS;
		}

		public DateLabelFormatProperty (DateLabelFormat format)
		{
			m_format = format;
		}
		
		[Description("Display format of x-axis in Date/Time Mode")]
		public DateLabelFormat Value
		{
			get
			{return m_format;}
			set
			{m_format = value;}
		}
	}

	/// <summary>
	/// Unlike the other flags, this one starts true, so the menu is shown by default.
	/// </summary>
	internal class ShowMenuProperty
	{
		bool m_show;

		public ShowMenuProperty()
		{
			m_show = true;
		}

		public ShowMenuProperty (bool show)
		{
			m_show = show;
		}
		
		[Description("If true, menu will be shown on right click")]
		public bool Value
		{
			get
			{return m_show;}
			set
			{m_show = value;}
		}
	}

	/// <summary>
	/// A plain flag with no description, starting false.
	/// </summary>
	internal class BooleanProperty
	{
		bool m_value;

		public BooleanProperty()
		{
			m_value = false;
		}

		public BooleanProperty (bool boolvalue)
		{
			m_value = boolvalue;
		}
		
		public bool Value
		{
			get
			{return m_value;}
			set
			{m_value = value;}
		}
	}
}
