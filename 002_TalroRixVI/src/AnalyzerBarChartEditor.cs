/*
 * Edits a bar chart's settings in a modal dialog and writes them back to the chart. The editor
 * copies the chart's values into holder objects owned by the form, shows the form, and on OK
 * copies them back and refreshes the chart. Apply does the same copy while the dialog stays open.
 * The form's tree picks which holder object the property grid edits, and the grid changes that
 * object in place. Apply starts disabled, is enabled by any grid edit, and is disabled again after
 * each apply.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Drawing;
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
	/// Wraps one BarChartMode value in an object so the property grid shows it as a single editable
	/// property. The parameterless constructor starts it at Clustered, which TransferDataToEditor
	/// then overwrites with the chart's mode.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class BarChartModeProperty
	{
		private BarChartMode m_mode;
		public BarChartModeProperty ()
		{ m_mode = BarChartMode.Clustered ; }

		public BarChartModeProperty (BarChartMode mode)
		{ m_mode = mode ; }

		[Description("The fill style used for the bars")]
		public BarChartMode Value { get { return m_mode ; } set { m_mode = value ; } }
	}

	//--------------------------------------------------------------------------

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class AnalyzerBarChartForm : Form
	{
		/// <summary>
		/// The Apply button, whose Enabled state tracks whether grid edits exist that have not yet
		/// been copied to the chart.
		/// </summary>
		private Button button3;
		private Label label1;
		private Button button2;
		private Button button1;
		/// <summary>
		/// Edits whichever object treeView1_AfterSelect assigns to SelectedObject, and raises
		/// OnPropertyChanged on every value change.
		/// </summary>
		private PropertyGrid propertyGrid1;
		private TreeView treeView1;
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Every holder object must exist before the editor runs, because TransferDataToEditor
		/// assigns into their members, and a null holder would throw NullReferenceException there.
		/// The three arrays are not created here because the editor replaces them whole.
		/// </summary>
		public AnalyzerBarChartForm ()
		{
			InitializeComponent ();
			m_xAxis = new Axis (AxisPlacement.Bottom);
			// GetConverter returns the converter that TypeDescriptor associates with the Axis
			// type, so the flag is set on that converter and not on the m_xAxis instance.
			AxisTypeConverter x = (AxisTypeConverter)TypeDescriptor.GetConverter (typeof (Axis ));
			x.IsCustomPropertyPage = true ;
			m_xAxis.DesignMode = true ;

			m_yAxis = new Axis (AxisPlacement.Left);
			AxisTypeConverter y = (AxisTypeConverter)TypeDescriptor.GetConverter (typeof (Axis ));
			y.IsCustomPropertyPage = true ;
			m_yAxis.DesignMode = true ;


			m_majorGrid = new Grid ();
			GridTypeConverter g1 = (GridTypeConverter)TypeDescriptor.GetConverter (typeof (Grid ));
			g1.IsCustomPropertyPage = true ;

			m_minorGrid = new Grid ();
			GridTypeConverter g2 = (GridTypeConverter)TypeDescriptor.GetConverter (typeof (Grid ));
			g2.IsCustomPropertyPage = true ;

			// All six menu flags start as true and keep that value only until TransferDataToEditor
			// copies in the chart's settings.
			m_ShowBackgroundMenu = new ShowMenuProperty (true) ;
			m_ShowPlotMenu = new ShowMenuProperty (true) ;
			m_ShowTitleMenu = new ShowMenuProperty (true) ;
			m_ShowXAxisMenu = new ShowMenuProperty (true) ;
			m_ShowYAxisMenu = new ShowMenuProperty (true) ;
			m_ShowLegendMenu = new ShowMenuProperty (true) ;

			m_Legend = new Legend();
			LegendTypeConverter l = (LegendTypeConverter)TypeDescriptor.GetConverter (typeof (Legend ));
			l.IsCustomPropertyPage = true ;								
			
			m_caption = new CaptionProperty();
			m_border = new BorderProperty();
			m_background = new BackgroundColorProperty();
			m_plotBackground = new PlotBackgroundColorProperty();
			m_autoScale = new BarAutoScaleProperty();
			m_barStyle = new BarStyleProperty ();
			m_barChartMode = new BarChartModeProperty ();
			m_hatchStyle = new HatchStyleProperty ();
			m_controlSurface = new ControlSurfaceProperty();

			// IMPORTANT! Don't forget to always set up property class defaults!!
			treeView1.ExpandAll();
		}
			
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing && (components != null) )
			{
				components.Dispose();
			}
			base.Dispose( disposing );
		}

		/// <summary>
		/// Disables Apply once the control is created, so it stays off until the first grid edit
		/// reaches OnPropertyChanged.
		/// </summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			button3.Enabled = false;
		}

		/// <summary>
		/// The node texts built here are the keys matched by the switch in treeView1_AfterSelect.
		/// Renaming a node without renaming its case leaves the grid showing the previously
		/// selected object when that node is picked.
		/// </summary>
		private void InitializeComponent()
		{
			this.button3 = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.button2 = new System.Windows.Forms.Button();
			this.button1 = new System.Windows.Forms.Button();
			this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
			this.treeView1 = new System.Windows.Forms.TreeView();
			this.SuspendLayout();
			this.button3.Anchor = ((AnchorStyles)((AnchorStyles.Bottom | AnchorStyles.Right)));
			this.button3.Location = new System.Drawing.Point(422, 380);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			this.label1.Location = new System.Drawing.Point(216, 16);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(160, 16);
			this.label1.TabIndex = 5;
			this.button2.Anchor = ((AnchorStyles)((AnchorStyles.Bottom | AnchorStyles.Right)));
			this.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.button2.Location = new System.Drawing.Point(306, 380);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 26);
			this.button2.TabIndex = 3;
			this.button2.Text = "Cancel";
			this.button1.Anchor = ((AnchorStyles)((AnchorStyles.Bottom | AnchorStyles.Right)));
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(216, 380);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(80, 26);
			this.button1.TabIndex = 2;
			this.button1.Text = "OK";
			this.propertyGrid1.Anchor = ((AnchorStyles)(((AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left) 
				| AnchorStyles.Right)));
			this.propertyGrid1.CommandsVisibleIfAvailable = true;
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.HelpForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
			this.propertyGrid1.LargeButtons = false;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(216, 32);
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort;
			this.propertyGrid1.Size = new System.Drawing.Size(286, 336);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.Text = "Propery1";
			this.propertyGrid1.ToolbarVisible = false;
			this.propertyGrid1.ViewBackColor = System.Drawing.SystemColors.Window;
			this.propertyGrid1.ViewForeColor = System.Drawing.SystemColors.WindowText;
			this.propertyGrid1.PropertyValueChanged += new System.Windows.Forms.PropertyValueChangedEventHandler(this.OnPropertyChanged);
			this.treeView1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left)));
			this.treeView1.ForeColor = System.Drawing.Color.Black;
			this.treeView1.HideSelection = false;
			this.treeView1.ImageIndex = -1;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(8, 17);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
																				  new System.Windows.Forms.TreeNode("General", new System.Windows.Forms.TreeNode[] {
																																										new System.Windows.Forms.TreeNode("Caption"),
																																										new System.Windows.Forms.TreeNode("Bar Chart Mode"),
																																										new System.Windows.Forms.TreeNode("Border"),
																																										new System.Windows.Forms.TreeNode("Auto Scaling"),
																																										new System.Windows.Forms.TreeNode("Background Color"),
																																										new System.Windows.Forms.TreeNode("Plot Background Color"),
																																										new System.Windows.Forms.TreeNode("Control Surface"),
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
																				  new System.Windows.Forms.TreeNode("Bars", new System.Windows.Forms.TreeNode[] {
																																									new System.Windows.Forms.TreeNode("Colors"),
																																									new System.Windows.Forms.TreeNode("Bar Style"),
																																									new System.Windows.Forms.TreeNode("Pattern")}),
																				  new System.Windows.Forms.TreeNode("Data Series", new System.Windows.Forms.TreeNode[] {
																																											new System.Windows.Forms.TreeNode("Series Labels"),
																																											new System.Windows.Forms.TreeNode("Series Visible")}),
																				  new System.Windows.Forms.TreeNode("Grids", new System.Windows.Forms.TreeNode[] {
																																									 new System.Windows.Forms.TreeNode("Major Grid"),
																																									 new System.Windows.Forms.TreeNode("Minor Grid")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 389);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.treeView1_AfterSelect);
			this.AcceptButton = this.button1;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.button2;
			this.ClientSize = new System.Drawing.Size(520, 427);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.button3,
																		  this.label1,
																		  this.button2,
																		  this.button1,
																		  this.propertyGrid1,
																		  this.treeView1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "BarChartForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Analyzer Bar Chart Properties";
			this.ResumeLayout(false);

		}

		#region Properties
		
		/// <summary>
		/// These properties are the only path by which the editor reads and writes the dialog's
		/// data, in both TransferDataToEditor and TransferDataToControl.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		public CaptionProperty Caption { get { return m_caption; } set { m_caption = value; } }

		public BorderProperty Border { get { return m_border; } set { m_border = value; } }

		public Axis YAxis { get { return m_yAxis; } set { m_yAxis = value; } }
		
		public Axis XAxis { get { return m_xAxis; } set { m_xAxis = value; } }

		public BackgroundColorProperty BackgroundColor { get { return m_background; } set { m_background = value; } }

		public PlotBackgroundColorProperty PlotBackgroundColor { get { return m_plotBackground; } set { m_plotBackground = value; } }

		public BarAutoScaleProperty AutoScaling { get { return m_autoScale; } set { m_autoScale = value; } }

		public Grid MajorGrid { get { return m_majorGrid; } set { m_majorGrid = value; } }
		
		public Grid MinorGrid { get { return m_minorGrid; } set { m_minorGrid = value; } }

		/// <summary>
		/// The three array properties store whatever array reference is assigned. The grid
		/// therefore edits the elements of that same array object rather than a copy.
		/// </summary>
		public Color[] BarColors { get { return m_barColors; } set { m_barColors = value; } }

		public string[] SeriesLabels { get { return m_SeriesLabels; } set { m_SeriesLabels = value; } }

		public bool[] SeriesVisible { get { return m_SeriesVisible; } set { m_SeriesVisible = value; } }

		public HatchStyleProperty HatchStyle { get { return m_hatchStyle; } set { m_hatchStyle = value; } }

		public BarStyleProperty BarStyle { get { return m_barStyle; } set { m_barStyle = value; } }

		public BarChartModeProperty BarChartMode { get { return m_barChartMode; } set { m_barChartMode = value; } }
		
		public ControlSurfaceProperty ControlSurface { get { return m_controlSurface; } set { m_controlSurface = value; } }

		public ShowMenuProperty ShowBackgroundMenu { get { return m_ShowBackgroundMenu; } set { m_ShowBackgroundMenu = value; } }

		public ShowMenuProperty ShowTitleMenu { get { return m_ShowTitleMenu; } set { m_ShowTitleMenu = value; } }

		public ShowMenuProperty ShowPlotMenu { get { return m_ShowPlotMenu; } set { m_ShowPlotMenu = value; } }

		public ShowMenuProperty ShowXAxisMenu { get { return m_ShowXAxisMenu; } set { m_ShowXAxisMenu = value; } }

		public ShowMenuProperty ShowYAxisMenu { get { return m_ShowYAxisMenu; } set { m_ShowYAxisMenu = value; } }

		public ShowMenuProperty ShowLegendMenu { get { return m_ShowLegendMenu; } set { m_ShowLegendMenu = value; } }

		public Legend Legend { get { return m_Legend; } set { m_Legend = value; } }
		
		// This allows you to disable the apply button if you want
		public Button ApplyButton { get { return button3 ; } }
		
		#endregion

		#region GridData
		
		/// <summary>
		/// Backing fields for the properties above. The grid edits these objects directly, so they
		/// hold the current dialog state.
		/// </summary>
		private Axis     m_yAxis;
		private Axis     m_xAxis;
		private CaptionProperty m_caption;
		private BorderProperty m_border;
		private Grid       m_majorGrid;
		private Grid       m_minorGrid;
		private BackgroundColorProperty m_background;
		private PlotBackgroundColorProperty m_plotBackground ;
		private BarAutoScaleProperty m_autoScale;
		private Color[] m_barColors;
		private HatchStyleProperty m_hatchStyle;
		private BarStyleProperty m_barStyle;
		private BarChartModeProperty m_barChartMode;
		private ControlSurfaceProperty m_controlSurface;

		private ShowMenuProperty m_ShowBackgroundMenu;
		private ShowMenuProperty m_ShowPlotMenu;
		private ShowMenuProperty m_ShowTitleMenu;
		private ShowMenuProperty m_ShowXAxisMenu;
		private ShowMenuProperty m_ShowYAxisMenu;
		private ShowMenuProperty m_ShowLegendMenu;
		private Legend m_Legend;

		private string[] m_SeriesLabels;
		private bool[]   m_SeriesVisible;
		#endregion
		
		#region Events

		/// <summary>
		/// Chooses the grid's object from the text of the selected node. The label first takes the
		/// node text, and each parent node then shows its first child's object and renames the
		/// label to match. For example, selecting "Axes" shows XAxis under the label "X Axis". Text
		/// matching no case leaves the label as the node text and the grid unchanged.
		/// </summary>
		private void treeView1_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			TreeNode tn = e.Node;
			label1.Text = tn.Text;
			switch (tn.Text)
			{
			case "General": 
				label1.Text = "Caption";
				propertyGrid1.SelectedObject = Caption ;
				break;

			case "Caption": 
				propertyGrid1.SelectedObject = Caption ;
				break;
			
			case "Bar Chart Mode": 
				propertyGrid1.SelectedObject = BarChartMode ;
				break;

			case "Border": 
				propertyGrid1.SelectedObject = Border ;
				break;
			
			case "Auto Scaling":
				propertyGrid1.SelectedObject = AutoScaling ;
				break;

			case "Background Color":
				propertyGrid1.SelectedObject = BackgroundColor ;
				break;

			case "Plot Background Color":
				propertyGrid1.SelectedObject = PlotBackgroundColor ;
				break;
			
			case "Control Surface":
				propertyGrid1.SelectedObject = ControlSurface ;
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
				propertyGrid1.SelectedObject = Legend;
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

			case "Bars": 
				label1.Text = "Colors";
				propertyGrid1.SelectedObject = BarColors;
				break;
			case "Colors":
				propertyGrid1.SelectedObject = BarColors;
				break;

			case "Bar Style":
				propertyGrid1.SelectedObject = BarStyle;
				break;

			case "Pattern":
				propertyGrid1.SelectedObject = HatchStyle;
				break;

			case "Data Series":
				label1.Text = "Series Labels";
				propertyGrid1.SelectedObject = SeriesLabels;
				break;

			case "Series Labels":
				propertyGrid1.SelectedObject = SeriesLabels;
				break;

			case "Series Visible":
				propertyGrid1.SelectedObject = SeriesVisible;
				break;

			case "Grids": 
				label1.Text = "Major Grid";
				// Reads the fields directly. These are the same objects that the MajorGrid and
				// MinorGrid properties return, so edits here are what TransferDataToControl copies
				// out.
				propertyGrid1.SelectedObject = m_majorGrid;
				break;

			case "Major Grid":
				propertyGrid1.SelectedObject = m_majorGrid;
				break;
			case "Minor Grid":
				propertyGrid1.SelectedObject = m_minorGrid;
				break;
			}
		}
        
		/// <summary>
		/// Any value change enables Apply. OnApply disables it again after copying to the chart.
		/// </summary>
		private void OnPropertyChanged(object s, System.Windows.Forms.PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}
		#endregion
	}



	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class AnalyzerBarChartEditor : System.ComponentModel.ComponentEditor
	{
		/// <summary>
		/// Kept as fields so that OnApply, which runs from the Apply button's Click event, can
		/// reach the open form and the chart being edited.
		/// </summary>
		private AnalyzerBarChartForm m_form;
		private AnalyzerBarChart m_AnalyzerBarChart;

		public AnalyzerBarChartEditor()
		{}
		
		/// <summary>
		/// Returns true whether or not editing took place, and ignores components that are not an
		/// AnalyzerBarChart. Cancel skips the final copy, but anything already written by Apply
		/// stays on the chart.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if (comp is AnalyzerBarChart)
			{
				m_AnalyzerBarChart = comp as AnalyzerBarChart;
				m_form = new AnalyzerBarChartForm();
				m_form.StartPosition = FormStartPosition.CenterScreen ; 
				// Subscribed before the modal ShowDialog call so Apply works while the dialog is
				// open. A new form is created on every call, so handlers do not pile up on one
				// button.
				m_form.ApplyButton.Click += new EventHandler (OnApply) ;

				// Transfer the data from the axis to the editor's form:
				TransferDataToEditor(m_form, m_AnalyzerBarChart);				

				// If the user did press the ok button, update the grid's data:
				if(m_form.ShowDialog() == DialogResult.OK)
				{	
					// Copies the edited values back, then Refresh makes the chart redraw with
					// them.
					TransferDataToControl(m_form, m_AnalyzerBarChart);
					m_AnalyzerBarChart.Refresh();
				}
			}
			return true;
		}

		// Yeah, this one is a little obfuscation shy thing
		[Obfuscation(Exclude=false)]
		private void TransferDataToEditor(AnalyzerBarChartForm form, 
			AnalyzerBarChart barChart)
		{
			// The caption holder gathers the chart's text, Font and ForeColor, so the chart's
			// control-wide font and colour are edited under Caption.
			form.Caption.Text     = barChart.Caption;
			form.Caption.Font     = barChart.Font;
			form.Caption.Color    = barChart.ForeColor ;
			form.Border.Value     = barChart.Border ;
			form.PlotBackgroundColor.Value = barChart.PlotBackgroundColor ;
			form.AutoScaling.Value = barChart.AutoScale ;
			form.BarColors = barChart.BarColors ;
			form.HatchStyle.Value = barChart.BarPattern;
			form.BarChartMode.Value = barChart.BarChartMode ;
			form.BarStyle.Value = barChart.BarStyle;
			form.ControlSurface.Value = barChart.ControlSurface;
			form.BackgroundColor.Value = barChart.BackColor;
			form.ShowBackgroundMenu.Value = barChart.ShowBackgroundMenu ;
			form.ShowPlotMenu.Value = barChart.ShowPlotMenu ;
			form.ShowTitleMenu.Value = barChart.ShowTitleMenu ;
			form.ShowXAxisMenu.Value = barChart.ShowXAxisMenu ;
			form.ShowYAxisMenu.Value = barChart.ShowYAxisMenu ;
			form.ShowLegendMenu.Value = barChart.ShowLegendMenu ;
			form.SeriesLabels = barChart.SeriesLabels;
			form.SeriesVisible = barChart.SeriesVisible ;
			// Assigns the pair in whichever order keeps min below max at each step. Suppose the
			// form axis is 0..10 and the chart axis is 20..30. Min 20 is at or above the current
			// max 10, so max becomes 30 first and then min becomes 20. Setting min first would
			// pass through 20..10. In the reverse case, from 20..30 to 0..10, min goes to 0 first,
			// giving 0..30, and then max goes to 10.
			if (barChart.XAxis.MinValue >= form.XAxis.MaxValue)
			{
				form.XAxis.MaxValue = barChart.XAxis.MaxValue;
				form.XAxis.MinValue = barChart.XAxis.MinValue;
			}
			else
			{
				form.XAxis.MinValue = barChart.XAxis.MinValue;
				form.XAxis.MaxValue = barChart.XAxis.MaxValue;
			}
			form.XAxis.MajorTickCount    = barChart.XAxis.MajorTickCount;
			form.XAxis.MinorTickCount    = barChart.XAxis.MinorTickCount;
			form.XAxis.LabelPrecision    = barChart.XAxis.LabelPrecision;
			// Cloned so the form's axis holds its own Font instance instead of sharing the
			// chart's.
			form.XAxis.LabelFont         = (Font) barChart.XAxis.LabelFont.Clone ();
			form.XAxis.MajorTickColor    = barChart.XAxis.MajorTickColor;
			form.XAxis.MinorTickColor    = barChart.XAxis.MinorTickColor; 
			form.XAxis.TickLabelColor    = barChart.XAxis.TickLabelColor; 
			form.XAxis.TickLabelVisible  = barChart.XAxis.TickLabelVisible;
			form.XAxis.Units = barChart.XAxis.Units ; 


			// Same ordering rule as for the X axis, checked against the form's current Y maximum.
			if (barChart.YAxis.MinValue >= form.YAxis.MaxValue)
			{
				form.YAxis.MaxValue = barChart.YAxis.MaxValue;
				form.YAxis.MinValue = barChart.YAxis.MinValue;
			}
			else
			{   
				form.YAxis.MinValue = barChart.YAxis.MinValue;
				form.YAxis.MaxValue = barChart.YAxis.MaxValue;
			}
			form.YAxis.MajorTickCount    = barChart.YAxis.MajorTickCount;
			form.YAxis.MinorTickCount    = barChart.YAxis.MinorTickCount;
			form.YAxis.LabelPrecision    = barChart.YAxis.LabelPrecision;
			form.YAxis.LabelFont         = (Font) barChart.YAxis.LabelFont.Clone ();
			form.YAxis.MajorTickColor    = barChart.YAxis.MajorTickColor;
			form.YAxis.MinorTickColor    = barChart.YAxis.MinorTickColor; 
			form.YAxis.TickLabelColor    = barChart.YAxis.TickLabelColor; 
			form.YAxis.TickLabelVisible  = barChart.YAxis.TickLabelVisible;
			form.YAxis.Units = barChart.YAxis.Units ; 


			// Grid and legend settings are copied member by member onto the form's own Grid and
			// Legend objects, so those instances stay the ones the tree shows.
			form.MajorGrid.Visible     = barChart.MajorGrid.Visible; 
			form.MajorGrid.Color       = barChart.MajorGrid.Color; 
			form.MajorGrid.Style       = barChart.MajorGrid.Style; 
			form.MinorGrid.Visible     = barChart.MinorGrid.Visible; 
			form.MinorGrid.Color       = barChart.MinorGrid.Color; 
			form.MinorGrid.Style       = barChart.MinorGrid.Style; 

			form.Legend.BackColor =  barChart.Legend.BackColor ;
			form.Legend.Font = barChart.Legend.Font ;
			form.Legend.ForeColor = barChart.Legend.ForeColor ;
			form.Legend.Location = barChart.Legend.Location ;
			form.Legend.Visible = barChart.Legend.Visible ;
		}

		[Obfuscation(Exclude=false)]
		private void TransferDataToControl(AnalyzerBarChartForm form,  AnalyzerBarChart barChart)
		{
			// Mirrors TransferDataToEditor in the other direction: the caption holder's Font and
			// Color become the chart's Font and ForeColor.
			barChart.Caption            = form.Caption.Text;
			barChart.Font               = form.Caption.Font;
			barChart.ForeColor          = form.Caption.Color;
			barChart.Border             = form.Border.Value ;
			barChart.PlotBackgroundColor  = form.PlotBackgroundColor.Value ;
			barChart.AutoScale             = form.AutoScaling.Value ;
			barChart.BarColors = form.BarColors;
			barChart.BarPattern = form.HatchStyle.Value;
			barChart.BarChartMode = form.BarChartMode.Value ;
			barChart.BarStyle = form.BarStyle.Value ;
			barChart.ControlSurface = form.ControlSurface.Value;
			barChart.BackColor = form.BackgroundColor.Value;
			barChart.ShowBackgroundMenu = form.ShowBackgroundMenu.Value ;
			barChart.ShowPlotMenu = form.ShowPlotMenu.Value ;
			barChart.ShowTitleMenu = form.ShowTitleMenu.Value ;
			barChart.ShowXAxisMenu = form.ShowXAxisMenu.Value ;
			barChart.ShowYAxisMenu = form.ShowYAxisMenu.Value ;
			barChart.ShowLegendMenu = form.ShowLegendMenu.Value ;
			barChart.SeriesLabels = form.SeriesLabels;
			barChart.SeriesVisible = form.SeriesVisible ;
			// Uses the same min/max ordering, this time compared against the chart's current
			// maximum, so the chart's axis stays ordered at each step.
			if (form.XAxis.MinValue >= barChart.XAxis.MaxValue)
			{
				barChart.XAxis.MaxValue = form.XAxis.MaxValue;
				barChart.XAxis.MinValue = form.XAxis.MinValue;
			}
			else
			{
				barChart.XAxis.MinValue = form.XAxis.MinValue;
				barChart.XAxis.MaxValue = form.XAxis.MaxValue;
			}
			barChart.XAxis.MajorTickCount    = form.XAxis.MajorTickCount;
			barChart.XAxis.MinorTickCount    = form.XAxis.MinorTickCount;
			barChart.XAxis.LabelPrecision    = form.XAxis.LabelPrecision;
			// Cloned so the chart keeps its own Font instance, separate from the one the form can
			// go on editing after Apply.
			barChart.XAxis.LabelFont         = (Font) form.XAxis.LabelFont.Clone ();
			barChart.XAxis.MajorTickColor    = form.XAxis.MajorTickColor;
			barChart.XAxis.MinorTickColor    = form.XAxis.MinorTickColor; 
			barChart.XAxis.TickLabelColor    = form.XAxis.TickLabelColor; 
			barChart.XAxis.TickLabelVisible  = form.XAxis.TickLabelVisible;
			barChart.XAxis.Units = form.XAxis.Units ; 


			if (form.YAxis.MinValue >= barChart.YAxis.MaxValue)
			{
				barChart.YAxis.MaxValue = form.YAxis.MaxValue;
				barChart.YAxis.MinValue = form.YAxis.MinValue;
			}
			else
			{   
				barChart.YAxis.MinValue = form.YAxis.MinValue;
				barChart.YAxis.MaxValue = form.YAxis.MaxValue;
			}
			barChart.YAxis.MajorTickCount    = form.YAxis.MajorTickCount;
			barChart.YAxis.MinorTickCount    = form.YAxis.MinorTickCount;
			barChart.YAxis.LabelPrecision    = form.YAxis.LabelPrecision;
			barChart.YAxis.LabelFont         = (Font) form.YAxis.LabelFont.Clone ();
			barChart.YAxis.MajorTickColor    = form.YAxis.MajorTickColor;
			barChart.YAxis.MinorTickColor    = form.YAxis.MinorTickColor; 
			barChart.YAxis.TickLabelColor    = form.YAxis.TickLabelColor; 
			barChart.YAxis.TickLabelVisible  = form.YAxis.TickLabelVisible;
			barChart.YAxis.Units = form.YAxis.Units ; 

			// Copied member by member onto the chart's existing grid and legend objects rather
			// than replacing them.
			barChart.MajorGrid.Visible     = form.MajorGrid.Visible; 
			barChart.MajorGrid.Color       = form.MajorGrid.Color; 
			barChart.MajorGrid.Style       = form.MajorGrid.Style; 
			barChart.MinorGrid.Visible     = form.MinorGrid.Visible; 
			barChart.MinorGrid.Color       = form.MinorGrid.Color; 
			barChart.MinorGrid.Style       = form.MinorGrid.Style; 

			barChart.Legend.BackColor =  form.Legend.BackColor ;
			barChart.Legend.Font = form.Legend.Font ;
			barChart.Legend.ForeColor = form.Legend.ForeColor ;
			barChart.Legend.Location = form.Legend.Location ;
			barChart.Legend.Visible = form.Legend.Visible ;

		}

		/// <summary>
		/// The guard covers a call made before EditComponent has set both fields. The sender is the
		/// Apply button, because EditComponent subscribes this handler only to that button. The
		/// handler disables the button until OnPropertyChanged sees the next edit.
		/// </summary>
		protected void OnApply(Object sender, EventArgs e)
		{
			if (m_form != null && m_AnalyzerBarChart != null)
			{
				TransferDataToControl (m_form, m_AnalyzerBarChart) ;
				((Button)sender).Enabled = false;
				m_AnalyzerBarChart.Refresh();
			}
		}
	}
}
