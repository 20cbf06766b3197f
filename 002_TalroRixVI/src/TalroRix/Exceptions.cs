/*
 * Errors of the VI framework. A control records the error of a value assignment in its
 * ExceptionNotification, and its next execution step reports it. Each error names the control
 * and the pin the value arrived on.
 */
using System;

namespace TalroRix
{
	/// <summary>
	/// Holds the error recorded by the last value assignment; Flag tells whether there is one.
	/// </summary>
	public class ExceptionNotification
	{
		private Exception m_exception;

		public bool Flag
		{
			get { return m_exception != null; }
		}

		public Exception Exception
		{
			get { return m_exception; }
			set { m_exception = value; }
		}

		public void Clear()
		{
			m_exception = null;
		}
	}

	/// <summary>
	/// A value, or an element of an array value, that cannot be converted to a number.
	/// </summary>
	public class NonNumericValueExeption : Common.TalroRixException
	{
		public NonNumericValueExeption(string controlName, string pinName, Exception inner)
			: base("The value is not numeric: " + inner.Message, controlName, pinName, inner)
		{
		}
	}

	/// <summary>
	/// An array value whose number of dimensions is not the one the pin takes; a value that is
	/// no array has rank 0.
	/// </summary>
	public class InvalidArrayDimensionException : Common.TalroRixException
	{
		public InvalidArrayDimensionException(string controlName, string pinName, int actualRank, int expectedRank)
			: base(string.Format("The value has {0} dimensions where {1} are expected", actualRank, expectedRank),
				controlName, pinName, null)
		{
		}
	}
}

namespace TalroRix.Common
{
	/// <summary>
	/// An error of a control's value, naming the control and the pin.
	/// </summary>
	public class TalroRixException : Exception
	{
		public TalroRixException(string message, string controlName, string pinName)
			: this(message, controlName, pinName, null)
		{
		}

		public TalroRixException(string message, string controlName, string pinName, Exception inner)
			: base(string.Format("{0}.{1}: {2}", controlName, pinName, message), inner)
		{
		}
	}
}
