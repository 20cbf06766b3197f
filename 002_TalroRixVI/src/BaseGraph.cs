/*
 * Provides the abstract base of a chart control. OnPaint lays out the client area in a fixed
 * order: legend, caption, Y axis, X axis, then plots and markers. Each step shrinks
 * m_plotRectangle, so later steps and all mouse hit-testing see the final plot area. Derived
 * graphs supply data through the virtual hooks DrawPlots, GetYValues, ApplyAutoScaling and
 * GetSeriesColors. Mouse handlers share state with painting: a left-drag in the plot pushes the
 * current axis ranges onto m_ZoomStack before zooming, dragging a marker handle moves one of two
 * vertical markers whose values are recomputed and published, and a right-click builds the context
 * menu from whichever cached rectangle holds the pointer.
 */
using System;
using System.Collections;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Reflection;

namespace TalroRix.VI
{
    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    public abstract partial class BaseGraph : UserControl
    {
        /// <summary>
        /// Upper bound for PlotCount. The per-series arrays BaseGraph makes are sized with it, except
        /// c_DefaultColors, which lists eight colours, and the marker values (a literal 9).
        /// </summary>
        public const int    MaxPlots = 8;
        public const int    MaxYAxes = 1;
        /// <summary>
        /// The marker arrays and every marker loop use this constant rather than a literal 2.
        /// </summary>
        public const int    MaxMarkers = 2;

        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        /// <summary>
        /// Neither axis is created in this class; a derived class must assign both before
        /// OnCreateControl and OnPaint run, since both dereference them unconditionally.
        /// </summary>
        protected Axis   m_xAxis;
        protected Axis   m_yAxis;
        protected Border m_border;
        protected string m_caption;
        /// <summary>
        /// Rebuilt on every paint by successive shrinking; between paints it holds the final plot
        /// area that the mouse handlers, marker math and zoom math all read.
        /// </summary>
        protected Rectangle    m_plotRectangle = Rectangle.Empty;
        protected Rectangle    m_yAxisRectangle;
        protected Rectangle    m_xAxisRectangle;
        /// <summary>
        /// Set only when a non-empty caption is drawn, so it keeps its last value after the caption
        /// is cleared unless miTitleVisible_Click empties it.
        /// </summary>
        protected Rectangle    m_captionRectangle;
        protected Color		   m_plotBackground;
        protected AutoScale    m_autoScale;
        protected int          m_plotCount;
        protected int          m_sampleCount;
        protected Grid         m_majorGrid;
        protected Grid         m_minorGrid;
        protected ControlSurface   m_controlSurface;
        /// <summary>
        /// While true, SubComponentChanged ignores change notices from axes, so scaling work can
        /// adjust several axis values without one repaint per change.
        /// </summary>
        protected bool         m_bScaling = false;
        protected ContextMenu contextMenu1;
        protected MenuItem miTitle;
        protected MenuItem miTitleFont;
        protected MenuItem miTitleColor;
        protected MenuItem miAxisLabel;
        protected MenuItem miTicks;
        protected MenuItem miScaling;
        protected MenuItem miMarker1;
        protected MenuItem miMarker2;
        protected MenuItem miPlots;
        protected MenuItem miGrids;
        protected MenuItem miPlotBackground;
        protected MenuItem miZoomOut;
        protected MenuItem miZoomNormal;
        protected MenuItem miBackground;
        protected MenuItem miTitleVisible;
        protected MenuItem miLegendVisible;
        protected MenuItem miLegendLocation;
        protected MenuItem miBottom;
        protected MenuItem miRight;
        protected MenuItem miLeft;
        protected MenuItem miLegendFont;
        protected MenuItem miLegendForeColor;
        protected MenuItem miLegendBackColor;
        protected MenuItem miShowSeriesNames;
        protected FontDialog fontDialog1;
        protected ColorDialog colorDialog1;
        /// <summary>
        /// Last pointer position from a mouse press (or zoom drag); the axis menu handlers test it
        /// against the axis rectangles to decide which axis the menu was opened on.
        /// </summary>
        protected Point m_MouseLocation;
        protected bool m_showBackgroundMenu = false;
        protected bool m_showPlotMenu = false;
        protected bool m_showTitleMenu = false;
        protected bool m_showXAxisMenu = false;
        protected bool m_showYAxisMenu = false;
        protected bool m_showLegendMenu = false;

        /// <summary>
        /// Anchor of a zoom drag in client coordinates, clamped against the plot later by
        /// GetZoomRect.
        /// </summary>
        protected Point m_pointZoom;
        /// <summary>
        /// Last reversible frame drawn, in screen coordinates; drawing the same frame again erases
        /// it, which is how each drag step and the mouse release remove the previous outline.
        /// </summary>
        protected Rectangle m_rectZoom;
        protected bool m_bMouseDown = false;
        protected bool m_bInZoom  = false;
        /// <summary>
        /// Null means not zoomed; each entry is a double[4] {xMin, xMax, yMin, yMax} holding the
        /// ranges in force just before one zoom step, newest on top.
        /// </summary>
        protected System.Collections.Stack m_ZoomStack = null;
        /// <summary>
        /// Captured when the first zoom creates the stack and restored when zooming out empties it,
        /// because every zoom forces AutoScale to None.
        /// </summary>
        protected AutoScale m_NormallyAutoScaled;
        protected AutoScale m_NormallyXAutoScaled;

        /// <summary>
        /// Marker state arrays are indexed 0 for marker 1 and 1 for marker 2. During a drag
        /// m_showMarker is false and m_bInMarker is true, so OnPaint skips the marker while the
        /// reversible line shows it.
        /// </summary>
        protected bool[]        m_showMarker = new bool[MaxMarkers];
        protected Rectangle[]   m_rectMarker = new Rectangle[MaxMarkers];
        /// <summary>
        /// A negative position means the marker has never been placed; SetMarkerPosition then puts
        /// it at its default spot instead of rescaling.
        /// </summary>
        protected int[]         m_posMarker = {-25, -25};
        protected bool[]        m_bInMarker = new bool[MaxMarkers];
        /// <summary>
        /// True until the first move of a drag, because there is no reversible marker on screen yet
        /// to erase.
        /// </summary>
        protected bool[]        m_firstMarkerMove = new bool[MaxMarkers] {true, true};
        /// <summary>
        /// Slot 0 holds the X value at the marker and slots 1 to 8 the Y values filled by
        /// GetYValues; null while marker 1 is hidden.
        /// </summary>
        protected double[]      m_Marker1Values;
        protected double[]      m_Marker2Values;
        protected double[] m_verticalOffset   = new double[MaxPlots];

        protected Legend m_Legend;
        protected string[] m_SeriesLabels;
        protected bool[]   m_SeriesLabelsVisible;
        protected Color[]  m_SeriesColors;

        /// <summary>
        /// One default colour per possible plot, eight in all to match MaxPlots.
        /// </summary>
        protected Color[] c_DefaultColors = new Color[] {Color.Red, 
                                                Color.RoyalBlue, 
                                                Color.Purple, 
                                                Color.Turquoise, 
                                                Color.Magenta, 
                                                Color.Aqua, 
                                                Color.CadetBlue, 
                                                Color.LightSlateGray};
        /// <summary>
        /// Remembers the last non-empty title so that making the title visible again can restore it
        /// after Caption was set to an empty string.
        /// </summary>
        protected string      m_Title = "Title";
        protected Rectangle     m_rectLegend = Rectangle.Empty;
        protected LegendPlacement m_LegendLocation;
        /// <summary>
        /// Copy of the last successfully painted image; Image and SaveBitmap expose it.
        /// </summary>
        protected Bitmap m_Bitmap;

        /// <summary>
        /// While true, a left press inside the plot does not start a zoom.
        /// </summary>
        protected bool m_bInHorz = false;
        protected TextBox m_Entry;
        /// <summary>
        /// Plot width from the paint before a resize, recorded in OnResize.
        /// </summary>
        protected int     m_OldPlotWidth;

        /// <summary>
        /// Marker position as a fraction of plot width (0 at the left edge, 1 at the right), so
        /// markers keep their relative place when the plot width changes.
        /// </summary>
        protected double[] m_MarkerPostionScale = new double[MaxMarkers];

        /// <summary>
        /// Asks the next OnPaint to recompute marker pixel positions from m_MarkerPostionScale;
        /// OnPaint clears it at the end of every paint.
        /// </summary>
        protected bool m_bUpdateMarkers = false;
        /// <summary>
        /// Full-width band of the drawn caption; the title edit box is placed over it.
        /// </summary>
        protected Rectangle m_EditCaptionRectangle;
        protected bool m_Zoomed = false;
        protected int m_MaxPlotCount = MaxPlots;

        /// <summary>
        /// Re-entry guard for OnPaint, held for the whole paint.
        /// </summary>
        protected bool m_drawing = false;
        /// <summary>
        /// Stays true until InitLayout; while it is true the marker menu handlers only flip flags
        /// and neither place markers nor fire events.
        /// </summary>
        protected bool m_bLoading = true;

        /// <summary>
        /// Backing delegates for the custom event accessors declared further down.
        /// </summary>
        private System.EventHandler m_Marker1Changed;
        private System.EventHandler m_Marker2Changed;
        private System.EventHandler m_ZoomOn;
        private System.EventHandler m_ZoomOff;
        private System.EventHandler m_PlotChanged;

        /// <summary> Constructor for the BaseGraph control.</summary>
        protected BaseGraph()
        {
            // Axes are not created here; only layout defaults, grids, legend, series labels and
            // the shared menu items are set up.
            InitializeComponent();
            m_border           = Border.Etched;
            m_caption          = string.Empty;
            m_plotRectangle    = Rectangle.Empty;
            m_xAxisRectangle   = Rectangle.Empty;
            m_yAxisRectangle   = Rectangle.Empty;
            m_captionRectangle = Rectangle.Empty;
            m_plotBackground   = Color.Linen;
            m_sampleCount      = 0;
            m_plotCount        = 0;
            m_autoScale        = AutoScale.Both;
            m_controlSurface   = ControlSurface.Highlighted;
            m_showBackgroundMenu = false;
            m_showPlotMenu     = false;
            m_showTitleMenu    = false;
            m_showXAxisMenu    = false;
            m_showYAxisMenu    = false;
            m_showLegendMenu   = false;
            m_majorGrid        = new Grid();
            m_minorGrid        = new Grid();
            
            m_bScaling         = false;

            m_bMouseDown = false;
            m_bInZoom = false;
            m_rectZoom = Rectangle.Empty;
            // These reassignments give the same values as the field initializers.
            m_showMarker = new bool[MaxMarkers];
            m_rectMarker = new Rectangle[MaxMarkers];
            m_posMarker = new int[MaxMarkers]{-25, -25};
            m_bInMarker = new bool[MaxMarkers];
            m_verticalOffset = new double[MaxPlots];

            m_Legend = new TalroRix.VI.Legend();
            m_Legend.Visible = false;
            // Default labels run from "Label 1" to "Label 8".
            m_SeriesLabels = new string[MaxPlots];
            m_SeriesLabelsVisible = new bool[MaxPlots];
            for (int i = 0; i < MaxPlots; i++)
            {
                m_SeriesLabels[i] = "Label " + (i+1).ToString();
                m_SeriesLabelsVisible[i] = true;
            }
            
            // Menu items are created once and reused; OnMouseDown clears contextMenu1 and adds the
            // subset for the clicked area on every right press.
            contextMenu1    = new System.Windows.Forms.ContextMenu();
            miTitle         = new System.Windows.Forms.MenuItem();
            miTitleFont     = new System.Windows.Forms.MenuItem();
            miTitleColor    = new System.Windows.Forms.MenuItem();
            miAxisLabel     = new System.Windows.Forms.MenuItem();
            miTicks         = new System.Windows.Forms.MenuItem();
            miScaling       = new System.Windows.Forms.MenuItem();
            miMarker1       = new System.Windows.Forms.MenuItem();
            miMarker2       = new System.Windows.Forms.MenuItem();
            miPlots         = new System.Windows.Forms.MenuItem();
            miGrids         = new System.Windows.Forms.MenuItem();
            miPlotBackground = new System.Windows.Forms.MenuItem();
            miZoomOut       = new System.Windows.Forms.MenuItem();
            miZoomNormal    = new System.Windows.Forms.MenuItem();
            miBackground    = new System.Windows.Forms.MenuItem();
            miTitleVisible  = new System.Windows.Forms.MenuItem();
            miLegendVisible = new System.Windows.Forms.MenuItem();
            miLegendLocation = new System.Windows.Forms.MenuItem();
            miBottom        = new System.Windows.Forms.MenuItem();
            miRight         = new System.Windows.Forms.MenuItem();
            miLeft          = new System.Windows.Forms.MenuItem();
            miLegendFont    = new System.Windows.Forms.MenuItem();
            miLegendForeColor = new System.Windows.Forms.MenuItem();
            miLegendBackColor = new System.Windows.Forms.MenuItem();
            miShowSeriesNames = new System.Windows.Forms.MenuItem();
            fontDialog1     = new System.Windows.Forms.FontDialog();
            colorDialog1    = new System.Windows.Forms.ColorDialog();
            // 
            // miTitle
            // 
            miTitle.Index = 0;
            miTitle.Text = "Set Title";
            miTitle.Click += new System.EventHandler(miTitle_Click);
            // 
            // miTitleFont
            // 
            miTitleFont.Index = 1;
            miTitleFont.Text = "Set Title Font...";
            miTitleFont.Click += new System.EventHandler(miTitleFont_Click);
            // 
            // miTitleColor
            // 
            miTitleColor.Index = 2;
            miTitleColor.Text = "Set Title Color...";
            miTitleColor.Click += new System.EventHandler(miTitleColor_Click);
            // 
            // miAxisLabel
            // 
            miAxisLabel.Index = 0;
            miAxisLabel.Text = "Set Axis Label";
            miAxisLabel.Click += new System.EventHandler(miAxisLabel_Click);
            // 
            // miTicks
            // 
            miTicks.Index = 1;
            miTicks.Text = "Setup Tick Marks...";
            miTicks.Click += new System.EventHandler(miTicks_Click);
            // 
            // miScaling
            // 
            miScaling.Index = 2;
            miScaling.Text = "Set Scaling...";
            miScaling.Click += new System.EventHandler(miScaling_Click);
            // 
            // miMarker1
            // 
            miMarker1.Index = 3;
            miMarker1.Text = "Show Marker 1";
            miMarker1.Click += new System.EventHandler(miMarker1_Click);
            // 
            // miMarker2
            // 
            miMarker2.Index = 4;
            miMarker2.Text = "Show Marker 2";
            miMarker2.Click += new System.EventHandler(miMarker2_Click);
            // 
            // miPlots
            // 
            miPlots.Index = 0;
            miPlots.Text = "Setup Plots...";
            miPlots.Click += new System.EventHandler(miPlots_Click);
            // 
            // miGrids
            // 
            miGrids.Index = 1;
            miGrids.Text = "Setup Grids...";
            miGrids.Click += new System.EventHandler(miGrids_Click);
            // 
            // miPlotBackground
            // 
            miPlotBackground.Index = 2;
            miPlotBackground.Text = "Set Plot Background Color...";
            miPlotBackground.Click += new System.EventHandler(miPlotBackground_Click);
            // 
            // miZoomOut
            // 
            miZoomOut.Index = 3;
            miZoomOut.Text = "Zoom Out";
            miZoomOut.Click += new System.EventHandler(miZoomOut_Click);
            // 
            // miZoomNormal
            // 
            miZoomNormal.Index = 4;
            miZoomNormal.Text = "Zoom Normal";
            miZoomNormal.Click += new System.EventHandler(miZoomNormal_Click);
            // 
            // miBackground
            // 
            miBackground.Index = 0;
            miBackground.Text = "Set Background Color...";
            miBackground.Click += new System.EventHandler(miBackground_Click);
            // 
            // miTitleVisible
            // 
            miTitleVisible.Index = 1;
            miTitleVisible.Text = "Title Visible";
            miTitleVisible.Click += new System.EventHandler(miTitleVisible_Click);
            // 
            // miLegendVisible
            // 
            miLegendVisible.Index = 0;
            // Starts checked while the legend starts hidden; OnMouseDown copies m_Legend.Visible
            // into Checked before the menu is shown, so the two agree when the user sees it.
            miLegendVisible.Checked = true;
            miLegendVisible.Text = "Legend Visible";
            miLegendVisible.Click += new System.EventHandler(miLegendVisible_Click);
            // 
            // miLegendLocation
            // 
            miLegendLocation.Index = 1;
            // Bottom, Right and Left form a submenu whose radio checks are kept in step by hand in
            // their click handlers.
            miLegendLocation.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {miBottom, miRight, miLeft});
            miLegendLocation.Text = "Legend Location";
            // 
            // miBottom
            // 
            miBottom.Checked = true;
            miBottom.Index = 0;
            miBottom.RadioCheck = true;
            miBottom.Text = "Bottom";
            miBottom.Click += new System.EventHandler(miBottom_Click);
            // 
            // miRight
            // 
            miRight.Index = 1;
            miRight.RadioCheck = true;
            miRight.Text = "Right";
            miRight.Click += new System.EventHandler(miRight_Click);
            // 
            // miLeft
            // 
            miLeft.Index = 2;
            miLeft.RadioCheck = true;
            miLeft.Text = "Left";
            miLeft.Click += new System.EventHandler(miLeft_Click);
            // 
            // miLegendFont
            // 
            miLegendFont.Index = 2;
            miLegendFont.Text = "Set Legend Font...";
            miLegendFont.Click += new System.EventHandler(miLegendFont_Click);
            // 
            // miLegendForeColor
            // 
            miLegendForeColor.Index = 3;
            miLegendForeColor.Text = "Set Legend Font Color...";
            miLegendForeColor.Click += new System.EventHandler(miLegendForeColor_Click);
            // 
            // miLegendBackColor
            // 
            miLegendBackColor.Index = 4;
            miLegendBackColor.Text = "Set Legend Background Color...";
            miLegendBackColor.Click += new System.EventHandler(miLegendBackColor_Click);
            // 
            // miShowSeriesNames
            // 
            miShowSeriesNames.Index = 3;
            miShowSeriesNames.Text = "Show Series Names";
            miShowSeriesNames.Click += new System.EventHandler(miShowSeriesNames_Click);
            // 
            // fontDialog1
            // 
            fontDialog1.FontMustExist = true;
            fontDialog1.ShowEffects = false;
			//
			// colorDialog1
			//
			colorDialog1.SolidColorOnly = true;
            
            // attach custom context menu to base class
			this.ContextMenu = contextMenu1;
            // Registers event pins 2 and 3; FireMarkerEvent raises with these same numbers, so the
            // two places must stay in step.
            AddPin("Marker1Changed", PinType.Event, 2);
            AddPin("Marker2Changed", PinType.Event, 3);
        }

        /// <summary> Clean up any resources being used.</summary>
        protected override void Dispose(bool disposing)
        {
            if( disposing )
            {
                if(components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code
        /// <summary> Required method for Designer support.</summary>
        private void InitializeComponent()
        {
            this.Name = "BaseGraph";
        }
        #endregion

        protected override Size DefaultSize
        {
            // Size used when the control is placed without an explicit size: 272 by 176 pixels.
            get{return new Size(272, 176);}
        }

        #region Properties

        #region Designer Properties
        [
        Category("Appearance"),
        Description("The control's border style")
        ]
        public Border Border 
        {
            get{return m_border;}
            set{m_border = value; Refresh();}
        }

        [
        Category("Appearance"),
        Description("The control's caption")
        ]
        public string Caption 
        {
            get{return m_caption;}
            set
            {
                // A non-empty caption is also remembered in m_Title, so clearing the caption later
                // (hiding the title) keeps the text. Example: Caption = "Temp" sets m_Title to
                // "Temp"; Caption = "" leaves m_Title as "Temp".
                m_caption = value; 
                if(value != "")
                    m_Title = value;
                Refresh();
            }
        }

        [
        Category("Appearance"),
        Description("The control's caption font style")
        ]
        public override Font Font
        {
            get{return base.Font;}
            set{base.Font = value ; Refresh();}
        }

        [
        Category("Appearance"),
        Description("The background color of the plot area")
        ]
        public Color PlotBackgroundColor
        {
            get{return m_plotBackground;}
            set{m_plotBackground = value; Refresh();}
        }

        [
        Category("Behavior"),
        Description("Y Axis auto scaling options")
        ]
        public AutoScale AutoScale
        {
            get{return m_autoScale;}
            // No repaint here; the new mode applies on the next paint. Each zoom sets this to None
            // and zooming fully out restores the saved value.
            set{m_autoScale = value;}
        }

        [
        Category("Appearance"),
        Description("Major tick grid values")
        ]
        public Grid MajorGrid
        {
            get{return m_majorGrid;}
            set{m_majorGrid = value; Refresh();}
        }

        [
        Category("Appearance"),
        Description("Minor tick grid values")
        ]
        public Grid MinorGrid
        {
            get{return m_minorGrid;}
            set{m_minorGrid = value; Refresh();}
        }

        [
        Description("Determines how the contol's surface is painted")
        ]
        public ControlSurface ControlSurface
        {
            get{return m_controlSurface;}
            set{m_controlSurface = value; Refresh();}
        }

        [
        Description("If true, control will show right click customization menu for background area")
        ]
        public bool ShowBackgroundMenu
        {
            get {return m_showBackgroundMenu;}
            set {m_showBackgroundMenu = value;}
        }

        [
        Description("If true, control will show right click customization menu for plot area")
        ]
        public bool ShowPlotMenu
        {
            get {return m_showPlotMenu;}
            set{ m_showPlotMenu= value;}
        }

        [
        Description("If true, control will show right click customization menu for title area")
        ]
        public bool ShowTitleMenu
        {
            get {return m_showTitleMenu;}
            set{ m_showTitleMenu = value;}
        }

        [
        Description("If true, control will show right click customization menu for X-Axis area")
        ]
        public bool ShowXAxisMenu
        {
            get {return m_showXAxisMenu;}
            set{ m_showXAxisMenu = value;}
        }

        [
        Description("If true, control will show right click customization menu for Y-Axis area")
        ]
        public bool ShowYAxisMenu
        {
            get {return m_showYAxisMenu;}
            set{ m_showYAxisMenu = value;}
        }

        [
        Description("If true, control will show right click customization menu for Legend")
        ]
        public bool ShowLegendMenu
        {
            get {return m_showLegendMenu;}
            set{ m_showLegendMenu = value;}
        }

        [
        Description("An array of plot values at the current marker 1 location"),
        Browsable(false)
        ]
        public double[] Marker1Values
        {
            get{return m_Marker1Values;}
        }

        [
        Description("An array of plot values at the current marker 2 location"),
        Browsable(false)
        ]
        public double[] Marker2Values
        {
            get{return m_Marker2Values;}
        }

        [
        Description("Determines whether the data marker is visible"),
        ]
        public bool ShowMarker1
        {
            get{return m_showMarker[0];}
            // Routes through the menu handler: Checked is preset to the opposite of the requested
            // state so the handler's toggle lands on it. Example: value true while hidden sets
            // Checked false, the handler flips it to true. Setting the current state again does
            // nothing.
            set
            {
                if(value)
                {
                    if(!m_showMarker[0])
                    {
                        miMarker1.Checked = false;
                        miMarker1_Click(this, null);
                    }
                }
                else
                {
                    if(m_showMarker[0])
                    {
                        miMarker1.Checked = true;
                        miMarker1_Click(this, null);
                    }
                }
            }
        }
        [
        Description("Determines whether the data marker is visible"),
        ]
        public bool ShowMarker2
        {
            get{return m_showMarker[1];}
            // Same toggle scheme as ShowMarker1, applied to marker 2.
            set
            {
                if(value)
                {
                    if(!m_showMarker[1])
                    {
                        miMarker2.Checked = false;
                        miMarker2_Click(this, null);
                    }
                }
                else
                {
                    if(m_showMarker[1])
                    {
                        miMarker2.Checked = true;
                        miMarker2_Click(this, null);
                    }
                }
            }
        }

        [ Browsable(false),EditorBrowsable(EditorBrowsableState.Never),DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public int PlotCount 
        {
            // Returns the cap on plots, not the number currently drawn, which is kept in
            // m_plotCount.
            get { return m_MaxPlotCount; }
            set
            {
                // Only values above MaxPlots are clamped; zero or negative values are stored as
                // given.
                if (value > BaseGraph.MaxPlots)
                    m_MaxPlotCount = BaseGraph.MaxPlots;
                else
                    m_MaxPlotCount = value;
            }
        }

        
        #endregion

        #region Non-Designer Properties

        internal Rectangle PlotRectangle
        {
            get{return m_plotRectangle;}
            set{m_plotRectangle = value;}
        }

        internal Rectangle XRectangle
        {
            get{return m_xAxisRectangle;}
            set{m_xAxisRectangle = value;}
        }

        internal Rectangle YRectangle
        {
            get{return m_yAxisRectangle;}
            set{m_yAxisRectangle = value;}
        }
        public string[] SeriesLabels
        {
            get{ return m_SeriesLabels;}
            // Replaces the whole array; the constructor default has eight entries, one per
            // possible plot.
            set{m_SeriesLabels = value; this.Refresh();}
        }

        [Category("Appearance")]
        public Legend Legend
        {
            get{ return m_Legend;}
            // Marker positions are flagged for update because a different legend can change the
            // plot width.
            set{ m_Legend = value;m_bUpdateMarkers = true;this.Refresh();}
        }
        [Browsable(false)]
        public Image Image
        {
            // Null until the first successful paint; each paint replaces it with a fresh clone.
            get {return m_Bitmap;}
        }
        #endregion
        #endregion

        /// <summary>
        /// Writes the last painted image in BMP format. It does nothing before the first paint, and
        /// any exception from Save is caught, so the caller gets no failure report.
        /// </summary>
        public void SaveBitmap(string file)
        {
            try
            {
                if(m_Bitmap != null)
                {
                    m_Bitmap.Save(file, System.Drawing.Imaging.ImageFormat.Bmp);
                }
            }
            catch(Exception)
            {
            }
        }
        #region Client Rectangle Divisions

        /// <summary>
        /// Starts from the whole control rectangle and cuts the legend strip off the bottom, left
        /// or right. Example: control 272x176 with a bottom legend measured at 272x30 leaves a
        /// 272x146 plot and a legend at (0,146,272,30), which the inflate shrinks to
        /// (4,150,264,22). A right legend 60 wide leaves a plot 212 wide with the legend starting
        /// at x 212.
        /// </summary>
        protected void CalculatePlotRectangle(Graphics g, Rectangle rectControl)
        {
            m_plotRectangle = new Rectangle(rectControl.Location, rectControl.Size);
            // The legend is measured against the full control size before any cut is made.
            Size SizeLegend = m_Legend.GetSize(g, m_plotRectangle.Size);
            if(m_Legend.Location == LegendPlacement.Bottom)
            {
                m_plotRectangle.Height -= SizeLegend.Height;
                m_rectLegend = new Rectangle(m_plotRectangle.X, m_plotRectangle.Y + m_plotRectangle.Height, SizeLegend.Width, SizeLegend.Height);
            }
            else
            {
                m_plotRectangle.Width -= SizeLegend.Width;
                if(m_Legend.Location == LegendPlacement.Left)
                {
                    m_rectLegend = new Rectangle(m_plotRectangle.X, m_plotRectangle.Y, SizeLegend.Width, SizeLegend.Height);
                    // For a left legend the plot starts after the legend strip; for a right legend
                    // only the width shrinks.
                    m_plotRectangle.X += SizeLegend.Width;
                }
                else
                {
                    m_rectLegend = new Rectangle(m_plotRectangle.X + m_plotRectangle.Width, m_plotRectangle.Y, SizeLegend.Width, SizeLegend.Height);
                }
            }
            // Shrinks the legend by 4 pixels on every side, leaving a margin between the legend
            // and the control edge.
            m_rectLegend.Inflate(-4, -4);
        }
        #endregion
    
        #region Protected Virtual Methods
        /// <summary>
        /// Default hook; returns null when a derived graph supplies no colours.
        /// </summary>
        protected virtual System.Drawing.Color[] GetSeriesColors()
        {
            return null;
        }

        /// <summary>
        /// Index must be a plot index from 0 to 7, otherwise the array access throws. The hook is
        /// called only when the stored offset actually changes, with the change, before the new
        /// offset is stored.
        /// </summary>
        public void SetVerticalOffset(int index, double value)
        {
            if(value != m_verticalOffset[index])
            {
                ChangeVerticalOffset(index, value - m_verticalOffset[index]);
                m_verticalOffset[index] = value;
            }
        }

        /// <summary>
        /// Empty hook for derived graphs.
        /// </summary>
        protected virtual void ChangeVerticalOffset(int index, double value)
        {
        }
        #endregion
        #region Protected Methods

        /// <summary>
        /// Empty hook; OnPaint calls it after the caption and before the Y axis, so axis labels see
        /// any new range.
        /// </summary>
        protected virtual void ApplyAutoScaling()
        {
        }

#endregion

        #region Internal Methods
        /// <summary>
        /// Grid changes always repaint; changes from any of the three axis types repaint unless
        /// m_bScaling is set; other types are ignored.
        /// </summary>
        public void SubComponentChanged(Type type)
        {
            if(type == typeof(Grid))
                Refresh();
            else if(type == typeof(Axis) || type == typeof(AlarmedAxis) || type == typeof(ScrollableAxis))
            {
                if(!m_bScaling)
                    Refresh();
            }
        }

        [Obfuscation(Exclude=false)]
        protected virtual void DrawCaption(Graphics g)
        {
            // An empty caption draws nothing and leaves m_plotRectangle and m_captionRectangle
            // untouched.
            if( m_caption != string.Empty)
            {
                int widthCaption = 0;
                string strCaption = m_caption;
                System.Drawing.SolidBrush Brush;
                Brush = new System.Drawing.SolidBrush(ForeColor);

                int heightCaption = Font.Height;

                // The caption is centred with integer division. Example: plot X 8 and width 256,
                // caption width 81 gives X = 8 + (256 - 81) / 2 = 95.
                widthCaption = System.Convert.ToInt32(g.MeasureString(strCaption, Font).Width) + 1;

                RectangleF rectFCaption = new RectangleF(m_plotRectangle.X + (m_plotRectangle.Width - widthCaption)/2, m_plotRectangle.Y, widthCaption, heightCaption);
                m_captionRectangle = new System.Drawing.Rectangle(m_plotRectangle.X + (m_plotRectangle.Width - widthCaption)/2, m_plotRectangle.Y, widthCaption, heightCaption);

                System.Drawing.StringFormat strF = new System.Drawing.StringFormat();
                strF.Alignment = System.Drawing.StringAlignment.Center;
                g.DrawString(strCaption, Font, Brush, rectFCaption, strF);
                // Spans the full plot width, so the title edit box can hold text wider than the
                // current caption.
                m_EditCaptionRectangle = new System.Drawing.Rectangle(m_plotRectangle.X, m_plotRectangle.Y, m_plotRectangle.Width, heightCaption);

                // The caption consumes one font height from the top of the plot area.
                m_plotRectangle.Y += heightCaption;
                m_plotRectangle.Height -= heightCaption;

                Brush.Dispose();
            }
        
        }

        [Obfuscation(Exclude=false)]
        protected virtual void DrawYAxis(Graphics g)
        {
            // Reserves room for X axis labels first. With both label heights 14 and the X axis at
            // the bottom: Y grows by 7 and Height drops by 7 + 35 = 42. With the X axis on top: Y
            // grows by max(7, 35) = 35 and Height drops by 7.
            int labelHeight = m_yAxis.LabelFont.Height;
            int xAxisLabelHeight = m_xAxis.LabelFont.Height;

            switch(m_xAxis.Placement) 
            {
                case AxisPlacement.Bottom:
                    m_plotRectangle.Y += labelHeight/2;
                    m_plotRectangle.Height -= labelHeight/2 + (int) (2.5f*xAxisLabelHeight);
                    break;
                case AxisPlacement.Top:
                    m_plotRectangle.Y += Math.Max(labelHeight/2, (int)(2.5f*xAxisLabelHeight));
                    m_plotRectangle.Height -= labelHeight/2;
                    break;
            }
            
            // Axis width is the widest tick label plus one label height, plus 1.5 heights when
            // units are shown, plus 6. Example: labels 40 wide, height 14, with units: 40 + 14 +
            // 21 = 75, so the axis rectangle is 81 wide.
            float MaxLabelSize = m_yAxis.GetMaxLabelSize(g);
            int width = (int)MaxLabelSize + labelHeight;
            int height = m_plotRectangle.Height;
            if(m_yAxis.Units != string.Empty)
                width += (int)(1.5f*m_yAxis.LabelFont.Height);
            Rectangle rectAxis = new Rectangle(m_plotRectangle.X, m_plotRectangle.Y, width+6, height);
            
            m_yAxis.Draw(g, rectAxis);

            // The plot starts right of the Y axis, and the axis rectangle is kept for hit-testing
            // and menu placement.
            m_plotRectangle.X += rectAxis.Width;
            m_plotRectangle.Width -= rectAxis.Width;
            m_yAxisRectangle = rectAxis;
        }

        [Obfuscation(Exclude=false)]
        protected virtual void DrawXAxis(Graphics g)
        {
            int labelHeight = m_xAxis.LabelFont.Height;
            // Placed 2 pixels below the bottom of the Y axis rectangle and two label heights tall,
            // across the plot width. The rectangle is kept for hit-testing, marker handles and
            // label editing.
            Rectangle rectAxis = new System.Drawing.Rectangle(m_plotRectangle.X, m_yAxisRectangle.Bottom + 2, m_plotRectangle.Width, labelHeight*2);
            m_xAxis.Draw(g, rectAxis);
            m_xAxisRectangle = rectAxis;
        }
        #endregion

        #region Drawing Methods
        [Obfuscation(Exclude=false)]
        protected virtual void DrawGrids(Graphics g)
        {
            // Minor lines use alpha 100 and major lines alpha 200. Setting DashStyle after
            // DashPattern means the custom pattern is used only when a grid's style is Custom.
            Pen SolidPen = new Pen(System.Drawing.Color.FromArgb(100, m_minorGrid.Color));
            Pen MajorPen = new Pen(System.Drawing.Color.FromArgb(200, m_majorGrid.Color));
            SolidPen.DashPattern = new float[] {6f, 1f, 4f, 1f};
            MajorPen.DashPattern = new float[] {6f, 1f, 4f, 1f};
            SolidPen.DashStyle = m_minorGrid.Style;
            MajorPen.DashStyle = m_majorGrid.Style;
            if(m_minorGrid.Visible)
            {
                // Tick arrays hold pixel coordinates and are drawn as they are; a null array draws
                // nothing. Minor lines are drawn first so major lines lie on top.
                if(m_yAxis.MinorTickYValues != null)
                {
                    foreach(float f in m_yAxis.MinorTickYValues)
                    {
                        float Y = (float)f;
                        PointF startpoint = new PointF(PlotRectangle.Left, Y);
                        PointF endpoint = new PointF(PlotRectangle.Right, Y);
                        g.DrawLine(SolidPen, startpoint, endpoint);
                    }
                }
                if(m_xAxis.MinorTickXValues != null)
                {
                    foreach(float f in m_xAxis.MinorTickXValues)
                    {
                        float X = (float)f;
                        PointF startpoint = new PointF(X, PlotRectangle.Top);
                        PointF endpoint = new PointF(X, PlotRectangle.Bottom);
                        g.DrawLine(SolidPen, startpoint, endpoint);
                    }
                }
            }
            if(m_majorGrid.Visible)
            {
                if(m_yAxis.MajorTickYValues != null)
                {
                    foreach(float f in m_yAxis.MajorTickYValues)
                    {
                        float Y = (float)f;
                        PointF startpoint = new PointF(PlotRectangle.Left, Y);
                        PointF endpoint = new PointF(PlotRectangle.Right, Y);
                        g.DrawLine(MajorPen, startpoint, endpoint);
                    }
                }
                if(m_xAxis.MajorTickXValues != null)
                {
                    foreach(float f in m_xAxis.MajorTickXValues)
                    {
                        float X = (float)f;
                        PointF startpoint = new PointF(X, PlotRectangle.Top);
                        PointF endpoint = new PointF(X, PlotRectangle.Bottom);
                        g.DrawLine(MajorPen, startpoint, endpoint);
                    }
                }
            }
            SolidPen.Dispose();
            MajorPen.Dispose();
        }

        [Obfuscation(Exclude=false)]
        protected virtual void DrawPlots(Graphics g)
        {
        }

        /// <summary>
        /// Draws a vertical line over the plot height, a 7x7 filled handle centred on pos just
        /// below the plot bottom, and a small caret of two lines rising 3 pixels from the bottom
        /// edge.
        /// </summary>
        [Obfuscation(Exclude=false)]
        protected void DrawMarker(Graphics g, int pos)
        {
            Point startpoint;
            Point endpoint;
            startpoint = new Point(pos, m_plotRectangle.Top);
            endpoint = new Point(pos, m_plotRectangle.Bottom);

            Pen pen = new Pen(MarkerColor(), 1);
            SolidBrush Brush = new SolidBrush(m_xAxis.TickLabelColor);
            g.DrawLine(pen, startpoint, endpoint);

            Rectangle rectangle = new Rectangle(endpoint.X - 3, endpoint.Y, 7, 7);
            g.FillRectangle(Brush, rectangle);
            
            startpoint = new Point(pos, m_plotRectangle.Bottom - 3);
            endpoint = new Point(pos - 3, m_plotRectangle.Bottom);
            g.DrawLine(pen, startpoint, endpoint);
            
            endpoint = new Point(pos + 3, m_plotRectangle.Bottom);
            g.DrawLine(pen, startpoint, endpoint);

            Brush.Dispose();
            pen.Dispose();
        }

        /// <summary>
        /// Picks a marker colour that contrasts with the minor tick colour: brightness up to 0.55
        /// lightens it by 64, anything brighter darkens it by 64.
        /// </summary>
        protected Color MarkerColor()
        {
            float ColorBrightness = m_xAxis.MinorTickColor.GetBrightness();
            if(ColorBrightness <= .55)
                return GDIHelper.LightenBy(m_xAxis.MinorTickColor, 64);
            return GDIHelper.DarkenBy(m_xAxis.MinorTickColor, 64);
        }

        /// <summary>
        /// Draws the same shape as DrawMarker with reversible screen drawing in screen coordinates.
        /// Drawing the same position twice restores the screen, which OnMouseMove relies on to
        /// erase the previous marker.
        /// </summary>
        [Obfuscation(Exclude=false)]
        protected void DrawReversibleMarker(int pos)
        {
            Point startpoint;
            Point endpoint;
            startpoint = new Point(pos, m_plotRectangle.Top);
            endpoint = new Point(pos, m_plotRectangle.Bottom);
            startpoint = this.PointToScreen(startpoint);
            endpoint = this.PointToScreen(endpoint);
            ControlPaint.DrawReversibleLine(startpoint, endpoint, m_xAxis.MinorTickColor);

            Rectangle rectangle = new Rectangle(endpoint.X - 3, endpoint.Y, 7, 7);
            ControlPaint.FillReversibleRectangle(rectangle, m_xAxis.TickLabelColor);
            startpoint = new Point(pos, m_plotRectangle.Bottom-3);
            startpoint = this.PointToScreen(startpoint);
            
            endpoint = new Point(pos - 3, m_plotRectangle.Bottom);
            endpoint = this.PointToScreen(endpoint);
            ControlPaint.DrawReversibleLine(startpoint, endpoint, m_xAxis.TickLabelColor);
            
            endpoint = new Point(pos + 3, m_plotRectangle.Bottom);
            endpoint = this.PointToScreen(endpoint);
            ControlPaint.DrawReversibleLine(startpoint, endpoint, m_xAxis.TickLabelColor);
        }
        #endregion

        #region Marker Tracking
        /// <summary>
        /// Slot 0 maps the pixel linearly to the X range. Example: X range 0 to 100, plot X 60 and
        /// width 200, pos 110 gives m = 0.5 and a value of 25. GetYValues fills the other slots.
        /// The array is stored even when something throws, with the unfilled slots left at zero.
        /// </summary>
        protected virtual void CalculateMarkerValues(int pos, int index)
        {
            double[] values = new double[9];
            try
            {
                double m = (m_xAxis.MaxValue - m_xAxis.MinValue)/m_plotRectangle.Width;
                values[0] = m_xAxis.MinValue + (pos - m_plotRectangle.X)*m;
                GetYValues(ref values);
            }
            catch
            {
            }
            if(index == 0)
                m_Marker1Values = values;
            else
                m_Marker2Values = values;
            
        }

        /// <summary>
        /// A negative position places the marker at its default, 20 pixels left of centre for
        /// marker 1 and 20 right for marker 2; otherwise it rescales from the stored fraction.
        /// Example: plot X 60 and width 200 puts marker 1 at 140 with fraction 0.4; after the width
        /// grows to 300 it moves to 60 + 0.4 * 300 = 180.
        /// </summary>
        protected virtual void SetMarkerPosition(int index)
        {
            if(m_posMarker[index] < 0)
            {
                m_posMarker[index] = m_plotRectangle.Left + m_plotRectangle.Width/2 -20 + index*40;
                m_rectMarker[index] = new Rectangle(m_posMarker[index]-7, m_plotRectangle.Bottom, 14, m_xAxisRectangle.Height);
                m_MarkerPostionScale[index] = (double)(m_posMarker[index]-m_plotRectangle.X)/(double)(m_plotRectangle.Width);
                CalculateMarkerValues(m_posMarker[index], index);
            }
            else
                m_posMarker[index] = (int)(m_plotRectangle.X + m_MarkerPostionScale[index]*(double)m_plotRectangle.Width);

            // The result is clamped to the plot's horizontal span.
            if(m_posMarker[index] > m_plotRectangle.X + m_plotRectangle.Width)
                m_posMarker[index] = m_plotRectangle.X + m_plotRectangle.Width;
            if(m_posMarker[index] < m_plotRectangle.X)
                m_posMarker[index] = m_plotRectangle.X;
        }

        /// <summary>
        /// Raises through the pins registered in the constructor: 2 for marker 1 and 3 for marker
        /// 2.
        /// </summary>
        protected virtual void FireMarkerEvent(int index)
        {
            if(index == 0)
                base.RaiseEvent(m_Marker1Changed, 2);
            else
                base.RaiseEvent(m_Marker2Changed, 3);
        }

        /// <summary>
        /// Default hook leaves the Y slots at zero; derived graphs fill values from index 1 up.
        /// </summary>
        protected virtual void GetYValues(ref double[] values)
        {
        }
        #endregion

        #region Zoom Methods
        /// <summary>
        /// Clamps the pointer to the plot rectangle and orders the corners so width and height are
        /// never negative, whatever the drag direction. Example: anchor (200,150), pointer
        /// (120,300), plot bottom 250: Y clamps to 250, X swaps, giving (120,150,80,100).
        /// </summary>
        [Obfuscation(Exclude=false)]
        protected Rectangle GetZoomRect(Point mouse)
        {
            Point StartPoint = m_pointZoom;
            int MouseX = mouse.X;
            int MouseY = mouse.Y;
            if(!m_plotRectangle.Contains(mouse))
            {
                if(MouseX < m_plotRectangle.X)
                    MouseX = m_plotRectangle.X;
                if(MouseX > m_plotRectangle.X + m_plotRectangle.Width)
                    MouseX = m_plotRectangle.X + m_plotRectangle.Width;
                if(MouseY < m_plotRectangle.Y)
                    MouseY = m_plotRectangle.Y;
                if(MouseY > m_plotRectangle.Y + m_plotRectangle.Height)
                    MouseY = m_plotRectangle.Y + m_plotRectangle.Height;
            }
            if(MouseX < StartPoint.X)
            {
                StartPoint.X = MouseX;
                MouseX = m_pointZoom.X;
            }
            if(MouseY < StartPoint.Y)
            {
                StartPoint.Y = MouseY;
                MouseY = m_pointZoom.Y;
            }
            return new Rectangle(StartPoint.X, StartPoint.Y, MouseX - StartPoint.X, MouseY - StartPoint.Y);
        }

        /// <summary>
        /// Subscribers receive null EventArgs.
        /// </summary>
        protected virtual void FireZoomOnEvent()
        {
            if(m_ZoomOn != null)
                m_ZoomOn(this, null);
        }

        protected virtual void FireZoomOffEvent()
        {
            if(m_ZoomOff != null)
                m_ZoomOff(this, null);
        }
        #endregion

		#region Events
		public event System.EventHandler Marker1Changed
		{
			add{m_Marker1Changed += value;}
			remove{m_Marker1Changed -= value;}
		}
		public event System.EventHandler Marker2Changed
		{
			add{m_Marker2Changed += value;}
			remove{m_Marker2Changed -= value;}
		}

		public event System.EventHandler ZoomOn
		{
			add{m_ZoomOn += value;}
			remove{m_ZoomOn -= value;}
		}

		public event System.EventHandler ZoomOff
		{
			add{m_ZoomOff += value;}
			remove{m_ZoomOff -= value;}
		}

        public event System.EventHandler PlotChanged
        {
            add{m_PlotChanged += value;}
            remove{m_PlotChanged -= value;}
        }
		#endregion
        #region Edit Box Methods
        /// <summary>
        /// Commits the open edit box according to its name, then removes it from the control. Any
        /// exception is caught. OnMouseDown calls this when a press lands outside the box.
        /// </summary>
        protected void CloseEntryBox()
        {
            try
            {
                if(m_Entry != null)
                {
                    if(m_Entry.Name == "txtTitle")
                    {
                        Caption = m_Entry.Text;
                        m_Title = m_Entry.Text;
                    }
                    if(m_Entry.Name == "txtXAxisLabel")
                    {
                        m_xAxis.Units = m_Entry.Text;
                    }
                    if(m_Entry.Name == "txtYAxisLabel")
                    {
                        m_yAxis.Units = m_Entry.Text;
                    }
                    this.Controls.Remove(m_Entry);
                }
            }
            catch
            {
            }
        }

        #endregion

        #region Menu Events
        /// <summary>
        /// Overlays a borderless, centred text box on the caption band; pressing Enter or leaving
        /// the box commits the text.
        /// </summary>
        private void miTitle_Click(object sender, EventArgs e)
        {
            TextBox txt = new TextBox();
            txt.Name = "txtTitle";
            txt.Location = new Point(m_EditCaptionRectangle.X, m_EditCaptionRectangle.Y);
            txt.Size = new Size(m_EditCaptionRectangle.Width, m_EditCaptionRectangle.Height);
            txt.BorderStyle = BorderStyle.None;
            txt.TextAlign = HorizontalAlignment.Center;
            txt.Text = Caption;
            txt.Visible = true;
            txt.Font= this.Font;
            txt.KeyPress += new System.Windows.Forms.KeyPressEventHandler(txtTitle_KeyPress);
            txt.LostFocus += new EventHandler(txtTitle_LostFocus);
            this.Controls.Add(txt);
            m_Entry = txt;
            txt.Focus();
        }

        private void txtTitle_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            // Character 13 is the carriage return that Enter produces.
            if((e.KeyChar == (char)13)) 
            {
                try
                {
                    TextBox txt = (System.Windows.Forms.TextBox) sender;
                    Caption = txt.Text;
                    m_Title = txt.Text;
                    this.Controls.Remove(txt);
                    m_Entry = null;
                }
                catch
                {}
            }
        }

        private void txtTitle_LostFocus(object sender, EventArgs e)
        {
            try
            {
                TextBox txt = (System.Windows.Forms.TextBox) sender;
                // When focus is lost, an empty box restores the text "Title", while Enter stores
                // the empty text and so hides the caption.
                if(txt.Text == "")
                {
                    Caption = "Title";
                    m_Title = "Title";
                }
                else
                {
                    Caption = txt.Text;
                    m_Title = txt.Text;
                }
                this.Controls.Remove(txt);
                m_Entry = null;
            }
            catch
            {}
        }

        /// <summary>
        /// The Apply handler is attached only while this dialog is open and detached afterwards, so
        /// repeated openings do not stack handlers on the shared dialog.
        /// </summary>
        private void miTitleFont_Click(object sender, EventArgs e)
        {
            fontDialog1.Font = this.Font;
            fontDialog1.ShowApply = true;
            fontDialog1.Apply += new System.EventHandler(fontDialog1_OnApply);
            if(fontDialog1.ShowDialog() == DialogResult.OK)
            {
                // OK applies the font; Apply has already applied it while the dialog was open.
                Font = fontDialog1.Font;
            }
            fontDialog1.Apply -= new EventHandler(fontDialog1_OnApply);
        }

        private void fontDialog1_OnApply(object sender, EventArgs e)
        {
            this.Font = fontDialog1.Font;
        }

        private void miTitleColor_Click(object sender, EventArgs e)
        {
            colorDialog1.Color = this.ForeColor;
            if(colorDialog1.ShowDialog() == DialogResult.OK)
            {
                this.ForeColor = colorDialog1.Color;
            }
        }

        /// <summary>
        /// Edits the X axis units if the menu was opened inside the X axis area, otherwise the Y
        /// axis units. The Y box is multiline so text can fill the tall, narrow axis area.
        /// </summary>
        private void miAxisLabel_Click(object sender, EventArgs e)
        {
            TextBox txt = new TextBox();
            if(m_xAxisRectangle.Contains(m_MouseLocation))
            {
                txt.Name = "txtXAxisLabel";
                txt.Location = new Point(m_xAxisRectangle.X, m_xAxisRectangle.Y);
                txt.Size = new Size(m_xAxisRectangle.Width, m_xAxisRectangle.Height);
                txt.Text = m_xAxis.Units;
                txt.Font = m_xAxis.LabelFont;
            }
            else
            {
                txt.Name = "txtYAxisLabel";
                txt.Location = new Point(m_yAxisRectangle.X, m_yAxisRectangle.Y);
                txt.Size = new Size(m_yAxisRectangle.Width, m_yAxisRectangle.Height);
                txt.Multiline = true;
                txt.Text = m_yAxis.Units;
                txt.Font = m_yAxis.LabelFont;
            }
            txt.BorderStyle = BorderStyle.None;
            txt.TextAlign = HorizontalAlignment.Center;
            txt.Visible = true;
            txt.KeyPress += new System.Windows.Forms.KeyPressEventHandler(txtAxisLabel_KeyPress);
            txt.LostFocus += new EventHandler(txtAxisLabel_LostFocus);
            this.Controls.Add(txt);
            m_Entry = txt;
            txt.Focus();
        }

        private void txtAxisLabel_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            if((e.KeyChar == (char)13)) 
            {
                try
                {
                    TextBox txt = (System.Windows.Forms.TextBox) sender;
                    if(txt.Name == "txtXAxisLabel")
                    {
                        m_xAxis.Units = txt.Text;
                    }
                    else
                    {
                        m_yAxis.Units = txt.Text;
                    }
                    this.Controls.Remove(txt);
                    m_Entry = null;
                }
                catch
                {}
            }
        }

        private void txtAxisLabel_LostFocus(object sender, EventArgs e)
        {
            try
            {
                TextBox txt = (System.Windows.Forms.TextBox) sender;
                if(txt.Name == "txtXAxisLabel")
                {
                    m_xAxis.Units = txt.Text;
                }
                else
                {
                    m_yAxis.Units = txt.Text;
                }
                this.Controls.Remove(txt);
                m_Entry = null;
            }
            catch
            {}
        }

        /// <summary>
        /// A date-time strip chart hides the precision setting for its X axis.
        /// </summary>
        protected virtual void miTicks_Click(object sender, EventArgs e)
        {
            TicksColorForm TheTicksForm = new TicksColorForm();
            if(m_xAxisRectangle.Contains(m_MouseLocation))
            {
                TheTicksForm.Axis = m_xAxis;
                if(this is TalroRix.VI.StripChart)
                {
                    StripChart SC = (StripChart)this;
                    if(SC.DateTimeMode)
                        TheTicksForm.ShowPrecision = false;
                }
            }
            else
            {
                TheTicksForm.Axis = m_yAxis;
            }

            // In screen terms, this right-aligns the dialog with the parent's right edge and drops
            // it by the parent's non-client height (Parent.Height minus ClientSize.Height).
            TheTicksForm.Location = new Point(this.TopLevelControl.Location.X + this.Parent.Location.X + this.Parent.Width - TheTicksForm.Width, this.TopLevelControl.Location.Y + this.Parent.Location.Y + (this.Parent.Height - this.Parent.ClientSize.Height));

            if(TheTicksForm.ShowDialog() == DialogResult.OK)
            {
                Invalidate();
            }

        }

        /// <summary>
        /// The logarithmic option is offered only for XYGraph, on either axis.
        /// </summary>
        private void miScaling_Click(object sender, EventArgs e)
        {
            ScalingForm TheScalingForm = new ScalingForm();
            TheScalingForm.Graph = this;
			if(m_xAxisRectangle.Contains(m_MouseLocation))
            {
                TheScalingForm.Axis = m_xAxis;
                if(this is XYGraph)
                    TheScalingForm.ShowLogarithmic(true);
			}
			else
            {
				TheScalingForm.Axis = m_yAxis;
                if(this is XYGraph)
                    TheScalingForm.ShowLogarithmic(true);
            }

            TheScalingForm.Location = new Point(this.TopLevelControl.Location.X + this.Parent.Location.X + this.Parent.Width - TheScalingForm.Width, this.TopLevelControl.Location.Y + this.Parent.Location.Y + (this.Parent.Height - this.Parent.ClientSize.Height));

			if(TheScalingForm.ShowDialog() == DialogResult.OK)
			{
				Invalidate();
			}
        }

        /// <summary>
        /// Showing the marker always resets it to 20 pixels left of plot centre. Example: plot X 60
        /// and width 200 gives pos 140 and fraction 0.4. Hiding clears the hit rectangle and the
        /// values. The marker event fires in both cases.
        /// </summary>
        private void miMarker1_Click(object sender, EventArgs e)
        {
            miMarker1.Checked = !miMarker1.Checked;
            m_showMarker[0] = miMarker1.Checked;
            if(!m_bLoading)
            {
                if(miMarker1.Checked == true)
                {
                    m_posMarker[0] = m_plotRectangle.Left + m_plotRectangle.Width/2 -20;
                    m_rectMarker[0] = new Rectangle(m_posMarker[0]-7, m_plotRectangle.Bottom, 14, m_xAxisRectangle.Height);
                    m_MarkerPostionScale[0] = (double)(m_posMarker[0]-m_plotRectangle.X)/(double)(m_plotRectangle.Width);
                    CalculateMarkerValues(m_posMarker[0], 0);
                    FireMarkerEvent(0);
                }
                else
                {
                    m_rectMarker[0] = Rectangle.Empty;
                    m_Marker1Values = null;
                    FireMarkerEvent(0);
                }
            }
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        /// <summary>
        /// Same as marker 1, but the default spot is 20 pixels right of centre.
        /// </summary>
        private void miMarker2_Click(object sender, EventArgs e)
        {
            miMarker2.Checked = !miMarker2.Checked;
            m_showMarker[1] = miMarker2.Checked;
            if(!m_bLoading)
            {
                if(miMarker2.Checked == true)
                {
                    m_posMarker[1] = m_plotRectangle.Left + m_plotRectangle.Width/2 + 20;
                    m_rectMarker[1] = new Rectangle(m_posMarker[1]-7, m_plotRectangle.Bottom, 14, m_xAxisRectangle.Height);
                    m_MarkerPostionScale[1] = (double)(m_posMarker[1]-m_plotRectangle.X)/(double)(m_plotRectangle.Width);
                    CalculateMarkerValues(m_posMarker[1], 1);
                    FireMarkerEvent(1);
                }
                else
                {
                    m_rectMarker[1] = Rectangle.Empty;
                    m_Marker2Values = null;
                    FireMarkerEvent(1);
                }
            }
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        private void miPlots_Click(object sender, EventArgs e)
        {
            PlotsForm TheForm = new PlotsForm();
            TheForm.MaxPlotCount = m_MaxPlotCount;
			TheForm.Graph = this;
			TheForm.Location = new Point(this.TopLevelControl.Location.X + this.Parent.Location.X, this.TopLevelControl.Location.Y + this.Parent.Location.Y + (this.Parent.Height - this.Parent.ClientSize.Height));

            // Apply on the plots dialog raises PlotChanged straight away, before the dialog
            // closes.
            TheForm.Apply += new System.EventHandler(PlotForm_OnApply);
            
			if(TheForm.ShowDialog() == DialogResult.OK)
			{
                Invalidate();
			}
            
        }

        private void PlotForm_OnApply(object sender, EventArgs e)
        {
            FirePlotChangedEvent();
        }

        private void miGrids_Click(object sender, EventArgs e)
        {
			GridForm TheForm = new GridForm();
			TheForm.Graph = this;
			TheForm.Location = new Point(this.TopLevelControl.Location.X + this.Parent.Location.X, this.TopLevelControl.Location.Y + this.Parent.Location.Y + (this.Parent.Height - this.Parent.ClientSize.Height));
			if(TheForm.ShowDialog() == DialogResult.OK)
			{
				Invalidate();
			}
        }

        private void miPlotBackground_Click(object sender, EventArgs e)
        {
            colorDialog1.Color = this.PlotBackgroundColor;
            if(colorDialog1.ShowDialog() == DialogResult.OK)
            {
                this.PlotBackgroundColor = colorDialog1.Color;
            }
        }

        /// <summary>
        /// Restores one zoom level. AutoScale, and an XY graph's XAutoScale, are restored and
        /// ZoomOff fires only when the stack becomes empty; the stack is then dropped so later code
        /// sees the not-zoomed state.
        /// </summary>
        private void miZoomOut_Click(object sender, EventArgs e)
        {
            if(m_ZoomStack != null)
            {
                try
                {
                    double[] PreviousZoom = (double[]) m_ZoomStack.Pop();
                    m_xAxis.MinValue = PreviousZoom[0];
                    m_xAxis.MaxValue = PreviousZoom[1];
                    m_yAxis.MinValue = PreviousZoom[2];
                    m_yAxis.MaxValue = PreviousZoom[3];
                    if(m_ZoomStack.Count == 0)
                    {
                        this.AutoScale = m_NormallyAutoScaled;
                        if(this is XYGraph)
                            ((XYGraph)this).XAutoScale = m_NormallyXAutoScaled;
                        m_ZoomStack = null;
                        FireZoomOffEvent();
                    }
                }
                catch
                {
                }
                Invalidate();
            }
        }

        private void miZoomNormal_Click(object sender, EventArgs e)
        {
            if(m_ZoomStack != null)
            {
                try
                {
                    double[] NormalZoom = null;
                    // Pops everything; the last entry popped is the oldest, which holds the ranges
                    // from before the first zoom. Example: entries A then B pushed; B pops first,
                    // then A is applied.
                    while(m_ZoomStack.Count > 0)
                        NormalZoom = (double[]) m_ZoomStack.Pop();
                    m_xAxis.MinValue = NormalZoom[0];
                    m_xAxis.MaxValue = NormalZoom[1];
                    m_yAxis.MinValue = NormalZoom[2];
                    m_yAxis.MaxValue = NormalZoom[3];
                    this.AutoScale = m_NormallyAutoScaled;
                    if(this is XYGraph)
                        ((XYGraph)this).XAutoScale = m_NormallyXAutoScaled;
                    m_ZoomStack = null;

                    FireZoomOffEvent();
                }
                catch
                {
                }
                Invalidate();
            }
        }

        private void miBackground_Click(object sender, EventArgs e)
        {
            colorDialog1.Color = this.BackColor;
            if(colorDialog1.ShowDialog() == DialogResult.OK)
            {
                this.BackColor = colorDialog1.Color;
            }
        }

        private void miTitleVisible_Click(object sender, EventArgs e)
        {
            miTitleVisible.Checked = !miTitleVisible.Checked;
            if(miTitleVisible.Checked)
            {
                if(Caption == "")
                    Caption = m_Title;
            }
            else
            {
                // The title text survives in m_Title; the caption rectangle is emptied so
                // right-clicks no longer open the title menu over the old area.
                Caption = "";
                m_captionRectangle = Rectangle.Empty;
            }
        }

        private void miLegendVisible_Click(object sender, EventArgs e)
        {
            miLegendVisible.Checked = !miLegendVisible.Checked;
            m_Legend.Visible = miLegendVisible.Checked;
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        /// <summary>
        /// The radio checks are set by hand, and marker positions are flagged because moving the
        /// legend changes the plot width.
        /// </summary>
        private void miBottom_Click(object sender, EventArgs e)
        {
            miBottom.Checked = true;
            miLeft.Checked = false;
            miRight.Checked = false;
            m_Legend.Location = LegendPlacement.Bottom;
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        private void miLeft_Click(object sender, EventArgs e)
        {
            miLeft.Checked = true;
            miBottom.Checked = false;
            miRight.Checked = false;
            m_Legend.Location = LegendPlacement.Left;
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        private void miRight_Click(object sender, EventArgs e)
        {
            miRight.Checked = true;
            miLeft.Checked = false;
            miBottom.Checked = false;
            m_Legend.Location = LegendPlacement.Right;
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        private void miLegendFont_Click(object sender, EventArgs e)
        {
            fontDialog1.Font = m_Legend.Font;
            fontDialog1.ShowApply = true;
            fontDialog1.Apply += new System.EventHandler(LegendFontDialog_OnApply);
            // Only OK updates the markers here; Apply is handled by LegendFontDialog_OnApply while
            // the dialog is open.
            if(fontDialog1.ShowDialog() == DialogResult.OK)
            {
                m_Legend.Font = fontDialog1.Font;
                m_bUpdateMarkers = true;
                this.Refresh();
            }
            fontDialog1.Apply -= new EventHandler(LegendFontDialog_OnApply);
        }

        private void LegendFontDialog_OnApply(object sender, EventArgs e)
        {
            m_Legend.Font = fontDialog1.Font;
            m_bUpdateMarkers = true;
            this.Refresh();
        }

        /// <summary>
        /// Colour changes only repaint; no marker update is requested.
        /// </summary>
        private void miLegendForeColor_Click(object sender, EventArgs e)
        {
            colorDialog1.Color = m_Legend.ForeColor;
            if(colorDialog1.ShowDialog() == DialogResult.OK)
            {
                m_Legend.ForeColor = colorDialog1.Color;
            }
            this.Invalidate();
        }

        private void miLegendBackColor_Click(object sender, EventArgs e)
        {
            colorDialog1.Color = m_Legend.BackColor;
            if(colorDialog1.ShowDialog() == DialogResult.OK)
            {
                m_Legend.BackColor = colorDialog1.Color;
            }
            this.Invalidate();
        }

        /// <summary>
        /// This handler changes only the check mark.
        /// </summary>
        private void miShowSeriesNames_Click(object sender, EventArgs e)
        {
            miShowSeriesNames.Checked = !miShowSeriesNames.Checked;
        }

        #endregion

        #region Events
        /// <summary>
        /// Opaque stops the background being erased before OnPaint, which fills the whole client
        /// area itself. The grids and axes get a reference back to the control only outside design
        /// mode.
        /// </summary>
        protected override void OnCreateControl()
		{
            this.SetStyle(System.Windows.Forms.ControlStyles.Opaque, true);         
			base.OnCreateControl ();
			m_xAxis.DesignMode = base.DesignMode;
			m_yAxis.DesignMode = base.DesignMode;
			if(!base.DesignMode)
			{
				m_minorGrid.ControlRef = this;
				m_majorGrid.ControlRef = this;
				m_xAxis.ControlRef = this;
				m_yAxis.ControlRef  = this;
            }
		}

		[Obfuscation(Exclude=false)]
		protected override void OnPaint(PaintEventArgs e)
		{
            // Re-entry guard: a nested paint during a paint returns at once.
            if(m_drawing) // prevent paint from recursive call - possible because of doevents
                return;
            m_drawing = true;
			Rectangle clientRect = ClientRectangle;

            // Drawing targets the graphics of pb. After a successful paint its bitmap is cloned
            // into m_Bitmap, and pb is flushed whether or not drawing failed.
            PaintBuffer pb = new PaintBuffer(e, clientRect);
            Graphics g = pb.Graphics;

            try
            {                        
                g.FillRectangle(new System.Drawing.SolidBrush(this.BackColor), this.ClientRectangle);

                if(m_controlSurface == ControlSurface.Highlighted)
                {
                    // A semi-transparent (alpha 120) diagonal gradient from white smoke to a
                    // darkened back colour is laid over the solid fill.
                    LinearGradientBrush bkgndBrush = new LinearGradientBrush(clientRect, Color.FromArgb(120, Color.WhiteSmoke),
                        Color.FromArgb(120, GDIHelper.DarkenBy(this.BackColor, 64)), LinearGradientMode.ForwardDiagonal);
                    g.FillRectangle(bkgndBrush, clientRect);
                    bkgndBrush.Dispose();
                }
                Rectangle BorderRect = clientRect;
                BorderRect.Width--;
                BorderRect.Height--;
                GDIHelper.DrawBorder(g, BackColor, BorderRect, m_border, 2);
                // Labels are set before CalculatePlotRectangle measures the legend.
                SetLegendLabels();
                CalculatePlotRectangle(g, clientRect);
                m_Legend.ControlSurface = m_controlSurface;
                m_Legend.Draw(g, m_rectLegend);
                // Removes 8 pixels on every side and 4 more from the right; when X axis units are
                // shown, a further 1.1 label heights come off the bottom.
                m_plotRectangle.Inflate(-8, -8);
                m_plotRectangle.Width -= 4; // minor adjustment to make Units fit into Y axis properly
                if(m_xAxis.Units != string.Empty)
                    m_plotRectangle.Height -= (int)(1.1*m_xAxis.LabelFont.Height);

                DrawCaption(g);
                // Must run before DrawYAxis so the axis labels reflect the new range.
                ApplyAutoScaling(); // do this in case last plot was erased and autoscaling is on
                DrawYAxis(g);
                DrawXAxis(g);
                // After the axes are drawn, the plot grows by 2 pixels on each side horizontally
                // and 1 vertically; plots, marker positions and hit-testing use this enlarged
                // rectangle.
                m_plotRectangle.Inflate(2, 1);
                DrawPlots(g);

                // First pass refreshes positions when flagged and rebuilds each handle rectangle,
                // 14 wide and as tall as the X axis area, just below the plot. Markers being
                // dragged get a rectangle but are not drawn.
                for(int index=0; index<MaxMarkers; index++)
                {
                    if(m_showMarker[index] || m_bInMarker[index])
                    {
                        if(m_bUpdateMarkers)
                            SetMarkerPosition(index);
                        m_rectMarker[index] = new Rectangle(m_posMarker[index]-7, m_plotRectangle.Bottom, 14, m_xAxisRectangle.Height);
                    }
                }
                for(int index=0; index<MaxMarkers; index++)
                {
                    if(!m_bInMarker[index] && m_showMarker[index])
                    {
                            DrawMarker(g, m_posMarker[index]);
                    }
                }
                m_Bitmap = (Bitmap)pb.Bitmap.Clone();
            }
            catch
            {
                // On any exception the paint ends with a black outline of the client area.
                g.DrawRectangle(Pens.Black, ClientRectangle);
            }
            pb.Flush();
            // The marker update request is consumed by this paint.
            m_bUpdateMarkers = false;
            m_drawing = false;
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			// Records the width from the last paint before Refresh paints with the new size.
			// Refresh paints at once, so marker positions are rescaled before their values are
			// recalculated.
			m_OldPlotWidth = m_plotRectangle.Width; // save plot width in case zoomed markers need to change
		    m_bUpdateMarkers = true; // need to recalculate marker positions because of new plotrectangle size
			Refresh();
			if(m_showMarker[0])
				CalculateMarkerValues(m_posMarker[0], 0);
			if(m_showMarker[1])
				CalculateMarkerValues(m_posMarker[1], 1);
		}

		[Obfuscation(Exclude=false)]
		protected override void RunBlock()
		{
			// Repaints only the plot and X axis area, plus the Y axis grown by half a label height
			// above and below when autoscaling, so changed tick labels redraw. A flagged exception
			// is reported instead.
			if(!m_exceptionNotification.Flag)
			{
				Rectangle rectVertical = Rectangle.Union(m_plotRectangle, m_xAxisRectangle);
				if(m_autoScale != AutoScale.None)
				{
					Rectangle rectYAxis = m_yAxisRectangle;
					rectYAxis.Inflate(0, m_yAxis.LabelFont.Height/2);
					rectVertical = Rectangle.Union(rectVertical, rectYAxis);
				}
				Invalidate(rectVertical);
			}
			else
            {
				m_status = m_exceptionNotification.Exception.Message;
				ReportError(m_exceptionNotification.Exception);
			}
		}

        /// <summary>
        /// Loading ends here, so marker menu actions from now on place markers and fire events.
        /// </summary>
        protected override void InitLayout()
        {
            base.InitLayout();
            // this needs to be done here in case controls with attached context menus are used
            m_bUpdateMarkers = true;
            m_bLoading = false;
        }
        #endregion
        #region Input Handling
        /// <summary>
        /// Subscribers receive null EventArgs.
        /// </summary>
        protected virtual void FirePlotChangedEvent()
        {
            if (m_PlotChanged != null) 
                m_PlotChanged( this, null);
        }

        /// <summary>
        /// Empty override; this class produces no data events.
        /// </summary>
        protected override void GenerateDataEvents()
        {
        }

        [Obfuscation(Exclude=false)]
		protected override void OnMouseDown(MouseEventArgs e)
		{
            // A press outside an open edit box commits it before anything else happens.
            m_MouseLocation = new Point(e.X, e.Y);
            if(m_Entry != null)
            {
                if(!(m_Entry.Bounds.Contains(m_MouseLocation)))
                    CloseEntryBox();
            }
            if(e.Button == MouseButtons.Right)
            {
                // The menu is rebuilt on every right press. Regions are tested in the order
                // caption, plot, X axis, Y axis, legend, background, and the first match wins, so
                // a match whose menu flag is off shows an empty menu.
                contextMenu1.MenuItems.Clear();
                if(m_captionRectangle.Contains(m_MouseLocation))
                {
                    if(m_showTitleMenu)
                        contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miTitle, miTitleFont, miTitleColor});
                }
                else
                if(m_plotRectangle.Contains(m_MouseLocation)) // mouse inside the plot rectangle
                {
                    if(m_showPlotMenu)
                    {
                        // Bar charts get no plots or zoom items; the zoom items appear only while
                        // a zoom stack exists.
                        if(this is BarChart)
                            contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miGrids, miPlotBackground});
                        else
                            if(m_ZoomStack == null)
                            contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miPlots, miGrids, miPlotBackground});
                        else
                            contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miPlots, miGrids, miPlotBackground, miZoomOut, miZoomNormal});
                    }
                }
                else
                    if(m_xAxisRectangle.Contains(m_MouseLocation)) // mouse is inside the x axis
                {
                    if(m_showXAxisMenu)
                    {
                        contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miAxisLabel, miTicks});
                        if(this is XYGraph)
                            contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miScaling});
                    }
                    // The marker items are added for the X axis area even when m_showXAxisMenu is
                    // false.
                    contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miMarker1, miMarker2});
                    
                }
                else
                    if(m_yAxisRectangle.Contains(m_MouseLocation)) // mouse is inside the Y axis
                {
                    if(m_showYAxisMenu)
                    {
                        contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miAxisLabel, miTicks});
                        if(this is StripChart || this is XYGraph)
                            contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miScaling});
                    }
                }
                else
                    if(m_rectLegend.Contains(m_MouseLocation)) // mouse is inside the legend rectangle
                {
                    if(m_showLegendMenu)
                    {
                        contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miLegendVisible, miLegendLocation, miLegendFont, miLegendForeColor, miLegendBackColor});
                        //Update State
                        
                        miLegendVisible.Checked = m_Legend.Visible;
                        miBottom.Checked = m_Legend.Location == LegendPlacement.Bottom;
                        miLeft.Checked = m_Legend.Location == LegendPlacement.Left;
                        miRight.Checked = m_Legend.Location == LegendPlacement.Right;
                    }
                }
                else
                {
                    if(m_showBackgroundMenu)
                    {
                        contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[]{miBackground, miTitleVisible, miLegendVisible});
                        miTitleVisible.Checked = Caption != "";
                        miLegendVisible.Checked = m_Legend.Visible;
                    }
                }
            }
            else
            { 
                // Any non-right press arms dragging. A zoom anchor is set only inside the plot,
                // and not for bar charts or while m_bInHorz is set.
                m_bMouseDown = true;
                if(m_plotRectangle.Contains(m_MouseLocation)) // mouse is inside the plot rectangle
                {
                    if(!m_bInHorz && !(this is BarChart)) // makes sure mouse is not on the X line
                    {
                        m_rectZoom = Rectangle.Empty;
                        m_pointZoom = new Point(e.X, e.Y);
                        m_bInZoom = true;
                    }
                }
                for(int index=0; index<MaxMarkers; index++)
                {
                    if(m_showMarker[index])
                    {
                        // Only the first marker whose handle holds the pointer is picked up. It is
                        // hidden from normal painting and dragged with reversible drawing instead.
                        if(m_rectMarker[index].Contains(m_MouseLocation)) // mouse is on a visible marker
                        {
                            m_showMarker[index] = false;
                            Invalidate();
                            m_bInMarker[index] = true;
                            m_firstMarkerMove[index] = true;
                            break;
                        }
                    }
                }
            }
            base.OnMouseDown(e);
        }

		[Obfuscation(Exclude=false)]
		protected override void OnMouseUp(MouseEventArgs e)
		{
            if(e.Button == MouseButtons.Left && m_bInZoom) 
            {
                // Redrawing the last frame erases it before the zoom is applied.
                ControlPaint.DrawReversibleFrame(m_rectZoom, Color.Black, FrameStyle.Dashed);
                m_MouseLocation = new Point(e.X, e.Y);
                Rectangle rectZoomArea = GetZoomRect(m_MouseLocation);
                m_bMouseDown = false;
                m_bInZoom = false;
                // Drags of 12 pixels or less in either direction are treated as clicks and do not
                // zoom.
                if(rectZoomArea.Height > 12 && rectZoomArea.Width > 12)
                {
                    if(m_ZoomStack == null)
                    {
                        m_ZoomStack = new System.Collections.Stack(10);
                        m_NormallyAutoScaled = AutoScale;
                    }
                    // The current ranges are pushed first so Zoom Out can restore them.
                    double[] Zoom = new double[]{m_xAxis.MinValue, m_xAxis.MaxValue, m_yAxis.MinValue, m_yAxis.MaxValue};
                    m_ZoomStack.Push(Zoom);
                    AutoScale = AutoScale.None;
                    if(this is XYGraph)
                    {
                        XYGraph xyGraph = (XYGraph)this;
                        if(m_ZoomStack.Count == 1)
                            m_NormallyXAutoScaled = xyGraph.XAutoScale;
                        xyGraph.XAutoScale = AutoScale.None;
                    }
                    // Worked X example: range 0 to 100, plot X 60 and width 200 gives 0.5 units
                    // per pixel. A zoom rectangle at X 100, width 40 gives Max = 0 + 80 * 0.5 =
                    // 40, then Min = 0 + 40 * 0.5 = 20. Max is computed first because it needs the
                    // old Min.
                    double xUnitsPerPixel = (m_xAxis.MaxValue - m_xAxis.MinValue)/m_plotRectangle.Width;
                    
                    m_xAxis.MaxValue = m_xAxis.MinValue + (rectZoomArea.X - m_plotRectangle.X + rectZoomArea.Width)*xUnitsPerPixel;
                    m_xAxis.MinValue = m_xAxis.MinValue + (rectZoomArea.X - m_plotRectangle.X)*xUnitsPerPixel;

                    // Pixel rows grow downward from the axis maximum, so Min comes from the
                    // rectangle's bottom edge and is computed while Max is still old. Example:
                    // range 0 to 50, plot Y 20 and height 100 gives 0.5 units per pixel. A
                    // rectangle at Y 40, height 20 gives Min = 50 - 40 * 0.5 = 30 and Max = 50 -
                    // 20 * 0.5 = 40.
                    double yUnitsPerPixel = (m_yAxis.MaxValue - m_yAxis.MinValue)/m_plotRectangle.Height;
                    m_yAxis.MinValue = m_yAxis.MaxValue - (rectZoomArea.Y - m_plotRectangle.Y + rectZoomArea.Height)*yUnitsPerPixel;
                    m_yAxis.MaxValue = m_yAxis.MaxValue - (rectZoomArea.Y - m_plotRectangle.Y)*yUnitsPerPixel;
                
                    
                    Invalidate();
                    m_Zoomed = true;
                    FireZoomOnEvent();
                }
            }
            // Releasing ends a marker drag: the position is clamped, the handle is rebuilt, the
            // marker is shown again, the fraction and values are recomputed and the marker event
            // fires.
            for(int index=0; index<MaxMarkers; index++)
            {
                if(m_bInMarker[index]) // check if a marker is currently being moved
                {
                    m_posMarker[index] = e.X;
                    if(m_posMarker[index] > m_plotRectangle.X + m_plotRectangle.Width) // don't let marker move outside display
                        m_posMarker[index] = m_plotRectangle.X + m_plotRectangle.Width;
                    if(m_posMarker[index] < m_plotRectangle.X)
                        m_posMarker[index] = m_plotRectangle.X;
                    m_rectMarker[index] = new Rectangle(m_posMarker[index]-7, m_plotRectangle.Bottom, 14, m_xAxisRectangle.Height);
                    m_bInMarker[index] = false;
                    m_showMarker[index] = true;
                    m_MarkerPostionScale[index] = (double)(m_posMarker[index]-m_plotRectangle.X)/(double)(m_plotRectangle.Width);
                    CalculateMarkerValues(m_posMarker[index], index);
                    SetLegendLabels();
                    Invalidate();
                    FireMarkerEvent(index);
                }
            }
			base.OnMouseUp (e);
		}

		[Obfuscation(Exclude=false)]
		protected override void OnMouseMove(MouseEventArgs e)
		{
			// Each move erases the previous frame by redrawing it and then draws the new one, in
			// screen coordinates.
			if(m_bMouseDown && m_bInZoom) // mouse button is down and the user is zooming
			{
				m_MouseLocation = new Point(e.X, e.Y);
                Rectangle rectZoomArea = GetZoomRect(m_MouseLocation);
				Point startpoint;
				startpoint = new Point(rectZoomArea.X, rectZoomArea.Y);
				startpoint = base.PointToScreen(startpoint);

				if(m_rectZoom != Rectangle.Empty)
				{
					ControlPaint.DrawReversibleFrame(m_rectZoom, Color.Black, FrameStyle.Dashed);
				}
				m_rectZoom = new Rectangle(startpoint.X, startpoint.Y, rectZoomArea.Width, rectZoomArea.Height);
				ControlPaint.DrawReversibleFrame(m_rectZoom, Color.Black, FrameStyle.Dashed);
			}
            for(int index=0; index<MaxMarkers; index++)
            {
                // The first move skips the erase because normal painting already hid the marker.
                // Only the legend is invalidated, leaving the reversible line intact while values
                // update live.
                if(m_bMouseDown && m_bInMarker[index] == true) // mouse button is down and the user has moved a marker
                {
                    if(m_firstMarkerMove[index] == false)
                        DrawReversibleMarker(m_posMarker[index]); // erase old marker
                    else
                        m_firstMarkerMove[index] = false;
                    m_posMarker[index] = e.X;
                    if(m_posMarker[index] > m_plotRectangle.X + m_plotRectangle.Width) // don't let marker move outside displayed area
                        m_posMarker[index] = m_plotRectangle.X + m_plotRectangle.Width;
                    if(m_posMarker[index] < m_plotRectangle.X)
                        m_posMarker[index] = m_plotRectangle.X;
                    DrawReversibleMarker(m_posMarker[index]); // draw new marker
                    m_MarkerPostionScale[index] = (double)(m_posMarker[index]-m_plotRectangle.X)/(double)(m_plotRectangle.Width);
                    CalculateMarkerValues(m_posMarker[index], index);
                    SetLegendLabels();
                    Invalidate(m_rectLegend, true);
                }
            }
			base.OnMouseMove (e);
		}
		#endregion
	}
}
