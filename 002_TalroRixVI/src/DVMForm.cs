/*
 * Modal dialog in which DVMEditor edits a digital meter's caption, border, colours, surface,
 * background segments, unit and resolution. Selecting a tree node puts one of the form's own
 * holder objects into the property grid, and edits change only those holders; the editor fills
 * them before ShowDialog and reads them back on OK or Apply. The Apply button is exposed through
 * ApplyButton for the editor to wire, and any grid edit enables it again.
 */
using System.Reflection;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class DVMForm : System.Windows.Forms.Form
	{
		/// <summary>
		/// The form attaches no Click handler to this Apply button; only the editor that gets it
		/// through ApplyButton does, and OnPropertyChanged enables it again.
		/// </summary>
		private System.Windows.Forms.Button button3;
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TreeView treeView1;
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// These holders are what the grid edits instead of the meter, and each node of the tree
		/// maps to one of them in TreeViewAfterSelect.
		/// </summary>
		private Caption m_caption;
		private BorderProperty m_border;
		private DisplayColorProperty m_displayColor;
		private ValueColorProperty m_foreColor;
		private ControlSurfaceProperty m_controlSurface;
		private BackgroundSegmentProperty m_backgroundSegment;
		private TextDisplay m_unit;
		private ResolutionProperty m_resolution;

		public DVMForm()
		{
			// This runs first because the tree and grid it creates are used below by ExpandAll and
			// later by the selection handler.
			InitializeComponent();

			m_caption = new Caption();
			// The grid shows Caption and TextDisplay as custom pages, as in the other editors.
			TextDisplayConverter converter = (TextDisplayConverter)TypeDescriptor.GetConverter(typeof(Caption));
			converter.IsCustomPropertyPage = true;
			m_unit = new TextDisplay();
			converter = (TextDisplayConverter)TypeDescriptor.GetConverter(typeof(TextDisplay));
			converter.IsCustomPropertyPage = true;

			m_border = new BorderProperty();
			m_displayColor = new DisplayColorProperty();
			m_foreColor = new ValueColorProperty();
			m_controlSurface = new ControlSurfaceProperty();
			m_backgroundSegment = new BackgroundSegmentProperty();
			m_resolution = new ResolutionProperty();

			// Expanding both groups makes every leaf node visible at once.
			treeView1.ExpandAll();
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// OK and Cancel close the dialog through their DialogResult values and are also the form's
		/// Accept and Cancel buttons. Apply has no DialogResult, so clicking it leaves the dialog
		/// open.
		/// </summary>
		private void InitializeComponent()
		{
			this.button3 = new System.Windows.Forms.Button();
			this.propertyGrid1 = new System.Windows.Forms.PropertyGrid();
			this.button2 = new System.Windows.Forms.Button();
			this.button1 = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.treeView1 = new System.Windows.Forms.TreeView();
			this.SuspendLayout();
			// 
			// button3
			// 
			this.button3.Anchor = (System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right);
			this.button3.Location = new System.Drawing.Point(419, 329);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			// 
			// propertyGrid1
			// 
			this.propertyGrid1.Anchor = (((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right);
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(213, 41);
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort;
			this.propertyGrid1.Size = new System.Drawing.Size(286, 274);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.ToolbarVisible = false;
			this.propertyGrid1.PropertyValueChanged += new System.Windows.Forms.PropertyValueChangedEventHandler(this.OnPropertyChanged);
			// 
			// button2
			// 
			this.button2.Anchor = (System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right);
			this.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.button2.Location = new System.Drawing.Point(303, 329);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 26);
			this.button2.TabIndex = 3;
			this.button2.Text = "Cancel";
			// 
			// button1
			// 
			this.button1.Anchor = (System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right);
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(215, 329);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(80, 26);
			this.button1.TabIndex = 2;
			this.button1.Text = "OK";
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(213, 18);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(160, 16);
			this.label1.TabIndex = 5;
			// 
			// treeView1
			// 
			this.treeView1.Anchor = ((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left);
			this.treeView1.HideSelection = false;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(13, 18);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
				new System.Windows.Forms.TreeNode("General", new System.Windows.Forms.TreeNode[] {
					new System.Windows.Forms.TreeNode("Caption"),
					new System.Windows.Forms.TreeNode("Border"),
					new System.Windows.Forms.TreeNode("Display Color"),
					new System.Windows.Forms.TreeNode("Value Color"),
					new System.Windows.Forms.TreeNode("Control Surface"),
					new System.Windows.Forms.TreeNode("Background Segments")}),
				new System.Windows.Forms.TreeNode("Display", new System.Windows.Forms.TreeNode[] {
					new System.Windows.Forms.TreeNode("Unit"),
					new System.Windows.Forms.TreeNode("Resolution")})});
			this.treeView1.Size = new System.Drawing.Size(184, 337);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.TreeViewAfterSelect);
			// 
			// DVMForm
			// 
			this.AcceptButton = this.button1;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.button2;
			this.ClientSize = new System.Drawing.Size(512, 373);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.button3,
																		  this.propertyGrid1,
																		  this.button2,
																		  this.button1,
																		  this.label1,
																		  this.treeView1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "DVMForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "DVM Properties";
			this.ResumeLayout(false);
		}
		#endregion

		#region Public Properties
		/// <summary>
		/// These properties hand out the same instances the grid edits.
		/// </summary>
		public Caption Caption
		{
			get { return m_caption; }
		}
		public BorderProperty Border
		{
			get { return m_border; }
		}
		public DisplayColorProperty DisplayColor
		{
			get { return m_displayColor; }
		}
		/// <summary>
		/// The colour of the value digits; it hides the form's own ForeColor.
		/// </summary>
		public new ValueColorProperty ForeColor
		{
			get { return m_foreColor; }
		}
		public ControlSurfaceProperty ControlSurface
		{
			get { return m_controlSurface; }
		}
		public BackgroundSegmentProperty BackgroundSegment
		{
			get { return m_backgroundSegment; }
		}
		public TextDisplay Unit
		{
			get { return m_unit; }
		}
		public ResolutionProperty Resolution
		{
			get { return m_resolution; }
		}
		public Button ApplyButton
		{
			get { return button3; }
		}
		#endregion

		/// <summary>
		/// Chooses the grid object by node text; the two group nodes show their first child.
		/// </summary>
		private void TreeViewAfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			// The label takes the node text first; the group cases below overwrite it with the
			// name of the child page they show, so General reads Caption and Display reads Unit.
			label1.Text = e.Node.Text;
			// Every node text in the tree has a case here. A node renamed in InitializeComponent
			// without changing its case would update the label but leave the grid on its previous
			// object.
			switch(e.Node.Text)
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
				case "Display Color":
					propertyGrid1.SelectedObject = DisplayColor;
					break;
				case "Value Color":
					propertyGrid1.SelectedObject = ForeColor;
					break;
				case "Control Surface":
					propertyGrid1.SelectedObject = ControlSurface;
					break;
				case "Background Segments":
					propertyGrid1.SelectedObject = BackgroundSegment;
					break;
				case "Display":
					label1.Text = "Unit";
					propertyGrid1.SelectedObject = Unit;
					break;
				case "Unit":
					propertyGrid1.SelectedObject = Unit;
					break;
				case "Resolution":
					propertyGrid1.SelectedObject = Resolution;
					break;
			}
		}

		/// <summary>
		/// Any grid edit enables Apply again after an apply has disabled it.
		/// </summary>
		private void OnPropertyChanged(object s, System.Windows.Forms.PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}
	}

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class DisplayColorProperty : ColorProperty
	{
		/// <summary>
		/// The override exists only to carry this Description, which the grid shows in its help
		/// area; get and set pass straight to ColorProperty.
		/// </summary>
		[Description("Color of the display screen")]
		public override Color Value
		{
			get { return base.Value; }
			set { base.Value = value; }
		}
	}

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class ValueColorProperty : ColorProperty
	{
		/// <summary>
		/// This is the same pass-through as DisplayColorProperty, with a help text for the colour
		/// of the value.
		/// </summary>
		[Description("The color used for the value")]
		public override Color Value
		{
			get { return base.Value; }
			set { base.Value = value; }
		}
	}

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class BackgroundSegmentProperty : BoolProperty
	{
		/// <summary>
		/// This passes through to BoolProperty; its only addition is the grid help text.
		/// </summary>
		[Description("Determines if Background segments are displayed")]
		public override bool Value
		{
			get { return base.Value; }
			set { base.Value = value; }
		}
	}

	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class ResolutionProperty
	{
		/// <summary>
		/// The value starts at ThreeAndHalf, and the grid shows that until the editor assigns the
		/// meter's resolution.
		/// </summary>
		private Resolution m_resolution = Resolution.ThreeAndHalf;

		[Description("The control's resolution of its display value")]
		public Resolution Value
		{
			get { return m_resolution; }
			set { m_resolution = value; }
		}
	}
}
