/*
 * Wraps single slider settings in small objects whose only public member is a Value property, so a
 * property grid can show one setting at a time under its own description. The base classes keep
 * the value in a private field and take an optional starting value. The derived classes override
 * Value only to pass straight through to the base and attach a slider-specific Description.
 * Setting a derived Value therefore changes the same field the base reads.
 */
using System.Drawing;
using System.ComponentModel;
using System.Reflection;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	internal class MovementProperty
	{
		private Movement m_movement;
		/// <summary>
		/// Without an argument the style starts as Discrete.
		/// </summary>
		public MovementProperty()
		{
			m_movement = Movement.Discrete;
		}
		public MovementProperty(Movement movement)
		{
			m_movement = movement;
		}

		[Description("The Knob's movement style")]
		public virtual Movement Value
		{
			get { return m_movement; }
			set { m_movement = value; }
		}
	}
	
	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	internal class SliderMovementProperty : MovementProperty
	{
		[Description("The Slider's movement style")]
		public override Movement Value
		{
			get { return base.Value; }
			set { base.Value = value; }
		}
	}

	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	internal class DecimalProperty
	{
		private decimal m_value;
		/// <summary>
		/// Without an argument the value starts at zero.
		/// </summary>
		public DecimalProperty()
		{
			m_value = 0.0m;
		}
		public DecimalProperty(decimal value)
		{
			m_value = value;
		}
		
		public virtual decimal Value
		{
			get { return m_value; }
			set { m_value = value; }
		}
	}

	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	internal class SliderStepSizeProperty : DecimalProperty
	{
		/// <summary>
		/// The step is a decimal, so a fractional step such as 0.1 is stored exactly rather than as
		/// a rounded binary fraction.
		/// </summary>
		[Description("The minimum change in output value as the Slider is moved")]
		public override decimal Value
		{
			get { return base.Value; }
			set { base.Value = value; }
		}
	}

	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	internal class SliderBackColorProperty : ColorProperty
	{
		[Description("The background color of the Slider")]
		public override Color Value
		{
			get { return base.Value; }
			set { base.Value = value; }
		}
	}

    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    internal class ShowTicksProperty : BoolProperty
    {
        [Description("Determines if ticks are displayed")]
        public override bool Value
        {
            get { return base.Value;}
            set { base.Value = value;}
        }
    }

    [Obfuscation(Exclude = true, ApplyToMembers = true)]
    internal class ShowLabelsProperty : BoolProperty
    {
        [Description("Determines if tick labels are displayed")] 
        public override bool Value
        {
            get { return base.Value; }
            set { base.Value = value; }
        }
    }

	/// <summary>
	/// Helper class for 'StepSize' property in Knob
	/// </summary>
	internal class KnobStepSizeProperty : DecimalProperty
	{
		[Description("The minimum change in output value as the Knob is rotated")]
		public override decimal Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}

	/// <summary>
	/// Helper class for the 'BackColor' property in Knob control
	/// </summary>
	internal class KnobBackColorProperty : ColorProperty
		{
		[Description("The background color of the Knob")]
		public override Color Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}
	
	/// <summary>
	/// Helper class for FaceColor property
	/// </summary>
	internal class KnobFaceColorProperty : ColorProperty
	{
		[Description("The Knob's face color")]
		public override Color Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}

	/// <summary>
	/// Helper class for 'Value' property in Knob.
	/// </summary>
	internal class InputValueProperty : DecimalProperty
	{
		[Description("The control's initial value")]
		public override decimal Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}
	}	
}
