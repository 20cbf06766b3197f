/*
 * Lets the property grid show and edit a control's Value, which may be one number or an array
 * of numbers. A number is shown as itself, an array as its elements separated by semicolons. Text
 * typed in the grid becomes a decimal, or, when it holds several semicolon-separated numbers, an
 * array of doubles.
 */
using System;
using System.ComponentModel;
using System.Globalization;

namespace TalroRix
{
	public class SimpleObjectConverter : TypeConverter
	{
		public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType)
		{
			return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType);
		}

		public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value)
		{
			string text = value as string;
			if (text == null)
				return base.ConvertFrom(context, culture, value);

			string[] parts = text.Split(';');
			if (parts.Length == 1)
				return decimal.Parse(text.Trim(), NumberStyles.Float, culture);
			double[] values = new double[parts.Length];
			for (int i = 0; i < parts.Length; i++)
				values[i] = double.Parse(parts[i].Trim(), NumberStyles.Float, culture);
			return values;
		}

		public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType)
		{
			if (destinationType != typeof(string) || value == null)
				return base.ConvertTo(context, culture, value, destinationType);

			Array array = value as Array;
			if (array == null)
				return Convert.ToString(value, culture);
			string[] parts = new string[array.Length];
			int i = 0;
			foreach (object element in array)
				parts[i++] = Convert.ToString(element, culture);
			return string.Join("; ", parts);
		}
	}
}
