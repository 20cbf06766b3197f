/*
 * Base control for value displays, built around a decimal value with input, internal, output and
 * previous copies. Setting InputValue moves the value through those copies, repaints and reports
 * the change by name. The class also holds the caption, read-only value display, border, movement,
 * step size and surface style, and most setters repaint at once. It registers an input pin and an
 * output pin on construction, and raises DataReady when asked to generate data events. The
 * rectangle helpers give subclasses a shared layout for the caption and value text when they
 * paint.
 */
using System;
using System.Reflection;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.ComponentModel.Design.Serialization;
using System.CodeDom;
using System.Runtime.CompilerServices;

namespace TalroRix.VI
{
	/// <summary>
	///		Summary description for BaseOutputControl.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class BaseOutputControl:UserControl
	{
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Working value that painting can read. The InputValue setter copies the input into it
		/// before the output is updated.
		/// </summary>
		protected decimal m_internalValue;
		protected decimal m_inputValue;
		protected decimal m_outputValue;
		/// <summary>
		/// Holds the output value from just before the last InputValue set.
		/// </summary>
		protected decimal m_previousValue;
		/// <summary>
		/// Must stay non-zero: the StepSize setter rejects zero and keeps the old value.
		/// </summary>
		protected decimal m_stepSize;
		protected Movement m_movement;
		protected Caption m_caption;
		protected Border m_border;
		protected Region m_updateRgn = null;
		protected ReadOnlyDisplay m_displayValue;
		/// <summary>
		/// Cleared whenever the control's handle is created; nothing else shown here sets it.
		/// </summary>
		protected bool m_bEventRaised;
		protected ControlSurface m_controlSurface;

		/// <summary>
		/// Left for subclasses to fill in their UpdateValueList override; this class never fills
		/// it.
		/// </summary>
		protected decimal[] m_valueList;
		
		protected bool m_bLoading;

		public BaseOutputControl()
		{
			// This call is required by the Windows.Forms Form Designer.
			InitializeComponent();

			m_movement = Movement.Discrete;
			m_caption = new Caption();
			m_caption.Style = TextDisplayStyle.Sunken;
			m_displayValue = new ReadOnlyDisplay();
			m_displayValue.Style = TextDisplayStyle.Sunken;
			m_border = Border.None;
			m_previousValue = 0.0M;
			// Input, internal and output all start at 5 while previous starts at 0, so the first
			// InputValue set records 5 as the previous output.
			m_internalValue = m_inputValue = m_outputValue = 5.0M;
			m_stepSize = 1;
			m_bEventRaised = false;
			m_controlSurface = ControlSurface.Flat;
			// Registers the input pin as scalar with no group, and the output pin as scalarwrite
			// in group 1.
			AddPin("InputValue", PinType.scalar, PinGroup.None);
			AddPin("OutputValue", PinType.scalarwrite, 1);
		}
		
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}
		#endregion

		#region Protected Members
		protected override void InitLayout()
		{
			base.InitLayout ();
		}

		protected override void OnCreateControl()
		{
			// Opaque means the background is not erased before painting, so subclasses must paint
			// their whole client area.
			SetStyle(ControlStyles.Opaque, true);
			base.OnCreateControl ();
			m_bEventRaised = false;
			// The caption and value display get a reference to this control only here. Objects
			// assigned later through the Caption or DisplayValue setters are not given one by this
			// class.
			m_caption.ControlRef = this;
			m_displayValue.ControlRef = this;
		}

		//Subclasses need to contain a RunBlock method
		protected override void RunBlock()
		{
		}

		/// <summary>
		/// Data events for this control consist only of DataReady.
		/// </summary>
		protected override void GenerateDataEvents()
		{
			RaiseDataReady();
		}
		#endregion

		#region Public Methods
		[Description("The control's input value")]
		public virtual decimal InputValue
		{
			get
			{
				return m_inputValue;
			}
			// Order matters: Refresh paints while m_internalValue is new but m_outputValue is
			// still old. For example, with output 5, setting 7 makes internal 7, repaints, sets
			// previous to 5 and output to 7, then reports "InputValue".
			set
			{
				m_inputValue = value;
				m_internalValue = m_inputValue;
				Refresh();
				m_previousValue = m_outputValue;
				m_outputValue = m_internalValue;
				PropertySet("InputValue");
			}
		}
		
		/// <summary>
		/// Hidden from the grid and read-only. In this class it changes only through the InputValue
		/// setter.
		/// </summary>
		[Browsable(false)]
		public decimal OutputValue
		{
			get
			{
				return m_outputValue;
			}
		}

		[Description("The control's caption")]
		public Caption Caption
		{
			get
			{
				return m_caption;
			}
			set
			{
				m_caption = value;
				Refresh();
			}
		}

		[Description("The control's display of its current value")]
		public ReadOnlyDisplay DisplayValue
		{
			get
			{
				return m_displayValue;
			}
			set
			{
				// When the old display had real bounds and visibility does not change, the layout
				// is assumed unchanged and only the old area is invalidated for a later paint.
				// Otherwise the whole control is repainted at once.
				bool currVisible = m_displayValue.Visible;
				Rectangle currBounds = m_displayValue.Rectangle;
				m_displayValue = value;
				if(currBounds != Rectangle.Empty && 
					m_displayValue.Visible == currVisible)
					Invalidate(currBounds);
				else
					Refresh();
			}
		}
		
		[Description("The control's border style")]
		[Category("Appearance")]
		public Border Border
		{
			get
			{
				return m_border;
			}
			set
			{
				m_border = value;
				Refresh();
			}
		}

		[Description("The knob's movement style")]
		public Movement Movement
		{
			get
			{
				return m_movement;
			}
			set
			{
				m_movement = value;
			}
		}

		[Description("The minimum change in output value control's pointer is moved")]
		public virtual decimal StepSize
		{
			get
			{
				return m_stepSize;
			}

			set
			{
				// A zero step is refused and the old step is kept, with a message box only at
				// design time and silently at run time. Any non-zero value, including a negative
				// one, is stored and rebuilds the value list.
				if(value == 0)
				{
					if(DesignMode)
						MessageBox.Show("StepSize cannot be zero.");
				}
				else
				{
					m_stepSize = value;
					UpdateValueList();
				}
			}
		}

		[Description("Determines how the contol's surface is painted")]
		public ControlSurface ControlSurface
		{
			get
			{
				return m_controlSurface;
			}
			set
			{
				m_controlSurface = value;
				Refresh();
			}
		}

		/// <summary>
		/// Empty hook that subclasses override to rebuild m_valueList after the step size changes.
		/// </summary>
		protected virtual void UpdateValueList()
		{
		}

		/// <summary>
		/// Only a change to a Caption or ReadOnlyDisplay repaints the control; any other type is
		/// ignored.
		/// </summary>
		public void SubComponentChanged(Type type)
		{
			if(type == typeof(Caption) || type == typeof(ReadOnlyDisplay))
				Refresh();
		}
		#endregion

		#region Protected Methods
		protected string GetDisplayValue(decimal value)
		{
			// Builds a composite format from the display precision. For example, precision 2 gives
			// "{0:f2}", so 5 becomes "5.00" in the current culture.
			string precision = string.Format("0:f{0}", m_displayValue.Precision);
			string formatString = "{" + precision + "}";
			string displayValue = string.Format(formatString, value);
			return displayValue;
		}

		protected Rectangle CalculateCaptionRectangle(Rectangle clientRectangle)
		{
			// One caption line is the font height plus 2 pixels of padding.
			int captionHeight = m_caption.Font.Height + 2;

			Rectangle captionRectangle = Rectangle.Empty;
			captionRectangle.X = clientRectangle.X;
			captionRectangle.Y = clientRectangle.Y;
			captionRectangle.Width = clientRectangle.Width;
			if(m_caption.Placement == CaptionPlacement.Top)
			{
				captionRectangle.Offset(0, 1);
			}
			else
			{
				// Bottom placement sits just above the client bottom, moved up 1. For example, a
				// client of (0,0,100,80) with font height 13 gives height 15 and Y = 80-15-1 = 64.
				captionRectangle.Y = clientRectangle.Bottom - captionHeight;
				captionRectangle.Offset(0, -1);
			}
			captionRectangle.Height = captionHeight;
			return captionRectangle;
		}

		protected Rectangle CalculateValueRectangle(
			Graphics g, 
			Rectangle clientRectangle, 
			Rectangle captionRectangle, 
			string value)
		{
			Rectangle valueRectangle = Rectangle.Empty;
			int valueHeight = m_displayValue.Font.Height + 2;

			// The value row sits directly above the caption only when a caption is visible at the
			// bottom. Otherwise it sits at the client bottom.
			if(m_caption.Visible && !captionRectangle.Equals(Rectangle.Empty))
			{
				if(m_caption.Placement == CaptionPlacement.Bottom)
				{
					valueRectangle.X = captionRectangle.X;
					valueRectangle.Y = captionRectangle.Top - valueHeight;
					valueRectangle.Width = clientRectangle.Width;
					valueRectangle.Height = valueHeight;
					float valueWidth = g.MeasureString(value, m_displayValue.Font).Width * 1.5F;
					// Centres a box 1.5 times the measured text width. For example, with width 100
					// and text 20, valueWidth is 30, Inflate(-35, 0) gives X+35 and width 30, and
					// text wider than the client widens the box past it.
					valueRectangle.Inflate(-(valueRectangle.Width-(int)valueWidth)/2, 0);
				}
				else
				{
					valueRectangle.X = clientRectangle.X;
					valueRectangle.Y = clientRectangle.Bottom - valueHeight;
					valueRectangle.Width = clientRectangle.Width;
					valueRectangle.Height = valueHeight;
					float valueWidth = g.MeasureString(value, m_displayValue.Font).Width * 1.5F;
					valueRectangle.Inflate(-(valueRectangle.Width-(int)valueWidth)/2, 0);
				}
			}
			else
			{
				valueRectangle.X = clientRectangle.X;
				valueRectangle.Y = clientRectangle.Bottom - valueHeight;
				valueRectangle.Width = clientRectangle.Width;
				valueRectangle.Height = valueHeight;
				float valueWidth = g.MeasureString(value, m_displayValue.Font).Width * 1.5F;
				valueRectangle.Inflate(-(valueRectangle.Width-(int)valueWidth)/2, 0);
			}

			return valueRectangle;
		}
		#endregion

		#region Event Handlers
		/// <summary>
		/// Backing delegate for DataReady. The accessors are Synchronized, so add and remove lock
		/// on this instance.
		/// </summary>
		private EventHandler m_dataReadyHandler;
		public event EventHandler DataReady
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { m_dataReadyHandler += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { m_dataReadyHandler -= value; }
		}

		public void RaiseDataReady()
		{
			// Passes the current handler list and 1 to the base RaiseEvent. With no subscribers
			// the delegate is null.
			base.RaiseEvent(m_dataReadyHandler, 1);
		}
		#endregion
	}
}
