/*
 * Declares the option lists shared by the controls, each a plain enum with no behavior. Members
 * number from zero in declared order, except Position, which starts at 1 so OneOClock through
 * TwelveOClock are 1 to 12, and Resolution, which starts at 3 so ThreeAndHalf through SixAndHalf
 * are 3 to 6. Because AutoScale lists Max first, a field of that type that is never assigned holds
 * Max, not None. The bar chart compares AutoScale members by name, treats anything but None as
 * autoscaling, and its bool AutoScale property only ever writes Max or None.
 */
namespace TalroRix.VI
{	
	/// <summary> 
	/// Note that for historical reasons, the numeric values of the following 
	/// enum elements are backward from the visual order.
	/// </summary>
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum AutoScale { Max, Min, Both, None }

	/// <summary> 
	/// constant used by other controls.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum AxisPlacement{ Top, Bottom, Right, Left }//0,1,2,3

    /// <summary> 
    /// A clustered bar chart shows bars side-by-side for each series value.
    /// A stacked bar chart shows the series values as segments of one bar for each x value.
    /// A stacked bar chart with error assumes a max and min range is provided as part of the series values. 
    /// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum BarChartMode { Clustered, Stacked, StackedWithError }

	/// <summary> 
	/// Used in style factories to decouple UI objects from
	/// the vi-objects they represet.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum BarStyle{ Solid, Hatched }

	/// <summary> 
	/// Constant used by other controls.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum Border{ None, Raised, Sunken, Flat, Etched } //0,1,2,3,4

    /// <summary> 
    /// Constant used by other controls.
    /// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum CaptionPlacement{ Top, Bottom }

	/// <summary> 
	/// constant used by other controls.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum ControlSurface{ Flat, Highlighted } //0,1

	/// <summary> 
	/// Used to decouple other controls from the ui objects.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum DataTransferDirection { ToControl, ToEditor }

    /// <summary> 
    /// constant used by other controls.
    /// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum DateLabelFormat{Time_HHMM, Time_HHMMSS, Date_mmdd}

	/// <summary> 
	/// constant used by other controls.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum Direction{ CounterClockWise, ClockWise, Up, Down}

    /// <summary>
    /// Used to decouple other controls from the UI objects.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum DrawingOptions { Lines, Symbols, Both }

	/// <summary> 
	///  Used in style factories to decouple UI objects from
	///  the vi-objects they represent.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum Effect3D{ Sunken, Raised }

	/// <summary> 
	/// Constant used by other controls to decouple them from the vi-objects.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum InputType{ Analog, Digital }

	/// <summary> 
	/// Constant used by other controls.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum LabelFormat{ Default, Custom }

    /// <summary>
    /// Bottom is member 0, so a LegendPlacement field that is never assigned means Bottom. Right
    /// and Left follow in declared order, and code that stores or compares these as integers
    /// depends on that order, so new members keep existing numbers only if they are added at the
    /// end.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum LegendPlacement{ Bottom, Right, Left } //0,1,2

	/// <summary> 
	/// constant used by other controls to decouple from all the vi-objects. 
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum Movement{ Continuous, Discrete } // 0,1

    /// <summary> 
    /// Used to describe a clock position.  
    /// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum Position{ OneOClock=1, TwoOClock, ThreeOClock, FourOClock, FiveOClock, SixOClock, SevenOClock, EightOClock, NineOClock, TenOClock, ElevenOClock, TwelveOClock}
			
    /// <summary>
    /// A three and a half position on the analog meter.  later as it evolves we should
    /// use this for the multi-turn pots.  otherwise change to a more saying name.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum Resolution{ThreeAndHalf=3, FourAndHalf, FiveAndHalf, SixAndHalf}

	/// <summary> 
	/// A constant used to communicate the shape of a control.
	/// </summary> 
    [System.Reflection.Obfuscation(Exclude = true)]
	public enum Shape3D{ Circular, Rectangular } //0,1

    /// <summary>
    /// Constant used by other controls.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum Symbol{Diamond, Circle, Square, Triangle, InvertedTriangle}
	
    /// <summary>
    /// How to display 3d Text.    Flat, Sinken or Raised    , default is -->Flat.
    /// </summary>
    [System.Reflection.Obfuscation(Exclude = true)]
    public enum TextDisplayStyle{Flat, Sunken, Raised}
} //end namespace
