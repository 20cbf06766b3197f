/*
 * Extends the base axis with optional low and high alarm settings: an enable flag, a threshold
 * value and a colour for each side. Every constructor except the last sets both alarms off, both
 * thresholds to 0.0, the low colour to blue and the high colour to red. Drawing passes straight
 * through to the base axis, so this class only stores the alarm settings. GetNames returns an
 * ordered list of property names that mixes the base-axis names with the alarm names.
 */
using System.Drawing;
using System.ComponentModel;

namespace TalroRix.VI
{
	[TypeConverter(typeof(AlarmedAxisTypeConverter))]
	public class AlarmedAxis : Axis
	{
		/// <summary>
		/// These two flags stay false unless the full constructor or the enable properties set
		/// them.
		/// </summary>
		bool m_bLowAlarmEnable;
		bool m_bHighAlarmEnable;
		/// <summary>
		/// The thresholds are stored exactly as given; no code here checks that the low value is
		/// below the high value or that either lies within MinValue..MaxValue.
		/// </summary>
		double m_lowAlarmValue;
		double m_highAlarmValue;
		Color m_lowAlarmColor;
		Color m_highAlarmColor;
		
		#region Constructors
		public AlarmedAxis() 
		{
			m_bLowAlarmEnable = false;
			m_bHighAlarmEnable = false;
			m_lowAlarmValue = 0.0;
			m_highAlarmValue = 0.0;
			m_lowAlarmColor = Color.Blue;
			m_highAlarmColor = Color.Red;
		}

		/// <summary>
		/// Only the placement goes to the base class; all other axis settings take the base
		/// defaults.
		/// </summary>
		public AlarmedAxis(AxisPlacement placement) : base(placement) 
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
					   int labelPrecision, string units, AxisPlacement placement) 
			: 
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
		/// This is the only constructor that accepts alarm settings. The last six arguments are
		/// copied into the fields unchanged.
		/// </summary>
		public AlarmedAxis(double minValue, double maxValue, int majTickCount, int minTickCount,
		                   Color majTickColor, Color minTickColor, Color tickLabelColor, Font font,
					      int labelPrecision, string units, AxisPlacement placement,
		                   bool lowAlarmEnable, bool highAlarmEnable, double lowAlarmValue, double highAlarmValue,
		                   Color lowAlarmColor, Color highAlarmColor) 
			: 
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
		#endregion	

		#region Properties
		/// <summary>
		/// Browsable(false) hides each alarm property from the designer's property grid. Setters
		/// only store the value and do not request a repaint.
		/// </summary>
		[Browsable(false)]
		public bool LowAlarmEnable
		{
			get { return m_bLowAlarmEnable; }
			set { m_bLowAlarmEnable = value; }
		}

		[Browsable(false)]
		public bool HighAlarmEnable
		{
			get { return m_bHighAlarmEnable; }
			set { m_bHighAlarmEnable = value; }
		}

		[Browsable(false)]
		public double LowAlarmValue
		{
			get { return m_lowAlarmValue; }
			set { m_lowAlarmValue = value; }
		}

		[Browsable(false)]
		public double HighAlarmValue
		{
			get { return m_highAlarmValue; }
			set { m_highAlarmValue = value; }
		}

		[Browsable(false)]
		public Color LowAlarmColor
		{
			get { return m_lowAlarmColor; }
			set { m_lowAlarmColor = value; }
		}

		[Browsable(false)]
		public Color HighAlarmColor
		{
			get { return m_highAlarmColor; }
			set { m_highAlarmColor = value; }
		}
		#endregion
		
		#region Methods
		/// <summary>
		/// Adds no drawing of its own, so alarm values and colours do not change what Axis.Draw
		/// paints.
		/// </summary>
		internal override void Draw(Graphics g, Rectangle rc)
		{
			base.Draw(g, rc);
		}

		/// <summary>
		/// Builds a new 16-entry array on each call. The alarm enables and values come right after
		/// MinValue/MaxValue, and the alarm colours come after TickLabelColor, before Units.
		/// </summary>
		internal override string[] GetNames()
		{
			string [] names = new string [] {
				"MinValue", "MaxValue",
                    "LowAlarmEnable", "HighAlarmEnable",
				"LowAlarmValue", "HighAlarmValue",
				"MajorTickCount", "MinorTickCount",
					"LabelPrecision", "LabelFont",
				"MajorTickColor", "MinorTickColor",
				"TickLabelColor", "LowAlarmColor",
				    "HighAlarmColor", "Units"};
                    
			return names;
		}
		#endregion
	}
}
