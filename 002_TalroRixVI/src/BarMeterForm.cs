/*
 * Keeps one settings object per category and shows whichever one the tree selects in the property
 * grid, so each edit changes that object directly. The public properties hand the same objects to
 * the owning editor, which fills them before the dialog opens and reads them back afterwards.
 * ApplyButton lets the editor handle the Apply click itself. Apply is disabled whenever the form
 * is created and is enabled by the next value change in the grid.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Reflection;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class BarMeterForm : System.Windows.Forms.Form
	{
		//members
		private System.Windows.Forms.Button button3;
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TreeView treeView1;
		private System.ComponentModel.Container components;

		//these are the properties that are exposed in this form, and that
		//form a valid selected object for the prop grid.
		private Caption m_caption;
		private BackgroundColorProperty	m_backColor;
		private BarMeterColorProperty	m_barColor;
		private AlarmedLinearScale      m_scale;
		private ReadOnlyDisplay        m_displayValue;
		private BorderProperty			m_border;
		private ControlSurfaceProperty	m_controlSurface;

		//constructors and destructors
		public BarMeterForm()
		{
			InitializeComponent();

			m_caption = new Caption();

			// The cast assumes the converter registered for Caption is a TextDisplayConverter; any
			// other converter throws InvalidCastException here, and the same holds for
			// ReadOnlyDisplay below.
			TextDisplayConverter tdc = (TextDisplayConverter) TypeDescriptor.GetConverter( typeof(Caption) );
			tdc.IsCustomPropertyPage = true;

			m_backColor = new BackgroundColorProperty();
			m_barColor = new BarMeterColorProperty();
			
			m_scale = new AlarmedLinearScale();
			m_scale.DesignMode = true; // so children can see it
			AlarmedLinearScaleTypeConverter alstc = (AlarmedLinearScaleTypeConverter) TypeDescriptor.GetConverter( typeof(AlarmedLinearScale) );
			alstc.IsCustomPropertyPage = true;

			m_displayValue = new ReadOnlyDisplay();
			tdc = (TextDisplayConverter) TypeDescriptor.GetConverter( typeof(ReadOnlyDisplay) );
			tdc.IsCustomPropertyPage = true;

			m_border = new BorderProperty();
			m_controlSurface = new ControlSurfaceProperty();

			treeView1.ExpandAll();
		}
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			// This runs after the constructor, once the form's handle exists, so Apply starts
			// disabled each time the dialog opens; OnPropertyChanged enables it, and the editor's
			// OnApply disables it again.
			button3.Enabled = false;
		}

		#region Windows Form Designer generated code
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
			this.button3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button3.Location = new System.Drawing.Point(401, 366);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			// 
			// propertyGrid1
			// 
			this.propertyGrid1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.propertyGrid1.CommandsVisibleIfAvailable = true;
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.LargeButtons = false;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(214, 40);
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort;
			this.propertyGrid1.Size = new System.Drawing.Size(267, 312);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.Text = "propertyGrid1";
			this.propertyGrid1.ToolbarVisible = false;
			this.propertyGrid1.ViewBackColor = System.Drawing.SystemColors.Window;
			this.propertyGrid1.ViewForeColor = System.Drawing.SystemColors.WindowText;
			this.propertyGrid1.PropertyValueChanged += new System.Windows.Forms.PropertyValueChangedEventHandler(this.OnPropertyChanged);
			// 
			// button2
			// 
			this.button2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.button2.Location = new System.Drawing.Point(300, 366);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 26);
			this.button2.TabIndex = 3;
			this.button2.Text = "Cancel";
			// 
			// button1
			// 
			this.button1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(214, 366);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(80, 26);
			this.button1.TabIndex = 2;
			this.button1.Text = "OK";
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(214, 17);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(160, 16);
			this.label1.TabIndex = 5;
			// 
			// treeView1
			// 
			this.treeView1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left)));
			this.treeView1.ForeColor = System.Drawing.Color.Black;
			this.treeView1.HideSelection = false;
			this.treeView1.ImageIndex = -1;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(14, 17);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
																				  new System.Windows.Forms.TreeNode("General", new System.Windows.Forms.TreeNode[] {
																																						new System.Windows.Forms.TreeNode("Caption"),
																																						new System.Windows.Forms.TreeNode("Border"),
																																						new System.Windows.Forms.TreeNode("Background Color"),
																																						new System.Windows.Forms.TreeNode("Bar Color"),
																																						new System.Windows.Forms.TreeNode("Control Surface")}),
																				  new System.Windows.Forms.TreeNode("Scaling", new System.Windows.Forms.TreeNode[] {
																																						new System.Windows.Forms.TreeNode("Scale"),
																																						new System.Windows.Forms.TreeNode("Display Value")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 375);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.AfterSelect);
			// 
			// BarMeterForm
			// 
			this.AcceptButton = this.button1;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.button2;
			this.ClientSize = new System.Drawing.Size(494, 409);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.button3,
																		  this.propertyGrid1,
																		  this.button2,
																		  this.button1,
																		  this.label1,
																		  this.treeView1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "BarMeterForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "BarMeter Properties";
			this.ResumeLayout(false);
		}
		#endregion
		
		private void AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			TreeNode s = e.Node;

			// The label first takes the node's own text; the two parent cases then overwrite it
			// with the name of the child whose object they show.
			label1.Text = s.Text;
			// The cases must match the node texts built in InitializeComponent exactly; a node
			// whose text has no case falls to default, which changes the label but leaves the
			// previous object in the grid.
			switch( s.Text )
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
				case "Background Color":
					propertyGrid1.SelectedObject = BackgroundColor;
					break;
				case "Bar Color":
					propertyGrid1.SelectedObject = BarColor;
					break;
				case "Control Surface":
					propertyGrid1.SelectedObject = ControlSurface;
					break;
				case "Scaling":
					label1.Text = "Scale";
					propertyGrid1.SelectedObject = LinearScale;
					break;
				case "Scale":
					propertyGrid1.SelectedObject = LinearScale;
					break;
				case "Display Value":
					propertyGrid1.SelectedObject = DisplayValue;
					break;
				default:
					break;
			}
		}

		//setter/getters for properties exposed in this form
		public Caption Caption
		{
			// Each getter returns the object the grid edits, so the editor sees grid edits through
			// these properties; a setter swaps in a new object, but the grid keeps the old one
			// until a node is selected again.
			get
			{
				return m_caption;
			}
			set 
			{
				m_caption = value;
			}
		}

		public BackgroundColorProperty BackgroundColor
		{
			get
			{
				return m_backColor;
			}
			set
			{
				m_backColor = value;
			}
		}

		public BarMeterColorProperty BarColor
		{
			get
			{
				return m_barColor;
			}
			set
			{
				m_barColor = value;
			}
		}

		public AlarmedLinearScale LinearScale
		{
			get
			{
				return m_scale;
			}
			set
			{
				m_scale = value;
			}
		}

		public ReadOnlyDisplay  DisplayValue
		{
			get
			{
				return m_displayValue;
			}
			set
			{
				m_displayValue = value;
			}
		}

		public BorderProperty Border
		{
			get
			{
				return m_border;
			}
			set
			{
				m_border = value;
			}
		}

		public ControlSurfaceProperty ControlSurface
		{
			get
			{
				return m_controlSurface;
			}
			set
			{
				m_controlSurface = value;
			}
		}

		public Button ApplyButton
		{
			get
			{
				return button3;
			}
		}

		private void OnPropertyChanged(object s, PropertyValueChangedEventArgs e)
		{
			// Any value change in the grid enables Apply, whichever category it came from.
			button3.Enabled = true;
		}
	}
}
