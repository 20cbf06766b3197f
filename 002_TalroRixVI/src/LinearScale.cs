/*
 * Holds the settings of a linear measurement scale and turns them into tick labels and drawn
 * ticks. Every setter that changes the range, the major tick count or the precision calls
 * UpdateLabels. That method rebuilds the shared m_labels list as the min, evenly spaced inner
 * values and the max. The drawing methods read that list and index it up to m_majorTickCount + 1,
 * so it must hold m_majorTickCount + 2 entries. Each draw pass also records the pixel position of
 * every minor and major tick in the X or Y arrays. GetMaxLabelSize sizes the label boxes from the
 * widest label.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Reflection;

namespace TalroRix.VI
{
    /// <summary>
    /// Defines a linear scale for use with VI axes
    /// </summary>
    [TypeConverter(typeof(LinearScaleTypeConverter))]
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
    public class LinearScale
    {
        #region Data Members

        /// <summary>Internal storage for min value</summary>
        protected decimal m_minValue;
        /// <summary>Internal storage for max value</summary>
        protected decimal m_maxValue;
        /// <summary>Internal storage for major tick counts</summary>
        protected int m_majorTickCount;
        /// <summary>Internal storage for minor tick counts</summary>
        protected int m_minorTickCount;
        /// <summary>Internal storage for minor tick color</summary>
        protected Color m_minorTickColor;
        /// <summary>Internal storage for major tick color</summary>
        protected Color m_majorTickColor;
        /// <summary>Internal storage for tick label color</summary>
        protected Color m_tickLabelColor;
        /// <summary>Internal storage for label list</summary>
        protected ArrayList m_labels;
        /// <summary>True if the labels are visible, false otherwise</summary>
        protected bool m_bShowLabels;
        /// <summary>Internal storage for label and tick font</summary>
        protected Font m_font;
        /// <summary>Internal storage for label format</summary>
        protected LabelFormat m_labelFormat;
        /// <summary>Internal storage for indication of the side of the axes that this scale object pertains to</summary>
        protected AxisPlacement m_placement;
        /// <summary>Internal storage for the label precision</summary>
        protected int m_labelPrecision;
        /// <summary>This LinearScale object's client region</summary>
        protected Rectangle m_rectangle;
        /// <summary>Internal storage for the names of the visible properties</summary>
        protected string[] m_propNames;
        /// <summary>Internal storage for Y tick locations</summary>
        protected float[] m_minorTickYValues;
        /// <summary>Internal storage for Y tick locations</summary>
        protected float[] m_majorTickYValues;
        /// <summary>Internal storage for X tick locations</summary>
        protected float[] m_minorTickXValues;
        /// <summary>Internal storage for X tick locations</summary>
        protected float[] m_majorTickXValues;
        /// <summary>Internal storage for pending values of the minimum data member</summary>
        protected PendingProperty m_pendingMin = new PendingProperty();
        /// <summary>Internal storage for pending values of the maximum data member</summary>
        protected PendingProperty m_pendingMax = new PendingProperty();
        /// <summary>Internal flag that lets this object know if it is being used in design mode</summary>
        protected bool m_bDesignMode;

        #endregion

        #region Construction/Destruction

        /// <summary>
        /// Default constructor
        /// </summary>
        public LinearScale ()
        {
            SetDefaultValues ();
        }

        /// <summary>
        /// This constructor that lets you set the axis placement property to <paramref name="placement"/>
        /// </summary>
        /// <param name="placement">Axis placement value</param>
        public LinearScale(AxisPlacement placement)
        {
            SetDefaultValues();
            // Placement is assigned after SetDefaultValues, so it overrides the Bottom placement
            // set there.
            m_placement = placement;
        }

        /// <summary>
        /// Constructor that takes more arguments
        /// </summary>
        /// <param name="minValue">Scale value at left-most tick mark</param>
        /// <param name="maxValue">Scale value at right-most tick mark</param>
        /// <param name="majTickCount">Number of major ticks used by this scale</param>
        /// <param name="minTickCount">Number of minor ticks used in the scale</param>
        /// <param name="majTickColor">Color used for the major ticks</param>
        /// <param name="minTickColor">Color used for the minor ticks</param>
        /// <param name="tickLabelColor">Color used for tick labels</param>
        /// <param name="font">Font used for tick labels</param>
        /// <param name="labelPrecision">Number of decimal digits shown in tick labels</param>
        public LinearScale (decimal minValue, decimal maxValue, int majTickCount, int minTickCount, 
            Color majTickColor, Color minTickColor, Color tickLabelColor, Font font, int labelPrecision)
        {
            // Values are stored exactly as given, unlike the setters. Negative tick counts, a min
            // at or above max and a precision above 5 are all kept. m_placement is never assigned
            // here, so it keeps the default value of AxisPlacement.
            m_minValue       = minValue;
            m_maxValue       = maxValue;
            m_majorTickCount = majTickCount;
            m_minorTickCount = minTickCount;
            m_majorTickColor = majTickColor;
            m_minorTickColor = minTickColor;
            m_tickLabelColor = tickLabelColor;
            m_font = font;
            m_labelPrecision = labelPrecision;
            m_rectangle      = new Rectangle (0,0,10,10);
            // The list must exist before UpdateLabels runs, because that method clears and refills
            // it.
            m_labels         = new ArrayList(6);
            // UpdateLabels runs before m_labelFormat is assigned below, so at this point it sees
            // the field's default LabelFormat value.
            UpdateLabels        ();
            m_bShowLabels = true;
            m_labelFormat = LabelFormat.Default;
            m_bDesignMode = false;
        }

        /// <summary>Override of the ToString method</summary>
        public override string ToString()
        {
            // Returns an empty string instead of the type name, so any text display of the scale
            // is blank.
            return String.Empty;
        }

        #endregion

        #region Properties

        /// <summary>
        /// Value at left-most major tick
        /// </summary>
        [Description("The minimum value for the axis")]
        public virtual decimal MinValue
        {
            get { return m_minValue; }

            set 
            {
                m_minValue = value;

                // The range is repaired only in design mode: with max 10, setting min to 12 moves
                // max to 13. Outside design mode min may reach or pass max. UpdateLabels then
                // rebuilds nothing and the previous labels stay.
                if (m_bDesignMode)
                {
                    if (m_maxValue <= m_minValue)
                        m_maxValue = m_minValue + 1;
                }

                UpdateLabels();
            }
        }

        /// <summary>
        /// Value at the right-most major tick
        /// </summary>
        [Description("The maximum value for the axis")]
        public virtual decimal MaxValue
        {
            get { return m_maxValue;  }
            
            set 
            {
                m_maxValue = value;

                if (m_bDesignMode)
                {
                    // Mirrors MinValue: with min 5, setting max to 3 in design mode moves min to
                    // 2.
                    if (m_minValue >= m_maxValue)
                        m_minValue = m_maxValue - 1;
                }

                UpdateLabels();
            }
        }

        /// <summary>
        /// Number of major tick marks between the mininum and 
        /// maximum values. The minimum and maximum value ticks make
        /// two additional major tick marks.
        /// </summary>
        [Description("The number of major tick marks between the min and max values")]
        public int MajorTickCount
        {
            get { return m_majorTickCount; }
            
            set 
            {
                // Negative counts become 0. With 0, only the min and max labels remain and two
                // major ticks are drawn.
                if (value < 0 )
                    m_majorTickCount = 0;

                else 
                    m_majorTickCount = value;

                UpdateLabels ();    
            }
        }

        /// <summary>
        /// Number of minor tick marks between each of the 
        /// major tick marks.
        /// </summary>
        [Description("The number of minor tick marks between each major tick mark")]
        public int MinorTickCount
        {
            get { return m_minorTickCount; }
            // Clamped like MajorTickCount, but the labels are not rebuilt because they depend only
            // on the major ticks. The new count takes effect at the next draw.
            set 
            {
                if (value < 0) 
                    m_minorTickCount = 0;

                else 
                    m_minorTickCount = value;

            }
        }
        
        /// <summary>
        /// Color used to draw the minor tick marks
        /// </summary>
        [Description("The color used for minor tick marks")]
        public Color MinorTickColor
        {
            get { return m_minorTickColor; }
            set { m_minorTickColor = value; }
        }

        /// <summary>
        /// Color used to draw the major tick marks
        /// </summary>
        [Description("The color used for major tick marks")]
        public Color MajorTickColor
        {
            get { return m_majorTickColor; }
            set { m_majorTickColor = value; }
        }

        /// <summary>
        /// Color used to draw the tick labels
        /// </summary>
        [Description("The color used for tick labels")]
        public Color TickLabelColor
        {
            get { return m_tickLabelColor; }
            set { m_tickLabelColor = value; }
        }

        /// <summary>
        /// Font used to draw the tick labels
        /// </summary>
        [Description("The Font used for tick labels")]
        public Font LabelFont
        {
            get { return m_font ; }
            // Labels are not rebuilt because their text does not depend on the font. The new font
            // changes tick lengths and label box sizes at the next draw.
            set { m_font = value; }
        }

        /// <summary>
        /// Format used to generate the tick labels
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public LabelFormat LabelFormat
        {
            get { return m_labelFormat; }
            set { m_labelFormat = value; }
        }

        /// <summary>
        /// Returns the <see cref="ArrayList"/> of labels
        /// </summary>
        [Browsable(false)]
        public ArrayList Labels 
        {
            // The drawing code casts every entry to TickLabel and indexes up to the major tick
            // count plus one. A replacement list must keep that shape.
            get { return m_labels; }
            set { m_labels = value; }
        }

        /// <summary>
        /// Specifies how many significant digits to display in the tick labels
        /// </summary>
        [Description("Number of significant digits displayed by tick labels")]
        public int LabelPrecision
        {
            get { return m_labelPrecision; }
            set 
            {
                // Values above 5 become 5, so the fixed-point format never asks for more than five
                // decimals. Lower values pass through unchanged.
                m_labelPrecision = Math.Min(value, 5);
                UpdateLabels();
            }
        }

        /// <summary>
        /// Returns the placement of this axis
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public AxisPlacement Placement 
        {
            get { return m_placement; }
            set { m_placement = value; }
        }

        /// <summary>
        /// Array of the Y positions for the updated minor ticks
        /// </summary>
        internal  float[]  MinorTickYValues 
        {
            // These arrays are null until a draw method has run. Each draw replaces them, so they
            // describe the last rectangle drawn.
            get { return m_minorTickYValues; }
            set { m_minorTickYValues = value; }
        }

        /// <summary>
        /// Array of the Y positions for the updated major ticks
        /// </summary>
        internal float[]   MajorTickYValues 
        {
            get { return m_majorTickYValues; }
            set { m_majorTickYValues = value; }
        }

        /// <summary>
        /// Array of the X positions for the updated minor ticks
        /// </summary>
        internal float[]   MinorTickXValues 
        {
            get { return m_minorTickXValues; }
            set { m_minorTickXValues = value; }
        }

        /// <summary>
        /// Array of the X positions for the updated major ticks
        /// </summary>
        internal  float[]  MajorTickXValues 
        {
            get { return m_majorTickXValues; }
            set { m_majorTickXValues = value; }
        }

        /// <summary>
        /// Indicates if the tick labels are visible
        /// </summary>
        internal bool LabelsVisible
        {
            get { return m_bShowLabels; }
            set { m_bShowLabels = value; }
        }

        /// <summary>
        /// If true, setting MinValue or MaxValue keeps the maximum above the minimum
        /// </summary>
        internal bool DesignMode
        {
            get { return m_bDesignMode; }
            set { m_bDesignMode = value; }
        }
        #endregion

        #region Functions
        /// <summary>
        /// Returns an array of the visible property names used for display in the VI axis
        /// </summary>
        /// <returns>Array of <see cref="string"/> names</returns>
        internal virtual string[] GetNames ()
        {
            // A new array is built on every call, so a caller may change it without affecting
            // later calls.
            string[] names = {"MinValue", "MaxValue", "MajorTickCount","MinorTickCount",
                              "LabelPrecision", "LabelFont", "MajorTickColor", 
                              "MinorTickColor", "TickLabelColor"};

            return names;
        }
        
        /// <summary>
        /// Called during design mode to draw an approximation of the a <see cref="LinearScale"/>.
        /// </summary>
        /// <param name="g">Graphics object pertaining to this control</param>
		/// <param name="rc">Rectangle of control region used for drawing</param>
		[Obfuscation(Exclude=false)]
        internal virtual void Draw (Graphics g, Rectangle rc)
        {
            // Only Left and Top are dispatched. Any other placement, including the Bottom
            // placement from SetDefaultValues, draws nothing here.
            if (m_placement == AxisPlacement.Left)
                DrawLeft(g, rc);

            else if (m_placement == AxisPlacement.Top)
                DrawTop(g, rc);
        }

        /// <summary>
        /// Called by Draw when the <see cref="AxisPlacement"/> of an axis is <see cref="AxisPlacement.Left"/>
        /// </summary>
        /// <param name="g">Graphics object pertaining to this control</param>
        /// <param name="rc">Rectangle of control region used for drawing</param>
		[Obfuscation(Exclude=false)]
        protected virtual void DrawLeft (Graphics g, Rectangle rc)
        {
            // Counts become intervals. With 4 major and 3 minor ticks there are 5 major intervals
            // and 5 * 4 = 20 minor intervals, so 21 minor and 6 major tick positions are drawn,
            // both sets including the two end ticks.
            int majTickCount = m_majorTickCount+1;
            int minTickCount = m_minorTickCount+1;
            int totalTicks   = minTickCount * majTickCount;

            // Smoothing is switched off so the one-pixel lines stay sharp; the old mode is
            // restored at the end.
            SmoothingMode oldMode = g.SmoothingMode;
            g.SmoothingMode = SmoothingMode.None;
            //
            // Find out width of tick area given the font size
            //
            int   labelHeight = +m_font.Height;
            float maxLblWidth = GetMaxLabelSize(g);
            //
            // Find out the spacing between minor ticks
            //
            float position  = rc.Top;
            // With a 200-pixel-high rectangle and 20 intervals, each minor step is 10 pixels,
            // running from the top down.
            float tickSpace = (float)(rc.Bottom - rc.Top) / (float) totalTicks;
            //
            // Find start and end of minor tick marks + location of 
            // drawing of tick labels
            //
            float startX = rc.Right;
            float endX   = startX - labelHeight/2 + 1;

            Pen minorPen = new Pen(m_minorTickColor,1);
            // One slot per drawn tick, totalTicks + 1 in all, so both end ticks are recorded;
            // index 0 is the top tick.
            m_minorTickYValues = new float[totalTicks+1];

            int ctr;
            for (ctr=0; ctr<=totalTicks; ctr++)
            {
                PointF start = new PointF (startX, position);
                PointF end   = new PointF (endX,   position); 
                m_minorTickYValues[ctr] = position;
 
                // Each tick is drawn in its colour, then again in WhiteSmoke one pixel lower,
                // giving a light edge under every line.
                g.DrawLine(minorPen, start, end);

                PointF start1 = new PointF (startX, position+1);
                PointF end1   = new PointF (endX,   position+1); 
                g.DrawLine(Pens.WhiteSmoke, start1, end1);
    
                position +=  tickSpace;
            }

            //
            // Find out the spacing between major ticks
            //
            tickSpace = (float)(rc.Bottom - rc.Top) / (float) majTickCount;
            position  = rc.Top;
            //
            // Find start and end of major tick marks and 
            // position of tick labels
            //
            startX = rc.Right;
            endX   = startX - (float) labelHeight + 2;

            Pen majorPen = new Pen(m_majorTickColor,1);
            m_majorTickYValues = new float[majTickCount+1];

            for (ctr=0; ctr<=majTickCount; ctr++)
            {
                PointF start = new PointF (startX, position);
                PointF end   = new PointF (endX,   position); 
                m_majorTickYValues[ctr] = position;

                g.DrawLine(majorPen, start,end);

                PointF start1 = new PointF (startX, position+1);
                PointF end1   = new PointF (endX,   position+1); 
                g.DrawLine(Pens.WhiteSmoke, start1,end1);

                position +=  tickSpace;
            }

            //
            // Draw the labels if the m_bShowLabels flag is true
            //
            if (m_bShowLabels)
            {
                StringFormat format = new StringFormat();
                format.Alignment = StringAlignment.Far;

                // Labels start at the bottom with the first entry, the minimum, and move up one
                // major step at a time, so values grow upward. Subtracting half the font height
                // centres each label row on its tick.
                position = (float) rc.Bottom - labelHeight/2;
                // Label boxes start at the left edge and are as wide as the widest label. Far
                // alignment pushes every label against the tick side.
                startX   = rc.Left;
                SolidBrush tickBrush = new SolidBrush(m_tickLabelColor);
                
                for (ctr=0; ctr<=majTickCount; ctr++)
                {
                    // This needs m_labels to hold at least majTickCount + 1 entries, which
                    // UpdateLabels provides whenever max is above min or the count has changed.
                    TickLabel tick   = (TickLabel) m_labels[ctr];
                    string    str    = tick.Label;
                    Rectangle rcText = new Rectangle(
                        (int) startX,(int)position, (int) maxLblWidth, labelHeight);

 
                    // The text is drawn once in WhiteSmoke, shifted one pixel right and down, then
                    // in the label colour at its true place, giving a light shadow.
                    rcText.Offset(1,1);
                    g.DrawString(str, m_font, Brushes.WhiteSmoke, rcText, format);
                    rcText.Offset(-1,-1);
                    g.DrawString(str, m_font, tickBrush, rcText, format);

                    position -= tickSpace;
                }

                tickBrush.Dispose();
            }

            g.SmoothingMode = oldMode;
            minorPen.Dispose();
			majorPen.Dispose();
        }

        /// <summary>
        /// Called by Draw when the <see cref="AxisPlacement"/> of an axis is <see cref="AxisPlacement.Top"/>
        /// </summary>
        /// <param name="g">Graphics object pertaining to this control</param>
        /// <param name="rc">Rectangle of control region used for drawing</param>
		[Obfuscation(Exclude=false)]
        protected virtual void DrawTop (Graphics g, Rectangle rc)
        {
            // Uses the same interval counts as DrawLeft, laid out left to right across the width.
            // Ticks rise from the bottom edge and labels run along the top.
            int majTickCount   = m_majorTickCount+1;
            int minTickCount   = m_minorTickCount+1;
            int totalTicks     = minTickCount * majTickCount;
            
            SmoothingMode oldMode = g.SmoothingMode;
            g.SmoothingMode = SmoothingMode.None;
            //
            // Find out width of tick area given the font size
            //
            int   labelHeight  = (int) +m_font.Height;
            float maxLblWidth  = GetMaxLabelSize(g);

            //
            // Find out the spacing between minor ticks
            //
            float position  = rc.Left;
            // Here tickSpace is a horizontal step: a width of 300 pixels with 20 intervals gives
            // 15 pixels.
            float tickSpace = (float)(rc.Right - rc.Left) / (float) totalTicks;
            //
            // Find start and end of minor tick marks
            //
            float startY = rc.Bottom;
            float endY   = startY - labelHeight/2 + 1;

            Pen minorPen = new Pen(m_minorTickColor,1);
            // Index 0 is the tick at rc.Left and the last index is the tick at rc.Right.
            m_minorTickXValues = new float[totalTicks+1];

            int ctr;
            for (ctr=0; ctr<=totalTicks; ctr++)
            {
                PointF start = new PointF (position, startY);
                PointF end   = new PointF (position,   endY);
                m_minorTickXValues[ctr] = position;

                g.DrawLine(minorPen, start, end);

                PointF start1 = new PointF (position+1, startY);
                PointF end1   = new PointF (position+1,   endY);
                g.DrawLine(Pens.WhiteSmoke, start1, end1);
    
                position +=  tickSpace;
            }

            //
            // Find out the spacing between major ticks
            //
            tickSpace = (float)(rc.Right - rc.Left) / (float) majTickCount;
            position  = rc.Left;
            //
            // Find start and end of major tick marks
            //
            startY = rc.Bottom;
            // Major ticks are longer than minor ones: for font height 14 they rise 12 pixels,
            // against 6 for minor ticks.
            endY   = startY - (float) labelHeight + 2;

            Pen majorPen = new Pen(m_majorTickColor,1);
            m_majorTickXValues = new float[majTickCount+1];

            for (ctr=0; ctr<=majTickCount; ctr++)
            {
                PointF start = new PointF (position, startY);
                PointF end   = new PointF (position,   endY); 
                m_majorTickXValues[ctr] = position;

                g.DrawLine(majorPen, start,end);

                PointF start1 = new PointF (position+1, startY);
                PointF end1   = new PointF (position+1,   endY); 
                g.DrawLine(Pens.WhiteSmoke, start1,end1);

                position +=  tickSpace;
            }

            //
            // Draw the labels if the m_bShowLabels flag is true
            //
            if (m_bShowLabels)
            {
                StringFormat format = new StringFormat();
                format.Alignment = StringAlignment.Center;

                // Starting half the widest label left of the edge, with Center alignment, puts the
                // centre of each label box on its major tick. The first and last labels therefore
                // reach half a box outside rc.
                position = rc.Left - maxLblWidth/2;
                startY = (float) rc.Top;
                SolidBrush tickBrush = new SolidBrush(m_tickLabelColor);

                for (ctr=0; ctr<=majTickCount; ctr++)
                {
                    TickLabel tick   = (TickLabel) m_labels[ctr];
                    string    str    = tick.Label;
                    Rectangle rcText = new Rectangle(
                        (int) position,(int)startY, (int) maxLblWidth, labelHeight);

 
                    rcText.Offset(1,1);
                    g.DrawString(str, m_font, Brushes.WhiteSmoke, rcText, format);
                    rcText.Offset(-1,-1);
                    g.DrawString(str, m_font, tickBrush, rcText, format);

                    position += tickSpace;
                }

                tickBrush.Dispose();
            }

            g.SmoothingMode = oldMode;
            minorPen.Dispose();
			majorPen.Dispose();
        }

        /// <summary>
        /// Not Used
        /// </summary>
        /// <param name="g">Graphics object pertaining to this control</param>
        /// <param name="rc">Rectangle of control region used for drawing</param>
		[Obfuscation(Exclude=false)]
        protected virtual void DrawBottom (Graphics g, Rectangle rc)
        {
            // Uses the same tick counts as the other layouts. Here the ticks stand on a baseline
            // one font height below rc.Top, and the labels sit in the bottom strip of rc.
            int majTickCount   = m_majorTickCount+1;
            int minTickCount   = m_minorTickCount+1;
            int totalTicks     = minTickCount * majTickCount;

            int labelHeight  = +LabelFont.Height;
            float maxLblWidth  = GetMaxLabelSize(g);

            float  tickSpace = (float) (rc.Right - rc.Left) / (float) totalTicks;
            float position   = rc.X;
            // Minor ticks run from the baseline up half a font height. The major ticks below run
            // from the baseline up to one pixel under rc.Top.
            float start      = (float)rc.Y + (float) labelHeight;
            float end        = start - labelHeight/2f;

            m_minorTickXValues = new float[totalTicks+1];

            for (int ctr=0; ctr<=totalTicks; ctr++)
            {
                PointF pointStart = new PointF(position, start);
                PointF pointEnd   = new PointF(position, end);
                m_minorTickXValues[ctr] = position;

                g.DrawLine(new Pen(m_minorTickColor,1),pointStart,pointEnd);

                PointF pointStart1 = new PointF(position+1, start);
                PointF pointEnd1   = new PointF(position+1, end);
                g.DrawLine(Pens.WhiteSmoke,pointStart1,pointEnd1);

                position += tickSpace;
            }

            position = rc.X;
            start    = (float)rc.Y +(float) labelHeight;
            end      =  rc.Y + 1;   
            tickSpace  = (float) (rc.Right - rc.Left) / (float) majTickCount;
            m_majorTickXValues = new float[majTickCount+1];

            for (int ctr=0; ctr<=majTickCount; ctr++)
            {
                PointF pointStart = new PointF(position, start);
                PointF pointEnd   = new PointF(position, end);
                m_majorTickXValues[ctr] = position;

                g.DrawLine(new Pen(m_majorTickColor,1), pointStart, pointEnd);

                PointF pointStart1 = new PointF(position+1, start);
                PointF pointEnd1   = new PointF(position+1, end);
                g.DrawLine(Pens.WhiteSmoke, pointStart1, pointEnd1);  

                position += tickSpace;
            }

            // Draw a colored line under each group of ticks
            g.DrawLine(Pens.WhiteSmoke,
                rc.Left,rc.Top+labelHeight+1, rc.Right,rc.Top+labelHeight+1); 
            // Together with the WhiteSmoke line one pixel below it, this baseline gets the same
            // light edge as the ticks.
            g.DrawLine(new Pen(m_minorTickColor,1), 
                rc.Left,rc.Top+labelHeight, rc.Right,rc.Top+labelHeight); 


            if (m_bShowLabels)
            {
                StringFormat format = new StringFormat();
                // Labels occupy the bottom font-height strip of rc and are centred on each major
                // tick, as in DrawTop.
                start    = (float)rc.Bottom - (float) labelHeight;
                position = rc.X - maxLblWidth/2;
              
                for (int ctr=0; ctr<=majTickCount; ctr++)
                {
                    format.Alignment   = StringAlignment.Center; 
                    // NoClip lets text wider than its box spill past the box instead of being cut.
                    format.FormatFlags = StringFormatFlags.NoClip;
                    
                    TickLabel tick = (TickLabel) m_labels[ctr];
                    double value   = tick.Value;
                    
                    // Only labels with values of zero or more are drawn. Position still advances
                    // for every entry, so each drawn label stays on its own tick.
                    if (value >= 0)
                    {   
                        string    str    = tick.Label;
                        Rectangle rcText = new Rectangle(
                            (int) position,(int)start, (int) maxLblWidth, labelHeight);
                        
                        // A box that crosses the left or right edge of rc is shifted 2 pixels
                        // inward.
                        if (rcText.Left < rc.Left)
                            rcText.Offset (2,0);

                        if (rcText.Right > rc.Right)
                            rcText.Offset (-2,0);

                        rcText.Offset(1,1);
                        g.DrawString(str, m_font, Brushes.WhiteSmoke, rcText, format);
                        rcText.Offset(-1,-1);
                        g.DrawString(str, m_font, new SolidBrush(m_tickLabelColor), rcText, format);
                    }
                    position += tickSpace;
                }
            }
        }

        /// <summary>
        /// Sets options to default values
        /// </summary>
        protected void SetDefaultValues ()
        {
            // With these defaults, UpdateLabels builds six labels: 0.0, 2.0, 4.0, 6.0, 8.0 and
            // 10.0.
            m_minValue       = 0;
            m_maxValue       = 10;
            m_majorTickCount = 4;
            m_minorTickCount = 3;
            m_majorTickColor = Color.Red;
            m_minorTickColor = Color.Black;
            m_tickLabelColor = Color.Black;
            m_labelPrecision = 1;
            m_rectangle      = new Rectangle (0,0,10,10);
            // The list is created before UpdateLabels runs, because that method clears and refills
            // it.
            m_labels         = new ArrayList(6);
            m_font           = new Font("Arial", 8);
            // Like the long constructor, this runs before m_labelFormat is assigned, so it sees
            // whatever value that field already holds.
            UpdateLabels        ();
            m_labelFormat    = LabelFormat.Default;
            m_placement      = AxisPlacement.Bottom;
            m_bDesignMode    = false;
        }

        /// <summary>
        /// Gets called when something in the scale changes.  
        /// The labels are regenerated
        /// </summary>
        protected void UpdateLabels ()
        {    
            // Only LabelFormat.Default builds labels; any other format leaves the list unchanged.
            switch (m_labelFormat)
            {
                case LabelFormat.Default:
                    // If max is not above min, nothing is rebuilt and the previous labels stay,
                    // possibly from an older range, unless the tick count no longer matches them.
                    if (m_maxValue > m_minValue || m_labels.Count != m_majorTickCount + 2)
                    {
                        // Builds a composite format such as "{0:f1}" for fixed-point text with
                        // m_labelPrecision decimals. String.Format uses the current culture, so
                        // the decimal separator follows it.
                        String format    = "{0:f" + m_labelPrecision.ToString() + "}";

                        m_labels.Clear();
						string str = System.String.Format(format, m_minValue);
                        m_labels.Add (new TickLabel((double)m_minValue,str));

                        for (int tick = 1; tick <= m_majorTickCount; tick++)
						{
							// The step is computed in decimal and only the product is converted to
							// double. For min 0, max 10 and 4 major ticks the step is 10 / 5 = 2,
							// giving inner values 2, 4, 6 and 8 before min is added.
							double val = (double)(tick * ((m_maxValue-m_minValue) / (m_majorTickCount+1)));
							val += (double)m_minValue;
							str = System.String.Format(format, val);
                            m_labels.Add (new TickLabel(val, str));
						}

						// The end labels are formatted from the exact decimal min and max rather
						// than from the step arithmetic, so they carry no rounding from it.
						str = System.String.Format(format, m_maxValue);
                        m_labels.Add (new TickLabel((double)m_maxValue,str));
                    }
                    break;
            }
        }

        /// <summary>
        /// Measures every label in the scale font, keeps the widest width and adds a 10% margin: a
        /// widest label of 20 pixels gives 22. An empty list yields 0.
        /// </summary>
        internal float GetMaxLabelSize (Graphics g)
        {
            float width     = 0;
            float lblWidth  = 0;
            string sLongest = string.Empty;
            
            foreach (TickLabel item in m_labels)
            {
                sLongest = item.Label;
                lblWidth = g.MeasureString(sLongest, m_font).Width;
                
                if (lblWidth > width)
                    width = lblWidth;
            }

            width *= 1.1f;
            
            return width;
        }

        #endregion
    }
}
