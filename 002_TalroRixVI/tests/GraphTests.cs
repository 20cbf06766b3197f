/*
 * Tests of the graphs as a program feeds them data: each plots on axes that scale to the data,
 * and its legend carries the values under the markers.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Drawing;
using System.Windows.Forms;
using TalroRix.Common;
using Xunit;

namespace TalroRix.VI.Tests
{
	public class GraphTests
	{
		static T Shown<T>(T graph) where T : BaseGraph
		{
			graph.Size = new Size(400, 300);
			return ControlTests.OnForm(graph);
		}

		/// <summary>
		/// Shows the legend and marker 1 once the data is laid out, and returns the entries the
		/// legend draws: the visible series that have a label.
		/// </summary>
		static string[] LegendWithMarker(BaseGraph graph)
		{
			Application.DoEvents();
			graph.Legend.Visible = true;
			graph.ShowMarker1 = true;
			Application.DoEvents();
			return LegendEntries(graph);
		}

		static string[] LegendEntries(BaseGraph graph)
		{
			string[] labels = (string[])Internal(graph.Legend, "Labels");
			bool[] visible = (bool[])Internal(graph.Legend, "LabelsVisible");
			return labels.Where((label, i) => visible[i] && label != "").ToArray();
		}

		static object Internal(Legend legend, string property)
		{
			return typeof(Legend).GetProperty(property, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(legend, null);
		}

		static string Format(BaseGraph graph, Axis yAxis, int series)
		{
			return graph.SeriesLabels[series] + ": " + graph.Marker1Values[series + 1].ToString("F" + yAxis.LabelPrecision);
		}

		[Fact]
		public void BarChartPlotsItsBinsWithMarkerAndLegend()
		{
			TestBarChart chart = Shown(new TestBarChart());
			double[] heights = { 3, 7, 2, 8, 5 };

			chart.Value = new double[,] { { 1, 2, 3, 4, 5 }, { 3, 7, 2, 8, 5 } };
			string[] legend = LegendWithMarker(chart);

			Assert.Equal(1, chart.XAxis.MinValue);
			Assert.Equal(6, chart.XAxis.MaxValue);
			Assert.InRange(chart.YAxis.MaxValue, 8, 10);
			// The marker reads the bar it stands on.
			Assert.Equal(heights[(int)chart.Marker1Values[0] - 1], chart.Marker1Values[1]);
			Assert.Equal(Format(chart, chart.YAxis, 0), legend[0]);

			// Empty rows clear the bars, and the axis keeps its range.
			chart.Value = new double[2, 0];
			Assert.Equal(6, chart.XAxis.MaxValue);

			// On a fixed axis from 5 to 10, bars of 7.5 stand lower than bars of 10.
			chart.ShowMarker1 = false;
			chart.Legend.Visible = false;
			chart.AutoScale = false;
			chart.YAxis.MinValue = 5;
			chart.YAxis.MaxValue = 10;
			chart.Value = new double[,] { { 1, 2 }, { 7.5, 7.5 } };
			string lower = ControlTests.Picture(chart);
			chart.Value = new double[,] { { 1, 2 }, { 10, 10 } };
			Assert.NotEqual(lower, ControlTests.Picture(chart));
			ControlTests.Close(chart);
		}

		[Fact]
		public void AnalyzerBarChartPlotsItsSeriesPerCategory()
		{
			TestAnalyzerBarChart chart = Shown(new TestAnalyzerBarChart());
			chart.SeriesLabels = new string[] { "first", "second", "", "", "", "", "", "" };

			chart.Values = new object[,] { { "a", "b", "c" }, { 1.0, 4.0, 2.0 }, { 2.0, 1.0, 3.0 } };
			string[] legend = LegendWithMarker(chart);

			Assert.Equal(new string[] { "a", "b", "c" }, chart.XLabels);
			Assert.InRange(chart.YAxis.MaxValue, 4, 5);
			Assert.Equal(new double[] { 1, 4, 2 }[(int)chart.Marker1Values[0]], chart.Marker1Values[1]);
			Assert.Equal(Format(chart, chart.YAxis, 0), legend[0]);
			Assert.Equal("second", legend[1]);
			// Values of another category count lay the axis out over the new categories.
			chart.Values = new object[,] { { "a", "b", "c", "d", "e" }, { 1.0, 4.0, 2.0, 0.0, 1.0 } };
			Assert.Equal(5, chart.XAxis.MaxValue);

			// New series of another bin count are painted in full: each paint that ends renews Image.
			Image shown = chart.Image;
			chart.YValues = new double[,] { { 6.0, 3.0 } };
			chart.Refresh();
			Assert.NotSame(shown, chart.Image);
			// X values set in the same step as more bins lay the axis out over the bins they cover.
			EventHandler moreBins = (sender, e) => chart.YValues = new double[1, 12];
			chart.PreRunBlock += moreBins;
			chart.XValues = new double[] { 0, 1, 2, 3, 4, 5, 6, 7, 8, 9 };
			chart.PreRunBlock -= moreBins;
			Assert.Equal(10, chart.XAxis.MaxValue);
			// More than eight series are painted, the first eight of them.
			shown = chart.Image;
			chart.YValues = new double[9, 2];
			chart.Refresh();
			Assert.NotSame(shown, chart.Image);
			// A single series with error bars is painted as its bars alone.
			shown = chart.Image;
			chart.YValues = new double[] { 6.0, 3.0 };
			chart.BarChartMode = BarChartMode.StackedWithError;
			Assert.NotSame(shown, chart.Image);
			// Empty series clear the bars, and the axis keeps its range.
			double xMax = chart.XAxis.MaxValue;
			chart.XYValues = new double[2, 0];
			Assert.Equal(xMax, chart.XAxis.MaxValue);
			ControlTests.Close(chart);
		}

		[Fact]
		public void StripChartScrollsAsValuesArrive()
		{
			TestStripChart chart = Shown(new TestStripChart());
			LegendWithMarker(chart);

			for (int i = 0; i < 100; i++)
				chart.Value = new double[] { i };
			Application.DoEvents();
			double before = chart.Marker1Values[1];
			for (int i = 100; i < 150; i++)
				chart.Value = new double[] { i };
			Application.DoEvents();

			double[,] shown = chart.DisplayDataBuffer;
			int last = shown.GetLength(1) - 1;
			Assert.Equal(149, shown[0, last]);
			Assert.Equal(149 - last, shown[0, 0]);
			Assert.InRange(chart.YAxis.MinValue, 149 - last - 10, 149 - last);
			// The sample under the fixed marker moves on with the data.
			Assert.InRange(chart.Marker1Values[1] - before, 45, 55);

			// A value it cannot take while history is shown leaves the next in line with the window.
			chart.HistoryMode = true;
			chart.Value = new object[] { "x" };
			chart.Value = new double[] { 150 };
			chart.HistoryMode = false;
			shown = chart.DisplayDataBuffer;
			Assert.Equal(150, shown[0, shown.GetLength(1) - 1]);

			// The samples of a block are stamped one step (a second) apart.
			chart.DisplaySize = 400;
			chart.Value = new double[300];
			long[] stamps = chart.DisplayDateBuffer;
			long span = stamps[stamps.Length - 1] - stamps[stamps.Length - 300];
			Assert.InRange(span, 299 * TimeSpan.TicksPerSecond, 300 * TimeSpan.TicksPerSecond);

			// The marker reads the sample number as the axis labels show it: divided by StepSize.
			double sample = chart.Marker1Values[0];
			chart.StepSize = 0.5;
			chart.Value = new double[] { 0 };
			Assert.InRange(chart.Marker1Values[0], 2 * sample, 2 * sample + 4);

			// A one-row array after a table with a time column is plotted as one series.
			chart.Value = new object[,] { { "10:00:00", "10:00:01", "10:00:02" }, { 1.0, 2.0, 3.0 } };
			chart.Value = new double[] { 4, 5 };
			Assert.Equal(1, chart.DisplayDataBuffer.GetLength(0));
			// A time column of dates gives the step between rows; a table of one row keeps it.
			DateTime t0 = new DateTime(2026, 1, 1, 10, 0, 0);
			chart.Value = new object[,] { { t0, t0.AddSeconds(2) }, { 1.0, 2.0 } };
			Assert.Equal(2, chart.StepSize);
			chart.Value = new object[,] { { "10:00:00" }, { 1.0 } };
			Assert.Equal(2, chart.StepSize);

			// In date/time mode each live block moves the end time on, and the left label with it
			// once the ring is full.
			chart.DisplaySize = 9;
			chart.BufferSize = 10;
			chart.StepSize = 1;
			DateTime first = DateTime.Now;
			for (int i = 0; i < 3; i++)
				chart.Value = new double[1, 4];
			Assert.InRange(chart.DisplayStartTime, first.AddSeconds(-3), DateTime.Now.AddSeconds(-1));

			// Scaling the maximum alone leaves the minimum where it is set.
			chart.AutoScale = AutoScale.Max;
			chart.Value = new double[,] { { 1, 2, 3, 4 } };
			chart.Refresh();
			chart.YAxis.MinValue = -50;
			chart.Value = new double[,] { { 1, 2, 3, 4 } };
			chart.Refresh();
			Assert.Equal(-50, chart.YAxis.MinValue);
			ControlTests.Close(chart);
		}

		[Fact]
		public void XYGraphPlotsEachSeriesAgainstItsXValues()
		{
			TestXYGraph graph = Shown(new TestXYGraph());

			graph.XValues = new double[] { 0, 1, 2, 3, 4, 5 };
			graph.YValues = new double[,] { { 0, 1, 4, 9, 16, 25 }, { 25, 16, 9, 4, 1, 0 } };
			string[] legend = LegendWithMarker(graph);

			Assert.Equal(0, graph.XAxis.MinValue);
			Assert.Equal(5, graph.XAxis.MaxValue);
			Assert.InRange(graph.YAxis.MinValue, -5, 0);
			Assert.InRange(graph.YAxis.MaxValue, 25, 30);
			// The marker reads each series at the X value nearest to it.
			int nearest = (int)Math.Round(graph.Marker1Values[0]);
			Assert.Equal(nearest * nearest, graph.Marker1Values[1]);
			Assert.Equal((5 - nearest) * (5 - nearest), graph.Marker1Values[2]);
			Assert.Equal(Format(graph, graph.YAxis, 1), legend[1]);

			// Equal values below zero get a tenth of their size on each side.
			graph.XValues = new double[] { -2, -2 };
			graph.YValues = new double[] { -5, -5 };
			graph.Refresh();
			Assert.Equal(-2.2, graph.XAxis.MinValue, 12);
			Assert.Equal(-1.8, graph.XAxis.MaxValue, 12);
			Assert.Equal(-5.5, graph.YAxis.MinValue, 12);
			Assert.Equal(-4.5, graph.YAxis.MaxValue, 12);

			// A log axis widens to whole decades that hold its range.
			graph.AutoScale = AutoScale.None;
			graph.YAxis.MinValue = 0.5;
			graph.YAxis.Logarithmic = true;
			Assert.Equal(0.1, graph.YAxis.MinValue, 12);
			Assert.Equal(100, graph.YAxis.MaxValue);

			// A graph hears by how much a series' offset changes.
			graph.SetVerticalOffset(1, 5);
			graph.SetVerticalOffset(1, 2);
			Assert.Equal(-3, graph.OffsetChange);
			ControlTests.Close(graph);
		}

		[Fact]
		public void DraggedMarkerReadsTheSeriesAsItMoves()
		{
			TestXYGraph graph = Shown(new TestXYGraph());
			graph.XValues = new double[] { 0, 1, 2, 3, 4, 5 };
			graph.YValues = new double[] { 0, 10, 20, 30, 40, 50 };
			LegendWithMarker(graph);
			int changes = 0;
			graph.Marker1Changed += (sender, e) => changes++;
			Rectangle handle = graph.Marker1Handle;
			int x = handle.X + handle.Width / 2, y = handle.Y + handle.Height / 2;

			ControlTests.Raise(graph, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, x, y, 0));
			ControlTests.Raise(graph, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, x + 100, y, 0));
			string[] whileDragged = LegendEntries(graph);
			ControlTests.Raise(graph, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, x + 100, y, 0));
			Application.DoEvents();

			Assert.Equal(10 * Math.Round(graph.Marker1Values[0]), graph.Marker1Values[1]);
			Assert.Equal(Format(graph, graph.YAxis, 0), whileDragged[0]);
			Assert.Equal(Format(graph, graph.YAxis, 0), LegendEntries(graph)[0]);
			Assert.Equal(1, changes);
			ControlTests.Close(graph);
		}

		/// <summary>
		/// Zooming stops auto-scaling; zooming all the way back starts it again.
		/// </summary>
		[Fact]
		public void ZoomingBackRestoresAutoScaling()
		{
			TestXYGraph graph = Shown(new TestXYGraph());
			graph.ShowPlotMenu = true;
			graph.XValues = new double[] { 0, 1, 2, 3, 4, 5 };
			graph.YValues = new double[] { 0, 10, 20, 30, 40, 50 };
			Application.DoEvents();
			int x = graph.PlotArea.X + graph.PlotArea.Width / 2, y = graph.PlotArea.Y + graph.PlotArea.Height / 2;
			Action zoomTwice = () =>
			{
				for (int i = 0; i < 2; i++)
				{
					ControlTests.Raise(graph, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, x - 30, y - 30, 0));
					ControlTests.Raise(graph, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, x + 30, y + 30, 0));
					ControlTests.Raise(graph, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, x + 30, y + 30, 0));
				}
				Assert.Equal(AutoScale.None, graph.XAutoScale);
			};
			Action<string> menu = text =>
			{
				ControlTests.Raise(graph, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, x, y, 0));
				graph.ContextMenu.MenuItems.Cast<MenuItem>().First(i => i.Text == text).PerformClick();
			};

			zoomTwice();
			menu("Zoom Out");
			menu("Zoom Out");
			Assert.Equal(AutoScale.Both, graph.AutoScale);
			Assert.Equal(AutoScale.Both, graph.XAutoScale);
			zoomTwice();
			menu("Zoom Normal");
			Assert.Equal(AutoScale.Both, graph.AutoScale);
			Assert.Equal(AutoScale.Both, graph.XAutoScale);
			ControlTests.Close(graph);
		}

		[Fact]
		public void GraphsReportDataTheyCannotPlot()
		{
			TestBarChart bars = Shown(new TestBarChart());
			TestAnalyzerBarChart analyzer = Shown(new TestAnalyzerBarChart());
			TestStripChart strip = Shown(new TestStripChart());
			TestXYGraph xy = Shown(new TestXYGraph());

			Assert.Throws<InvalidArrayDimensionException>(() => bars.Value = new double[] { 1, 2 });
			Assert.Throws<TalroRixException>(() => bars.Value = new double[3, 2]);
			Assert.Throws<NonNumericValueExeption>(() => bars.Value = new object[,] { { 1, 2 }, { "x", 3 } });
			bars.Value = new double[2, 2];
			analyzer.YValues = new int[,] { { 1, 2 } };
			Assert.Throws<InvalidArrayDimensionException>(() => analyzer.Values = new double[] { 1, 2 });
			Assert.Throws<NonNumericValueExeption>(() => analyzer.Values = new object[,] { { "a" }, { "x" } });
			// Rejected data leaves the series as they were, and the next paint ends.
			Image shown = analyzer.Image;
			Assert.Throws<InvalidArrayDimensionException>(() => analyzer.XYValues = new double[] { 1, 2, 3 });
			analyzer.Refresh();
			Assert.NotSame(shown, analyzer.Image);
			shown = analyzer.Image;
			Assert.Throws<InvalidArrayDimensionException>(() => analyzer.Values = new double[] { 1, 2, 3 });
			analyzer.Refresh();
			Assert.NotSame(shown, analyzer.Image);
			Assert.Throws<NonNumericValueExeption>(() => strip.Value = new object[] { "x" });
			Assert.Throws<TalroRixException>(() => strip.Value = new double[strip.BufferSize + 1]);
			Assert.Throws<InvalidArrayDimensionException>(() => xy.YValues = new double[1, 1, 1]);
			Assert.Throws<NonNumericValueExeption>(() => xy.XValues = new object[] { "x" });
			Assert.Throws<InvalidArrayDimensionException>(() => xy.XValues = 3.0);
			// Bad X values stand when Y values arrive in the same run.
			xy.PreRunBlock += (sender, e) => xy.YValues = new double[] { 1 };
			Assert.Throws<NonNumericValueExeption>(() => xy.XValues = new object[] { "x" });
			foreach (Control graph in new Control[] { bars, analyzer, strip, xy })
				ControlTests.Close(graph);
		}
	}
}
