/*
 * Abstract graph control that paints a shared frame and leaves the plotting to subclasses. OnPaint
 * fills the background, optionally adds a diagonal gradient, draws the border, and then narrows
 * m_plotRectangle step by step. The caption takes the top strip, then the auto-scaling hook runs,
 * the Y axis takes the left side, and the X axis goes below the Y axis. The plot area is then
 * widened slightly and handed to DrawPlots. Subclasses must assign m_xAxis and m_yAxis before the
 * control is created or painted, because both are dereferenced without a null check. Most
 * appearance setters call Refresh, while RunBlock repaints only the areas that change with new
 * data.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.ComponentModel;

namespace TalroRix.VI
{
	public abstract class BaseGraph : UserControl
	{
		/// <summary>
		/// MaxPlots equals the length of c_DefaultColors, so each allowed plot has one default
		/// colour.
		/// </summary>
		public const int MaxPlots = 8;
		public const int MaxYAxes = 1;

		/// <summary>
		/// Both axes stay null in this class. OnCreateControl, OnPaint and the draw helpers all use
		/// them directly.
		/// </summary>
		protected Axis m_xAxis = null;
		protected Axis m_yAxis = null;

		protected Border m_border;
		protected string m_caption;
		/// <summary>
		/// Rebuilt on every paint: it starts as the client area and each draw step cuts its share
		/// away. The three rectangles below record where the axes and caption were last placed, and
		/// RunBlock uses them to pick its repaint region.
		/// </summary>
		protected Rectangle m_plotRectangle;
		protected Rectangle m_yAxisRectangle;
		protected Rectangle m_xAxisRectangle;
		protected Rectangle m_captionRectangle;
		protected Color m_plotBackground;
		protected AutoScale m_autoScale;
		protected int m_plotCount;
		protected int m_sampleCount;
		protected Grid m_majorGrid;
		protected Grid m_minorGrid;
		protected ControlSurface m_controlSurface;
		/// <summary>
		/// While this flag is true, SubComponentChanged ignores axis changes, so axis updates made
		/// during scaling do not each trigger a repaint.
		/// </summary>
		protected bool m_bScaling;
		protected Color[] c_DefaultColors = new Color[8] 
			{
				Color.Red, 
				Color.RoyalBlue, 
				Color.Purple,
                    Color.Turquoise, 
				Color.Magenta, 
				Color.Aqua, 
				Color.CadetBlue, 
				Color.LightSlateGray
			};
		
		private System.ComponentModel.Container components = null;
	
		#region Constructors
		protected BaseGraph()
		{
			InitializeComponent();

			m_border = Border.Etched;
			m_caption = String.Empty;

			m_plotRectangle = Rectangle.Empty;
			m_xAxisRectangle = Rectangle.Empty;
			m_yAxisRectangle = Rectangle.Empty;
			m_captionRectangle = Rectangle.Empty;
			m_plotBackground = Color.Linen;
			m_sampleCount = 0;
			m_plotCount = 0;
			m_autoScale = AutoScale.Both;
			m_controlSurface = ControlSurface.Highlighted;

			m_majorGrid = new Grid();
			m_minorGrid = new Grid();

			m_bScaling = false;
		}
		#endregion

		#region Disposer
		protected override void Dispose( bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}
		#endregion

		#region Component Designer Stuff
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			Name = "BaseGraph";
		}
		#endregion

		#region Overloaded methods
		protected override Size DefaultSize
		{
			get { return new Size(272,176); }
		}

		protected override void InitLayout()
		{
			base.InitLayout ();
		}
		
		protected override void OnCreateControl()
		{
			// With Opaque set, Windows Forms skips the separate background erase. This works
			// because OnPaint fills the whole client rectangle itself.
			SetStyle(ControlStyles.Opaque, true);

			base.OnCreateControl ();
			
			// Every axis receives the design-mode flag. The grids and axes get a reference to this
			// control only at run time, so in the designer that reference is never assigned here.
			m_xAxis.DesignMode = DesignMode;
			m_yAxis.DesignMode = DesignMode;

			if (!DesignMode)
			{
				m_minorGrid.ControlRef = this;
				m_majorGrid.ControlRef = this;
				m_xAxis.ControlRef = this;
				m_yAxis.ControlRef = this;
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle rc = ClientRectangle;
			// All drawing below goes to pb.Graphics and is pushed out by pb.Flush at the end.
			// Flush runs even when the catch block handles an error.
			PaintBuffer pb = new PaintBuffer(e, rc);
			Graphics g = pb.Graphics;

			try 
			{
				g.FillRectangle(new SolidBrush(BackColor), rc);
				if (m_controlSurface == ControlSurface.Highlighted)
				{
					// Lays a half-transparent (alpha 120) gradient over the fill. It runs from
					// WhiteSmoke to the back colour darkened by 64.
					Color dark = GDIHelper.DarkenBy(BackColor, 64);
					LinearGradientBrush lgbrush = new LinearGradientBrush(rc, Color.FromArgb(120, Color.WhiteSmoke), Color.FromArgb(120, dark), LinearGradientMode.ForwardDiagonal);
					g.FillRectangle(lgbrush, rc);
					lgbrush.Dispose();
				}

				Rectangle rcBorder = rc;
				// Shrinking by one pixel keeps the right and bottom border lines inside the client
				// area.
				rcBorder.Width -= 1;
				rcBorder.Height -= 1;
				GDIHelper.DrawBorder(g, BackColor, rcBorder, m_border, 2);

				m_plotRectangle = rc;
				// Example: a 272x176 client area becomes (8,8,256,160) after the inset, then 252
				// wide after the extra 4 pixels are removed.
				m_plotRectangle.Inflate(-8, -8);
				m_plotRectangle.Width -= 4;

				if (m_xAxis.Units != String.Empty) 
					m_plotRectangle.Height -= (int) (1.1 * m_xAxis.LabelFont.Height);

				// The order matters. Each step narrows m_plotRectangle, DrawYAxis sizes itself
				// from the height left after the caption, and DrawXAxis takes its top from the
				// rectangle DrawYAxis stored.
				DrawCaption(g);
				ApplyAutoScaling();

				DrawYAxis(g);
				DrawXAxis(g);

				// After the axes are laid out, the plot area grows by 2 pixels on each side
				// horizontally and 1 pixel vertically.
				m_plotRectangle.Inflate(2, 1);
				DrawPlots(g);
			} 
			catch (Exception) 
			{
				// Any exception during layout or drawing replaces the rest of the frame with a
				// plain black outline.
				g.DrawRectangle(Pens.Black, ClientRectangle);
			}

			pb.Flush();
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			Refresh();
		}
		
		/// <summary>
		/// Invalidates only the plot and X-axis areas. When auto-scaling is on, it also includes
		/// the Y-axis area, widened by half a label height above and below so changed edge labels
		/// are repainted. When the exception flag is set, it reports the stored error and repaints
		/// nothing.
		/// </summary>
		protected override void RunBlock()
		{
			if (!m_exceptionNotification.Flag)
			{
				Rectangle rc = Rectangle.Union(m_plotRectangle, m_xAxisRectangle);
				if (m_autoScale != AutoScale.None)
				{
					Rectangle rcYAxis = m_yAxisRectangle;
					rcYAxis.Inflate(0, m_yAxis.LabelFont.Height/2);
					rc = Rectangle.Union(rc, rcYAxis);
				}
                
				Invalidate(rc);
			}
			else ReportError(m_exceptionNotification.Exception);
		}
	
		protected override void GenerateDataEvents()
		{
		}
	
		protected override void OnMouseDown(MouseEventArgs e)
		{
      		base.OnMouseDown( e );
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove (e);
		}

		#endregion

		#region Properties
		/// <summary>
		/// These setters repaint immediately through Refresh. The AutoScale setter below does not,
		/// so its change shows at the next paint.
		/// </summary>
		[Category("Appearance"), Description("The control's border style")]
		public Border Border
		{
			get { return m_border; }
			set { m_border = value; Refresh(); }
		}
	
		[Category("Appearance"), Description("The control's caption")]
		public String Caption
		{
			get { return m_caption; }
			set { m_caption = value; Refresh();}
		}
	
		[Category("Appearance"), Description("The control's caption font style")]
		public override Font Font
		{
			get { return base.Font; }
			set { base.Font = value; Refresh();}
		}

		[Category("Appearance"), Description("The background color of the plot area")]
		public Color PlotBackgroundColor
		{
			get { return m_plotBackground; }
			set { m_plotBackground = value; Refresh();}
		}

		[Category("Behavior"), Description("Y Axis auto scaling options")]
		public AutoScale AutoScale
		{
			get { return m_autoScale; }
			set { m_autoScale = value; }
		}

		[Category("Appearance"), Description("Major tick grid values")]
		public Grid MajorGrid 
		{
			get {return m_majorGrid;}
			set {m_majorGrid = value; Refresh();}
		}
	
		[Category("Appearance"), Description("Minor tick grid values")]
		public Grid MinorGrid 
		{
			get {return m_minorGrid;}
			set {m_minorGrid = value; Refresh();}
		}

		[Description("Determines how the contol's surface is painted")]
		public ControlSurface ControlSurface
		{
			get { return m_controlSurface; }
			set { m_controlSurface = value; Refresh(); }
		}

		#endregion

		#region Property Helpers
		// PlotRectangle
		//          Gets rectangle representing plot drawing area
		//
		internal Rectangle PlotRectangle
		{
			get { return m_plotRectangle; }
			set { m_plotRectangle = value; }
		}

		// XRectangle
		//          Gets the rectangle representing x axis drawing area
		//
		internal Rectangle XRectangle
		{
			get { return m_xAxisRectangle; }
			set { m_xAxisRectangle = value; }
		}

		// YRectangle
		//          Gets the rectangle representing y axis drawing area
		//
		internal Rectangle YRectangle
		{
			get { return m_yAxisRectangle; }
			set { m_yAxisRectangle = value; }
		}
		#endregion
		
		/// <summary>
		/// A Grid change always repaints. An Axis, AlarmedAxis or ScrollableAxis change repaints
		/// only when not scaling. Any other type is ignored.
		/// </summary>
		public void SubComponentChanged(Type type)
		{
			// Handle grids
			if (type == typeof(Grid))
			{
				Refresh();
				return;
			}

			// Handle sub axis types
			if ((type == typeof(Axis)) ||
			    (type == typeof(AlarmedAxis)) ||
			    (type == typeof(ScrollableAxis)))
			{
				if (m_bScaling == false) Refresh();
			}
		}
		
		#region Preparation Methods
		// ApplyAutoScaling	
		//          Compute axis maxs/mins and adust when needed
		//
		virtual protected void ApplyAutoScaling()
		{
		}

		// DrawCaption
		//          Draw a caption if needed and reduce the drawing area by its size
		//
		virtual protected void DrawCaption(Graphics g)
		{
			// An empty caption draws nothing. Otherwise the text is centred in a strip one
			// Font.Height tall at the top of the current plot area, and the plot area's top is
			// moved down by that height.
			if (m_caption != string.Empty)
			{
				string szCaption = m_caption;
				SolidBrush brush = new SolidBrush(ForeColor);
				int captionHeight = Font.Height;
				RectangleF rcCaption = new RectangleF(m_plotRectangle.X, m_plotRectangle.Y, 
					m_plotRectangle.Width, captionHeight);
				StringFormat sf = new StringFormat();
				sf.Alignment = StringAlignment.Center;
				g.DrawString(szCaption, Font, brush, rcCaption, sf);
				m_plotRectangle.Y += captionHeight;
				m_plotRectangle.Height -= captionHeight;
				brush.Dispose();
			}
		}

		/// <summary>
		/// DrawYAxis
		//          Draw y axis and reduce the drawing area by its size
		/// </summary>
		virtual protected void DrawYAxis(Graphics g)
		{
			int labelHeight = m_yAxis.LabelFont.Height;
			// Despite its name, this holds the X axis label font height and is used to reserve
			// room for the X axis.
			int yLabelHeight = m_xAxis.LabelFont.Height;

			// Adjust the plot area depending on the x axis position
			switch (m_xAxis.Placement)
			{
			// Bottom placement leaves half a Y label height at the top and removes that plus 2.5 X
			// label heights from the bottom. Top placement moves the top down by the larger of the
			// two amounts. Other placements leave the height unchanged.
			case AxisPlacement.Bottom: 
				m_plotRectangle.Y += labelHeight/2;
				m_plotRectangle.Height -= (labelHeight/2 + (int) (2.5 * yLabelHeight));
				break;
			case AxisPlacement.Top:
				m_plotRectangle.Y += Math.Max(labelHeight/2, (int) (2.5 * yLabelHeight));
				m_plotRectangle.Height -= labelHeight/2;
				break;
			}
			
			float maxLabelWidth = m_yAxis.GetMaxLabelSize(g);
			// Example: a widest label of 30 pixels and a label height of 13 give 43. The rectangle
			// below adds 6, making the axis 49 pixels wide before any units allowance.
			int axisWidth = (int) maxLabelWidth + labelHeight;
			int axisHeight = m_plotRectangle.Height;

			// If we draw units, add its height
            if (m_yAxis.Units != String.Empty) 
				axisWidth += (int) (1.1f * m_yAxis.LabelFont.Size);

			// Create a rectangle representing where the axis will be drawn
			Rectangle rcYAxis = new Rectangle(m_plotRectangle.X, m_plotRectangle.Y, 
				axisWidth + 6, axisHeight);

			// The axis is drawn at the left edge, and the plot area then loses that width on the
			// left.
			m_yAxis.Draw(g, rcYAxis);
			
			// Take the axis width off of the draw area
			m_plotRectangle.X += rcYAxis.Width;
			m_plotRectangle.Width -= rcYAxis.Width;

			// Remember the rectangle
			m_yAxisRectangle = rcYAxis;
		}

		/// <summary>
		//  DrawXAxis
		//          Draw x axis and reduce the drawing area by its size
		/// </summary>
		virtual protected void DrawXAxis(Graphics g)
		{
			// Starts at the plot's X, which is already right of the Y axis, and sits 2 pixels
			// below the Y axis bottom whatever the placement. It is two label heights tall.
			int labelHeight = m_xAxis.LabelFont.Height;
			
			// Create a rectangle representing where the axis will be drawn
			Rectangle rcXAxis = new Rectangle(m_plotRectangle.X, m_yAxisRectangle.Bottom + 2, 
				m_plotRectangle.Width, 2 * labelHeight);
			
			m_xAxis.Draw(g, rcXAxis);

			// Remember the rectangle
			m_xAxisRectangle = rcXAxis;
		}


		/// <summary>
		//  DrawGrids
		//          Draw major and minor grIds
		/// </summary>
		virtual protected void DrawGrids(Graphics g)
		{
			// Minor lines use alpha 100 and major lines alpha 200, so major lines look stronger.
			// Both pens share the same dash pattern, and each then takes its grid's own dash
			// style.
			Pen minorPen = new Pen(Color.FromArgb(100, m_minorGrid.Color));
			Pen majorPen = new Pen(Color.FromArgb(200, m_majorGrid.Color));
			minorPen.DashPattern = majorPen.DashPattern = new float[] {6, 1, 4, 1};
			minorPen.DashStyle = m_minorGrid.Style;
			majorPen.DashStyle = m_majorGrid.Style;
			// Tick positions are pixel coordinates that the axes recorded during their last Draw,
			// so this should run after DrawYAxis and DrawXAxis. Minor lines are drawn first so
			// major lines end up on top. Null tick arrays are skipped.
			if (m_minorGrid.Visible)
			{
				// Draw the horizontal and vertical minor graIds
				if (m_yAxis.MinorTickYValues != null)
				{
					foreach (float fYVal in m_yAxis.MinorTickYValues)
					{
						float lineY = (float) fYVal;
						PointF pt1 = new PointF(PlotRectangle.Left, lineY);
						PointF pt2 = new PointF(PlotRectangle.Right, lineY);
						g.DrawLine(minorPen, pt1, pt2);
					}
				}

				if (m_xAxis.MinorTickXValues != null)
				{
					foreach (float fXVal in m_xAxis.MinorTickXValues)
					{
						float lineX = (float) fXVal;
						PointF pt1 = new PointF(lineX, PlotRectangle.Top);
						PointF pt2 = new PointF(lineX, PlotRectangle.Bottom);
						g.DrawLine(minorPen, pt1, pt2);
					}
				}
			}

			if (m_majorGrid.Visible)
			{
				// Draw the horizontal and vertical major graIds
				if (m_yAxis.MajorTickYValues != null)
				{
					foreach (float dYVal in m_yAxis.MajorTickYValues)
					{
						float lineY = (float) dYVal;
						PointF pt1 = new PointF(PlotRectangle.Left, lineY);
						PointF pt2 = new PointF(PlotRectangle.Right, lineY);
						g.DrawLine(majorPen, pt1, pt2);
					}
				}

				if (m_xAxis.MajorTickXValues != null)
				{
					foreach (float fXVal in m_xAxis.MajorTickXValues)
					{
						float lineX = (float) fXVal;
						PointF pt1 = new PointF(lineX, PlotRectangle.Top);
						PointF pt2 = new PointF(lineX, PlotRectangle.Bottom);
						g.DrawLine(majorPen, pt1, pt2);
					}
				}

			}
			minorPen.Dispose();
			majorPen.Dispose();
		}

		/// <summary>
		//  DrawPlots
		//          Draw the plots
		/// </summary>
		virtual protected void DrawPlots(Graphics g)
		{
		}
		#endregion
	}
}
