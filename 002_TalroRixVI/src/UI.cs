/*
 * Shows a modal properties dialog for a StripChart and copies settings between the chart and that
 * dialog. StripChartEditor.EditComponent builds an Editor, copies every chart setting into the
 * editor's own holder objects, and shows the dialog. On OK, or on each Apply click, the holders
 * are copied back onto the chart and the chart is refreshed. Inside Editor, the tree chooses which
 * holder the property grid edits, and any grid edit enables Apply until the next copy. ViComponent
 * lets a sub-object reach its owning control by reflection to report that it changed.
 */
namespace TalroRix.VI
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Drawing.Design;
	using System.Drawing.Drawing2D;
	using System.Reflection;

	/// <summary>
	/// Modal form that holds private copies of every chart setting; it never reads or writes the
	/// chart itself, StripChartEditor does that through the public properties below.
	/// </summary>
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	internal class Editor : Form
	{
		/// <summary>
		/// Left pane; the node text, not its position, decides which holder the grid shows.
		/// </summary>
		protected System.Windows.Forms.TreeView treeView1;
		protected System.Windows.Forms.PropertyGrid propertyGrid1;
		/// <summary>
		/// button1 closes as OK and button2 as Cancel through their DialogResult values; button3 is
		/// Apply and gets no Click handler here, since StripChartEditor attaches one through
		/// ApplyButton.
		/// </summary>
		protected System.Windows.Forms.Button button1;
		protected System.Windows.Forms.Button button2;
		protected System.Windows.Forms.Label label1;
		protected System.Windows.Forms.Button button3;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		protected System.ComponentModel.Container components = null;
		/// <summary>
		/// Holders the dialog edits; they are separate objects from the chart's own, so grid edits
		/// reach the chart only when StripChartEditor copies them back.
		/// </summary>
		protected Axis m_yAxis;
		private ScrollableAxis m_xAxis;
		private Plot[] m_plots;
		private CaptionProperty m_caption;
		private BorderProperty m_border;
		private Grid m_majorGrid, m_minorGrid;
		private BackgroundColorProperty m_background;
		private PlotBackgroundColorProperty m_plotBackground;
		private HistoryBufferProperty m_bufferSize;
		private DisplaySizeProperty m_displaySize;
		private StepSizeProperty m_stepSize;
		private AutoScaleProperty m_autoScale;
		private ControlSurfaceProperty m_controlSurface;
		private DateTimeModeProperty m_DateTimeMode;
		private DateLabelFormatProperty m_DateTimeFormat;
		private ShowMenuProperty m_ShowBackgroundMenu;
		private ShowMenuProperty m_ShowPlotMenu;
		private ShowMenuProperty m_ShowTitleMenu;
		private ShowMenuProperty m_ShowXAxisMenu;
		private ShowMenuProperty m_ShowYAxisMenu;
		private ShowMenuProperty m_ShowLegendMenu;
		private Legend m_Legend;

		public Editor()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			//
			// Chart Params
			//
			m_xAxis = new ScrollableAxis( AxisPlacement.Bottom );
			// The flag is set on the converter TypeDescriptor returns for the type, so it is not
			// tied to m_xAxis alone.
			ScrollableAxisTypeConverter xConv = 
				( ScrollableAxisTypeConverter ) TypeDescriptor.GetConverter( 
				typeof( ScrollableAxis ) );
			xConv.IsCustomPropertyPage = true;
			m_xAxis.DesignMode = true;

			m_yAxis = new Axis( AxisPlacement.Left );
			AxisTypeConverter yConv = 
				( AxisTypeConverter ) TypeDescriptor.GetConverter( 
				typeof( Axis ) );
			yConv.IsCustomPropertyPage = true;
			m_yAxis.DesignMode = true;

			//
			// Plot Params
			//
			m_plots = new Plot[BaseGraph.MaxPlots];
			// Eight fixed plot slots; the Plot 0 to Plot 7 tree nodes and both copy loops in
			// StripChartEditor rely on this count.
			for( int i = 0; i < BaseGraph.MaxPlots; i++ )
			{
				m_plots[i] = new Plot();
			}

			m_majorGrid = new Grid();
			GridTypeConverter mgConv = ( GridTypeConverter )
				TypeDescriptor.GetConverter( typeof( Grid ) );
			mgConv.IsCustomPropertyPage = true;
			m_minorGrid = new Grid();
			// Asks again for the Grid type's converter, so this repeats the flag set just above
			// rather than configuring m_minorGrid separately.
			GridTypeConverter mgConv2 = ( GridTypeConverter )
				TypeDescriptor.GetConverter( typeof( Grid ) );
			mgConv2.IsCustomPropertyPage = true;
			m_caption = new CaptionProperty();
			m_border = new BorderProperty();
			m_bufferSize = new HistoryBufferProperty();
			m_displaySize = new DisplaySizeProperty();
			m_stepSize = new StepSizeProperty();
			m_background = new BackgroundColorProperty();
			m_plotBackground = new PlotBackgroundColorProperty();
			m_autoScale = new AutoScaleProperty();
			m_controlSurface = new ControlSurfaceProperty();
			m_DateTimeMode = new DateTimeModeProperty();
			m_DateTimeFormat = new DateLabelFormatProperty();
			// Each menu flag starts true and keeps that value only until TransferDataToEditor
			// overwrites it.
			m_ShowBackgroundMenu = new ShowMenuProperty(true);
			m_ShowPlotMenu = new ShowMenuProperty(true);
			m_ShowTitleMenu = new ShowMenuProperty(true);
			m_ShowXAxisMenu = new ShowMenuProperty(true);
			m_ShowYAxisMenu = new ShowMenuProperty(true);
			m_ShowLegendMenu = new ShowMenuProperty(true);
			m_Legend = new Legend();
			LegendTypeConverter ltConv = ( LegendTypeConverter )
				TypeDescriptor.GetConverter( typeof( Legend ) );
			ltConv.IsCustomPropertyPage = true;

			// ExpandAll shows every group's children; choosing the first root, General, makes
			// treeView1_AfterSelect put the caption settings in the grid.
			treeView1.ExpandAll();
			treeView1.SelectedNode = treeView1.Nodes[0];
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
				if (components != null) 
				{
					components.Dispose();
				}
			base.Dispose( disposing );
		}
		#region Windows Form Designer generated code
		/// <summary>
		/// Apply starts disabled each time the form is created; OnPropertyChanged enables it and
		/// OnApply disables it again after copying.
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			button3.Enabled = false;
		}

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		protected virtual void InitializeComponent()
		{
			this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
			this.button1 = new System.Windows.Forms.Button();
			this.button2 = new System.Windows.Forms.Button();
			this.treeView1 = new System.Windows.Forms.TreeView();
			this.label1 = new System.Windows.Forms.Label();
			this.button3 = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// propertyGrid1
			// 
			this.propertyGrid1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.propertyGrid1.CommandsVisibleIfAvailable = true;
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.HelpForeColor = System.Drawing.Color.FromArgb(((System.Byte)(64)), ((System.Byte)(64)), ((System.Byte)(64)));
			this.propertyGrid1.LargeButtons = false;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(216, 32);
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort;
			this.propertyGrid1.Size = new System.Drawing.Size(284, 370);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.Text = "Propery1";
			this.propertyGrid1.ToolbarVisible = false;
			this.propertyGrid1.ViewBackColor = System.Drawing.SystemColors.Window;
			this.propertyGrid1.ViewForeColor = System.Drawing.SystemColors.WindowText;
			this.propertyGrid1.PropertyValueChanged += new System.Windows.Forms.PropertyValueChangedEventHandler(this.OnPropertyChanged);
			// 
			// button1
			// 
			this.button1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(216, 414);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(80, 26);
			this.button1.TabIndex = 2;
			this.button1.Text = "OK";
			// 
			// button2
			// 
			this.button2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.button2.Location = new System.Drawing.Point(304, 414);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 26);
			this.button2.TabIndex = 3;
			this.button2.Text = "Cancel";
			// 
			// treeView1
			// 
			this.treeView1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left));
			this.treeView1.ForeColor = System.Drawing.Color.Black;
			this.treeView1.HideSelection = false;
			this.treeView1.ImageIndex = -1;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(8, 17);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
																				  new System.Windows.Forms.TreeNode("General", new System.Windows.Forms.TreeNode[] {
																																										   new System.Windows.Forms.TreeNode("Caption"),
																																										   new System.Windows.Forms.TreeNode("Border"),
																																										   new System.Windows.Forms.TreeNode("Auto Scaling"),
																																										   new System.Windows.Forms.TreeNode("Background Color"),
																																										   new System.Windows.Forms.TreeNode("Control Surface"),
																																										   new System.Windows.Forms.TreeNode("Plot Background Color"),
																																										   new System.Windows.Forms.TreeNode("Show Background Menu"),
																																										   new System.Windows.Forms.TreeNode("Show Plot Menu"),
																																										   new System.Windows.Forms.TreeNode("Show Title Menu"),
																																										   new System.Windows.Forms.TreeNode("Show X-Axis Menu"),
																																										   new System.Windows.Forms.TreeNode("Show Y-Axis Menu"),
																																										   new System.Windows.Forms.TreeNode("Show Legend Menu"),
																																										   new System.Windows.Forms.TreeNode("Legend")}),
																				  new System.Windows.Forms.TreeNode("Axes", new System.Windows.Forms.TreeNode[] {
																																									new System.Windows.Forms.TreeNode("X Axis"),
																																									new System.Windows.Forms.TreeNode("Y Axis")}),
																				  new System.Windows.Forms.TreeNode("Buffers", new System.Windows.Forms.TreeNode[] {
																																										new System.Windows.Forms.TreeNode("History Buffer Size"),
																																										new System.Windows.Forms.TreeNode("Display Size"),
																																										new System.Windows.Forms.TreeNode("Step Size")}),
																				  new System.Windows.Forms.TreeNode("Grids", new System.Windows.Forms.TreeNode[] {
																																									  new System.Windows.Forms.TreeNode("Major Grid"),
																																									  new System.Windows.Forms.TreeNode("Minor Grid")}),
																				  new System.Windows.Forms.TreeNode("Plots", new System.Windows.Forms.TreeNode[] {
																																									 new System.Windows.Forms.TreeNode("Plot 0"),
																																									 new System.Windows.Forms.TreeNode("Plot 1"),
																																									 new System.Windows.Forms.TreeNode("Plot 2"),
																																									 new System.Windows.Forms.TreeNode("Plot 3"),
																																									 new System.Windows.Forms.TreeNode("Plot 4"),
																																									 new System.Windows.Forms.TreeNode("Plot 5"),
																																									 new System.Windows.Forms.TreeNode("Plot 6"),
																																									 new System.Windows.Forms.TreeNode("Plot 7")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 423);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.treeView1_AfterSelect);
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.Location = new System.Drawing.Point(216, 16);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(160, 16);
			this.label1.TabIndex = 5;
			// 
			// button3
			// 
			this.button3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button3.Location = new System.Drawing.Point(420, 414);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			// 
			// Editor
			// 
			this.AcceptButton = this.button1;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.button2;
			this.ClientSize = new System.Drawing.Size(520, 463);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.button3,
																		  this.label1,
																		  this.button2,
																		  this.button1,
																		  this.propertyGrid1,
																		  this.treeView1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "Editor";
			this.Text = "Strip Chart Properties";
			this.ResumeLayout(false);

		}
		#endregion

		#region Copy editor contents to strip-chart
		//
		// Take editor contents and write to chart
		//
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		public CaptionProperty Caption
		{
			set { m_caption = value; }
			get { return m_caption; }
		}

		public BorderProperty Border 
		{ 
			get { return m_border; } 
			set { m_border = value; }
		}

		public Axis YAxis 
		{ 
			get { return m_yAxis; } 
			set 
			{ 
				// Stores the given object itself and may change it: with MinValue 5 and MaxValue 5
				// the check sets MaxValue to 6.
				m_yAxis = value; 
				// Make sure that the Ymin < Ymax
				if (m_yAxis.MinValue >= m_yAxis.MaxValue) m_yAxis.MaxValue = m_yAxis.MinValue+1.0;
			} 
		}

		/// <summary>
		/// Plain get and set; unlike YAxis, no range check runs when a new axis is assigned.
		/// </summary>
		public ScrollableAxis XAxis { get { return m_xAxis; } set { m_xAxis = value; } }

		public HistoryBufferProperty BufferSize { get { return m_bufferSize; } set { m_bufferSize = value; } }

		public DisplaySizeProperty DisplaySize { get { return m_displaySize; } set { m_displaySize = value; } }

		public StepSizeProperty StepSize { get { return m_stepSize; } set { m_stepSize = value; } }

		public BackgroundColorProperty BackgroundColor { get { return m_background; } set { m_background = value; } }

		public PlotBackgroundColorProperty PlotBackgroundColor { get { return m_plotBackground; } set { m_plotBackground = value; } }

		public Plot[] Plots { get { return m_plots; } set { m_plots = value; } }


		public AutoScaleProperty AutoScaling { get { return m_autoScale; } set { m_autoScale = value; } }

		public Grid MajorGrid { get { return m_majorGrid; } set { m_majorGrid = value; } }

		public Grid MinorGrid { get { return m_minorGrid; } set { m_minorGrid = value; } }

		public ControlSurfaceProperty ControlSurface { get { return m_controlSurface; } set { m_controlSurface = value; } }

		/// <summary>
		/// Read-only, so the owner can hook Click without touching the protected button3 field.
		/// </summary>
		public Button ApplyButton { get { return button3; } } 

		public DateTimeModeProperty DateTimeMode { get { return m_DateTimeMode; } set { m_DateTimeMode = value; } }

		public DateLabelFormatProperty DateTimeFormat { get { return m_DateTimeFormat; } set { m_DateTimeFormat = value; } }

		public ShowMenuProperty ShowBackgroundMenu { get { return m_ShowBackgroundMenu; } set { m_ShowBackgroundMenu = value; } }

		public ShowMenuProperty ShowTitleMenu { get { return m_ShowTitleMenu; } set { m_ShowTitleMenu = value; } }

		public ShowMenuProperty ShowPlotMenu { get { return m_ShowPlotMenu; } set { m_ShowPlotMenu = value; } }

		public ShowMenuProperty ShowXAxisMenu { get { return m_ShowXAxisMenu; } set { m_ShowXAxisMenu = value; } }

		public ShowMenuProperty ShowYAxisMenu { get { return m_ShowYAxisMenu; } set { m_ShowYAxisMenu = value; } }

		public ShowMenuProperty ShowLegendMenu { get { return m_ShowLegendMenu; } set { m_ShowLegendMenu = value; } }

		public Legend Legend
		{
			set { m_Legend = value; }
			get { return m_Legend; }
		}
		#endregion

		/// <summary>
		/// Adds the two date/time entries under General; every call adds them again, so it must run
		/// once per Editor. Reselecting General brings the grid back to the caption page.
		/// </summary>
		internal void ShowDateTimeInTree()
		{
			TreeNodeCollection tnc = treeView1.Nodes[0].Nodes;
			tnc.AddRange(new System.Windows.Forms.TreeNode[] {
																	new System.Windows.Forms.TreeNode("Date/Time Mode"),
																new System.Windows.Forms.TreeNode("Date/Time Label Format")});
			treeView1.SelectedNode = treeView1.Nodes[0];
		}

		/// <summary>
		/// Dispatch is by node text, so renaming a tree node needs its case renamed too. Text with
		/// no case still changes the label but leaves the grid on its previous object. Group nodes
		/// show their first child's settings and relabel to that child's name.
		/// </summary>
		protected virtual void treeView1_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			TreeNode selected = e.Node;
			label1.Text = selected.Text;
			switch (selected.Text)
			{
				case "General":
					label1.Text = "Caption";
					propertyGrid1.SelectedObject = Caption;
					break;
				case "Caption":
					propertyGrid1.SelectedObject = Caption; 
					break;
				case "Border":
					propertyGrid1.SelectedObject = Border;
					break;
				case "Auto Scaling":
					propertyGrid1.SelectedObject = AutoScaling;
					break;
				case "Background Color":
					propertyGrid1.SelectedObject = BackgroundColor;
					break;
				case "Control Surface":
					propertyGrid1.SelectedObject = ControlSurface;
					break;
				case "Plot Background Color":
					propertyGrid1.SelectedObject = PlotBackgroundColor;
					break;
				case "Date/Time Mode":
					propertyGrid1.SelectedObject = DateTimeMode;
					break;
				case "Date/Time Label Format":
					propertyGrid1.SelectedObject = DateTimeFormat;
					break;
				case "Show Background Menu":
					propertyGrid1.SelectedObject = ShowBackgroundMenu;
					break;
				case "Show Plot Menu":
					propertyGrid1.SelectedObject = ShowPlotMenu;
					break;
				case "Show Title Menu":
					propertyGrid1.SelectedObject = ShowTitleMenu;
					break;
				case "Show X-Axis Menu":
					propertyGrid1.SelectedObject = ShowXAxisMenu;
					break;
				case "Show Y-Axis Menu":
					propertyGrid1.SelectedObject = ShowYAxisMenu;
					break;
				case "Show Legend Menu":
					propertyGrid1.SelectedObject = ShowLegendMenu;
					break;
				case "Legend":
					propertyGrid1.SelectedObject = this.Legend;
					break;
				case "Axes":
					label1.Text = "X Axis";
					propertyGrid1.SelectedObject = XAxis;
					break;
				case "X Axis":
					propertyGrid1.SelectedObject = XAxis;
					break;
				case "Y Axis":
					propertyGrid1.SelectedObject = YAxis;
					break;
				case "Buffers":
					label1.Text = "History Buffer Size";
					propertyGrid1.SelectedObject = BufferSize;
					break;
				case "History Buffer Size":
					propertyGrid1.SelectedObject = BufferSize; 
					break;
				case "Display Size":
					propertyGrid1.SelectedObject = DisplaySize;
					break;
				case "Step Size":
					propertyGrid1.SelectedObject = StepSize;
					break;
				case "Grids":
					label1.Text = "Major Grid";
					propertyGrid1.SelectedObject = m_majorGrid;
					break;
				case "Major Grid":
					propertyGrid1.SelectedObject = m_majorGrid;
					break;
				case "Minor Grid":
					propertyGrid1.SelectedObject = m_minorGrid;
					break;
				case "Plots":
					label1.Text = "Plot 0";
					propertyGrid1.SelectedObject = m_plots[0];
					break;
				case "Plot 0":
					propertyGrid1.SelectedObject = m_plots[0];
					break;
				case "Plot 1":
					propertyGrid1.SelectedObject = m_plots[1];
					break;
				case "Plot 2":
					propertyGrid1.SelectedObject = m_plots[2];
					break;
				case "Plot 3":
					propertyGrid1.SelectedObject = m_plots[3];
					break;
				case "Plot 4":
					propertyGrid1.SelectedObject = m_plots[4];
					break;
				case "Plot 5":
					propertyGrid1.SelectedObject = m_plots[5];
					break;
				case "Plot 6":
					propertyGrid1.SelectedObject = m_plots[6];
					break;
				case "Plot 7":
					propertyGrid1.SelectedObject = m_plots[7];
					break;
			}
		}

		/// <summary>
		/// Any value edited in the grid enables Apply; nothing in this class disables it again.
		/// </summary>
		private void OnPropertyChanged(object s, PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}

		
	}


	/// <summary>
	/// Design-time component editor that drives the Editor dialog for one StripChart and keeps both
	/// references so the Apply handler can reach them while the dialog is open.
	/// </summary>
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	public class StripChartEditor : ComponentEditor
	{
		Editor m_editor;
		StripChart m_stripChart;

		public StripChartEditor() : base()
		{
		}

		/// <summary>
		/// Only a StripChart argument opens the dialog; anything else falls through to the return.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if (comp is StripChart)
			{
				// Prepare the editor contents and the strip chart for editing
				m_stripChart = comp as StripChart;
				m_editor = new Editor();
				m_editor.StartPosition = FormStartPosition.CenterScreen;
				// Apply is hooked before the dialog opens, so edits can be pushed to the chart
				// while it is still showing.
				m_editor.ApplyButton.Click += new System.EventHandler(OnApply);
				// The date/time nodes are added before the copy and ShowDialog, so they are
				// present from the first display.
				m_editor.ShowDateTimeInTree();

				TransferDataToEditor(m_editor, m_stripChart);

				// Edit the strip chart via the editor window
				if (m_editor.ShowDialog() == DialogResult.OK)
				{
					// Only OK copies back here; Cancel leaves the chart holding whatever an
					// earlier Apply already copied.
					TransferDataToControl(m_editor, m_stripChart);
					m_stripChart.Refresh();
				}
			}
			// Returns true on every path, including a non-StripChart argument and a cancelled
			// dialog.
			return true;
		}

		// Could use copy-constructor if the classes had one - does not have. 
		// Write a member-wise copy function - tedious but fast. 
		[Obfuscation( Exclude=false )]
		private void TransferDataToEditor(Editor editor, object Chart)
		{
			// Member-by-member copy from chart to editor; the type check makes any other object a
			// no-op.
			if (Chart is StripChart)
			{
				StripChart sc = (StripChart) Chart;
				// Caption text, font and colour map onto the chart's own Caption, Font and
				// ForeColor; this font is assigned by reference, unlike the axis label fonts
				// below.
				editor.Caption.Text = sc.Caption;
				editor.Caption.Font = sc.Font;
				editor.Caption.Color = sc.ForeColor;
				editor.Border.Value = sc.Border;
				editor.BufferSize.Value = sc.BufferSize;
				editor.DisplaySize.Value = sc.DisplaySize;
				editor.StepSize.Value = sc.StepSize;
				editor.PlotBackgroundColor.Value = sc.PlotBackgroundColor;
				editor.AutoScaling.Value = sc.AutoScale;
				editor.ControlSurface.Value = sc.ControlSurface;
				editor.BackgroundColor.Value = sc.BackColor;
				editor.DateTimeFormat.Value = sc.DateTimeFormat;
				editor.DateTimeMode.Value = sc.DateTimeMode;
				editor.ShowBackgroundMenu.Value = sc.ShowBackgroundMenu;
				editor.ShowPlotMenu.Value = sc.ShowPlotMenu;
				editor.ShowTitleMenu.Value = sc.ShowTitleMenu;
				editor.ShowXAxisMenu.Value = sc.ShowXAxisMenu;
				editor.ShowYAxisMenu.Value = sc.ShowYAxisMenu;
				editor.ShowLegendMenu.Value = sc.ShowLegendMenu;

				//
				// Axis param
				//
				editor.XAxis.MajorTickCount = sc.XAxis.MajorTickCount;
				editor.XAxis.MinorTickCount = sc.XAxis.MinorTickCount;
				editor.XAxis.LabelPrecision = sc.XAxis.LabelPrecision;
				// Cloned, so the editor's axis holds its own Font object and not the chart's.
				editor.XAxis.LabelFont = (Font) sc.XAxis.LabelFont.Clone();
				editor.XAxis.MajorTickColor = sc.XAxis.MajorTickColor;
				editor.XAxis.MinorTickColor = sc.XAxis.MinorTickColor;
				editor.XAxis.TickLabelColor = sc.XAxis.TickLabelColor;
				editor.XAxis.TickLabelVisible = sc.XAxis.TickLabelVisible;
				editor.XAxis.Units = sc.XAxis.Units;

				//
				// Y-axis, make sure that the max is set ok - if the max is less then the min,
				// the check in the MaxValue setter fails and the range is not set. 
				//
				if (sc.YAxis.MinValue >= editor.YAxis.MaxValue)
				{
					// The new minimum is at or above the current maximum, so the maximum goes
					// first to keep min below max at each step. Editor range 0 to 10, chart 20 to
					// 30: max becomes 30, then min 20.
					editor.YAxis.MaxValue = sc.YAxis.MaxValue;
					editor.YAxis.MinValue = sc.YAxis.MinValue;
				}
				else
				{
					// Otherwise the minimum can go first. Editor range 0 to 10, chart -20 to -10:
					// min becomes -20, then max -10, whereas setting max first would put -10 below
					// the current min of 0. Both orders assume the source range already has min
					// below max.
					editor.YAxis.MinValue = sc.YAxis.MinValue;
					editor.YAxis.MaxValue = sc.YAxis.MaxValue;
				}

				editor.YAxis.MajorTickCount = sc.YAxis.MajorTickCount;
				editor.YAxis.MinorTickCount = sc.YAxis.MinorTickCount;
				editor.YAxis.LabelPrecision = sc.YAxis.LabelPrecision;
				editor.YAxis.LabelFont = (Font) sc.YAxis.LabelFont.Clone();
				editor.YAxis.MajorTickColor = sc.YAxis.MajorTickColor;
				editor.YAxis.MinorTickColor = sc.YAxis.MinorTickColor;
				editor.YAxis.TickLabelColor = sc.YAxis.TickLabelColor;
				editor.YAxis.TickLabelVisible = sc.YAxis.TickLabelVisible;
				editor.YAxis.Units = sc.YAxis.Units;

				//
				// Grids
				//
				editor.MajorGrid.Visible = sc.MajorGrid.Visible;
				editor.MajorGrid.Color = sc.MajorGrid.Color;
				editor.MajorGrid.Style = sc.MajorGrid.Style;

				editor.MinorGrid.Visible = sc.MinorGrid.Visible;
				editor.MinorGrid.Color = sc.MinorGrid.Color;
				editor.MinorGrid.Style = sc.MinorGrid.Style;

				//
				// Legend
				//
				editor.Legend.BackColor = sc.Legend.BackColor;
				editor.Legend.Font = sc.Legend.Font;
				editor.Legend.ForeColor = sc.Legend.ForeColor;
				editor.Legend.Location = sc.Legend.Location;
				editor.Legend.Visible = sc.Legend.Visible;

				//
				// Plots
				//
				for (int i = 0; i < BaseGraph.MaxPlots; i++)
				{
					// Assumes sc.Plots has at least eight entries; fewer would throw
					// IndexOutOfRangeException.
					editor.Plots[i].Visible = sc.Plots[i].Visible;
					editor.Plots[i].Style = sc.Plots[i].Style;
					editor.Plots[i].Width = sc.Plots[i].Width;
					editor.Plots[i].Color = sc.Plots[i].Color;
				}
			}
		}

		// Could use copy-constructor if the classes had one - does not have. 
		[Obfuscation( Exclude=false )]
		private void TransferDataToControl(Editor editor, object Chart)
		{
			// Mirror of TransferDataToEditor in the other direction; it runs on OK and on every
			// Apply, so the same values can be written onto the chart more than once.
			if (Chart is StripChart)
			{
				StripChart sc = (StripChart) Chart;
				sc.Caption = editor.Caption.Text;
				sc.Font = editor.Caption.Font;
				sc.ForeColor = editor.Caption.Color;
				sc.Border = editor.Border.Value;
				sc.BufferSize = editor.BufferSize.Value;
				sc.DisplaySize = editor.DisplaySize.Value;
				sc.StepSize = editor.StepSize.Value;
				sc.PlotBackgroundColor = editor.PlotBackgroundColor.Value;
				sc.DateTimeFormat = editor.DateTimeFormat.Value;
				sc.DateTimeMode = editor.DateTimeMode.Value;
				sc.ShowBackgroundMenu = editor.ShowBackgroundMenu.Value;
				sc.ShowPlotMenu = editor.ShowPlotMenu.Value;
				sc.ShowTitleMenu = editor.ShowTitleMenu.Value;
				sc.ShowXAxisMenu = editor.ShowXAxisMenu.Value;
				sc.ShowYAxisMenu = editor.ShowYAxisMenu.Value;
				sc.ShowLegendMenu = editor.ShowLegendMenu.Value;
				sc.AutoScale = editor.AutoScaling.Value;
				sc.ControlSurface = editor.ControlSurface.Value;
				sc.BackColor = editor.BackgroundColor.Value;

				//
				// X-axis
				//
				sc.XAxis.MajorTickCount = editor.XAxis.MajorTickCount;
				sc.XAxis.MinorTickCount = editor.XAxis.MinorTickCount;
				sc.XAxis.LabelPrecision = editor.XAxis.LabelPrecision;
				// The chart receives a fresh clone, so later dialog edits do not reach the chart's
				// font until the next copy.
				sc.XAxis.LabelFont = (Font) editor.XAxis.LabelFont.Clone();
				sc.XAxis.MajorTickColor = editor.XAxis.MajorTickColor;
				sc.XAxis.MinorTickColor = editor.XAxis.MinorTickColor;
				sc.XAxis.TickLabelColor = editor.XAxis.TickLabelColor;
				sc.XAxis.TickLabelVisible = editor.XAxis.TickLabelVisible;
				sc.XAxis.Units = editor.XAxis.Units;

				//
				// Y-axis - make sure you don't have a check for max>=min prevent resizes...
				//
				if (editor.YAxis.MinValue >= sc.YAxis.MaxValue)
				{
					// Same ordering rule as in TransferDataToEditor, now comparing the edited
					// minimum with the chart's current maximum.
					sc.YAxis.MaxValue = editor.YAxis.MaxValue;
					sc.YAxis.MinValue = editor.YAxis.MinValue;
				}
				else
				{
					sc.YAxis.MinValue = editor.YAxis.MinValue;
					sc.YAxis.MaxValue = editor.YAxis.MaxValue;
				}

				sc.YAxis.MajorTickCount = editor.YAxis.MajorTickCount;
				sc.YAxis.MinorTickCount = editor.YAxis.MinorTickCount;
				sc.YAxis.LabelPrecision = editor.YAxis.LabelPrecision;
				sc.YAxis.LabelFont = (Font) editor.YAxis.LabelFont.Clone();
				sc.YAxis.MajorTickColor = editor.YAxis.MajorTickColor;
				sc.YAxis.MinorTickColor = editor.YAxis.MinorTickColor;
				sc.YAxis.TickLabelColor = editor.YAxis.TickLabelColor;
				sc.YAxis.TickLabelVisible = editor.YAxis.TickLabelVisible;
				sc.YAxis.Units = editor.YAxis.Units;

				//
				// Grids
				//
				sc.MajorGrid.Visible = editor.MajorGrid.Visible;
				sc.MajorGrid.Color = editor.MajorGrid.Color;
				sc.MajorGrid.Style = editor.MajorGrid.Style;

				sc.MinorGrid.Visible = editor.MinorGrid.Visible;
				sc.MinorGrid.Color = editor.MinorGrid.Color;
				sc.MinorGrid.Style = editor.MinorGrid.Style;

				//
				// Legend
				//
				sc.Legend.BackColor = editor.Legend.BackColor;
				sc.Legend.Font = editor.Legend.Font;
				sc.Legend.ForeColor = editor.Legend.ForeColor;
				sc.Legend.Location = editor.Legend.Location;
				sc.Legend.Visible = editor.Legend.Visible;

				//
				// Plots
				//
				for (int i=0; i<BaseGraph.MaxPlots; i++)
				{
					// Copies only visibility, style, width and colour; any other Plot member on
					// the chart keeps its value.
					sc.Plots[i].Visible = editor.Plots[i].Visible;
					sc.Plots[i].Style = editor.Plots[i].Style;
					sc.Plots[i].Width = editor.Plots[i].Width;
					sc.Plots[i].Color = editor.Plots[i].Color;
				}
			}
		}

		// Just repeat the operations done where the "OK" event had been
		// processed.
		protected void OnApply(object sender, EventArgs e)
		{
			// Guards against a click before EditComponent has set both references.
			if (m_editor != null && m_stripChart != null)
			{
				// The sender is the Apply button; it is disabled after the copy until the next
				// grid edit enables it again.
				TransferDataToControl(m_editor, m_stripChart);
				(sender as Button).Enabled = false;
				m_stripChart.Refresh();
			}
		}
	}

	/// <summary>
	/// Base for sub-objects that tell their owning control they changed; the owner must set
	/// ControlRef before NotifyControl has any effect.
	/// </summary>
	[Obfuscation( Exclude=true, ApplyToMembers=true )]
	public class ViComponent
	{
		public ViComponent()
		{
		}

		UserControl m_controlRef;
		/// <summary>
		/// Hidden from the property grid, so the editor neither shows nor edits the back reference.
		/// </summary>
		[Browsable(false)]
		public UserControl ControlRef
		{
			get
			{
				return m_controlRef;
			}
			set
			{
				m_controlRef = value;
			}
		}

		/// <summary>
		/// Does nothing when no control is set or when the control has no public
		/// SubComponentChanged method.
		/// </summary>
		public void NotifyControl()
		{
			if (m_controlRef != null)
			{
				Type t = m_controlRef.GetType();
				// Looks the method up by name on the control's runtime type; GetMethod throws
				// AmbiguousMatchException if that name is overloaded.
				System.Reflection.MethodInfo mi = t.GetMethod("SubComponentChanged");
				if (mi != null)
				{
					object[] parms = new object[1];
					// Passes the runtime type of this object, so a derived class reports its own
					// type rather than ViComponent; the target method must take a single parameter
					// that accepts a Type.
					parms[0] = GetType();
					mi.Invoke(m_controlRef, parms);
				}
			}
		}
	}
}
