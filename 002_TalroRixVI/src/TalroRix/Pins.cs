/*
 * Kinds of pins a VI framework control registers with AddPin, and the pin group of a pin that
 * belongs to none. The names are those the controls use: data inputs and outputs, scalar, boolean
 * and array pins, and event pins.
 */
namespace TalroRix
{
	public enum PinType
	{
		DataInput,
		Input,
		InputTerminal,
		Output,
		Analog,
		Scalar,
		scalar,
		scalarwrite,
		Boolean,
		BooleanOutput,
		Double2Array,
		Event
	}

	public enum PinGroup
	{
		None
	}
}
