/*
 * Holds a pending flag and a float, a double and an int value, all starting at false or zero. Each
 * property only reads or writes its field, so nothing ties the flag to the values.
 */
namespace TalroRix.VI
{
	public class PendingProperty
	{
		private bool	m_pending;

		private float	m_fValue;
		private double	m_dValue;
		private int		m_iValue;

		public PendingProperty()
		{
			m_pending	= false;

			m_fValue	= 0.0f;
			m_dValue	= 0.0;
			m_iValue	= 0;
		}

		public bool			Pending
		{
			get { return m_pending; }
			set	{ m_pending = value; }
		}

		public float		FloatValue
		{
			get { return m_fValue; }
			set	{ m_fValue = value; }
		}

		public double		DoubleValue
		{
			get { return m_dValue; }
			set	{ m_dValue = value; }
		}

		
		public int		IntValue
		{
			get { return m_iValue; }
			set	{ m_iValue = value; }
		}
	}
}
