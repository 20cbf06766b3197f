/*
 * Draws a circular dial scale with GDI+: dot or line tick marks and numeric labels placed around
 * an arc whose two ends are given as clock positions. CircularScale holds the value range, the
 * tick counts and the derived start angle and sweep. Constructors and the value and tick setters
 * call UpdateLabels, which rebuilds the label list that the drawing code later reads tick by tick.
 * Draw chooses a tick style from the radius and then draws minor ticks, major ticks and labels,
 * each walking the same arc from m_minAngle in equal steps of m_range. AlarmedCircularScale
 * replaces the dots with line ticks, paints low and high alarm bands under them, and records the
 * center and radius used by its last Draw.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Design;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;

namespace TalroRix.VI 
{
/// Specifies a circular scale object with orientation and a variable number of tick marks   
[
TypeConverter(typeof(CircularScaleTypeConverter))
]
public class CircularScale
{
    /// <summary>
    /// Stores the major tick count including both end points, so the public MajorTickCount adds and
    /// subtracts 2. Every draw loop and UpdateLabels iterate over this stored number; for example,
    /// 11 stored means 9 reported and 10 gaps.
    /// </summary>
    protected   int         m_majorTickCount;
    protected   int         m_minorTickCount;
    /// <summary>
    /// Clock positions; the angles below are derived from them as 30 * position - 90 degrees.
    /// </summary>
    protected   int         m_startPosition;
    protected   int         m_stopPosition;

    protected   decimal         m_minValue;
    protected   decimal         m_maxValue;

    /// <summary>
    /// Degrees measured clockwise from the positive x-axis, because screen y grows downward;
    /// CalculatePointOnScale and Graphics.DrawArc share this convention. m_range is the clockwise
    /// sweep from m_minAngle, so m_minAngle + m_range can pass 360.
    /// </summary>
    protected   float       m_minAngle;
    protected   float       m_maxAngle;
    protected   float       m_range;

    /// <summary>
    /// Only the parameterless constructor assigns this. The other base constructors leave the
    /// default Color, whose RGB parts are zero, so labels come out semi-opaque black.
    /// </summary>
    protected   Color       m_tickLabelColor;

    protected   Font        m_font;
    protected   int         m_labelPrecision;
    /// <summary>
    /// Filled by UpdateLabels with one TickLabel per major tick, ordered from min to max.
    /// DrawLabels indexes it by tick number.
    /// </summary>
    protected   ArrayList   m_defaultLabels;
    protected   ArrayList   m_customLabels;

    /// <summary>
    /// UpdateLabels builds labels only while this is LabelFormat.Default.
    /// </summary>
    protected   LabelFormat     m_labelFormat;

    /// <summary>
    /// When true, the MinValue and MaxValue setters push the other end so that max stays above min.
    /// </summary>
    protected   bool            m_bDesignMode;

    /// <summary>
    /// Defaults: values 0 to 10, 11 major ticks, start at position 7 (120°) and stop at position 5
    /// (60°). The range is 360 - 60 = 300, a clockwise arc from lower left to lower right with the
    /// gap at the bottom, giving ticks every 30° labelled 0 through 10.
    /// </summary>
    public  CircularScale()
    {
        m_bDesignMode        =   false;
        m_minValue          =   0m;
        m_maxValue          =   10m;
        m_startPosition     =   7;
        m_stopPosition      =   5;
        m_minAngle          =   30 * m_startPosition - 90;
        m_maxAngle          =   30 * m_stopPosition - 90;
        m_range             =   360 - Math.Abs(m_minAngle - m_maxAngle);
        m_majorTickCount    =   11;
        m_minorTickCount    =   0;
        m_labelPrecision    =   0;
        m_tickLabelColor    =   Color.Black;
        m_font              =   new Font("Arial",8);
        m_defaultLabels     =   new ArrayList(m_majorTickCount);
        m_customLabels      =   new ArrayList(m_majorTickCount);
        m_labelFormat       =   LabelFormat.Default;
            
        // The list is still empty, so its Count differs from 11 and labels are built whatever min
        // and max are.
        UpdateLabels();
    }


    /// <summary>
    /// The caller's major count excludes the end points. Passing 3 stores 5 ticks, which makes 4
    /// gaps of 75° on the 300° arc.
    /// </summary>
    public  CircularScale(decimal minValue, decimal maxValue, int majorTickCount, int minorTickCount, Font labelFont, int precision)
    {
        m_bDesignMode        =   false;
        m_minValue          =   minValue;
        m_maxValue          =   maxValue;
        m_majorTickCount    =   majorTickCount + 2;
        m_minorTickCount    =   minorTickCount;
        m_startPosition     =   7;
        m_stopPosition      =   5;
        m_minAngle          =   30 * m_startPosition - 90;
        m_maxAngle          =   30 * m_stopPosition - 90;
        // With positions fixed at 7 and 5, this wrap formula gives 300, the same result the
        // position setters produce.
        m_range             =   360 - Math.Abs(m_minAngle - m_maxAngle);
        m_font              =   labelFont;
        m_labelPrecision    =   precision;
        m_defaultLabels     =   new ArrayList(m_majorTickCount);
        m_customLabels      =   new ArrayList(m_majorTickCount);
        m_labelFormat       =   LabelFormat.Default;


        UpdateLabels();
    }   

    /// <summary>
    /// Same as the six-argument constructor, with the minor count fixed at zero, so Draw skips
    /// minor ticks.
    /// </summary>
    public  CircularScale(decimal minValue, decimal maxValue, int tickCount, Font labelFont, int precision)
    {
        m_bDesignMode        =   false;
        m_minValue          =   minValue;
        m_maxValue          =   maxValue;
        m_majorTickCount    =   tickCount + 2;
        m_minorTickCount    =   0;
        m_startPosition     =   7;
        m_stopPosition      =   5;
        m_minAngle          =   30 * m_startPosition - 90;
        m_maxAngle          =   30 * m_stopPosition - 90;
        m_range             =   360 - Math.Abs(m_minAngle - m_maxAngle);
        m_font              =   labelFont;
        m_labelPrecision    =   precision;
        m_defaultLabels     =   new ArrayList(m_majorTickCount);
        m_customLabels      =   new ArrayList(m_majorTickCount);
        m_labelFormat       =   LabelFormat.Default;


        UpdateLabels();
    }   


    /// <summary>
    /// Any label format other than Default leaves the label list empty, so DrawLabels draws
    /// nothing. m_bDesignMode keeps the bool default of false.
    /// </summary>
    public  CircularScale(decimal minValue, decimal maxValue, int majorTickCount, int minorTickCount, Font labelFont, int precision, LabelFormat labelFormat)
    {
        m_minValue          =   minValue;
        m_maxValue          =   maxValue;
        m_majorTickCount    =   majorTickCount + 2;
        m_minorTickCount    =   minorTickCount;
        m_startPosition     =   7;
        m_stopPosition      =   5;
        m_minAngle          =   30 * m_startPosition - 90;
        m_maxAngle          =   30 * m_stopPosition - 90;
        m_range             =   360 - Math.Abs(m_minAngle - m_maxAngle);

        m_font              =   labelFont;
        m_labelPrecision    =   precision;
        m_defaultLabels     =   new ArrayList(m_majorTickCount);
        m_customLabels      =   new ArrayList(m_majorTickCount);
        m_labelFormat       =   labelFormat;
        UpdateLabels();
    }   



    [ 
    Description("The scale's starting value")    
    ]
    public decimal MinValue
    {
        get
        { return m_minValue; }
        set
        {
            // Example in design mode: with max 10, setting MinValue to 12 moves max to 13.
            if (m_bDesignMode)
            {
                m_minValue = value;
                if (m_maxValue <= m_minValue)
                {
                    m_maxValue  =   m_minValue + 1;
                }
            }
            else
            {
                m_minValue = value;
            }
            // Labels are rebuilt only while max > min or when the tick count has changed. Otherwise
            // the previous labels stay as they are.
            UpdateLabels();
        }
    }

    [
    Description("The scale's ending value")
    ]
    public decimal MaxValue
    {
        get
        { return m_maxValue; }
        set
        {
            // Example in design mode: with min 0, setting MaxValue to 0 moves min to -1.
            if (m_bDesignMode)
            {
                m_maxValue = value;
                if (m_minValue >= m_maxValue)
                {
                    m_minValue = m_maxValue - 1;
                }
            }
            else
            {
                m_maxValue = value;
            }
            UpdateLabels();
        }
    }


    [
    Description("Number of major ticks between the two end points")
    ]
    public int MajorTickCount
    {
        // Reports only the ticks between the two end points.
        get
        { return m_majorTickCount-2; }
        set
        {
            // A negative value stores 2, meaning only the end points, and reads back as 0. Setting
            // 9 stores 11. Because the new count differs from the list's length, UpdateLabels
            // rebuilds even when max ≤ min.
            if (value < 0)
            {
                m_majorTickCount = 2;
            }
            else
            {
                m_majorTickCount = value+2;
            }    
            UpdateLabels();
        }
    }

    [
    Description("Number of minor ticks between each major tick")
    ]
    public virtual int MinorTickCount
    {
        get
        { return m_minorTickCount; }
        set
        {
            // Negative values are clamped to 0. No label rebuild follows, because labels depend
            // only on major ticks.
            if (value < 0)
            {
                m_minorTickCount = 0;
            }
            else
            {
                m_minorTickCount = value;
            }                
        }
    }

    [
    Description("The position of the scale's starting value")
    ]
    internal Position StartPosition
    {
        get
        {
            return (Position)this.m_startPosition;
        }
        set
        {
            // Values outside 1..12 become 12, the top at 270°. Only positions 1 and 2 produce
            // negative angles (-60 and -30), which are shifted to 300 and 330.
            this.m_startPosition = (int)value;
            if ((this.m_startPosition > 12) || (this.m_startPosition <= 0))
            {
                this.m_startPosition = 12;
            }
            m_minAngle = 30 * m_startPosition - 90;
            if (m_minAngle < 0)
            {
                m_minAngle += 360;  //  compensate for -90 start conversion
            }
            
            // If the end angle lies beyond the start, the sweep is the direct difference;
            // otherwise it wraps. Start 9 (180°) to stop 3 (0°) gives 360 - 180 = 180, across the
            // top. Start 3 to stop 9 gives 180, across the bottom. Equal positions give a full
            // 360.
            if (m_maxAngle > m_minAngle)
            {
                m_range = m_maxAngle - m_minAngle;
            }
            else
            {
                m_range = 360 - Math.Abs(m_minAngle - m_maxAngle);
            }
        }
    }

    [
    Description("The position of the scale's ending value")
    ]
    internal Position StopPosition
    {
        get
        {
            return (Position)this.m_stopPosition;
        }
        set
        {
            // Mirrors StartPosition for the end. Each setter recomputes m_range from the other
            // end's current angle, so the order in which the two are set does not change the final
            // range.
            this.m_stopPosition = (int)value;
            if ((this.m_stopPosition > 12) || (this.m_stopPosition <= 0))
            {
                this.m_stopPosition = 12;
            }
            m_maxAngle = 30 * m_stopPosition - 90;
            if (m_maxAngle < 0)
            {
               m_maxAngle += 360;  //  compensate for -90 start conversion
            }
            if (m_maxAngle > m_minAngle)
            {
                m_range = m_maxAngle - m_minAngle;
            }
            else
            {
                m_range = 360 - Math.Abs(m_minAngle - m_maxAngle);
            }
        }
    }




    [
    Description("Font used for the scale's labels")
    ]
    public Font LabelFont
    {
        // Does not rebuild labels. Label widths are measured from m_font at draw time.
        get
        { return m_font; }
        set
        { m_font = value; }
    }

    [
    Description("Number of significant digits displayed by tick labels")
    ]
    public int LabelPrecision
    {
        get
        { return m_labelPrecision; }
        set
        {
            // Sets the decimals of the "f" format, for example 2 gives "{0:f2}" and 2.5 shows as
            // "2.50", formatted with the current culture.
            m_labelPrecision = value;
            UpdateLabels();
        }
    }

    /// <summary>
    /// Stores the angle directly without recomputing m_range or the positions, so Range keeps the
    /// sweep from the last position change.
    /// </summary>
    internal float MinAngle
    {
        get
        { return m_minAngle; }
        set
        { m_minAngle = value; }
    }

    internal float MaxAngle
    {
        get
        { return m_maxAngle; }
        set
        { m_maxAngle = value; }
    }

    internal float Range { get { return m_range; } }

    /// <summary>
    /// Sets the value without the design-mode adjustment of the other end, then rebuilds the
    /// labels.
    /// </summary>
    internal decimal minValue
    {
        get
        { return m_minValue; }
        set
        {
            m_minValue = value;
            UpdateLabels();
        }
    }

    [
    Description("The scale's ending value")
    ]
    internal decimal maxValue
    {
        get
        { return m_maxValue; }
        set
        {
            m_maxValue = value;
            UpdateLabels();
        }
    }

    /// <summary>
    /// Read only by the MinValue and MaxValue setters.
    /// </summary>
    internal bool DesignMode
    {
        get
        { return m_bDesignMode; }
        set
        {
            m_bDesignMode = value;
        }
    }

    /// <summary>
    /// The center comes from rc, not from radius. Ticks use the input color darkened by 100 per
    /// channel and clamped at 0, with full alpha, so (200,150,50) becomes (100,50,0). Radius above
    /// 25 uses full ticks, 21 to 25 uses medium ticks, and 20 or less draws small ticks only,
    /// without minor ticks or labels, and returns false.
    /// </summary>
    public virtual bool Draw(Graphics g, int radius, Rectangle rc, Color color)
    {
        Point   centerPoint     =   Point.Empty;

        centerPoint.X = rc.X + rc.Width/2;
        centerPoint.Y = rc.Y + rc.Height/2;

        Color   curColor        =   Color.FromArgb(255,Math.Max(color.R - 100,0),Math.Max(color.G - 100,0),Math.Max(color.B - 100,0));
        if (radius > 25)
        {
            // Minor ticks go first so the larger major dots paint over the positions they share.
            if (m_minorTickCount > 0)
            {
                DrawMinorTicks(g, radius, rc, centerPoint, curColor);
            }
            DrawMajorTicks(g,radius, rc, centerPoint, curColor);
            DrawLabels(g,radius, centerPoint,rc);
            return true;
        }
        else if (radius > 20)
        {
            if (m_minorTickCount > 0)
            {
                DrawMinorTicks(g, radius, rc, centerPoint, curColor);
            }
            DrawMediumMajorTicks(g,radius, rc, centerPoint, curColor);
            DrawLabels(g, radius, centerPoint, rc);
            return true;
        }
        else
        {
            DrawSmallMajorTicks(g, radius, rc, centerPoint, curColor);
        }

        return false;
    }

    public  virtual void    DrawValue(Graphics g, int radius, Rectangle rc,Color color)
    {
        Point   centerPoint     =   Point.Empty;

        radius  +=  Math.Max((int)(.65 * radius),10);   //  for the new hand size
        if (radius % 2 == 0)
        {
            radius++;
        }

        centerPoint.X = rc.X + rc.Width/2;  //  offset from the left side of the rect
        centerPoint.Y = rc.Y + rc.Height/2; 
    }



    /// <summary>
    /// "tickLength" is the distance from the center of the dot ring, outside radius: r = 40 gives
    /// 52, with dot width max(5.2, 6) = 6. Dividing the range by count - 1 puts the first dot at
    /// m_minAngle and the last at m_minAngle + m_range.
    /// </summary>
    protected virtual void    DrawMajorTicks(Graphics g, int radius, Rectangle rc,Point centerPoint,  Color color)
    {
        float       tickLength      =   radius + Math.Max(.30f * radius,4);  
        RectangleF  rcTick  =   RectangleF.Empty;
        float       interval        =   this.m_range/(this.m_majorTickCount-1);
        float       startAngle      =   this.m_minAngle;
        PointF      center;
        float       tickWidth       =   Math.Max(.13f * radius,6);
        for (int x = 0; x < m_majorTickCount ; x++)
        {
            center          =   CalculatePointOnScale(tickLength, startAngle, centerPoint);
            rcTick.X        =   center.X - tickWidth / 2;
            rcTick.Y        =   center.Y - tickWidth / 2;
            rcTick.Width   =   tickWidth;
            rcTick.Height  =    tickWidth;

            // Dots in the right half (angle above 270 or below 90; angles past 360 also pass) are
            // nudged 1 px right.
            if ((startAngle > 270) || (startAngle < 90))
            {
                rcTick.Offset(1,0);
            }

            // tickWidth is at least 6 here, so the white disc is always drawn. Shrinking keeps the
            // top-left corner, so the white shows as a 1 px rim on the right and bottom of each
            // colored dot.
            if (tickWidth > 2)
            {
                g.FillEllipse(Brushes.White,rcTick);
                rcTick.Width   -=  (float)1;
                rcTick.Height  -=  (float)1;
            }

            g.FillEllipse(new SolidBrush(color), rcTick);

            startAngle += interval;
        }
    }

    /// <summary>
    /// For radii 21 to 25 the ring sits 6.3 to 7.5 px beyond the radius, because 0.3r exceeds 5.
    /// Dot width is fixed at 5.
    /// </summary>
    protected virtual void    DrawMediumMajorTicks(Graphics g, int radius, Rectangle rc, Point centerPoint, Color color)
    {
        float       tickLength      =   radius + Math.Max(.30f * radius,5);  
        RectangleF  rcTick  =   RectangleF.Empty;
        float       interval        =   this.m_range/(this.m_majorTickCount-1);
        float       startAngle      =   this.m_minAngle;
        PointF      center;
        float       tickWidth       =        5;
        for (int x = 0; x < m_majorTickCount ; x++)
        {
            center          =   CalculatePointOnScale(tickLength, startAngle, centerPoint);
            rcTick.X        =   center.X - tickWidth / 2;
            rcTick.Y        =   center.Y - tickWidth / 2;
            rcTick.Width   =   tickWidth;
            rcTick.Height  =    tickWidth;
            if ((startAngle > 270) || (startAngle < 90))
            {
                rcTick.Offset(1,0);
            }

            g.FillEllipse(Brushes.White,rcTick);
            rcTick.Width   -=  (float)1;
            rcTick.Height  -=  (float)1;

            g.FillEllipse(new SolidBrush(color), rcTick);

            startAngle += interval;
        }
    }


    /// <summary>
    /// The ring is r + max(0.4r, 7), so r = 20 gives 28 and r = 10 gives 17. Here the 1 px nudge
    /// comes after the shrink, which moves the dot the same way.
    /// </summary>
    protected virtual void    DrawSmallMajorTicks(Graphics g, int radius, Rectangle rc,Point centerPoint,  Color color)
    {
        float       tickLength      =   radius + Math.Max(.40f * radius,7);  
        RectangleF  rcTick  =   RectangleF.Empty;
        float       interval    =   this.m_range/(this.m_majorTickCount-1);
        float       startAngle  =   this.m_minAngle;
        PointF      center;
        float       tickWidth       =        4;
        for (int x = 0; x < m_majorTickCount ; x++)
        {
            center          =   CalculatePointOnScale(tickLength, startAngle, centerPoint);
            rcTick.X        =   center.X - tickWidth / 2;
            rcTick.Y        =   center.Y - tickWidth / 2;
            rcTick.Width   =   tickWidth;
            rcTick.Height  =    tickWidth;

            g.FillEllipse(Brushes.White,rcTick);
            rcTick.Width   -=  (float)1;
            rcTick.Height  -=  (float)1;
            if ((startAngle > 270) || (startAngle < 90))
            {
                rcTick.Offset(1,0);
            }

            g.FillEllipse(new SolidBrush(color), rcTick);

            startAngle += interval;
        }
    }

    protected virtual void    DrawMinorTicks(Graphics g, int radius, Rectangle rc,Point centerPoint,Color color)
    {
        float       tickLength      =   radius + Math.Max(.30f * radius,4);  
        // Counts every subdivision point, including those under major ticks. With 4 minor and 11
        // major ticks, (4+1)*10+1 = 51 dots lie 6° apart, and every fifth coincides with a major
        // dot on the same ring.
        int         tickCount       =  (m_minorTickCount + 1) * (m_majorTickCount - 1) + 1;
        RectangleF  rcTick  =   RectangleF.Empty;
        float       interval    =   this.m_range/(tickCount-1);
        float       startAngle  =   this.m_minAngle;
        PointF      center;
        float       tickWidth       =   2;
        for (int x = 0; x < tickCount ; x++)
        {
            center          =   this.CalculatePointOnScale(tickLength, startAngle, centerPoint);
            rcTick.X        =   center.X - tickWidth / 2;
            rcTick.Y        =   center.Y - tickWidth / 2;
            rcTick.Width   =   tickWidth;
            rcTick.Height  =    tickWidth;

            g.FillEllipse(new SolidBrush(color),rcTick);

            startAngle += interval;
        }
    }

    /// <summary>
    /// Inflates the rectangle by max(0.3r, 4) + 1 on each side and draws the scale's whole sweep
    /// with a pen of alpha 100 and width thickness. The start and sweep follow the same clockwise
    /// convention as the ticks.
    /// </summary>
    protected       virtual void    DrawArc(Graphics g, int radius, Rectangle   rc,Point centerPoint, Color color,int thickness)
    {
        //  rc is passed by value (no ref involved)
        float   rectangleInflation  =   Math.Max(.30f * radius,4) + 1;
        // The implicit Rectangle-to-RectangleF conversion gives a separate copy, so Inflate leaves
        // rc unchanged.
        RectangleF  rcTemp = rc;
        rcTemp.Inflate(rectangleInflation,rectangleInflation);

        float   startingAngle   =   m_minAngle;
        float   sweepAngle      =   m_range;
        
        Color   arcColor    =   GDIHelper.LightenBy(color,64);
        g.DrawArc(new Pen(Color.FromArgb(100,arcColor),thickness),rcTemp,startingAngle,sweepAngle);
    }



    protected   virtual void    DrawMinorTicks(Graphics g, int radius, Rectangle rc)
    {

    }

    protected  virtual void DrawLabels(Graphics g,int radius,Point centerPoint, Rectangle rc)
    {
        // Nothing is drawn until UpdateLabels has filled the list, which needs max > min or a
        // changed tick count.
        if (m_defaultLabels.Count > 0)
        {
            // Labels sit outside the dots: r = 40 puts them at 68 from the center, against 52 for
            // the major ticks. Every box has the widest label's width (with GetMaxLabelSize's
            // margin) and the font height, so centered text lines up.
            float   tickLength  =   radius +  Math.Max(.70f * radius,10);
            RectangleF  rcLabel  =   RectangleF.Empty;

            float   interval    =   this.m_range / (this.m_majorTickCount -1);
            float   startAngle  =   this.m_minAngle;

            PointF      center;
            StringFormat    format  =   new StringFormat();
            format.Alignment        = StringAlignment.Center;

            SizeF   maxLabelSize    =   SizeF.Empty;
            maxLabelSize.Width      =   GetMaxLabelSize(g);
            maxLabelSize.Height     =   m_font.Height;

            SolidBrush  color           =   new SolidBrush(Color.FromArgb(200,m_tickLabelColor));
            for (int x = 0; x <  m_majorTickCount  ; x++)
            {
                center      =   CalculatePointOnScale(tickLength, startAngle, centerPoint);
                // Once filled under Default format, the list holds exactly m_majorTickCount
                // entries for a stored count of two or more, since UpdateLabels rebuilds whenever
                // the lengths differ.
                TickLabel   curTickLabel            =   (TickLabel)m_defaultLabels[x];
                string      myString = curTickLabel.Label;


                rcLabel.X    =   center.X - (maxLabelSize.Width / 2);
                rcLabel.Y    =   center.Y - (maxLabelSize.Height / 2);
                rcLabel.Width=   maxLabelSize.Width;
                rcLabel.Height=  maxLabelSize.Height;
                // Draws a WhiteSmoke copy shifted one pixel right and down, then the colored text
                // at the original spot, so a light shadow shows behind it.
                rcLabel.Offset(1,1);
                g.DrawString(myString,m_font,Brushes.WhiteSmoke,rcLabel,format);
                rcLabel.Offset(-1,-1);
                g.DrawString(myString,m_font,color,rcLabel,format);

                startAngle  +=  interval;
            }
        }

    }

    /// <summary>
    /// Integer variant: the offsets are truncated toward zero. One subtraction brings angles up to
    /// 720 into 0..360. Example: radius 52 at 420° uses 60°, cos 0.5 and sin 0.866, giving (cx +
    /// 26, cy + 45).
    /// </summary>
    protected  Point   CalculatePointOnScale(int radius, float angle, Point centerPoint)
    {
        Point   pt                  =   Point.Empty;

        float   tmpAngle            =   angle;
        if (tmpAngle > 360)
        {
            tmpAngle -= 360;
        }
        float   radAngle            =   tmpAngle * (float)(Math.PI/180);
        float   cosine              =   (float)Math.Cos(radAngle);
        float   sine                =   (float)Math.Sin(radAngle);

        pt.X    =   centerPoint.X + (int)(radius * cosine);
        pt.Y    =   centerPoint.Y + (int)(radius * sine);

        return      pt;
    }

    /// <summary>
    /// Float variant used by all the drawing code; it keeps the fractional offsets. Point.Empty
    /// converts implicitly to PointF.
    /// </summary>
    protected  PointF   CalculatePointOnScale(float radius, float angle, Point centerPoint)
    {
        PointF  pt                  =   Point.Empty;

        float   tmpAngle            =   angle;
        if (tmpAngle > 360)
        {
            tmpAngle -= 360;
        }
        float   radAngle            =   tmpAngle * (float)(Math.PI/180);
        float   cosine              =   (float)Math.Cos(radAngle);
        float   sine                =   (float)Math.Sin(radAngle);

        pt.X    =   centerPoint.X + radius * cosine;
        pt.Y    =   centerPoint.Y + radius * sine;

        return      pt;
    }

    /// UpdateLabels - Updates default labels based on new parameter values
    protected void  UpdateLabels()
    {
    
        // Any other label format leaves the list untouched. Under Default, the list is rebuilt
        // when the range is positive or its length no longer matches the tick count.
        if ((m_labelFormat == LabelFormat.Default) && (m_maxValue > m_minValue || m_defaultLabels.Count != m_majorTickCount) )
        {
            // Builds a composite format such as "{0:f2}" for precision 2.
            string      specifier       =   string.Format("0:f{0}",m_labelPrecision);
            string      myFormat        =   "{" + specifier + "}";

            // The list is cleared before refilling so it ends with exactly one entry per major
            // tick.
            m_defaultLabels.Clear();
            string      labelText       =   string.Format(myFormat,m_minValue);    //  add min label
            m_defaultLabels.Add(new TickLabel((double)m_minValue,labelText));
            // The loop runs count - 2 times, so with the two end labels the list gets count
            // entries. The step is computed in decimal and then converted to double. Example: 0 to
            // 1 with 4 ticks gives a step of 1/3 and labels "0.00", "0.33", "0.67", "1.00" at
            // precision 2.
            for (int x = 1 ; x <= m_majorTickCount-2; x++)
            {
                double  tmpValue    =   (double)(x*((m_maxValue - m_minValue)/(m_majorTickCount-1)));
                tmpValue            +=  (double)m_minValue;
                
                labelText           =   string.Format(myFormat,tmpValue);

                m_defaultLabels.Add(new TickLabel(tmpValue,labelText));
            }       
            labelText               =   string.Format(myFormat,m_maxValue);    //  add max label
            m_defaultLabels.Add(new TickLabel((double)m_maxValue,labelText));
        }
    }

    /// <summary>
    /// Measures each label with the current font and returns the widest plus 10%. An empty list
    /// returns 0.
    /// </summary>
    internal float GetMaxLabelSize(Graphics g)
    {
        float       maxSize     =   0;
        float       size        =   0;
        string      testString  =   string.Empty;
        foreach(TickLabel   label in m_defaultLabels)
        {
            testString  =   label.Label;
            size        =   g.MeasureString(testString,m_font).Width;
            if (size > maxSize)
            {
                maxSize =   size;
            }
        }

        maxSize *=  (float)1.1;

        return maxSize;
    }

    /// <summary>
    /// Returns the names of the public properties in a fixed order, as a new array on each call.
    /// The derived class returns a longer list.
    /// </summary>
    internal virtual string[]  GetNames()
    {
        string[]        controls    =   new string[]{
                                                       "MinValue",
                                                       "MaxValue",
                                                       "MajorTickCount",
                                                       "MinorTickCount",
                                                       "LabelPrecision",
                                                       "LabelFont"};
        return controls;
    }

    /// <summary>
    /// A negative result is shifted up once: -π/2 gives -90, then 270. Inputs down to -2π therefore
    /// land in 0..360.
    /// </summary>
    internal float RadiansToDegrees(float rads)
    {
        float degrees =   (float)(rads * (180/Math.PI));
        if (degrees < 0)
        {
            degrees +=  360;
        }
        return    (degrees);
    }

    /// <summary>
    /// A result above π is shifted down once, so 270 gives 3π/2 and then -π/2. Inputs from 0 to 360
    /// land in (-π, π], and 180 stays π.
    /// </summary>
    internal float DegreesToRadians(float degrees)
    {
        float rads =   (float)(degrees * (Math.PI/180));
        if (rads > Math.PI)
        {
            rads    -=  (float)(2 * Math.PI);
        }
        return rads;            
    }
}

/// <summary>
/// Extends the scale with straight line ticks in separate major and minor colors, plus translucent
/// arcs marking the low and high alarm regions. Its Draw sizes everything from the rectangle and
/// stores the center and inner radius for the CenterPoint and Radius properties.
/// </summary>
[
TypeConverter(typeof(AlarmedCircularScaleTypeConverter))
]
public class AlarmedCircularScale : CircularScale
{
    /// <summary>
    /// Alarm values are in scale units. At draw time the alarm colors' alpha is replaced by 120.
    /// </summary>
    private     bool    m_bLowAlarmEnable;
    private     bool    m_bHighAlarmEnable;

    private     decimal m_lowAlarmValue;
    private     decimal m_highAlarmValue;

    private     Color   m_lowAlarmColor;
    private     Color   m_highAlarmColor;

    private     Color   m_majorTickColor;
    private     Color   m_minorTickColor;

    /// <summary>
    /// Written by each Draw call and read through CenterPoint and Radius.
    /// </summary>
    private     Point   m_centerPoint;

    private     int     m_radius;
    /// <summary>
    /// The base parameterless constructor runs first, so its value range, positions, font, black
    /// label color and labels apply. This constructor adds black ticks and disabled blue and red
    /// alarms at 2.5 and 7.5.
    /// </summary>
    public AlarmedCircularScale()
    {
        //Draw Defaults
        m_minorTickColor    =   Color.Black;
        m_majorTickColor    =   Color.Black;

        //  Set to Defaults
        m_lowAlarmColor     =   Color.Blue;
        m_highAlarmColor    =   Color.Red;
        m_centerPoint       =   Point.Empty;
        m_bLowAlarmEnable   =   false;
        m_bHighAlarmEnable  =   false;
        m_lowAlarmValue     =   2.5m;
        m_highAlarmValue    =   7.5m;
    }   

    /// <summary>
    /// The base parameterless constructor also runs before this one, so the label color stays black
    /// and design mode stays off. The fields below then overwrite its values. Fresh label lists are
    /// allocated, so UpdateLabels builds from an empty list.
    /// </summary>
    public AlarmedCircularScale(decimal minValue, decimal maxValue, int majorTickCount, int minorTickCount, Font labelFont, int precision, int startPosition, int stopPosition, Color majorTickColor, Color minorTickColor, bool lowAlarmEnable, bool highAlarmEnable, decimal lowAlarmValue, decimal highAlarmValue, Color lowAlarmColor, Color highAlarmColor)
    {
        m_minValue          =   minValue;
        m_maxValue          =   maxValue;
        m_majorTickCount    =   majorTickCount + 2;
        m_minorTickCount    =   minorTickCount;
        m_startPosition     =   startPosition;
        m_stopPosition      =   stopPosition;
        m_majorTickColor        =    majorTickColor;
        m_minorTickColor        =   minorTickColor;
        m_bLowAlarmEnable   =   lowAlarmEnable;
        m_bHighAlarmEnable  =   highAlarmEnable;
        m_lowAlarmValue     =   lowAlarmValue;
        m_highAlarmValue    =   highAlarmValue;
        m_lowAlarmColor     =   lowAlarmColor;
        m_highAlarmColor    =   highAlarmColor;
        // Angles come straight from the clock positions with no range check. The range follows
        // the position setters' rule.
        m_minAngle          =   30 * m_startPosition - 90;
        m_maxAngle          =   30 * m_stopPosition - 90;
        m_range             =   (m_maxAngle > m_minAngle) ? m_maxAngle - m_minAngle : 360 - Math.Abs(m_minAngle - m_maxAngle);
        m_font              =   labelFont;
        m_labelPrecision    =   precision;
        m_defaultLabels     =   new ArrayList(m_majorTickCount);
        m_customLabels      =   new ArrayList(m_majorTickCount);
        m_labelFormat       =   LabelFormat.Default;
            

        UpdateLabels();
    }   

    /// <summary>
    /// Example: rc 200x200 at the origin with a widest label of 30 shrinks by 15 to 170 wide, then
    /// by 20/4 = 5 to 160. That gives localRadius 80, m_radius 60, center (100,100), alarm and
    /// minor ticks 10 wide, and major ticks from 60 to 80. Alarms come first so the ticks paint
    /// over the bands. Labels use the caller's radius, not localRadius.
    /// </summary>
    public override bool    Draw(Graphics g, int radius, Rectangle rc, Color color)
    {       
        int     reduceRect      =   (int)(GetMaxLabelSize(g)/2);
        Rectangle   localRect   =   rc;
        localRect.Inflate(-reduceRect,-reduceRect);

        int     circle          =   (int)(.10 * rc.Width);
        localRect.Inflate(-circle/4,-circle/4);
        int     localRadius     =   localRect.Width/2;
        m_radius                =   (int)(.75 * localRadius);

        m_centerPoint.X         =   localRect.X + localRect.Width/2;
        m_centerPoint.Y         =   localRect.Y + localRect.Height/2;

        DrawAlarms(g,localRadius,localRect,m_centerPoint,circle/2);

        if (m_minorTickCount > 0)
        {
            DrawMinorTicks(g,localRadius,localRect,m_centerPoint,circle/2);
        }
        DrawMajorTicks(g,localRadius,localRect,m_centerPoint,circle);
        Rectangle    rcNew      =   rc;
        rcNew.Inflate(-reduceRect,-reduceRect);
        DrawLabels(g,radius,m_centerPoint,rcNew);

        return true;

    }

    /// <summary>
    /// This takes an int length instead of a Color, so it is a new overload rather than an
    /// override. Each tick is a 1 px line from 0.75 of the radius outward by tickLength, and the
    /// pen is disposed afterwards.
    /// </summary>
    protected   void    DrawMinorTicks(Graphics g, int radius, Rectangle rc,Point centerPoint,int tickLength)
    {
        float   startRadius     =   .75f * radius;
        int     tickCount       =   (m_minorTickCount+1) * (m_majorTickCount-1)+1 ;
        float   startAngle      =   m_minAngle;
        float   interval        =   m_range/(tickCount-1);
        PointF   ptStart;
        PointF   ptEnd;
        Pen     tickPen         =   new Pen(m_minorTickColor,1);

        for (int x = 0; x < tickCount ; x++)
        {
            ptStart         =   CalculatePointOnScale(startRadius, startAngle, centerPoint);
            ptEnd           =   CalculatePointOnScale(startRadius + tickLength, startAngle, centerPoint);

            g.DrawLine(tickPen,ptStart,ptEnd);

            startAngle      +=  interval;
        }

        tickPen.Dispose();
    }

    /// <summary>
    /// Same layout as the minor lines, with a 2 px pen in the major tick color, one line per stored
    /// major tick including both ends.
    /// </summary>
    protected   void    DrawMajorTicks(Graphics g, int radius, Rectangle rc,Point centerPoint, int tickLength)
    {
        float   startRadius     =   .75f * radius;
        float   startAngle      =   m_minAngle;
        float   interval        =   this.m_range/(m_majorTickCount-1);
        PointF   ptStart;
        PointF   ptEnd;
        Pen     tickPen         =   new Pen(m_majorTickColor,2);
        for (int x = 0; x < m_majorTickCount ; x++)
        {
            ptStart         =   CalculatePointOnScale(startRadius, startAngle, centerPoint);
            ptEnd           =   CalculatePointOnScale(startRadius + tickLength, startAngle, centerPoint);

            g.DrawLine(tickPen,ptStart,ptEnd);

            startAngle      +=  interval;
        }

        tickPen.Dispose();
    }


    /// <summary>
    /// The widest label is centered at radius; narrower ones move inward by half the width
    /// difference. For example, widest 30 and own 10 gives radius - 10. Each box is the label's own
    /// measured width, with no shadow, in the major tick color at alpha 200.
    /// </summary>
    protected  override  void DrawLabels(Graphics g,int radius,Point centerPoint, Rectangle rc)
    {

        if (m_defaultLabels.Count > 0)
        {
            float   tickLength  =   radius;
            RectangleF  rcLabel  =   RectangleF.Empty;

            float   interval    =   this.m_range / (this.m_majorTickCount -1);
            float   startAngle  =   this.m_minAngle;

            PointF      center;
            StringFormat    format  =   new StringFormat();
            format.Alignment    = StringAlignment.Center;

            SizeF   labelSize    =   SizeF.Empty;
            float   maxLabelSize    =   this.GetMaxLabelSize(g);
            labelSize.Height     =   m_font.Height;

            SolidBrush  tickMarkColor           =   new SolidBrush(Color.FromArgb(200,m_majorTickColor));
            for (int x = 0; x <  m_majorTickCount ; x++)
            {
                TickLabel   curTickLabel            =   (TickLabel)m_defaultLabels[x];
                string      labelText               =   curTickLabel.Label;
                labelSize.Width                     =   g.MeasureString(labelText,m_font).Width;

                center      =   CalculatePointOnScale(tickLength - (maxLabelSize - labelSize.Width)/2, startAngle, centerPoint);

                rcLabel.X    =   center.X - (labelSize.Width / 2);
                rcLabel.Y    =   center.Y - (labelSize.Height / 2);
                rcLabel.Width=   labelSize.Width;
                rcLabel.Height=  labelSize.Height;

                g.DrawString(labelText,m_font,tickMarkColor,rcLabel,format);

                startAngle  +=  interval;
            }
        }

    }

    /// <summary>
    /// Example: scale 0 to 10, m_minAngle 120, range 300. Low 2.5 gives fraction 0.25, end angle
    /// 195 and a 75° arc from 120. High 7.5 gives begin angle 345 and a 75° arc to 60 (420). The
    /// pen width tickLength makes each arc a band.
    /// </summary>
    protected virtual   void    DrawAlarms(Graphics g, int radius, Rectangle rc,Point centerPoint, int tickLength)
    {
        Rectangle   localRc     =   GDIHelper.InflateRectangle(rc,-10,-10);
        // Drawn only if enabled, below the high alarm, and above the scale minimum.
        if (m_bLowAlarmEnable && (m_lowAlarmValue < m_highAlarmValue) && (m_lowAlarmValue  > m_minValue))
        {
            float       fractional          =   (float)Math.Abs((m_lowAlarmValue - m_minValue) / (m_maxValue - m_minValue));
            float       endAngle            =   m_minAngle + (fractional * m_range);

            Pen         lowPen              =   new Pen(Color.FromArgb(120,m_lowAlarmColor),tickLength);

            // This equals fraction * range; adding 360 only changes a negative result.
            float       sweepAngle          =   endAngle - m_minAngle;
            if (sweepAngle < 0)
            {
                sweepAngle  +=  360;
            }

            g.DrawArc(lowPen,localRc,m_minAngle,sweepAngle);
            lowPen.Dispose();
        }
        // Drawn only if enabled, above the low alarm, and below the scale maximum.
        if (m_bHighAlarmEnable && (m_highAlarmValue > m_lowAlarmValue) && ( m_highAlarmValue < m_maxValue))
        {
            float   fractional      =   (float)Math.Abs((m_highAlarmValue - m_minValue) / (m_maxValue - m_minValue));
            float   beginAngle      =   m_minAngle + (fractional * m_range);

            Pen     highPen         =   new Pen(Color.FromArgb(120,m_highAlarmColor),tickLength);
            // Runs from the alarm angle to the scale end. With an end of 60 and a begin of 345,
            // the difference is -285, which wraps to 75.
            float   range           =   m_maxAngle - beginAngle;
            if (range < 0)
            {
                range   +=  360;
            }
            g.DrawArc(highPen,localRc,beginAngle,range);

            highPen.Dispose();
        }
    }

    internal  override string[]  GetNames()
    {
        string[]    controls    =   new string[]{
                                                   "MinValue",
                                                   "MaxValue",
                                                   "StartPosition",
                                                   "StopPosition",
                                                   "MajorTickCount",
                                                   "MinorTickCount",
                                                   "MajorTickColor",
                                                   "MinorTickColor",
                                                  "LowAlarmEnable",
                                                  "LowAlarmValue",
                                                  "LowAlarmColor",
                                                  "HighAlarmEnable",
                                                  "HighAlarmValue",
                                                  "HighAlarmColor",
                                                  "LabelPrecision",
                                                  "LabelFont"};
        return controls;
    }
    /// <summary>
    /// Unlike the base setter, this stores the value as given. Draw's &gt; 0 check skips minor
    /// ticks for zero or negative counts.
    /// </summary>
    [
    Browsable(true),
    Description("The number of minor ticks between each major tick")
    ]
    public override int MinorTickCount
    {
        get
        { return m_minorTickCount; }
        set
        { m_minorTickCount = value; }
    }

    /// <summary>
    /// The alarm setters do no validation; DrawAlarms checks the enable flags and value order when
    /// it draws.
    /// </summary>
    [
    Description("Enables or disables the low alarm display")    
    ]
    public bool LowAlarmEnable
    {
        get
        { return m_bLowAlarmEnable; }
        set
        { m_bLowAlarmEnable = value; }
    }

    [
    Description("Enables or disables the high alarm display")    
    ]
    public bool HighAlarmEnable
    {
        get
        { return m_bHighAlarmEnable; }
        set
        { m_bHighAlarmEnable = value; }
    }

    [
    Description("The value used for the low alarm")    
    ]
    public decimal LowAlarmValue
    {
        get
        { return m_lowAlarmValue; }
        set
        { m_lowAlarmValue = value; }
    }

    [
    Description("The value used for the high alarm")    
    ]
    public decimal HighAlarmValue
    {
        get
        { return m_highAlarmValue; }
        set
        { m_highAlarmValue = value; }
    }

    [
    Description("The color used for the low alarm")    
    ]
    public Color LowAlarmColor
    {
        get
        { return m_lowAlarmColor; }
        set
        { m_lowAlarmColor = value; }
    }

    [
    Description("The color used for the high alarm")    
    ]
    public Color HighAlarmColor
    {
        get
        { return m_highAlarmColor; }
        set
        { m_highAlarmColor = value; }
    }

    [
    Description("The color used for the minor ticks")    
    ]
    public Color MinorTickColor
    {
        get
        { return m_minorTickColor; }
        set
        { m_minorTickColor = value; }
    }

    [
    Description("The color used for the major ticks")    
    ]
    public Color MajorTickColor
    {
        get
        { return m_majorTickColor; }
        set
        { m_majorTickColor = value; }
    }

    /// <summary>
    /// Both hold the values from the last Draw call; before the first call they are Point.Empty and
    /// 0.
    /// </summary>
    internal Point CenterPoint { get { return m_centerPoint; } }

    internal int Radius { get { return m_radius; } }

}

}
