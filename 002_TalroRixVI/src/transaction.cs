/*
 * Small mutable holders that each wrap a single double, ControlSurface or string value, with
 * defaults of 0.0, Flat and an empty string.
 */
namespace TalroRix.VI {
	using System.ComponentModel;

	internal class DoubleProperty {
	    public DoubleProperty() {
			m_value = 0.0;
		}

		public DoubleProperty(double value) {
			m_value = value;
		}

		/// <summary>
		/// The property is virtual, so a derived holder can change how the value is stored or read;
		/// Text below is virtual for the same reason.
		/// </summary>
		virtual public double Value {
			set {
				m_value = value;
			}
			get {
				return m_value;
			}
		}

		private double m_value;
	}

	internal class ControlSurfaceProperty {
		public ControlSurfaceProperty() {
			m_value = ControlSurface.Flat;
		}

		public ControlSurfaceProperty(ControlSurface value) {
			m_value = value;
		}

		[Description("Determines how the contol's surface is painted")]
		public ControlSurface Value {
			set {
				m_value = value;
			}
			get {
				return m_value;
			}
		}
		private ControlSurface	m_value;
	}

	internal class StringProperty {
		public StringProperty() {
			m_text = "";
		}

		public StringProperty(string value) {
			m_text = value;
		}

		virtual public string Text {
			set {
				m_text = value;
			}
			get {
				return m_text;
			}
		}

		private string m_text;
	}
}
