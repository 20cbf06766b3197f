/*
 * The part of BaseGraph that hands the legend what it shows: one entry per series, with the
 * series label, its visibility and its current colour. While a marker is shown, each label also
 * carries the value of its series under that marker, with the Y axis's label precision, so the
 * legend is set again whenever the marker values are recalculated, also while a marker is dragged.
 */
using System.Drawing;

namespace TalroRix.VI
{
    public abstract partial class BaseGraph
    {
        /// <summary>
        /// Example: "Label 1" with marker 1 at a series value of 3.14159 and a precision of 2
        /// becomes "Label 1: 3.14"; with both markers shown it becomes "Label 1: 3.14 | 2.72".
        /// </summary>
        protected void SetLegendLabels()
        {
            Color[] colors = GetSeriesColors();
            if (colors != null)
                m_SeriesColors = colors;
            if (m_SeriesColors == null)
                m_SeriesColors = c_DefaultColors;

            string format = "F" + m_yAxis.LabelPrecision;
            double[][] markerValues = new double[][] { m_Marker1Values, m_Marker2Values };
            string[] labels = new string[m_SeriesLabels.Length];
            for (int i = 0; i < labels.Length; i++)
            {
                labels[i] = m_SeriesLabels[i] == null ? string.Empty : m_SeriesLabels[i];
                if (labels[i] == string.Empty)
                    continue;
                string separator = ": ";
                for (int marker = 0; marker < MaxMarkers; marker++)
                {
                    // Slot 0 of the marker values is the X value; series i is in slot i + 1.
                    double[] values = markerValues[marker];
                    if ((m_showMarker[marker] || m_bInMarker[marker]) && values != null && i + 1 < values.Length && !double.IsNaN(values[i + 1]))
                    {
                        labels[i] += separator + values[i + 1].ToString(format);
                        separator = " | ";
                    }
                }
            }

            m_Legend.Labels = labels;
            m_Legend.LabelsVisible = m_SeriesLabelsVisible;
            m_Legend.SeriesColors = m_SeriesColors;
        }
    }
}
