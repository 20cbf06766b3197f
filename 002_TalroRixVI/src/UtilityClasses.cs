/*
 * Small mutable holders that each wrap one value (a double, a float, a surface style or a text)
 * behind a single read-write property, so a setting can be handed to a property grid or an editor
 * and changed in place. Each has a parameterless constructor that gives a default (zero, Flat or
 * an empty string) and one that takes the starting value. The setters store whatever they are
 * given, with no range or null checks.
 * ColorProperty, a color holder that defaults to black, is the copy of the one in AnalogMeter.2.cs.
 */
using System.ComponentModel;
using System.Drawing;
using System.Reflection;

	
namespace TalroRix.VI
{
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    class DoubleProperty
    {
        private double m_value;

        public DoubleProperty() { m_value = 0.0; }
        public DoubleProperty(double value) { m_value = value; }

        /// <summary>
        /// Declared virtual so a derived holder can intercept reads and writes;
        /// ControlSurfaceProperty's Value is not virtual.
        /// </summary>
        public virtual double Value
        {
            get { return m_value; }
            set { m_value = value; }
        }
    }

    [Obfuscation(Exclude = true, ApplyToMembers = true)]
	class FloatProperty
	{
        private float m_value;

		public FloatProperty() { m_value = 0.0f; }
        public FloatProperty(float value) { m_value = value; }

        public virtual float Value
		{
            get { return m_value; }
            set { m_value = value; }
		}
	}

    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    internal class ControlSurfaceProperty
    {
        private ControlSurface m_value;

        public ControlSurfaceProperty() { m_value = ControlSurface.Flat; }
        public ControlSurfaceProperty(ControlSurface value) { m_value = value; }

        [Description("Determines how the contol's surface is painted")]
        public ControlSurface Value
        {
            get { return m_value; }
            set { m_value = value; }
        }
    }

    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    class StringProperty
	{
        private string m_text;

		public StringProperty() { m_text = string.Empty; }
        public StringProperty(string value) { m_text = value; }

        public virtual string Text
		{
            get { return m_text; }
            set { m_text = value; }
		}
	}

	/// <summary>
	/// Color holder used for editor property pages; defaults to black.
	/// </summary>
	class ColorProperty
	{
		private Color m_value;

		public ColorProperty()
		{
			m_value = Color.Black;
		}
		public ColorProperty(Color value)
		{
			m_value = value;
		}

		public virtual Color Value
		{
			get {return m_value;}
			set {m_value = value;}
		}
	}
}
