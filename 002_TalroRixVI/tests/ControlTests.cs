/*
 * Tests of the controls as a program uses them. Controls are created behind the licence check,
 * through subclasses here that name a licence provider of the tests; a control created as a user
 * would is refused by that check.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using TalroRix.VI;
using Xunit;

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

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestAnalogMeter : AnalogMeter
	{
		/// <summary>
		/// The readout of the value the meter shows.
		/// </summary>
		public string Shown { get { return GetDisplayValue(m_internalValue); } }
	}

	[LicenseProvider(typeof(TestLicenseProvider))]
	public class TestSlider : Slider
	{
	}

	/// <summary>
	/// Names no licence provider of its own, as a user's subclass of a control might.
	/// </summary>
	public class PlainDVM : DVM
	{
	}

	public class ControlTests
	{
		[Fact]
		public void MeterShowsTheValueSetOnIt()
		{
			using (Form form = new Form())
			{
				TestAnalogMeter meter = new TestAnalogMeter();
				form.Controls.Add(meter);
				form.Show();

				meter.Value = 7;

				Assert.Equal("7", meter.Shown);
			}
		}

		[Fact]
		public void NonNumericValueIsReportedAndTheMeterKeepsItsValue()
		{
			using (Form form = new Form())
			{
				TestAnalogMeter meter = new TestAnalogMeter();
				form.Controls.Add(meter);
				form.Show();
				meter.Value = 4;

				Assert.Throws<NonNumericValueExeption>(() => meter.Value = "four");

				Assert.Equal("4", meter.Shown);
			}
		}

		[Fact]
		public void SliderHandsOnItsNewValue()
		{
			TestSlider slider = new TestSlider();
			decimal handedOn = -1;
			slider.DataReady += (sender, e) => handedOn = slider.OutputValue;

			slider.InputValue = 3;

			Assert.Equal(3, handedOn);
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
