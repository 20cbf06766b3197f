/*
 * Extends the base axis with low and high alarm settings: an enable flag, a threshold value and a
 * colour for each. The constructors pass the ordinary axis settings to the base and then set the
 * alarm fields, either to fixed defaults or to the caller's values. Drawing is left entirely to
 * the base, so these settings do not change how this class paints. GetNames lists the axis
 * properties with the alarm ones placed among them.
 */
using System;
using System.Reflection;
using System.Drawing;
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for AlarmedAxis.
	/// </summary>
	[TypeConverter(typeof(TalroRix.VI.AlarmedAxisTypeConverter))]
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class AlarmedAxis : Axis
	{
		/// <summary>
		/// Each flag is paired with a threshold below it and a colour after that. No shown code
		/// checks that the low value is below the high value.
		/// </summary>
		bool m_bLowAlarmEnable;
		bool m_bHighAlarmEnable;
		double m_lowAlarmValue;
		double m_highAlarmValue;
		Color m_lowAlarmColor;
		Color m_highAlarmColor;

		/// <summary>
		/// The defaults are: both alarms off, both thresholds 0.0, low in blue and high in red. The
		/// first three constructors each repeat these assignments, so a new default has to be set
		/// in every one of them.
		/// </summary>
		public AlarmedAxis() : base()
		{
			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = 0.0;
			m_highAlarmValue = 0.0;
			m_lowAlarmColor = Color.Blue;
			m_highAlarmColor = Color.Red;
		}

		public AlarmedAxis(AxisPlacement placement) :
			base(placement)
		{
			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = 0.0;
			m_highAlarmValue = 0.0;
			m_lowAlarmColor = Color.Blue;
			m_highAlarmColor = Color.Red;
		}

		public AlarmedAxis(double minValue, double maxValue, int majTickCount, int minTickCount,
			Color majTickColor, Color minTickColor, Color tickLabelColor, Font font,
			int labelPrecision, string units, AxisPlacement placement) :
			base(minValue, maxValue, majTickCount, minTickCount, majTickColor, minTickColor,
			tickLabelColor, font, labelPrecision, units, placement)
		{
			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = 0.0;
			m_highAlarmValue = 0.0;
			m_lowAlarmColor = Color.Blue;
			m_highAlarmColor = Color.Red;
		}

		/// <summary>
		/// The alarm arguments are stored as given. Equal or reversed thresholds are accepted.
		/// </summary>
		public AlarmedAxis(double minValue, double maxValue, int majTickCount, int minTickCount,
			Color majTickColor, Color minTickColor, Color tickLabelColor, Font font,
			int labelPrecision, string units, AxisPlacement placement, bool lowAlarmEnable,
			bool highAlarmEnable, double lowAlarmValue, double highAlarmValue, Color lowAlarmColor,
			Color highAlarmColor) :
			base(minValue, maxValue, majTickCount, minTickCount, majTickColor, minTickColor,
			tickLabelColor, font, labelPrecision, units, placement)
		{
			m_bLowAlarmEnable = lowAlarmEnable;
			m_bHighAlarmEnable = highAlarmEnable;
			m_lowAlarmValue = lowAlarmValue;
			m_highAlarmValue = highAlarmValue;
			m_lowAlarmColor = lowAlarmColor;
			m_highAlarmColor = highAlarmColor;
		}

		/// <summary>
		/// The only difference from the previous overload is tickLabelVisible, which goes to the
		/// base constructor.
		/// </summary>
		public AlarmedAxis(double minValue, double maxValue, int majTickCount, int minTickCount, Color majTickColor,
			Color minTickColor, Color tickLabelColor, bool tickLabelVisible, Font font, int labelPrecision, 
			string units, AxisPlacement placement, bool lowAlarmEnable, bool highAlarmEnable, double lowAlarmValue, 
			double highAlarmValue, Color lowAlarmColor, Color highAlarmColor) :
			base(minValue, maxValue, majTickCount, minTickCount, majTickColor, minTickColor,
			tickLabelColor, tickLabelVisible, font, labelPrecision, units, placement)
		{
			m_bLowAlarmEnable = lowAlarmEnable;
			m_bHighAlarmEnable = highAlarmEnable;
			m_lowAlarmValue = lowAlarmValue;
			m_highAlarmValue = highAlarmValue;
			m_lowAlarmColor = lowAlarmColor;
			m_highAlarmColor = highAlarmColor;
		}

		#region Properties
		/// <summary>
		/// These properties are hidden from the property browser. The setters only store the value
		/// and do not refresh anything, unlike the range setters in ScrollableAxis, which rebuild
		/// the labels.
		/// </summary>
		[Browsable(false)]
		public bool LowAlarmEnable
		{
			get	{ return m_bLowAlarmEnable; }
			set { m_bLowAlarmEnable = value; }
		}
		[Browsable(false)]
		public bool HighAlarmEnable
		{
			get	{ return m_bHighAlarmEnable; }
			set { m_bHighAlarmEnable = value; }
		}
		[Browsable(false)]
		public double LowAlarmValue
		{
			get	{ return m_lowAlarmValue; }
			set { m_lowAlarmValue = value; }
		}
		[Browsable(false)]
		public double HighAlarmValue
		{
			get	{ return m_highAlarmValue; }
			set { m_highAlarmValue = value; }
		}
		[Browsable(false)]
		public Color LowAlarmColor
		{
			get	{ return m_lowAlarmColor; }
			set { m_lowAlarmColor = value; }
		}
		[Browsable(false)]
		public Color HighAlarmColor
		{
			get	{ return m_highAlarmColor; }
			set { m_highAlarmColor = value; }
		}
		#endregion

		#region Protected Methods
		/// <summary>
		/// This adds nothing to the base drawing, so the alarm fields have no visible effect here.
		/// </summary>
		internal override void Draw(Graphics g, Rectangle rc)
		{
			base.Draw(g, rc);
		}

		/// <summary>
		/// A new array is built on each call. The alarm flags and thresholds come right after
		/// MinValue and MaxValue, and the alarm colours follow the tick colours.
		/// </summary>
		internal override string[] GetNames()
		{
			return new String[]{
								   "MinValue",
								   "MaxValue",
								   "LowAlarmEnable",
								   "HighAlarmEnable",
								   "LowAlarmValue",
								   "HighAlarmValue",
								   "MajorTickCount",
								   "MinorTickCount",
								   "LabelPrecision",
								   "LabelFont",
								   "MajorTickColor",
								   "MinorTickColor",
								   "TickLabelColor",
								   "TickLabelVisible",
								   "LowAlarmColor",
								   "HighAlarmColor",
								   "Units"
							   };
		}
		#endregion
	}
}
