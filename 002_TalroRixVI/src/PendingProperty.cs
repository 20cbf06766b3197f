/*
 * Holds a pending flag with a float, a double and an int value; all start as false or zero and are
 * plain get/set slots with no checks or links between them.
 */
using System.Reflection;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class PendingProperty
	{
		private bool m_pending;
		private float m_fValue;
		private double m_dValue;
		private int m_iValue;

		public PendingProperty()
		{
			m_pending	= false;
			m_fValue	= 0.0f;
			m_dValue	= 0.0;
			m_iValue	= 0;
		}

		public bool Pending
		{
			get{return m_pending;}
			set{m_pending = value;}
		}

		public float FloatValue
		{
			get{return m_fValue;}
			set{m_fValue = value;}
		}

		public double DoubleValue
		{
			get{return m_dValue;}
			set
			{
				m_dValue = value;
			}
		}
		public int IntValue
		{
			get{return m_iValue;}
			set{m_iValue = value;}
		}
	}
}
