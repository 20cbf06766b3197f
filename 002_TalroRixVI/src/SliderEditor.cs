/*
 * Edits a Slider at design time through a modal dialog that works on separate holder objects
 * rather than on the control itself. EditComponent builds the form and copies every slider setting
 * into the holders with TransferDataToEditor. It copies them back with TransferDataToControl only
 * when the dialog ends with OK, so Cancel leaves the slider untouched. Selecting a tree node puts
 * one holder into the property grid, where edits change only that holder and enable Apply. Apply
 * runs the same copy to the slider, redraws it, then reloads the holders from the slider and
 * rebinds the grid, so the dialog keeps showing what the control now reports.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for SliderEditorForm.
	/// </summary>
	[Obfuscation(Exclude=true,ApplyToMembers = true)]
	internal class SliderEditorForm : Form
	{
		/// <summary>
		/// Apply button: it has no DialogResult, so clicking it leaves the dialog open. Its Click
		/// handler is attached by SliderEditor, and a grid edit re-enables it after an apply has
		/// disabled it.
		/// </summary>
		private System.Windows.Forms.Button button3;
		/// <summary>
		/// Shows whichever holder object the tree selection chose; its PropertyValueChanged event
		/// drives OnPropertyChanged.
		/// </summary>
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Button button1;
		/// <summary>
		/// Title above the grid naming the setting being edited, kept in step by
		/// TreeViewAfterSelect.
		/// </summary>
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TreeView treeView1;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Creates one holder per tree entry, each at its own defaults until TransferDataToEditor
		/// overwrites them.
		/// </summary>
		public SliderEditorForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			// Initialize the items shown in the control
			m_caption = new Caption();
			// The converter found for Caption is cast to TextDisplayConverter and marked as a
			// custom property page before the grid shows a Caption; the cast throws if a different
			// converter type is found. The same is done below for LinearScale and ReadOnlyDisplay.
			TextDisplayConverter t = (TextDisplayConverter)TypeDescriptor.GetConverter(
				typeof(TalroRix.VI.Caption));
			t.IsCustomPropertyPage = true;

			m_backColor = new SliderBackColorProperty();

			m_scale = new LinearScale();
			m_scale.DesignMode = true;
			LinearScaleTypeConverter l = (LinearScaleTypeConverter)TypeDescriptor.GetConverter(
				typeof(TalroRix.VI.LinearScale));
			l.IsCustomPropertyPage = true;

			m_displayValue = new ReadOnlyDisplay();
			t = (TextDisplayConverter)TypeDescriptor.GetConverter(
				typeof(TalroRix.VI.ReadOnlyDisplay));
			t.IsCustomPropertyPage = true;

			m_movement = new SliderMovementProperty();
			m_stepSize = new SliderStepSizeProperty();
			m_border = new BorderProperty();

		    m_showTicks = new ShowTicksProperty();
		    m_showLabels = new ShowLabelsProperty();
            m_controlSurface = new ControlSurfaceProperty();

		    m_inputValue = new InputValueProperty();

			// Expands every group so all child entries are visible when the dialog opens.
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
			this.button3.Location = new System.Drawing.Point(419, 327);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			// 
			// propertyGrid1
			// 
			this.propertyGrid1.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right;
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
			this.propertyGrid1.PropertyValueChanged += new System.Windows.Forms.PropertyValueChangedEventHandler(OnPropertyChanged);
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
			this.treeView1.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left);
			this.treeView1.ForeColor = System.Drawing.Color.Black;
			this.treeView1.HideSelection = false;
			this.treeView1.ImageIndex = -1;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(13, 18);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
				new System.Windows.Forms.TreeNode("General", 
					new System.Windows.Forms.TreeNode[] {
																   new System.Windows.Forms.TreeNode("Caption"),
																   new System.Windows.Forms.TreeNode("Border"),
																   new System.Windows.Forms.TreeNode("Background Color"),
																   new System.Windows.Forms.TreeNode("Control Surface")}),
				new System.Windows.Forms.TreeNode("Scaling", 
					new System.Windows.Forms.TreeNode[] {
																  new System.Windows.Forms.TreeNode("Scale"),
																  new System.Windows.Forms.TreeNode("Display Value"),
                                                                  new System.Windows.Forms.TreeNode("Show Ticks"),
                                                                  new System.Windows.Forms.TreeNode("Show Labels")}),
				new System.Windows.Forms.TreeNode("Movement", 
					new System.Windows.Forms.TreeNode[] {
																	  new System.Windows.Forms.TreeNode("Style"),
																	  new System.Windows.Forms.TreeNode("Step Size")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 337);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.TreeViewAfterSelect);
			// 
			// SliderEditorForm
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(512, 373);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																				this.button3,
																				this.propertyGrid1,
																				this.button2,
																				this.button1,
																				this.label1,
																				this.treeView1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "SliderEditorForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Slider Properties";
			this.ResumeLayout(false);

		}
		#endregion

		public Caption Caption
		{
			get{return m_caption;}
			set{m_caption = value;}
		}
		private Caption m_caption;

		public SliderBackColorProperty BackgroundColor
		{
			get{return m_backColor;}
			set{m_backColor = value;}
		}
		private SliderBackColorProperty m_backColor;

		public LinearScale LinearScale
		{
			get{return m_scale;}
			set{m_scale = value;}
		}
		private LinearScale m_scale;

		public ReadOnlyDisplay DisplayValue
		{
			get{return m_displayValue;}
			set{m_displayValue = value;}
		}
		private ReadOnlyDisplay m_displayValue;

		public SliderMovementProperty Movement
		{
			get{return m_movement;}
			set{m_movement = value;}
		}
		private SliderMovementProperty m_movement;

		public SliderStepSizeProperty StepSize
		{
			get{return m_stepSize;}
			set{m_stepSize = value;}
		}
		private SliderStepSizeProperty m_stepSize;

		public BorderProperty Border
		{
			get{return m_border;}
			set{m_border = value;}
		}
		private BorderProperty m_border;

		/// <summary>
		/// Read-only, so SliderEditor can attach its Apply handler without replacing the button.
		/// </summary>
		public Button ApplyButton
		{
			get{return button3;}
		}

        public ShowTicksProperty ShowTicks
        {
            get { return m_showTicks; }
            set { m_showTicks = value; }
        }
        private ShowTicksProperty m_showTicks;

        public ShowLabelsProperty ShowLabels
        {
            get { return m_showLabels; }
            set { m_showLabels = value; }
        }
        private ShowLabelsProperty m_showLabels;

        public ControlSurfaceProperty ControlSurface
        {
            get { return m_controlSurface; }
            set { m_controlSurface = value; }
        }
        private ControlSurfaceProperty m_controlSurface;

        public InputValueProperty InitialValue
        {
            get { return m_inputValue; }
            set { m_inputValue = value; }
        }
        private InputValueProperty m_inputValue;

		
		/// <summary>
		/// The label first takes the node's text; the three group nodes then stand in for their
		/// first child, renaming the label and showing that child's holder. For example, selecting
		/// Scaling shows LinearScale under the title Scale, exactly as selecting Scale does. A node
		/// whose text matches no case leaves the grid on its previous object. Matching is by
		/// display text, so renaming a node in InitializeComponent needs the same change here.
		/// </summary>
		private void TreeViewAfterSelect(object sender, TreeViewEventArgs e)
		{
			TreeNode node = e.Node;
			label1.Text = node.Text;
			switch(node.Text)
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

                case "Show Ticks":
                    propertyGrid1.SelectedObject = ShowTicks;
                    break;

                case "Show Labels":
                    propertyGrid1.SelectedObject = ShowLabels;
                    break;

                case "Movement":
                        label1.Text = "Style";
                        propertyGrid1.SelectedObject = Movement;
                        break;

                case "Style":
                    propertyGrid1.SelectedObject = Movement;
                    break;

                case "Step Size":
					propertyGrid1.SelectedObject = StepSize;
				break;
			}
		}

		/// <summary>
		/// Reassigns the current selection to itself so the grid reloads its rows from the holder
		/// after OnApply has overwritten the holder's values.
		/// </summary>
		public void RefreshPropertyGrid()
		{
			object obj = propertyGrid1.SelectedObject;
			propertyGrid1.SelectedObject = obj;
		}

		/// <summary>
		/// Any edit in the grid re-enables Apply after OnApply has disabled it.
		/// </summary>
		private void OnPropertyChanged(Object s, PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}
	}

	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	public class SliderEditor  : ComponentEditor
	{
		public SliderEditor()
		{
		}

		/// <summary>
		/// Any other component type is ignored, and true is returned whatever the type or dialog
		/// result. The form and slider are kept in fields so OnApply, which receives only the
		/// button as sender, can reach them while the modal dialog is open.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if (comp is Slider)
			{
				m_slider = comp as Slider; 
				m_editor = new SliderEditorForm();
				m_editor.StartPosition = FormStartPosition.CenterScreen;
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
				// Holders are filled before ShowDialog so the grid opens on the slider's current
				// settings.
				TransferDataToEditor(m_editor, m_slider);
				if (m_editor.ShowDialog() == DialogResult.OK)
				{
					TransferDataToControl(m_editor, m_slider);
					m_slider.Refresh();
				}
			}
			return true;
		}	

		private SliderEditorForm m_editor;
		private Slider m_slider;

		/// <summary>
		/// Copies each setting field by field into the editor's own holders instead of sharing the
		/// slider's objects, so grid edits stay off the control until TransferDataToControl runs.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToEditor(SliderEditorForm editor, Slider slider)
		{
			// Caption Property
			editor.Caption.Visible	= slider.Caption.Visible;
			editor.Caption.Color	= slider.Caption.Color;
			editor.Caption.Font		= slider.Caption.Font;
			editor.Caption.Style	= slider.Caption.Style;
			editor.Caption.Text		= slider.Caption.Text;	
			editor.Caption.Placement = slider.Caption.Placement;

			// Border Property
			editor.Border.Value		= slider.Border;

			// Back Color Property
			editor.BackgroundColor.Value = slider.BackColor;

            // Control Surface Property
            editor.ControlSurface.Value = slider.ControlSurface;

			// Linear Scale Property
			// Handle case where old MaxValue < new Max Value
			// If we blindly try to set the min then we will have a huge range problem.
			if(slider.LinearScale.MinValue >= editor.LinearScale.MaxValue)
			{
				// The order keeps min below max at every step. Example: editor scale 0..10, slider
				// 20..30; 20 >= 10, so max becomes 30 first and then min 20, never passing through
				// 20..10. When the new min is below the current max, min goes first: editor 0..100
				// to slider -50..5 passes through -50..100 and then -50..5. Either way each
				// intermediate pair is valid as long as the slider's own pair is.
				editor.LinearScale.MaxValue = slider.LinearScale.MaxValue;
				editor.LinearScale.MinValue = slider.LinearScale.MinValue;
			}
			else
			{
				editor.LinearScale.MinValue = slider.LinearScale.MinValue;
				editor.LinearScale.MaxValue = slider.LinearScale.MaxValue;
			}
			editor.LinearScale.MajorTickCount			= slider.LinearScale.MajorTickCount;
			editor.LinearScale.MinorTickCount			= slider.LinearScale.MinorTickCount;
			editor.LinearScale.LabelPrecision			= slider.LinearScale.LabelPrecision;
			editor.LinearScale.LabelFont				= slider.LinearScale.LabelFont;
			editor.LinearScale.MajorTickColor			= slider.LinearScale.MajorTickColor;
			editor.LinearScale.MinorTickColor			= slider.LinearScale.MinorTickColor;
			editor.LinearScale.TickLabelColor			= slider.LinearScale.TickLabelColor;

			// Indicator Property
			editor.DisplayValue.Visible		= slider.DisplayValue.Visible;
			editor.DisplayValue.Color		= slider.DisplayValue.Color;
			editor.DisplayValue.Font		= slider.DisplayValue.Font;
			editor.DisplayValue.Style		= slider.DisplayValue.Style;
			editor.DisplayValue.Precision	= slider.DisplayValue.Precision;

            // Show Ticks Property
		    editor.ShowTicks.Value = slider.ShowTicks;

            // Show Labels Property
            editor.ShowLabels.Value = slider.ShowLabels;

			// Movement Property
			editor.Movement.Value = slider.Movement;

			// Increment Property
			editor.StepSize.Value = slider.StepSize;
		}

		/// <summary>
		/// Mirror of TransferDataToEditor, writing the range and scale settings through the
		/// slider's own MinValue, MaxValue and tick properties rather than through its LinearScale
		/// object.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToControl(SliderEditorForm editor, Slider slider)
		{
			// Caption Property
			slider.Caption.Visible		= editor.Caption.Visible;
			slider.Caption.Color		= editor.Caption.Color;
			slider.Caption.Font			= editor.Caption.Font;
			slider.Caption.Style		= editor.Caption.Style;
			slider.Caption.Text			= editor.Caption.Text;	
			slider.Caption.Placement	= editor.Caption.Placement;

			// Border Property
			slider.Border				= editor.Border.Value;

			// Back Color Property
			slider.BackColor			= editor.BackgroundColor.Value;

            // Control Surface Property
            slider.ControlSurface = editor.ControlSurface.Value;

			// Linear Scale Property
			// Handle case where old MaxValue < new Max Value
			// If we blindly try to set the min then we will have a huge range problem.
			if(editor.LinearScale.MinValue >= slider.LinearScale.MaxValue)
			{
				// Same ordering as in TransferDataToEditor, now checked against the slider's
				// current max: with slider 0..10 and editor 20..30, max 30 is written before min
				// 20.
				slider.MaxValue = editor.LinearScale.MaxValue;
				slider.MinValue = editor.LinearScale.MinValue;
			}
			else
			{
				slider.MinValue = editor.LinearScale.MinValue;
				slider.MaxValue = editor.LinearScale.MaxValue;
			}
			// The current input is clamped into the new range; for a range of 0..10, an input of
			// 15 becomes 10 and -3 becomes 0.
			if(slider.InputValue > slider.MaxValue)
			{
				slider.InputValue = slider.MaxValue;
			}
			if(slider.InputValue < slider.MinValue)
			{
				slider.InputValue = slider.MinValue;
			}
			if(slider.InputValue > slider.MaxValue)
			{
				slider.InputValue = slider.MaxValue;
			}
			if(slider.InputValue < slider.MinValue)
			{
				slider.InputValue = slider.MinValue;
			}
			slider.MajorTickCount		= editor.LinearScale.MajorTickCount;
			slider.MinorTickCount		= editor.LinearScale.MinorTickCount;
			slider.LabelPrecision		= editor.LinearScale.LabelPrecision;
			slider.LabelFont			= editor.LinearScale.LabelFont;
			slider.MajorTickColor		= editor.LinearScale.MajorTickColor;
			slider.MinorTickColor		= editor.LinearScale.MinorTickColor;
			slider.TickLabelColor		= editor.LinearScale.TickLabelColor;

			// Indicator Property
			slider.DisplayValue.Visible		= editor.DisplayValue.Visible;
			slider.DisplayValue.Color		= editor.DisplayValue.Color;
			slider.DisplayValue.Font		= editor.DisplayValue.Font;
			slider.DisplayValue.Style		= editor.DisplayValue.Style;
			slider.DisplayValue.Precision	= editor.DisplayValue.Precision;

            // Show Ticks Property
		    slider.ShowTicks = editor.ShowTicks.Value;

            // Show Labels Property
            slider.ShowLabels = editor.ShowLabels.Value;

			// Movement Property
			slider.Movement = editor.Movement.Value;

			// Increment Property
			slider.StepSize = editor.StepSize.Value;
		}
		/// <summary>
		/// Apply writes the holders to the slider, disables the button until the next grid edit,
		/// and redraws the slider. The holders are then reloaded from the slider and the grid
		/// rebound, so they show the values the slider now reports. Nothing happens unless
		/// EditComponent has set both fields.
		/// </summary>
		protected void OnApply(Object sender, EventArgs e)
		{
			if (m_editor != null && m_slider != null)
			{
				TransferDataToControl(m_editor, m_slider);
				((Button)sender).Enabled = false;
				m_slider.Refresh();
				TransferDataToEditor(m_editor, m_slider);
				m_editor.RefreshPropertyGrid();
			}
		}
	}
}
