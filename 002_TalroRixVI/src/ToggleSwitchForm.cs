/*
 * Modal dialog that lets a designer edit a toggle switch's caption, border, colours, surface and
 * on/off texts. Selecting a tree node puts one of the form's own property objects into the
 * property grid, and edits change only those objects. The caller fills them through the public
 * properties before ShowDialog and reads them back afterwards. The Apply button has no handler
 * here: it is exposed through ApplyButton for the caller to wire, and any grid edit enables it
 * again.
 */
using System.Reflection;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class ToggleSwitchForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button button3;
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TreeView treeView1;
		private System.ComponentModel.Container components = null;

		private Caption m_caption;
		private SwitchBackColorProperty m_backColor;
		private SwitchColorProperty m_switchColor;
		private BorderProperty m_border;
		private ControlSurfaceProperty m_controlSurface;
		private TextDisplay m_onText;
		private TextDisplay m_offText;
		private InitialSwitchValueProperty m_inputValue;

		public ToggleSwitchForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			//
			// Initalized default properties
			//
			m_caption = new Caption();
			// The cast throws InvalidCastException if Caption's registered converter is not a
			// TextDisplayConverter. The flag is set before the grid ever shows a Caption.
			TextDisplayConverter captionConverter = (TextDisplayConverter)TypeDescriptor.GetConverter(typeof(Caption));
			captionConverter.IsCustomPropertyPage = true;
			m_backColor = new SwitchBackColorProperty();
			m_switchColor = new SwitchColorProperty();
			m_border = new BorderProperty();
			m_controlSurface = new ControlSurfaceProperty();
			m_onText = new TextDisplay();
			m_offText = new TextDisplay();
			// TextDisplay's converter gets the same flag so the On Text and Off Text pages behave
			// like the Caption page.
			TextDisplayConverter displayConverter = (TextDisplayConverter)TypeDescriptor.GetConverter(typeof(TextDisplay));
			displayConverter.IsCustomPropertyPage = true;

			// Expands both group nodes so all seven leaves are visible. Nothing is selected yet,
			// so the grid stays empty until the user picks a node.
			treeView1.ExpandAll();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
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
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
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
			this.propertyGrid1.CommandsVisibleIfAvailable = true;
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.LargeButtons = false;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(213, 41);
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort;
			this.propertyGrid1.Size = new System.Drawing.Size(286, 274);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.Text = "propertyGrid1";
			this.propertyGrid1.ToolbarVisible = false;
			this.propertyGrid1.ViewBackColor = System.Drawing.SystemColors.Window;
			this.propertyGrid1.ViewForeColor = System.Drawing.SystemColors.WindowText;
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
			this.treeView1.ForeColor = System.Drawing.Color.Black;
			this.treeView1.HideSelection = false;
			this.treeView1.ImageIndex = -1;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(13, 18);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
																				  new System.Windows.Forms.TreeNode("General", new System.Windows.Forms.TreeNode[] {
																																										new System.Windows.Forms.TreeNode("Caption"),
																																										new System.Windows.Forms.TreeNode("Border"),
																																										new System.Windows.Forms.TreeNode("Background Color"),
																																										new System.Windows.Forms.TreeNode("Switch Color"),
																																										new System.Windows.Forms.TreeNode("Control Surface")}),
																				  new System.Windows.Forms.TreeNode("On/Off Settings", new System.Windows.Forms.TreeNode[] {
																																											   new System.Windows.Forms.TreeNode("On Text"),
																																											   new System.Windows.Forms.TreeNode("Off Text")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 337);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.TreeViewAfterSelect);
			// 
			// ToggleSwitchForm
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
			this.Name = "ToggleSwitchForm";
			this.Text = "ToggleSwitch Properties";
			this.ResumeLayout(false);

		}
		#endregion


		#region Public Properties
		/// <summary>
		/// These properties hand out the same instances the grid edits, so whatever the caller
		/// assigns before ShowDialog is what the user sees and changes.
		/// </summary>
		public Caption Caption
		{
			get
			{
				return m_caption;
			}
			set
			{
				m_caption = value;
			}
		}
		public SwitchBackColorProperty BackgroundColor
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
		public SwitchColorProperty SwitchColor
		{
			get
			{
				return m_switchColor;
			}
			set
			{
				m_switchColor = value;
			}
		}
		public InitialSwitchValueProperty InitialValue
		{
			get
			{
				return m_inputValue;
			}
			set
			{
				m_inputValue = value;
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
		public TextDisplay OnText
		{
			get
			{
				return m_onText;
			}
			set
			{
				m_onText = value;
			}
		}
		public TextDisplay OffText
		{
			get
			{
				return m_offText;
			}
			set
			{
				m_offText = value;
			}
		}
		/// <summary>
		/// Exposed so the caller can attach the Apply logic. The button starts enabled and is only
		/// re-enabled here, after a grid edit.
		/// </summary>
		public Button ApplyButton
		{
			get
			{
				return button3;
			}
		}
		#endregion

		#region Delegates
		/// <summary>
		/// Chooses the grid object by node text, so every case label must match a node text in
		/// InitializeComponent exactly. A text with no case leaves the grid on its previous object.
		/// The two group nodes show their first child and relabel the header, for example "General"
		/// shows Caption.
		/// </summary>
		private void TreeViewAfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			TreeNode treeNode = e.Node;
			label1.Text = treeNode.Text;

			switch(treeNode.Text)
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
				case "Switch Color":
					propertyGrid1.SelectedObject = SwitchColor;
					break;
				case "Control Surface":
					propertyGrid1.SelectedObject = ControlSurface;
					break;
				case "On/Off Settings":
					label1.Text = "On Text";
					propertyGrid1.SelectedObject = OnText;
					break;
				case "On Text":
					propertyGrid1.SelectedObject = OnText;
					break;
				case "Off Text":
					propertyGrid1.SelectedObject = OffText;
					break;
			}
		}

		/// <summary>
		/// Any grid edit re-enables Apply, so after an apply disables it, the button lights again
		/// only when something has changed.
		/// </summary>
		private void OnPropertyChanged(object s, System.Windows.Forms.PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}

		#endregion
	}
}
