/*
 * Defines text components that draw centered text with an optional one-pixel shadow: a read-only
 * value display, a text display that holds its own string, and a caption that adds a placement.
 * Each property setter stores its value and then calls NotifyControl. The type converters give the
 * Windows Forms designer a fixed property order, rebuild objects from edited property values, and
 * serialize objects as constructor calls through InstanceDescriptor. Each converter reads values
 * straight from the expected type, or from any other object by reflection on properties with the
 * same names, and its argument array must keep the order of the constructor signature it looks up.
 * The file also holds two converters that accept only positive numbers, and converters for
 * circular scales with and without alarm settings.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Drawing;
using System.Reflection;

namespace TalroRix.VI
{
    /// <summary>
    /// Designer converter for Caption: it lists six properties in a set order, builds a Caption
    /// from edited values, and describes a Caption as a call to its six-argument constructor.
    /// </summary>
    public class CaptionConverter : TextDisplayConverter
    {
        /// <summary>
        /// Gets every property of the object and keeps only those named in the list, in the list's
        /// order, so the property grid shows them in that order whatever order the type declares
        /// them in.
        /// </summary>
        public override PropertyDescriptorCollection GetProperties
            (ITypeDescriptorContext context, object value, Attribute[] attributes)
        {
            PropertyDescriptorCollection pds = TypeDescriptor.GetProperties(value, attributes);
            int count = pds.Count;
            PropertyDescriptor[] descriptors = new PropertyDescriptor[count];

            string[] names = { "Visible", "Placement", "Text", "Color", "Font", "Style" };
            int i = 0;
            foreach (string name in names)
            {
                // The first descriptor with a matching name is taken, and a listed name the object
                // lacks is skipped. For example, if only Visible, Text and Font exist, i ends at 3
                // and the result holds those three.
                for (int j = 0; j < count; ++j)
                {
                    PropertyDescriptor p = pds[j];
                    if (p.Name == name)
                    {
                        descriptors[i++] = p;
                        break;
                    }
                }
            }
            // The array was sized to the full property count, so it is cut to the matches.
            Array.Resize(ref descriptors, i);
            PropertyDescriptorCollection pdcollection = new PropertyDescriptorCollection(descriptors);
            return pdcollection;
        }

        /// <summary>
        /// Unboxes each entry from the designer's dictionary by name. A missing entry or a value of
        /// another type makes a cast throw, so every key must be present with the exact type the
        /// Caption constructor expects.
        /// </summary>
        public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
        {
            Object obj = new Caption
                (
                (bool)propertyValues["Visible"],
                (CaptionPlacement)propertyValues["Placement"],
                (string)propertyValues["Text"],
                (Font)propertyValues["Font"],
                (Color)propertyValues["Color"],
                (TextDisplayStyle)propertyValues["Style"]
                );
            return obj;
        }

        /// <summary>
        /// Only InstanceDescriptor is handled here. Every other destination type goes to the base
        /// converter.
        /// </summary>
        public override object ConvertTo(ITypeDescriptorContext context,
           System.Globalization.CultureInfo cInfo,
           object value,
           Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // Find the Constructor for propertyValues
                Type[] types = { typeof(bool), typeof(CaptionPlacement), typeof(string), typeof(Font), typeof(Color), typeof(TextDisplayStyle) };
                // The lookup succeeds only while Caption keeps a public constructor with exactly
                // this parameter order (bool, CaptionPlacement, string, Font, Color,
                // TextDisplayStyle).
                ConstructorInfo ci = typeof(Caption).GetConstructor(types);
                object[] arguments = null;

                // Set the correct arguments
                Caption caption = value as Caption;
                // An object that is not a Caption is read by reflection, so it needs public
                // properties with these exact names and types, or GetProperty or the casts fail.
                if (caption == null)
                {
                    Type t = value.GetType();
                    bool visible = (bool)t.GetProperty("Visible").GetValue(value, null);
                    CaptionPlacement placement = (CaptionPlacement)t.GetProperty("Placement").GetValue(value, null);
                    string text = t.GetProperty("Text").GetValue(value, null).ToString();
                    Font font = (Font)t.GetProperty("Font").GetValue(value, null);
                    Color color = (Color)t.GetProperty("Color").GetValue(value, null);
                    TextDisplayStyle style = (TextDisplayStyle)t.GetProperty("Style").GetValue(value, null);
                    arguments = new object[] { visible, placement, text, font, color, style };
                }
                else
                {
                    // The values go in the same order as the types array, because
                    // InstanceDescriptor passes them to the constructor by position.
                    arguments = new object[] { caption.Visible, caption.Placement, caption.Text, caption.Font, caption.Color, caption.Style };
                }
                // The designer serializer turns this descriptor into a constructor call with these
                // arguments when it writes out the form code.
                return new InstanceDescriptor(ci, arguments);
            }
            else
                return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }

    /// <summary>
    /// Designer converter for ReadOnlyDisplay. It works like the caption converter, with five
    /// properties and a five-argument constructor (bool, Font, Color, TextDisplayStyle, int).
    /// </summary>
    public class ReadOnlyDisplayConverter : TextDisplayConverter
    {
        public override PropertyDescriptorCollection GetProperties
            (ITypeDescriptorContext context, object value, Attribute[] attributes)
        {
            PropertyDescriptorCollection pds = TypeDescriptor.GetProperties(value, attributes);
            int count = pds.Count;
            PropertyDescriptor[] descriptors = new PropertyDescriptor[count];

            // Get property descriptors dynamically for property names
            string[] names = { "Visible", "Color", "Font", "Style", "Precision" };
            // The names list fixes the display order Visible, Color, Font, Style, Precision, which
            // differs from the constructor's argument order.
            int i = 0;
            foreach (string name in names)
            {
                for (int j = 0; j < count; ++j)
                {
                    PropertyDescriptor p = pds[j];
                    if (p.Name == name)
                    {
                        descriptors[i++] = p;
                        break;
                    }
                }
            }
            // Trims the unfilled slots, because the array was sized to the total property count
            // rather than to the number of matches.
            Array.Resize(ref descriptors, i);
            PropertyDescriptorCollection pdcollection = new PropertyDescriptorCollection(descriptors);
            return pdcollection;
        }

        /// <summary>
        /// Precision must arrive as a boxed int and Style as a TextDisplayStyle, or the unboxing
        /// casts throw.
        /// </summary>
        public override object CreateInstance(ITypeDescriptorContext context, IDictionary propertyValues)
        {
            Object obj = new ReadOnlyDisplay
                (
                (bool)propertyValues["Visible"],
                (Font)propertyValues["Font"],
                (Color)propertyValues["Color"],
                (TextDisplayStyle)propertyValues["Style"],
                (int)propertyValues["Precision"]
                );
            return obj;
        }

        public override object ConvertTo(ITypeDescriptorContext context,
           System.Globalization.CultureInfo cInfo,
           object value,
           Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // Find the Constructor for propertyValues
                Type[] types = { typeof(bool), typeof(Font), typeof(Color), typeof(TextDisplayStyle), typeof(int) };
                // The types array must match a public ReadOnlyDisplay constructor exactly. The
                // arguments below follow the same order, with Font before Color.
                ConstructorInfo ci = typeof(ReadOnlyDisplay).GetConstructor(types);
                object[] arguments = null;

                // Set the correct arguments
                ReadOnlyDisplay rod = value as ReadOnlyDisplay;
                // The reflection branch also handles derived objects that are not ReadOnlyDisplay
                // but expose the same five properties.
                if (rod == null)
                {
                    Type t = value.GetType();
                    bool visible = (bool)t.GetProperty("Visible").GetValue(value, null);
                    Font font = (Font)t.GetProperty("Font").GetValue(value, null);
                    Color color = (Color)t.GetProperty("Color").GetValue(value, null);
                    TextDisplayStyle style = (TextDisplayStyle)t.GetProperty("Style").GetValue(value, null);
                    int precision = (int)t.GetProperty("Precision").GetValue(value, null);
                    arguments = new object[] { visible, font, color, style, precision };
                }
                else
                {
                    arguments = new object[] { rod.Visible, rod.Font, rod.Color, rod.Style, rod.Precision };
                }
                return new InstanceDescriptor(ci, arguments);
            }
            else
                return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }

    /// <summary>
    /// Displays a value as text. It holds the visibility, font, color, shadow style and digit
    /// precision, and draws text supplied by the caller.
    /// </summary>
    [TypeConverterAttribute(typeof(ReadOnlyDisplayConverter))]
    public class ReadOnlyDisplay : ViComponent
    {
        #region form design support members

        internal Rectangle Rectangle = Rectangle.Empty;

        #endregion

        #region private members

        protected bool m_bVisible;
        protected Color m_color;
        protected Font m_font;
        protected TextDisplayStyle m_style;
        protected int m_precision;
        protected Rectangle m_rectangle;

        #endregion

        #region constructor

        /// <summary>
        /// Starts hidden, in 8-point Arial, black and Sunken. m_precision is left at the int
        /// default of 0.
        /// </summary>
        public ReadOnlyDisplay()
        {
            m_bVisible = false;
            m_font = new Font("Arial", 8);
            m_color = Color.Black;
            m_style = TextDisplayStyle.Sunken;
        }

        /// <summary>
        /// Stores every argument as given. The range limit on precision is applied only by the
        /// Precision setter, not here.
        /// </summary>
        public ReadOnlyDisplay(bool visible, Font font, Color color, TextDisplayStyle style, int precision)
        {
            m_bVisible = visible;
            m_font = font;
            m_color = color;
            m_style = style;
            m_precision = precision;
        }

        #endregion

        #region public properties

        [Description("Determines whether the text is visible or hidden")]
        public bool Visible
        {
            get { return m_bVisible; }
            set { m_bVisible = value; NotifyControl(); }
        }

        [Description("The text color")]
        public Color Color
        {
            get { return m_color; }
            set { m_color = value; NotifyControl(); }
        }

        [Description("The text font")]
        public Font Font
        {
            get { return m_font; }
            set { m_font = value; NotifyControl(); }
        }

        [Description("The text display style")]
        public TextDisplayStyle Style
        {
            get { return m_style; }
            set { m_style = value; NotifyControl(); }
        }

        [Description("The number of significant digits used in the display value")]
        public virtual int Precision
        {
            get { return m_precision; }
            // Clamps to 0 through 5 before notifying. For example, setting 7 stores 5, setting -2
            // stores 0, and setting 3 stores 3.
            set
            {
                m_precision = value; 
                if (m_precision < 0) m_precision = 0;
                else if (m_precision > 5) m_precision = 5;
                NotifyControl();
            }
        }

        /// <summary>
        /// The font's line height, read-only and hidden from the property grid. It changes whenever
        /// Font is replaced.
        /// </summary>
        [Browsable(false)]
        public int Height
        {
            get { return m_font.Height; }
        }

        #endregion

        /// <summary>
        /// Draws the caller's text centered both ways in the rectangle. Nothing is drawn when the
        /// display is hidden or the text is empty.
        /// </summary>
        internal virtual void Draw(Graphics g, Rectangle textRectangle, string text)
        {
            if (m_bVisible && (text != string.Empty))
            {
                StringFormat sf = new StringFormat();
                sf.Alignment = StringAlignment.Center;
                sf.LineAlignment = StringAlignment.Center;

                // The "Sunken" value represents where to display the shadows behind
                // the scale marker.  This is becasue the highlights are on bottom-left
                // of each tick.  The "Raised" value represents where to display the
                // shadow for the displayed value.  This is because the highlights are
                // on the  top-left.
                if (m_style == TextDisplayStyle.Sunken)
                {
                    // Rectangle is a struct, so Offset changes only this local copy. Shifting it
                    // by (1,1) draws the shadow one pixel right and down, and the second Offset
                    // moves it back so the main text lands at the original position.
                    textRectangle.Offset(1, 1);
                    g.DrawString(text, m_font, Brushes.WhiteSmoke, textRectangle, sf);
                    textRectangle.Offset(-1, -1);
                }
                else if (m_style == TextDisplayStyle.Raised)
                {
                    textRectangle.Offset(1, 1);
                    // Alpha 150 of 255 makes the Raised shadow a partly transparent gray. Any
                    // style other than Sunken or Raised draws no shadow at all.
                    SolidBrush shadowBrush = new SolidBrush(Color.FromArgb(150, Color.Gray));
                    g.DrawString(text, m_font, shadowBrush, textRectangle, sf);
                    textRectangle.Offset(-1, -1);
                }
                // The colored text is drawn after the shadow so it sits on top of it.
                SolidBrush brush = new SolidBrush(m_color);
                g.DrawString(text, m_font, brush, textRectangle, sf);
            }
        }
    }

    /// <summary>
    /// Extends the read-only display with a stored string that it draws itself. It uses the base
    /// TextDisplayConverter rather than the read-only converter.
    /// </summary>
    [TypeConverterAttribute(typeof(TextDisplayConverter))]
    public class TextDisplay : ReadOnlyDisplay
    {
        #region private members

        protected string m_text;

        #endregion

        #region constructor

        /// <summary>
        /// Text starts empty, so Draw produces nothing until Text is set. Precision is set to 0
        /// explicitly.
        /// </summary>
        public TextDisplay()
        {
            m_text = string.Empty;
            m_precision = 0;
        }

        /// <summary>
        /// Passes a precision of 0 to the base constructor, because a plain text display has no
        /// number to format.
        /// </summary>
        public TextDisplay(bool visible, string text, Font font, Color color, TextDisplayStyle style)
            : base(visible, font, color, style, 0)
        {
            m_text = text;
        }

        #endregion

        #region public properties

        [Description("The text value")]
        public string Text
        {
            get { return m_text; }
            set { m_text = value; NotifyControl(); }
        }

        /// <summary>
        /// Hidden from both the property grid and IntelliSense. Unlike the base setter, this setter
        /// stores the value without clamping it to 0 through 5.
        /// </summary>
        [Browsable(false),
        EditorBrowsable(EditorBrowsableState.Never)]
        public override int Precision { get { return base.Precision; } set { m_precision = value; NotifyControl(); } }

        #endregion

        /// <summary>
        /// An overload, not an override of the three-argument Draw. It draws m_text with the same
        /// shadow rules and adds NoWrap so the text never breaks across lines.
        /// </summary>
        internal virtual void Draw(Graphics g, Rectangle textRectangle)
        {
            if (m_bVisible && (m_text != string.Empty))
            {
                StringFormat sf = new StringFormat();
                sf.Alignment = StringAlignment.Center;
                sf.LineAlignment = StringAlignment.Center;

                // The text is kept on a single line.
                sf.FormatFlags = sf.FormatFlags | StringFormatFlags.NoWrap;

                // The "Sunken" value represents where to display the shadows behind
                // the scale marker.  This is becasue the highlights are on bottom-left
                // of each tick.  The "Raised" value represents where to display the
                // shadow for the displayed value.  This is because the highlights are
                // on the  top-left.
                if (m_style == TextDisplayStyle.Sunken)
                {
                    textRectangle.Offset(1, 1);
                    g.DrawString(m_text, m_font, Brushes.WhiteSmoke, textRectangle, sf);
                    textRectangle.Offset(-1, -1);
                }
                else if (m_style == TextDisplayStyle.Raised)
                {
                    textRectangle.Offset(1, 1);
                    SolidBrush shadowBrush = new SolidBrush(Color.FromArgb(150, Color.Gray));
                    g.DrawString(m_text, m_font, shadowBrush, textRectangle, sf);
                    textRectangle.Offset(-1, -1);
                }
                SolidBrush brush = new SolidBrush(m_color);
                g.DrawString(m_text, m_font, brush, textRectangle, sf);
            }
        }
    }

    /// <summary>
    /// A text display with a placement value. CaptionConverter supplies its design-time behavior.
    /// </summary>
    [TypeConverterAttribute(typeof(CaptionConverter))]
    public class Caption : TextDisplay
    {
        #region private members

        private CaptionPlacement m_placement;

        #endregion

        #region constructors

        /// <summary>
        /// The base constructors leave it hidden with empty text. Only the placement default of Top
        /// is added here.
        /// </summary>
        public Caption()
        {
            m_placement = CaptionPlacement.Top;
        }

        public Caption(bool visible, CaptionPlacement placement, string text, Font font, Color color, TextDisplayStyle style)
            : base(visible, text, font, color, style)
        {
            m_placement = placement;
        }

        #endregion

        #region public properties

        /// <summary>
        /// The placement is only stored and reported through NotifyControl. Nothing in this class
        /// reads it when drawing.
        /// </summary>
        public CaptionPlacement Placement
        {
            get { return m_placement; }
            set { m_placement = value; NotifyControl(); }
        }

        #endregion
    }

    #region format handlers

    // Allows the data value to be positive

    public class PositiveOnlySingleConverter : SingleConverter
    {
        /// <summary>
        /// A float is valid only when it is strictly greater than zero: 0f and -1.5f both fail.
        /// Values of any other type, including strings, are reported valid without being checked.
        /// </summary>
        public override bool IsValid(ITypeDescriptorContext context, object value)
        {
            if (value.GetType() == typeof(float))
            {
                if ((float)value > 0)
                    return true;
                else
                    return false;
            }
            // This is reached only for values that are not float.
            return true;
        }
    }

    // Allows the data value to be positive

    public class PositiveOnlyDoubleConverter : DoubleConverter
    {
        /// <summary>
        /// The double version of the same rule: 0.0 and negative doubles are invalid, and every
        /// non-double value passes.
        /// </summary>
        public override bool IsValid(ITypeDescriptorContext context, object value)
        {
            if (value.GetType() == typeof(double))
            {
                if ((double)value > 0)
                    return true;
                else
                    return false;
            }
            return true;
        }
    }

    /// <summary>
    /// Designer converter for CircularScale. The scale supplies its own property order, and its
    /// five-argument constructor (decimal, decimal, int, Font, int) is used for serialization.
    /// </summary>
    public class CircularScaleTypeConverter : TypeConverter
    {
        /// <summary>
        /// Returning true lets the property grid expand the scale into the sub-properties listed by
        /// GetProperties.
        /// </summary>
        public override bool GetPropertiesSupported(ITypeDescriptorContext context)
        {
            return true;
        }

        public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
        {
            PropertyDescriptorCollection pds = TypeDescriptor.GetProperties(value, attributes);
            int count = pds.Count;
            PropertyDescriptor[] descriptors = new PropertyDescriptor[count];
            // The value is cast to CircularScale, so this works only for that type or a type
            // derived from it. The names and their order come from the scale's GetNames.
            string[] names = ((CircularScale)value).GetNames();
            int i = 0;
            foreach (string name in names)
            {
                for (int j = 0; j < count; ++j)
                {
                    PropertyDescriptor p = pds[j];
                    if (p.Name == name)
                    {
                        descriptors[i++] = p;
                        break;
                    }
                }
            }
            PropertyDescriptorCollection pdcollection = new PropertyDescriptorCollection(descriptors);
            return pdcollection;
        }

        /// <summary>
        /// Declaring support for InstanceDescriptor is what leads the designer serializer to call
        /// ConvertTo and emit a constructor call.
        /// </summary>
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
                return true;

            return base.CanConvertTo(context, destinationType);
        }

        public override object ConvertTo(ITypeDescriptorContext context,
            System.Globalization.CultureInfo cInfo, object value, Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // Find the Constructor for propertyValues
                Type[] types = { 
                     typeof(decimal), 
                     typeof(decimal), 
                     typeof(int), 
                     typeof(Font), 
                     typeof(int) 
                };
                // The arguments below are minimum, maximum, major tick count, label font and label
                // precision, in the constructor's parameter order.
                ConstructorInfo ci = typeof(CircularScale).GetConstructor(types);
                object[] arguments = null;

                // Set the correct arguments
                CircularScale w = value as CircularScale;
                // A non-CircularScale object is read by reflection through properties with the
                // same names. MinValue and MaxValue must be decimal, or the unboxing casts throw.
                if (w == null)
                {
                    Type t = value.GetType();
                    decimal min = (decimal)t.GetProperty("MinValue").GetValue(value, null);
                    decimal max = (decimal)t.GetProperty("MaxValue").GetValue(value, null);
                    int major = (int)t.GetProperty("MajorTickCount").GetValue(value, null);
                    Font font = (Font)t.GetProperty("LabelFont").GetValue(value, null);
                    int precision = (int)t.GetProperty("LabelPrecision").GetValue(value, null);

                    arguments = new object[] { min, max, major, font, precision };
                }
                else
                {
                    arguments = new object[] { w.MinValue, w.MaxValue, w.MajorTickCount, w.LabelFont, w.LabelPrecision };
                }
                return new InstanceDescriptor(ci, arguments);
            }
            else
                return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }

    /// <summary>
    /// Reuses the base property listing and CanConvertTo but serializes through
    /// AlarmedCircularScale's sixteen-argument constructor, which adds tick counts, start and stop
    /// positions, tick colors and the two alarm settings.
    /// </summary>
    public class AlarmedCircularScaleTypeConverter : CircularScaleTypeConverter
    {
        public override object ConvertTo(ITypeDescriptorContext context,
            System.Globalization.CultureInfo cInfo, object value, Type destinationType)
        {
            if (destinationType == typeof(InstanceDescriptor))
            {
                // Find the Constructor for propertyValues
                Type[] types = { 
                     typeof(decimal), 
                     typeof(decimal), 
                     typeof(int), 
                     typeof(int),
                     typeof(Font), 
                     typeof(int), 
                     typeof(int),
                     typeof(int), 
                     typeof(Color), 
                     typeof(Color), 
                     typeof(bool), 
                     typeof(bool), 
                     typeof(decimal),
                     typeof(decimal), 
                     typeof(Color), 
                     typeof(Color) 
                };
                // The lookup needs an exact sixteen-parameter match. The two ints after the label
                // precision take the start and stop positions, which is why they are converted to
                // int below.
                ConstructorInfo ci = typeof(AlarmedCircularScale).GetConstructor(types);
                object[] arguments = null;

                // Set the correct arguments
                AlarmedCircularScale w = value as AlarmedCircularScale;
                if (w == null)
                {
                    Type t = value.GetType();
                    decimal min = (decimal)t.GetProperty("MinValue").GetValue(value, null);
                    decimal max = (decimal)t.GetProperty("MaxValue").GetValue(value, null);
                    int major = (int)t.GetProperty("MajorTickCount").GetValue(value, null);
                    int minor = (int)t.GetProperty("MinorTickCount").GetValue(value, null);
                    Font font = (Font)t.GetProperty("LabelFont").GetValue(value, null);
                    int precision = (int)t.GetProperty("LabelPrecision").GetValue(value, null);
                    // The Position values are unboxed as Position here and turned into ints only
                    // when the argument array is built, to fit the constructor's int parameters.
                    Position start = (Position)t.GetProperty("StartPosition").GetValue(value, null);
                    Position stop = (Position)t.GetProperty("StopPosition").GetValue(value, null);
                    Color majorColor = (Color)t.GetProperty("MajorTickColor").GetValue(value, null);
                    Color minorColor = (Color)t.GetProperty("MinorTickColor").GetValue(value, null);
                    bool lowAlarmEnable = (bool)t.GetProperty("LowAlarmEnable").GetValue(value, null);
                    bool highAlarmEnable = (bool)t.GetProperty("HighAlarmEnable").GetValue(value, null);
                    decimal lowAlarmValue = (decimal)t.GetProperty("LowAlarmValue").GetValue(value, null);
                    decimal highAlarmValue = (decimal)t.GetProperty("HighAlarmValue").GetValue(value, null);
                    Color lowAlarmColor = (Color)t.GetProperty("LowAlarmColor").GetValue(value, null);
                    Color highAlarmColor = (Color)t.GetProperty("HighAlarmColor").GetValue(value, null);

                    // The argument order mirrors the types array one for one: range, tick counts,
                    // font, precision, positions, tick colors, alarm enables, alarm values and
                    // alarm colors.
                    arguments = new object[] { min, max, major, minor, font, precision,  (int)start, (int)stop, majorColor, minorColor,
                        lowAlarmEnable, highAlarmEnable, lowAlarmValue, highAlarmValue, lowAlarmColor, highAlarmColor };
                }
                else
                {
                    // The same sixteen values are read directly when the object is an
                    // AlarmedCircularScale, with the positions cast to int in the same two slots.
                    arguments = new object[] { w.MinValue, w.MaxValue, w.MajorTickCount, w.MinorTickCount, w.LabelFont, w.LabelPrecision, (int)w.StartPosition, (int)w.StopPosition, w.MajorTickColor,
                        w.MinorTickColor, w.LowAlarmEnable, w.HighAlarmEnable, w.LowAlarmValue, w.HighAlarmValue, w.LowAlarmColor, w.HighAlarmColor };
                }
                return new InstanceDescriptor(ci, arguments);
            }
            else
                return base.ConvertTo(context, cInfo, value, destinationType);
        }
    }

    #endregion
}
