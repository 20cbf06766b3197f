/*
 * Pairs a tick's numeric value with its text; ToString returns the text.
 */
namespace TalroRix.VI
{
	public struct TickLabel
	{
		public double Value;
		public string Label;

		public TickLabel(double tickValue, string label)
		{
			Value = tickValue;
			Label = label;
		}

		public override string ToString()
		{
			return Label;
		}
	}
}
