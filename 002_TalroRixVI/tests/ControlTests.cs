/*
 * Tests of the controls as a program uses them. Controls are created behind the licence check,
 * through subclasses here that name a licence provider of the tests; a control created as a user
 * would is refused by that check. Painting, mouse and click handlers are run through the
 * controls' own protected methods.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using TalroRix.VI;
using Xunit;

// The controls share the Windows Forms message loop of Mono; one test runs at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TalroRix.VI.Tests
{
	/// <summary>
	/// Grants every request; it lies among the tests alone.
	/// </summary>
	public class TestLicenseProvider : LicenseProvider
	{
		private class TestLicense : License
		{
			public override string LicenseKey { get { return "tests"; } }
			public override void Dispose() { }
		}

		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			return new TestLicense();
		}
	}

	/// <summary>
	/// A display whose shown value, the one RunBlock copies for painting, the tests can read.
	/// </summary>
	public interface IShowsValue
	{
		object Value { get; set; }
		decimal Shown { get; }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestAnalogMeter : AnalogMeter, IShowsValue
	{
		public decimal Shown { get { return m_internalValue; } }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestBarMeter : BarMeter, IShowsValue
	{
		public decimal Shown { get { return m_internalValue; } }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestThermometer : Thermometer, IShowsValue
	{
		public decimal Shown { get { return m_internalValue; } }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestDVM : DVM, IShowsValue
	{
		public decimal Shown { get { return m_internalValue; } }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestKnob : Knob
	{
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestSlider : Slider
	{
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestToggleSwitch : ToggleSwitch
	{
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestBarChart : BarChart
	{
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestAnalyzerBarChart : AnalyzerBarChart
	{
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestStripChart : StripChart
	{
		public DateTime DisplayStartTime { get { return m_displayStartTime; } }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestXYGraph : XYGraph
	{
		public Rectangle PlotArea { get { return m_plotRectangle; } }
		public Rectangle YAxisArea { get { return m_yAxisRectangle; } }
		public Rectangle Marker1Handle { get { return m_rectMarker[0]; } }
		public double OffsetChange;
		protected override void ChangeVerticalOffset(int index, double value) { OffsetChange = value; base.ChangeVerticalOffset(index, value); }
	}

	/// <summary>
	/// Names no licence provider of its own, as a user's subclass of a control might.
	/// </summary>
	public class PlainDVM : DVM
	{
	}

	public class ControlTests
	{
		/// <summary>
		/// Puts the control on a shown form, as a program does.
		/// </summary>
		internal static T OnForm<T>(T control) where T : Control
		{
			Form form = new Form();
			form.ClientSize = new Size(640, 480);
			form.Controls.Add(control);
			form.Show();
			Application.DoEvents();
			return control;
		}

		internal static void Close(Control control)
		{
			control.FindForm().Dispose();
		}

		/// <summary>
		/// Runs one of the control's own protected event methods (OnPaint, OnMouseDown, ...).
		/// </summary>
		internal static void Raise(Control control, string method, EventArgs e)
		{
			try
			{
				typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic)
					.Invoke(control, new object[] { e });
			}
			catch (TargetInvocationException ex)
			{
				throw ex.InnerException;
			}
		}

		/// <summary>
		/// What the control's OnPaint draws, as a string of its pixels.
		/// </summary>
		internal static string Picture(Control control)
		{
			return Picture(control.Width, control.Height, g => Raise(control, "OnPaint", new PaintEventArgs(g, control.ClientRectangle)));
		}

		/// <summary>
		/// What a circular scale draws at radius 50 in a 200-pixel square, as a string of its pixels.
		/// </summary>
		static string Picture(CircularScale scale)
		{
			return Picture(200, 200, g => scale.Draw(g, 50, new Rectangle(0, 0, 200, 200), Color.Gray));
		}

		static string Picture(int width, int height, Action<Graphics> draw)
		{
			using (Bitmap bitmap = new Bitmap(width, height))
			{
				using (Graphics g = Graphics.FromImage(bitmap))
					draw(g);
				System.Text.StringBuilder pixels = new System.Text.StringBuilder();
				for (int y = 0; y < bitmap.Height; y++)
					for (int x = 0; x < bitmap.Width; x++)
						pixels.Append(bitmap.GetPixel(x, y).ToArgb()).Append(',');
				return pixels.ToString();
			}
		}

		static IShowsValue Display(string name)
		{
			switch (name)
			{
				case "AnalogMeter": return new TestAnalogMeter();
				case "BarMeter": return new TestBarMeter();
				case "Thermometer": return new TestThermometer();
				default: return new TestDVM();
			}
		}

		/// <summary>
		/// The gauges clamp a value to their scale; the DVM takes any value.
		/// </summary>
		[Theory]
		[InlineData("AnalogMeter", 10, 0)]
		[InlineData("BarMeter", 10, 0)]
		[InlineData("Thermometer", 100, 0)]
		[InlineData("DVM", 1000, -5)]
		public void DisplayShowsItsValueClampedToItsScale(string name, int shownHigh, int shownLow)
		{
			IShowsValue display = OnForm((Control)Display(name)) as IShowsValue;

			display.Value = 7;
			Assert.Equal(7m, display.Shown);
			display.Value = 1000;
			Assert.Equal(shownHigh, display.Shown);
			display.Value = -5;
			Assert.Equal(shownLow, display.Shown);
			Close((Control)display);
		}

		[Theory]
		[InlineData("AnalogMeter")]
		[InlineData("BarMeter")]
		[InlineData("Thermometer")]
		[InlineData("DVM")]
		public void DisplayReportsWhatItCannotShowAndKeepsItsValue(string name)
		{
			IShowsValue display = OnForm((Control)Display(name)) as IShowsValue;
			display.Value = 4;

			Assert.Throws<NonNumericValueExeption>(() => display.Value = "four");
			Assert.Throws<InvalidArrayDimensionException>(() => display.Value = new double[2, 2]);
			Assert.Equal(4m, display.Shown);

			// A one-dimensional array shows its mean; an empty one keeps the value.
			display.Value = new double[] { 1, 2, 6 };
			Assert.Equal(3m, display.Shown);
			display.Value = new double[0];
			Assert.Equal(3m, display.Shown);
			Close((Control)display);
		}

		/// <summary>
		/// The Thermometer is left out: under Mono its paint stops at the bulb (see README).
		/// </summary>
		[Fact]
		public void ControlsRepaintWhatTheirValueBecomes()
		{
			TestAnalogMeter meter = OnForm(new TestAnalogMeter());
			TestBarMeter bar = OnForm(new TestBarMeter());
			// Taller than wide, but wider than tall once the value text and margins are taken off.
			TestBarMeter squareBar = OnForm(new TestBarMeter());
			squareBar.Size = new Size(100, 110);
			TestDVM dvm = OnForm(new TestDVM());
			TestKnob knob = OnForm(new TestKnob());
			TestSlider slider = OnForm(new TestSlider());
			TestToggleSwitch toggle = OnForm(new TestToggleSwitch());
			Action<decimal>[] setters = {
				v => meter.Value = v, v => bar.Value = v, v => squareBar.Value = v, v => dvm.Value = v,
				v => knob.InputValue = v, v => slider.InputValue = v, v => toggle.InputValue = v > 5 };
			Control[] controls = { meter, bar, squareBar, dvm, knob, slider, toggle };

			for (int i = 0; i < controls.Length; i++)
			{
				setters[i](2);
				string low = Picture(controls[i]);
				setters[i](8);
				string high = Picture(controls[i]);
				setters[i](2);

				Assert.NotEqual(low, high);
				Assert.Equal(low, Picture(controls[i]));
				Close(controls[i]);
			}
		}

		[Fact]
		public void ScalesDrawTheirTicksAndLabels()
		{
			// A circular scale made with a label format draws as one made without.
			Font font = new Font("Arial", 8);
			Assert.Equal(Picture(new CircularScale(0, 10, 9, 0, font, 0)), Picture(new CircularScale(0, 10, 9, 0, font, 0, LabelFormat.Default)));

			// A minimum set above the maximum, then more ticks: the labels follow the tick count.
			CircularScale circular = new CircularScale();
			circular.MinValue = 20;
			circular.MajorTickCount = 12;
			Picture(circular);
			TestBarMeter bar = OnForm(new TestBarMeter());
			bar.MinValue = 20;
			bar.MajorTickCount = 8;
			Assert.True(Picture(bar).TrimEnd(',').Split(',').Distinct().Count() > 2, "the bar meter drew only the outline of a failed paint");
			Close(bar);
		}

		[Fact]
		public void KnobAndSliderClampAndSnapTheirInputToTheirSteps()
		{
			TestKnob knob = OnForm(new TestKnob());
			TestSlider slider = OnForm(new TestSlider());
			knob.StepSize = slider.StepSize = 3;
			int readies = 0;
			knob.DataReady += (sender, e) => readies++;
			slider.DataReady += (sender, e) => readies++;

			knob.InputValue = slider.InputValue = 7;
			Assert.Equal(6m, knob.OutputValue);
			Assert.Equal(6m, slider.OutputValue);

			knob.InputValue = slider.InputValue = 50;
			Assert.Equal(9m, knob.OutputValue);
			Assert.Equal(9m, slider.OutputValue);
			Assert.Equal(4, readies);
			Close(knob);
			Close(slider);

			// A value set before the knob is first shown stays as set.
			TestKnob loaded = new TestKnob();
			loaded.MaxValue = 100;
			loaded.InputValue = 8;
			OnForm(loaded);
			Assert.Equal(8m, loaded.OutputValue);
			Close(loaded);
		}

		/// <summary>
		/// Drags with the left button through the given points, in client coordinates.
		/// </summary>
		static void Drag(Control control, params Point[] points)
		{
			Raise(control, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, points[0].X, points[0].Y, 0));
			foreach (Point p in points)
				Raise(control, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, p.X, p.Y, 0));
			Raise(control, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, points[points.Length - 1].X, points[points.Length - 1].Y, 0));
		}

		[Fact]
		public void DraggingTheKnobOrSliderChangesItsValue()
		{
			TestKnob knob = OnForm(new TestKnob());
			TestSlider slider = OnForm(new TestSlider());
			decimal knobReady = -1, sliderReady = -1;
			knob.DataReady += (sender, e) => knobReady = knob.OutputValue;
			slider.DataReady += (sender, e) => sliderReady = slider.OutputValue;

			// The knob turns clockwise from its minimum at the lower left; the slider is pushed
			// up from its minimum at the bottom.
			Drag(knob, new Point(30, 100), new Point(20, 64), new Point(30, 30), new Point(64, 20), new Point(100, 30), new Point(110, 64));
			Drag(slider, new Point(32, 180), new Point(32, 150), new Point(32, 120), new Point(32, 90), new Point(32, 60));

			Assert.InRange(knob.OutputValue, 6m, 9m);
			Assert.Equal(knob.OutputValue, knobReady);
			Assert.InRange(slider.OutputValue, 6m, 9m);
			Assert.Equal(slider.OutputValue, sliderReady);
			Close(knob);
			Close(slider);
		}

		[Fact]
		public void ClickingTheToggleSwitchSwitchesItAndRaisesItsEvents()
		{
			TestToggleSwitch toggle = OnForm(new TestToggleSwitch());
			bool? clicked = null, ready = null;
			toggle.Click += (sender, e) => clicked = toggle.InputValue;
			toggle.DataReady += (sender, e) => ready = toggle.OutputValue;

			Raise(toggle, "OnClick", EventArgs.Empty);

			Assert.True(toggle.InputValue);
			Assert.True(clicked);
			Assert.True(ready);
			Close(toggle);
		}

		[Fact]
		public void ControlsCreatedWithoutALicenceAreRefused()
		{
			Assert.Throws<LicenseException>(() => new AnalogMeter());
			// DVM names no provider; the framework base's still checks it and its subclasses.
			Assert.Throws<LicenseException>(() => new PlainDVM());
		}
	}
}
