/*
 * Shows a fixed dialog whose tree picks which settings object the property grid edits. Each
 * setting lives in its own object, which the constructor creates with defaults and the public
 * properties expose. The editor fills these objects before showing the dialog and reads them back
 * afterwards. Selecting a tree node swaps the grid's selected object, and any grid edit enables
 * Apply, which starts disabled. OK and Cancel close the dialog with their dialog results, while
 * the caller handles Apply through ApplyButton.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.ComponentModel;


namespace TalroRix.VI
{

    /// <summary>
    /// Property editor for BarChart.
    /// </summary>
	internal class BarChartForm : Form
	{
		private Button button3;
		private Label label1;
		private Button button2;
		private Button button1;
		private PropertyGrid propertyGrid1;
		private TreeView treeView1;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// These are the settings objects the grid edits in place. The tree handler passes these
		/// same instances to the grid, so edits land here until the editor copies them to the
		/// chart.
		/// </summary>
		private Axis m_yAxis;
		private Axis m_xAxis;
		private CaptionProperty m_caption;
		private BorderProperty m_border;
		private Grid m_majorGrid;
		private Grid m_minorGrid;
		private BackgroundColorProperty m_background;
		private PlotBackgroundColorProperty m_plotBackground;
		private BarAutoScaleProperty m_autoScale;
		private BarColorProperty m_barColor;
		private HatchStyleProperty m_hatchStyle;
		private ControlSurfaceProperty m_controlSurface;
		private ShowMenuProperty m_ShowBackgroundMenu;
		private ShowMenuProperty m_ShowPlotMenu;
		private ShowMenuProperty m_ShowTitleMenu;
		private ShowMenuProperty m_ShowXAxisMenu;
		private ShowMenuProperty m_ShowYAxisMenu;
		private ShowMenuProperty m_ShowLegendMenu;
		private  Legend m_Legend;

		/// <summary>
		/// Builds the controls, then creates one default object per tree leaf, so every node has
		/// something to show before the editor loads the chart's values.
		/// </summary>
		public BarChartForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			// The custom-page flag is set on the converter that TypeDescriptor returns for the
			// Axis type, not on this axis object. The same is done below for Grid and Legend.
			m_xAxis = new Axis(AxisPlacement.Bottom);
			AxisTypeConverter xTypeConverter = 
				(AxisTypeConverter)TypeDescriptor.GetConverter(typeof(Axis));
			xTypeConverter.IsCustomPropertyPage = true;
			m_xAxis.DesignMode = true;

			m_yAxis = new Axis(AxisPlacement.Left);
			AxisTypeConverter yTypeConverter = 
				(AxisTypeConverter)TypeDescriptor.GetConverter(typeof(Axis));
			yTypeConverter.IsCustomPropertyPage = true;
			m_yAxis.DesignMode = true;


			m_majorGrid = new Grid();
			GridTypeConverter majorGridTypeConverter = 
				(GridTypeConverter)TypeDescriptor.GetConverter(typeof(Grid));
			majorGridTypeConverter.IsCustomPropertyPage = true;


			m_minorGrid = new Grid();
			GridTypeConverter minorGridTypeConverter = 
				(GridTypeConverter)TypeDescriptor.GetConverter(typeof(Grid));
			minorGridTypeConverter.IsCustomPropertyPage = true;
			// Menus start shown; the editor overwrites these with the chart's values before the
			// dialog opens.
			m_ShowBackgroundMenu = new ShowMenuProperty(true);
			m_ShowPlotMenu = new ShowMenuProperty(true);
			m_ShowTitleMenu = new ShowMenuProperty(true);
			m_ShowXAxisMenu = new ShowMenuProperty(true);
			m_ShowYAxisMenu = new ShowMenuProperty(true);
			m_ShowLegendMenu = new ShowMenuProperty(true);
			m_Legend = new Legend();
			LegendTypeConverter legendTypeConverter = 
				(LegendTypeConverter)TypeDescriptor.GetConverter(typeof(Legend));
			legendTypeConverter.IsCustomPropertyPage = true;
			m_caption = new CaptionProperty();
			m_border = new BorderProperty();

			m_background = new BackgroundColorProperty();
			m_plotBackground = new PlotBackgroundColorProperty();
			m_autoScale = new BarAutoScaleProperty();
			m_barColor = new BarColorProperty();
			m_hatchStyle = new HatchStyleProperty();
			m_controlSurface = new ControlSurfaceProperty();

			// Expands every category so all leaves are visible when the dialog opens.
			treeView1.ExpandAll();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			// components is never assigned in the shown code, so this check keeps the call from
			// running on null.
			if(disposing && components != null){
				components.Dispose();
			}
			base.Dispose(disposing);
		}
		/// <summary>
		/// Apply starts disabled when the form's control is first created. It is enabled only after
		/// a grid edit raises OnPropertyChanged.
		/// </summary>
		protected override void OnCreateControl()
		{
		 	base.OnCreateControl();
		 	button3.Enabled = false;
		}
		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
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
			// 
			// button3
			// 
			this.button3.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right))));
			this.button3.Location = new System.Drawing.Point(422, 380);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(216, 16);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(160, 16);
			this.label1.TabIndex = 5;
			// 
			// button2
			// 
			this.button2.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right))));
			this.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.button2.Location = new System.Drawing.Point(306, 380);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 26);
			this.button2.TabIndex = 3;
			this.button2.Text = "Cancel";
			// 
			// button1
			// 
			this.button1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right))));
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(216, 380);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(80, 26);
			this.button1.TabIndex = 2;
			this.button1.Text = "OK";
			// 
			// propertyGrid1
			// 
			this.propertyGrid1.Anchor = ((System.Windows.Forms.AnchorStyles) ((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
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
			this.propertyGrid1.Size = new System.Drawing.Size(286, 336);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.Text = "Propery1";
			this.propertyGrid1.ToolbarVisible = false;
			this.propertyGrid1.ViewBackColor = System.Drawing.SystemColors.Window;
			this.propertyGrid1.ViewForeColor = System.Drawing.SystemColors.WindowText;
			this.propertyGrid1.PropertyValueChanged += new System.Windows.Forms.PropertyValueChangedEventHandler(this.OnPropertyChanged);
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
																																								    new System.Windows.Forms.TreeNode("Color"),
																																								    new System.Windows.Forms.TreeNode("Pattern")}),
																				  new System.Windows.Forms.TreeNode("Grids", new System.Windows.Forms.TreeNode[] {
																																								  new System.Windows.Forms.TreeNode("Major Grid"),
																																								  new System.Windows.Forms.TreeNode("Minor Grid")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 389);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.treeView1_AfterSelect);
			// 
			// BarChartForm
			// 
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
			this.Text = "BarChart Properties";
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The editor reads and fills the settings through these accessors. A setter only replaces
		/// the field, so a grid already showing the old object keeps showing it until its tree node
		/// is selected again.
		/// </summary>
		[DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Visible)]
		public CaptionProperty Caption
		{
			set{m_caption = value;}
			get{return m_caption;}
		}

		public BorderProperty Border
		{
			set{m_border = value;}
			get{return m_border;}
		}

		public Axis YAxis
		{
			set{m_yAxis = value;}
			get{return m_yAxis;}
		}

		public Axis XAxis
		{
			set{m_xAxis = value;}
			get{return m_xAxis;}
		}

		public BackgroundColorProperty BackgroundColor
		{
			set{m_background = value;}
			get{return m_background;}
		}

		public PlotBackgroundColorProperty PlotBackgroundColor
		{
			set{m_plotBackground = value;}
			get{return m_plotBackground;}
		}

		public BarAutoScaleProperty AutoScaling
		{
			set{m_autoScale = value;}
			get{return m_autoScale;}
		}

		public Grid MajorGrid
		{
			set{m_majorGrid = value;}
			get{return m_majorGrid;}
		}
		
		public Grid MinorGrid
		{
			set{m_minorGrid = value;}
			get{return m_minorGrid;}
		}
	
		public BarColorProperty BarColor
		{
			set{m_barColor = value;}
			get{return m_barColor;}
		}
		public HatchStyleProperty HatchStyle
		{
			set{m_hatchStyle = value;}
			get{return m_hatchStyle;}
		}
		public ControlSurfaceProperty ControlSurface
		{
			set{m_controlSurface = value;}
			get{return m_controlSurface;}
		}
		public ShowMenuProperty ShowBackgroundMenu
		{
			set{m_ShowBackgroundMenu = value;}
			get{return m_ShowBackgroundMenu;}
		}
		public ShowMenuProperty ShowTitleMenu
		{
			set{m_ShowTitleMenu = value;}
			get{return m_ShowTitleMenu;}
		}
		public ShowMenuProperty ShowPlotMenu
		{
			set{m_ShowPlotMenu = value;}
			get{return m_ShowPlotMenu;}
		}
		public ShowMenuProperty ShowXAxisMenu
		{
			set{m_ShowXAxisMenu = value;}
			get{return m_ShowXAxisMenu;}
		}
		public ShowMenuProperty ShowYAxisMenu
		{
			set{m_ShowYAxisMenu = value;}
			get{return m_ShowYAxisMenu;}
		}
		public ShowMenuProperty ShowLegendMenu
		{
			set{m_ShowLegendMenu = value;}
			get{return m_ShowLegendMenu;}
		}
		public TalroRix.VI.Legend Legend
		{
			set{m_Legend = value;}
			get{return m_Legend;}
		}
		/// <summary>
		/// Exposed so the editor can hook the Apply click, since the form itself never handles it.
		/// </summary>
		public System.Windows.Forms.Button ApplyButton
		{
				get{ return button3;}
		}
		/// <summary>
		/// Dispatches on node text, so tree labels must stay unique and match these cases exactly.
		/// A label with no case changes the heading but leaves the grid on its previous object.
		/// Category nodes show their first child: selecting Bars sets the heading to Color and
		/// edits BarColor, just as selecting Color does.
		/// </summary>
		private void treeView1_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			TreeNode tn = e.Node;
			// The heading defaults to the node's own text; the category cases below replace it
			// with their first child's name.
			label1.Text = tn.Text;
			switch(tn.Text){
				case "General":
					label1.Text = "Caption";
					this.propertyGrid1.SelectedObject = this.Caption;
					break;
				case "Caption":
					this.propertyGrid1.SelectedObject = this.Caption;
					break;
				case "Border":
					this.propertyGrid1.SelectedObject = this.Border;
					break;
				case "Auto Scaling":
					this.propertyGrid1.SelectedObject = this.AutoScaling;
					break;
				case "Background Color":
					this.propertyGrid1.SelectedObject = this.BackgroundColor;
					break;
				case "Plot Background Color":
					this.propertyGrid1.SelectedObject = this.PlotBackgroundColor;
					break;
				case "Control Surface":
					this.propertyGrid1.SelectedObject = this.ControlSurface;
					break;
				case "Show Background Menu":
					this.propertyGrid1.SelectedObject = this.ShowBackgroundMenu;
					break;
				case "Show Plot Menu":
					this.propertyGrid1.SelectedObject = this.ShowPlotMenu;
					break;
				case "Show Title Menu":
					this.propertyGrid1.SelectedObject = this.ShowTitleMenu;
					break;
				case "Show X-Axis Menu":
					this.propertyGrid1.SelectedObject = this.ShowXAxisMenu;
					break;
				case "Show Y-Axis Menu":
					this.propertyGrid1.SelectedObject = this.ShowYAxisMenu;
					break;
				case "Show Legend Menu":
					this.propertyGrid1.SelectedObject = this.ShowLegendMenu;
					break;
				case "Legend":
					this.propertyGrid1.SelectedObject = this.Legend;
					break;
				case "Axes":
					label1.Text = "X Axis";
					this.propertyGrid1.SelectedObject = this.XAxis;
					break;
				case "X Axis":
					this.propertyGrid1.SelectedObject = this.XAxis;
					break;
				case "Y Axis":
					this.propertyGrid1.SelectedObject = this.YAxis;
					break;
				case "Bars":
					label1.Text = "Color";
					this.propertyGrid1.SelectedObject = this.BarColor;
					break;
				case "Color":
					this.propertyGrid1.SelectedObject = this.BarColor;
					break;
				case "Pattern":
					this.propertyGrid1.SelectedObject = this.HatchStyle;
					break;
				// The Grids cases use the fields directly; they are the same objects that
				// MajorGrid and MinorGrid return.
				case "Grids":
					label1.Text = "Major Grid";
					this.propertyGrid1.SelectedObject = m_majorGrid;
					break;
				case "Major Grid":
					this.propertyGrid1.SelectedObject = m_majorGrid;
					break;
				case "Minor Grid":
					this.propertyGrid1.SelectedObject = m_minorGrid;
					break;
			}
		}

		/// <summary>
		/// Any grid edit enables Apply; the editor's Apply handler disables it again after copying
		/// the settings to the chart.
		/// </summary>
		private void OnPropertyChanged(object s, PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}
	}
}
