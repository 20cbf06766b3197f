/*
 * Holds the data and line appearance for one plotted trace. Plot keeps a single double buffer
 * together with color, width, dash style, visibility and a y-axis index. Graph derives from Plot,
 * adds separate X and Y arrays, a symbol and drawing options, and redirects Size to the Y array.
 * The TypeConverter attributes link each class to the converter that turns an instance into
 * constructor code.
 */
namespace TalroRix.VI {
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.ComponentModel;

	[TypeConverter(typeof(PlotTypeConverter))]
	public class Plot {
		/// <summary>
		/// The defaults are a red solid line one pixel wide, visible. No buffer is allocated, so
		/// Data stays null until it is set.
		/// </summary>
		public Plot() {
			m_length	= 1000;
			m_color		= Color.Red;
			m_width		= 1;
			m_style		= DashStyle.Solid;
			m_visible	= true;
		}

		/// <summary>
		/// Allocates a zero-filled buffer of bufferSize values.
		/// </summary>
		public Plot(int bufferSize) {
			m_length	= bufferSize;
			m_data		= new double[this.m_length];
			m_color		= Color.Red;
			m_width		= 1;
			m_style		= DashStyle.Solid;
			m_visible	= true;
		}

		/// <summary>
		/// Only appearance is set here; the buffer and axis index keep their field defaults of null
		/// and 0.
		/// </summary>
		public Plot(int width, DashStyle style, Color color, bool visible) {
			m_width		= width;
			m_style		= style;
			m_color		= color;
			m_visible	= visible;
		}
				
		/// <summary>
		/// Returning an empty string leaves the object's text form blank wherever it is shown as
		/// text.
		/// </summary>
		public override string ToString() {
			return string.Empty;
		}

		/// <summary>
		/// Gives direct array access with no bounds or null check, so an index outside 0..Size-1
		/// throws.
		/// </summary>
		internal double this[int index] {
			set { 
				m_data[index] = value;
			}
			get {
				return m_data[index];
			}
		}

		[Browsable(false)]
		public double[] Data {
			set {
				m_data = value;
			}
			get {
				return m_data;
			}
		}

		[Description("The color used for this plot")]
		public Color Color {
			set {
				m_color = value;
			}
			get {
				return m_color;
			}
		}

		[Description("The width of the plot line in pixels")]
		public int Width {
			set {
				m_width = value;
			}
			get {
				return m_width;
			}
		}

		[Description("The style of the plot line")]
		public DashStyle Style {
			set {
				m_style = value;
			}
			get  {
				return m_style;
			}
		}

		[Description("Determines if the graph is visible")]
		public bool Visible {
			set {
				m_visible = value;
			}
			get {
				return m_visible;
			}
		}

		[Browsable(false)]
		public int YAxisIndex {
			set {
				m_yIndex = value;
			}
			get {
				return m_yIndex;
			}
		}

		/// <summary>
		/// Size reports 0 while no buffer exists. Setting it replaces the buffer with a new
		/// zero-filled one and discards any old values.
		/// </summary>
		[Browsable(false)]
		public virtual int Size {
			get {
				if (m_data != null)
					return m_data.Length;
				else
					return 0;
			}
			set {
				m_data = new double[value];
			}
		}

		private	double[]				m_data;
		private Color					m_color;
		private int						m_width;
		private DashStyle				m_style;
		private	int						m_length;
		private	int						m_yIndex;
		private bool					m_visible; 
	}

	[TypeConverter(typeof(GraphTypeConverter))]
	public class Graph : Plot {
		/// <summary>
		/// Plot() runs first, so a default Graph is also a red, solid, visible line, drawn as lines
		/// with diamond symbols.
		/// </summary>
		public Graph() {
			m_symbol  = Symbol.Diamond;
			m_options = TalroRix.VI.DrawingOptions.Lines;
		}

		public Graph(int bufferSize) : base(bufferSize) {
			m_symbol  = Symbol.Diamond;
			m_options = TalroRix.VI.DrawingOptions.Lines;
		}

		public Graph(int width, DashStyle style, Color color, bool visible, Symbol symbol, DrawingOptions options) : base(width, style, color, visible) {
			m_symbol	= symbol;
			m_options	= options;
		}

		[Browsable(false)]
		public double[] X {
			set {
				m_x = value;
			}
			get {
				return m_x;
			}
		}
	
		[Browsable(false)]
		public double[] Y {
			set {
				m_y = value;
			}
			get {
				return m_y;
			}
		}
	
		[Description("Determines the symbol used for this graph")]
		public Symbol Symbol {
			set {
				m_symbol = value;
			}
			get {
				return m_symbol;
			}
		}

		[Description("Determines how the graph is drawn")]
		public DrawingOptions DrawingOptions {
			set {
				m_options = value;
			}
			get {
				return m_options;
			}
		}

		/// <summary>
		/// Graph sets its size by making a new Y and reads it back from Y.
		/// </summary>
		[Browsable(false)]
		public override int Size {
			get {
				// Needs Y to be set, as there is no null check here.
				return m_y.Length;
			}
			// Setting Size replaces only Y; X keeps its old array and length.
			set {
				m_y = new double[value];
			}
		}

		private double[]		m_x;
		private double[]		m_y;
		private Symbol			m_symbol;
		private DrawingOptions	m_options;
	}
}
