/*
 * Holds one data series as an array of doubles, together with the pen color, width, dash style,
 * visibility flag and input type used to draw it. Whole arrays are set through Data, and Size
 * replaces the array with a zeroed one. Code in the same assembly reads and writes single samples
 * through the indexer. Only the buffer-size constructor allocates the array, so after the other
 * two constructors Data stays null until Data or Size is set.
 */
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
	/// The plot object provides the basic properties for data arrays.
	/// This includes storage space for numeric values and provides
	/// information on how the data should be displayed.
	/// <para>Note: designer serialization uses the ToString method of the control.  By defining a
	/// an empty string for this base class will cause the designer to serialize
	/// classes derived from this class.  To prevent serialization, those classes
	/// should provide their own ToString overrides.</para></summary>
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	[TypeConverter( typeof(TalroRix.VI.PlotTypeConverter) )]
	public class Plot
	{
		/// <summary>
		/// Sample storage. It is null until the buffer-size constructor, Size or Data supplies an
		/// array, and Data hands out this same array reference.
		/// </summary>
		double[] m_data;
		Color m_color;
		int m_width;
		DashStyle m_style;
		/// <summary>
		/// Requested buffer length. The default constructor records 1000 here without allocating
		/// anything, and the buffer-size constructor sizes m_data from it.
		/// </summary>
		int m_length;
		int m_yIndex;
		bool m_visible;
		TalroRix.VI.InputType m_inputType;

		/// <summary>Creates a new instance of the class.</summary>
		public Plot()
		{
			m_length = 1000;
			m_color = Color.Red;
			m_width = 1;
			m_style = DashStyle.Solid;
			m_visible = true;
			m_inputType = TalroRix.VI.InputType.Analog;
		}

		/// <summary>Creates a new instance of the class with the specified buffer size.</summary>
		/// <param name="bufferSize">The size of the data buffer.</param>
		public Plot( int bufferSize )
		{
			m_length = bufferSize;
			// The new array is zero-filled, so a new plot starts as bufferSize zeros. A negative
			// bufferSize makes this allocation throw.
			m_data = new double[m_length];
			m_color = Color.Red;
			m_width = 1;
			m_style = DashStyle.Solid;
			m_visible = true;
			m_inputType = TalroRix.VI.InputType.Analog;
		}

		/// <summary>Creates a new instance of the class with the specified properties.</summary>
		/// <param name="width">The width used to draw the plot.</param>
		/// <param name="style">The style used to draw the plot.</param>
		/// <param name="color">The color used to draw the plot.</param>
		/// <param name="visible">Determines if the plot is visible.</param>
		public Plot( int width, DashStyle style, Color color, bool visible )
		{
			// This overload leaves the buffer null and the y-axis index at zero. Data or Size must
			// be set before the indexer or Data's elements are used.
			m_width = width;
			m_style = style;
			m_color = color;
			m_visible = visible;
			m_inputType = TalroRix.VI.InputType.Analog;
		}

		/// <summary>
		/// Every plot reports an empty string, whatever its settings or data.
		/// </summary>
		public override string ToString()
		{
			return string.Empty;
		}

		/// <summary>
		/// Gives same-assembly code direct element access with no checks of its own. An index
		/// outside 0 to Size-1, or a buffer that was never allocated, throws from the array access
		/// itself.
		/// </summary>
		internal double this[int index]
		{
			get
			{
				return m_data[index];
			}
			set
			{
				m_data[index] = value;
			}
		}
		#region Public Properties
		[Browsable(false)]
		/// <summary>Gets or Sets the data for the plot</summary>
		public double[] Data
		{
			get
			{
				return m_data;
			}
			set
			{
				// Keeps the caller's array itself rather than a copy, so later writes to that
				// array show up in the plot, and Size follows its length.
				m_data = value;
			}
		}

		[Description("The color used for this plot")]
		/// <summary>Gets or Sets the color used to draw the plot.</summary>
		public Color Color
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

		[Description("The width of the plot line in pixels")]
		/// <summary>Gets or Sets the width of the plot line.</summary>
		public int Width
		{
			get
			{
				return m_width;
			}
			set
			{
				m_width = value;
			}
		}

		[Description("The style of the plot line")]
		/// <summary>Gets or Sets the DashStyle used to draw the plot.</summary>
		public DashStyle Style
		{
			get
			{
				return m_style;
			}
			set
			{
				m_style = value;
			}
		}

		[Description("Determines if the graph is visible")]
		/// <summary>Gets or Sets a flag to control visibility of the plot.</summary>
		public bool Visible
		{
			get
			{
				return m_visible;
			}
			set
			{
				m_visible = value;
			}
		}

		[Browsable(false)]
		/// <summary>Gets or Sets the index of the y-axis to use for plotting the data array.</summary>
		public int YAxisIndex
		{
			get
			{
				return m_yIndex;
			}
			set
			{
				m_yIndex = value;
			}
		}

		[Browsable(false)]
		/// <summary>Gets or Sets the size the internal data mb_buffer (not the data window).</summary>
		public virtual int Size
		{
			get
			{
				// A plot whose buffer was never allocated reports zero instead of throwing.
				if ( m_data != null )
				{
					return m_data.Length;
				}
				return 0;
			}
			set
			{
				// Any assignment discards all existing samples, even when the size is unchanged.
				// For example, setting Size to 500 on a 500-sample plot leaves 500 zeros.
				m_data = new double[value];
			}
		}

		[Browsable(false)]
		/// <summary>Gets or Sets the data type used to populate the data array.</summary>
		public TalroRix.VI.InputType InputType
		{
			get
			{
				return m_inputType;
			}
			set
			{
				m_inputType = value;
			}
		}
		#endregion Public Properties
	}
}
