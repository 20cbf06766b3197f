/*
 * Extends the plot series with separate X and Y arrays, so each point carries its own pair of
 * coordinates, plus a point symbol and a drawing mode. Each constructor chains to the matching
 * plot constructor, so pen settings, visibility and the inherited buffer behave as in the base
 * class. The constructor then sets the symbol and the mode. Size is overridden so that it reports
 * on the coordinate arrays instead of the inherited Data buffer.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
	/// The Graph object extends the plot object, but uses an X and Y array for its
	/// data set.  This allows for display of items like Smith charts.
	/// <para>Note: designer serialization uses the ToString method of the control.  By defining a
	/// an empty string for this base class will cause the designer to serialize
	/// classes derived from this class.  To prevent serialization, those classes
	/// should provide their own ToString overrides.</para></summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	[TypeConverter(typeof(GraphTypeConverter))]
	public class Graph : Plot
	{
		/// <summary>
		/// X coordinates. Each element pairs with the Y element at the same index.
		/// </summary>
		double[] m_x;
		/// <summary>
		/// Y coordinates, assigned by reference through Y or replaced with a zero-filled array by
		/// the Size setter.
		/// </summary>
		double[] m_y;
		Symbol m_symbol;
		DrawingOptions m_options;

		/// <summary>Creates a new instance of the class.</summary>
		public Graph():base()
		{
			// Defaults used when no symbol or mode is given: a diamond marks each point and lines
			// join them.
			m_symbol = Symbol.Diamond;
			m_options = DrawingOptions.Lines;
		}

		/// <summary>Creates a new instance of the class with the specified buffer size.</summary>
		/// <param name="bufferSize">The size of the data buffer.</param>
		public Graph( int bufferSize ):base( bufferSize )
		{
			m_symbol = Symbol.Diamond;
			m_options = DrawingOptions.Lines;
		}

		/// <summary>Creates a new instance of the class with the specified properties.</summary>
		/// <param name="width">The width used to draw the plot.</param>
		/// <param name="style">The style used to draw the plot.</param>
		/// <param name="color">The color used to draw the plot.</param>
		/// <param name="visible">Determines if the plot is visible.</param>
		/// <param name="symbol">Determines the symbol used to draw the points.</param>
		/// <param name="options">Determines how the plot is drawn.</param>
		public Graph( int width, DashStyle style, Color color, bool visible, Symbol symbol, DrawingOptions options ):base( width, style, color, visible )
		{
			// The caller's symbol and mode are stored as given, after the base constructor has set
			// the pen and visibility.
			m_symbol = symbol;
			m_options = options;
		}

		#region Public Properties
		[Browsable( false )]
		/// <summary>Gets or Sets the X array</summary>
		public double[] X
		{
			get
			{
				return m_x;
			}
			set
			{
				// Keeps the caller's array, not a copy. X and Y are assigned independently, so
				// their lengths can differ.
				m_x = value;
			}
		}

		[Browsable( false )]
		/// <summary>Gets or Sets the Y array</summary>
		public double[] Y
		{
			get
			{
				return m_y;
			}
			set
			{
				m_y = value;
			}
		}

		[Description("Determines the symbol used for this graph")]
		/// <summary>Gets or Sets the symbol used to indicate where data points are</summary>
		public Symbol Symbol
		{
			get
			{
				return m_symbol;
			}
			set
			{
				m_symbol = value;
			}
		}

		[Description("Determines how the graph is drawn")]
		/// <summary>Gets or Sets the DrawingOptions used to draw the plot.</summary>
		public DrawingOptions DrawingOptions
		{
			get
			{
				return m_options;
			}
			set
			{
				m_options = value;
			}
		}

		[Browsable(false)]
		/// <summary>Gets or Sets the size the internal data mb_buffer (not the data window).</summary>
		public override int Size
		{
			get
			{
				// The reported size follows the Y array that the setter makes, not the inherited
				// Data buffer. With no Y array it is zero even if Data holds samples.
				if ( m_y != null )
				{
					return m_y.Length;
				}
				return 0;
			}
			set
			{
				m_y = new double[value];
			}
		}
		#endregion Public Properties
	}
}
