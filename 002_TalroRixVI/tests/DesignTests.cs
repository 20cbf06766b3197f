/*
 * Tests of the design-time parts as a host opens them: the component editors, the graphs'
 * context-menu dialogs and the type converters of a property grid. A modal dialog is driven from
 * a timer that runs inside its message loop, as a user would: fields are edited, then Apply or OK
 * is clicked.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Windows.Forms;
using Xunit;

namespace TalroRix.VI.Tests
{
	public class DesignTests
	{
		/// <summary>
		/// Runs open, which shows a modal dialog, and drives the dialog once it is up.
		/// </summary>
		static void WithDialog(Action open, Action<Form> drive)
		{
			// The drive delegate runs inside the dialog's message loop, so any exception it throws
			// is stored here and rethrown with its original stack once open has returned.
			Exception failure = null;
			bool driven = false;
			// This is a Windows Forms timer, so its Tick runs on the UI thread inside the modal
			// loop that open starts, which is the only place the dialog can be reached while open
			// is blocked.
			Timer timer = new Timer();
			timer.Interval = 50;
			timer.Tick += (sender, e) =>
			{
				// The last open modal form is taken to be the dialog. Until it appears, the tick
				// returns and the timer keeps polling every 50 ms.
				Form dialog = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal);
				if (dialog == null)
					return;
				// The timer is stopped before driving so that a later tick cannot find the same
				// dialog and drive it a second time.
				timer.Stop();
				driven = true;
				try { drive(dialog); }
				catch (Exception ex) { failure = ex; }
				// If drive left the dialog open, for example after clicking only Apply or after
				// throwing, setting DialogResult closes it. Without this, open() would never
				// return and the test would hang.
				if (dialog.DialogResult == DialogResult.None)
					dialog.DialogResult = DialogResult.Cancel;
			};
			timer.Start();
			// open blocks until the dialog closes. The timer is disposed even if open throws, so
			// it cannot fire in a later test.
			try { open(); }
			finally { timer.Dispose(); }
			if (failure != null)
				ExceptionDispatchInfo.Capture(failure).Throw();
			// This fails when open returned without any modal form ever being seen.
			Assert.True(driven, "no dialog opened");
		}

		static T Find<T>(Form dialog, string name = null) where T : Control
		{
			// A name matches either Name or Text, so buttons can be found by their caption, such
			// as "OK". First throws when nothing matches, and the first match in depth-first order
			// wins.
			return Descendants(dialog).OfType<T>().First(c => name == null || c.Name == name || c.Text == name);
		}

		static System.Collections.Generic.IEnumerable<Control> Descendants(Control control)
		{
			// The walk is depth-first pre-order: each child comes just before its own descendants.
			foreach (Control child in control.Controls)
			{
				yield return child;
				foreach (Control grandChild in Descendants(child))
					yield return grandChild;
			}
		}

		/// <summary>
		/// This searches all nested items depth-first, returns the first item whose Label matches,
		/// or null when none does.
		/// </summary>
		static GridItem Item(GridItem parent, string label)
		{
			foreach (GridItem item in parent.GridItems)
			{
				if (item.Label == label)
					return item;
				GridItem found = Item(item, label);
				if (found != null)
					return found;
			}
			return null;
		}

		static GridItem Item(PropertyGrid grid, string path)
		{
			// The search starts from the root, reached by climbing from the selected item, so
			// SelectedGridItem must not be null.
			GridItem item = grid.SelectedGridItem;
			while (item.Parent != null)
				item = item.Parent;
			// A path such as "A/B" is resolved one label at a time beneath the previous match. An
			// unknown label leaves item null, and the next line then throws.
			foreach (string label in path.Split('/'))
			{
				item = Item(item, label);
				item.Expanded = true;
			}
			return item;
		}

		/// <summary>
		/// Enters a value in the grid as the user does, through the grid's own entry.
		/// </summary>
		static void EditInGrid(PropertyGrid grid, string path, object value)
		{
			GridItem item = Item(grid, path);
			// SetValue is looked up on the item's runtime type with an out string as its second
			// parameter. After Invoke, that message is in args[1], and the assertion reports it.
			object[] args = { value, null };
			bool set = (bool)item.GetType().GetMethod("SetValue", new Type[] { typeof(object), typeof(string).MakeByRefType() })
				.Invoke(item, args);
			Assert.True(set, "the grid refused " + path + ": " + args[1]);
		}

		/// <summary>
		/// Every name without its own case, "XYGraph" included, falls to the default branch and
		/// gets an XY graph.
		/// </summary>
		static Control Create(string name)
		{
			switch (name)
			{
				case "AnalogMeter": return new TestAnalogMeter();
				case "BarMeter": return new TestBarMeter();
				case "Thermometer": return new TestThermometer();
				case "DVM": return new TestDVM();
				case "Knob": return new TestKnob();
				case "Slider": return new TestSlider();
				case "ToggleSwitch": return new TestToggleSwitch();
				case "BarChart": return new TestBarChart();
				case "AnalyzerBarChart": return new TestAnalyzerBarChart();
				case "StripChart": return new TestStripChart();
				default: return new TestXYGraph();
			}
		}

		/// <summary>
		/// The last branch casts without checking, so a control of any other type throws
		/// InvalidCastException.
		/// </summary>
		static Caption CaptionOf(Control control)
		{
			if (control is BaseDisplayControl)
				return ((BaseDisplayControl)control).Caption;
			if (control is BaseOutputControl)
				return ((BaseOutputControl)control).Caption;
			return ((ToggleSwitch)control).Caption;
		}

		static string CaptionText(Control control)
		{
			// Graphs hold their caption as a string, while the other controls hold a Caption
			// object with its own Text.
			return control is BaseGraph ? ((BaseGraph)control).Caption : CaptionOf(control).Text;
		}

		/// <summary>
		/// The Thermometer case expects BarMeterEditor, the same editor as BarMeter.
		/// </summary>
		[Theory]
		[InlineData("AnalogMeter", "AnalogMeterEditor")]
		[InlineData("BarMeter", "BarMeterEditor")]
		[InlineData("Thermometer", "BarMeterEditor")]
		[InlineData("DVM", "DVMEditor")]
		[InlineData("Knob", "KnobEditor")]
		[InlineData("Slider", "SliderEditor")]
		[InlineData("ToggleSwitch", "ToggleSwitchEditor")]
		[InlineData("BarChart", "BarChartEditor")]
		[InlineData("AnalyzerBarChart", "AnalyzerBarChartEditor")]
		[InlineData("StripChart", "StripChartEditor")]
		[InlineData("XYGraph", "XYGraphCompEditor")]
		public void EditorOpensFilledFromItsControlAndWritesBackOnApplyAndOK(string name, string editorName)
		{
			// "Before" is set first so the check below can show that the editor's page was filled
			// from this control.
			Control control = ControlTests.OnForm(Create(name));
			if (control is BaseGraph)
				((BaseGraph)control).Caption = "Before";
			else
				CaptionOf(control).Text = "Before";
			// The editor is obtained through TypeDescriptor as a host does, and its type name pins
			// which editor each control declares.
			ComponentEditor editor = (ComponentEditor)TypeDescriptor.GetEditor(control, typeof(ComponentEditor));
			Assert.Equal(editorName, editor.GetType().Name);

			WithDialog(() => editor.EditComponent(null, control), dialog =>
			{
				TreeView tree = Find<TreeView>(dialog);
				// The Caption node is looked for among the children of the first root node, and
				// selecting it brings up that page's object in the grid.
				tree.SelectedNode = tree.Nodes[0].Nodes.Cast<TreeNode>().First(n => n.Text == "Caption");
				PropertyGrid grid = Find<PropertyGrid>(dialog);
				// The value is read through TypeDescriptor because the selected object's type
				// differs from one control to another.
				Assert.Equal("Before", TypeDescriptor.GetProperties(grid.SelectedObject)["Text"].GetValue(grid.SelectedObject));

				EditInGrid(grid, "Text", "Applied");
				Find<Button>(dialog, "Apply").PerformClick();
				// Apply must write the value back while the dialog stays open.
				Assert.Equal("Applied", CaptionText(control));

				EditInGrid(grid, "Text", "Accepted");
				Find<Button>(dialog, "OK").PerformClick();
			});

			// OK wrote "Accepted" and closed the dialog, so this is checked only after WithDialog
			// has returned.
			Assert.Equal("Accepted", CaptionText(control));
			ControlTests.Close(control);
		}

		/// <summary>
		/// Opens the context menu at the given point and runs its item with the given text.
		/// </summary>
		static void RunMenuItem(TestXYGraph graph, Rectangle area, string text, Action<Form> drive)
		{
			// The right-button press is raised at the centre of the given area before the menu
			// items are read.
			Point p = new Point(area.X + area.Width / 2, area.Y + area.Height / 2);
			ControlTests.Raise(graph, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0));
			MenuItem item = graph.ContextMenu.MenuItems.Cast<MenuItem>().First(i => i.Text == text);
			WithDialog(() => item.PerformClick(), drive);
		}

		[Fact]
		public void ContextMenuDialogsChangeTheirGraph()
		{
			TestXYGraph graph = ControlTests.OnForm(new TestXYGraph());
			graph.Size = new Size(400, 300);
			// Both menus are switched on because the Y-axis and plot dialogs below are reached
			// through them.
			graph.ShowPlotMenu = graph.ShowYAxisMenu = true;
			graph.YValues = new double[] { 1, 3, 2 };
			// Pending messages are run so that YAxisArea and PlotArea are read after the graph has
			// processed its data and layout.
			Application.DoEvents();
			int plotChanges = 0;
			graph.PlotChanged += (sender, e) => plotChanges++;

			RunMenuItem(graph, graph.YAxisArea, "Set Scaling...", dialog =>
			{
				Find<CheckBox>(dialog, "chkAutoscale").Checked = false;
				Find<NumericUpDown>(dialog, "numMaximum").Value = 40;
				Find<Button>(dialog, "btnOK").PerformClick();
			});
			// Clearing the autoscale box in the scaling dialog switches AutoScale off entirely.
			Assert.Equal(AutoScale.None, graph.AutoScale);
			Assert.Equal(40, graph.YAxis.MaxValue);

			RunMenuItem(graph, graph.YAxisArea, "Setup Tick Marks...", dialog =>
			{
				Find<NumericUpDown>(dialog, "numPrecision").Value = 3;
				Find<Button>(dialog, "btnApply").PerformClick();
				// The Apply effect is checked inside the dialog, because WithDialog then closes it
				// with Cancel.
				Assert.Equal(3, graph.YAxis.LabelPrecision);
			});

			RunMenuItem(graph, graph.PlotArea, "Setup Plots...", dialog =>
			{
				Find<TextBox>(dialog, "txtLabel").Text = "Temperature";
				Find<NumericUpDown>(dialog, "numWidth").Value = 3;
				Find<Button>(dialog, "btnOK").PerformClick();
			});
			Assert.Equal("Temperature", graph.SeriesLabels[0]);
			Assert.Equal(3, graph.Graphs[0].Width);
			// The two edits in the plot dialog must raise PlotChanged exactly once.
			Assert.Equal(1, plotChanges);

			RunMenuItem(graph, graph.PlotArea, "Setup Grids...", dialog =>
			{
				Find<CheckBox>(dialog, "chkMajorGridVisible").Checked = true;
				Find<Button>(dialog, "btnOK").PerformClick();
			});
			Assert.True(graph.MajorGrid.Visible);
			ControlTests.Close(graph);
		}

		/// <summary>
		/// This is a minimal context: it has no container and no services, and OnComponentChanging
		/// returning true lets every change go ahead.
		/// </summary>
		private class Context : ITypeDescriptorContext
		{
			public object Instance { get; set; }
			public PropertyDescriptor PropertyDescriptor { get; set; }
			public IContainer Container { get { return null; } }
			public object GetService(Type serviceType) { return null; }
			public void OnComponentChanged() { }
			public bool OnComponentChanging() { return true; }
		}

		/// <summary>
		/// A property grid lists an object's properties through its converter, and rebuilds the
		/// object through the converter's CreateInstance when the user edits one of them.
		/// </summary>
		[Fact]
		public void TypeConvertersShowAndRebuildWhatTheGridEdits()
		{
			TestXYGraph xy = new TestXYGraph();
			TestStripChart strip = new TestStripChart();
			TestAnalogMeter meter = new TestAnalogMeter();
			TestDVM dvm = new TestDVM();
			// owners, names and values are parallel arrays. The last four values have no owner, so
			// their context carries a null PropertyDescriptor.
			object[] owners = { xy, strip, xy, xy, meter, meter, dvm, xy, strip, null, null, null, null };
			string[] names = { "XAxis", "XAxis", "Legend", "MajorGrid", "Caption", "DisplayValue", "Unit", "Graphs", "Plots", null, null, null, null };
			object[] values = { xy.XAxis, strip.XAxis, xy.Legend, xy.MajorGrid, meter.Caption, meter.DisplayValue, dvm.Unit,
				xy.Graphs[0], strip.Plots[0], new LinearScale(), new AlarmedLinearScale(), new CircularScale(), new AlarmedCircularScale() };

			for (int i = 0; i < values.Length; i++)
			{
				Context context = new Context();
				context.Instance = owners[i];
				context.PropertyDescriptor = owners[i] == null ? null : TypeDescriptor.GetProperties(owners[i])[names[i]];
				TypeConverter converter = TypeDescriptor.GetConverter(values[i]);
				// Only properties marked Browsable(true) are asked for, as a property grid would
				// list them.
				PropertyDescriptorCollection shown = converter.GetProperties(context, values[i], new Attribute[] { BrowsableAttribute.Yes });

				Assert.True(converter.GetPropertiesSupported(context));
				Assert.NotEmpty(shown);
				Assert.DoesNotContain(null, shown.Cast<PropertyDescriptor>());
				if (converter.CanConvertTo(context, typeof(InstanceDescriptor)))
				{
					// Designer code calls the constructor with these arguments, so each must have its parameter's type.
					InstanceDescriptor code = (InstanceDescriptor)converter.ConvertTo(context, null, values[i], typeof(InstanceDescriptor));
					// Parameter types are compared in order with the runtime types of the
					// arguments, so a boxed int passed for a float parameter would fail here.
					Assert.Equal(((ConstructorInfo)code.MemberInfo).GetParameters().Select(p => p.ParameterType), code.Arguments.Cast<object>().Select(a => a.GetType()));
				}
				// Values whose converter cannot rebuild them are checked for their listing only.
				if (!converter.GetCreateInstanceSupported(context))
					continue;

				// CreateInstance takes the edited values keyed by property name, so every listed
				// property is copied in before one of them is changed.
				Hashtable edited = new Hashtable();
				foreach (PropertyDescriptor property in shown)
					edited[property.Name] = property.GetValue(values[i]);
				// A scale lists no switch; its rebuilt copy still has to keep every value.
				PropertyDescriptor flipped = shown.Cast<PropertyDescriptor>().FirstOrDefault(p => p.PropertyType == typeof(bool));
				if (flipped != null)
					edited[flipped.Name] = !(bool)edited[flipped.Name];
				object rebuilt = converter.CreateInstance(context, edited);

				// The rebuilt object must be exactly the original's type, not a base type.
				Assert.IsType(values[i].GetType(), rebuilt);
				foreach (PropertyDescriptor property in shown)
					Assert.Equal(edited[property.Name], property.GetValue(rebuilt));
			}

			// Designer code rebuilds an alarmed scale set from 9 to 12 o'clock with its quarter sweep.
			AlarmedCircularScale quarter = new AlarmedCircularScale();
			// StartPosition, StopPosition and Range are non-public on CircularScale, so they are
			// set and read through reflection.
			BindingFlags hidden = BindingFlags.Instance | BindingFlags.NonPublic;
			typeof(CircularScale).GetProperty("StartPosition", hidden).SetValue(quarter, Position.NineOClock, null);
			typeof(CircularScale).GetProperty("StopPosition", hidden).SetValue(quarter, Position.TwelveOClock, null);
			// Invoke calls the constructor recorded in the descriptor, which is what
			// designer-generated code does.
			object quarterRebuilt = ((InstanceDescriptor)TypeDescriptor.GetConverter(quarter).ConvertTo(quarter, typeof(InstanceDescriptor))).Invoke();
			// Range must come back as 90, the quarter sweep, after the constructor has run.
			Assert.Equal(90f, typeof(CircularScale).GetProperty("Range", hidden).GetValue(quarterRebuilt, null));

			// Asked for every property, hidden ones included, a display or scale shows just those its converter lists.
			foreach (object value in new object[] { new TextDisplay(), new Caption(), new ReadOnlyDisplay(), new LinearScale(), new AlarmedLinearScale() })
				Assert.DoesNotContain(null, TypeDescriptor.GetConverter(value).GetProperties(null, value, null).Cast<PropertyDescriptor>());

			// A display's Value is shown and entered as a number or as numbers separated by ";".
			TypeConverter valueConverter = TypeDescriptor.GetProperties(meter)["Value"].Converter;
			// The three numbers 1, 2 and 6 are parsed from the string, and the meter's Shown
			// becomes 3.
			meter.Value = valueConverter.ConvertFromString("1; 2; 6");
			Assert.Equal(3m, meter.Shown);
			// Converting back joins the numbers with "; ", with no trailing separator.
			Assert.Equal("1; 2", valueConverter.ConvertToString(new double[] { 1, 2 }));
		}
	}
}
