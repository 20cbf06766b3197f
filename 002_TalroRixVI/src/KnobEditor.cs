/*
 * Edits a Knob at design time through a modal dialog that works on separate holder objects
 * rather than on the control itself, in the same way as the slider's editor. EditComponent builds
 * the form and copies every knob setting into the holders with TransferDataToEditor. It copies
 * them back with TransferDataToControl only when the dialog ends with OK, so Cancel leaves the
 * knob untouched. Apply runs the same copy to the knob, redraws it, then reloads the holders from
 * the knob, so the dialog keeps showing what the control now reports.
 */
using System;
using System.ComponentModel;
using System.Reflection;
using System.Windows.Forms;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true,ApplyToMembers = true)]
	internal class KnobEditorForm : Form
	{
		/// <summary>
		/// KnobEditor attaches OnApply to this button through ApplyButton and disables it after
		/// each apply.
		/// </summary>
		private System.Windows.Forms.Button button3;
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TreeView treeView1;
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// These are the holders the grid edits. KnobEditor copies the knob into them and back, so
		/// the knob itself is never put in the grid.
		/// </summary>
		private Caption m_caption;
		private BorderProperty m_border;
		private KnobBackColorProperty m_backColor;
		private KnobFaceColorProperty m_faceColor;
		private ControlSurfaceProperty m_controlSurface;
		private CircularScale m_scale;
		private ReadOnlyDisplay m_displayValue;
		private MovementProperty m_movement;
		private KnobStepSizeProperty m_stepSize;

		public KnobEditorForm()
		{
			// This runs first because the tree and grid it creates are used by ExpandAll below and
			// by the selection handler.
			InitializeComponent();

			m_caption = new Caption();
			// The grid shows Caption, CircularScale and ReadOnlyDisplay as custom pages, as in the
			// slider's editor.
			TextDisplayConverter t = (TextDisplayConverter)TypeDescriptor.GetConverter(typeof(Caption));
			t.IsCustomPropertyPage = true;
			m_displayValue = new ReadOnlyDisplay();
			t = (TextDisplayConverter)TypeDescriptor.GetConverter(typeof(ReadOnlyDisplay));
			t.IsCustomPropertyPage = true;
			m_scale = new CircularScale();
			m_scale.DesignMode = true;

			m_border = new BorderProperty();
			m_backColor = new KnobBackColorProperty();
			m_faceColor = new KnobFaceColorProperty();
			m_controlSurface = new ControlSurfaceProperty();
			m_movement = new MovementProperty();
			m_stepSize = new KnobStepSizeProperty();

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
		/// OK and Cancel close the dialog through their DialogResult values. Apply has none, so its
		/// clicks run while the dialog stays open.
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
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(213, 41);
			this.propertyGrid1.Name = "propertyGrid1";
			this.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.NoSort;
			this.propertyGrid1.Size = new System.Drawing.Size(286, 274);
			this.propertyGrid1.TabIndex = 1;
			this.propertyGrid1.ToolbarVisible = false;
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
			this.treeView1.HideSelection = false;
			this.treeView1.Indent = 20;
			this.treeView1.Location = new System.Drawing.Point(13, 18);
			this.treeView1.Name = "treeView1";
			this.treeView1.Nodes.AddRange(new System.Windows.Forms.TreeNode[] {
				new System.Windows.Forms.TreeNode("General", 
					new System.Windows.Forms.TreeNode[] {
						new System.Windows.Forms.TreeNode("Caption"),
						new System.Windows.Forms.TreeNode("Border"),
						new System.Windows.Forms.TreeNode("Background Color"),
						new System.Windows.Forms.TreeNode("Face Color"),
						new System.Windows.Forms.TreeNode("Control Surface")}),
				new System.Windows.Forms.TreeNode("Scaling", 
					new System.Windows.Forms.TreeNode[] {
						new System.Windows.Forms.TreeNode("Scale"),
						new System.Windows.Forms.TreeNode("Display Value")}),
				new System.Windows.Forms.TreeNode("Movement", 
					new System.Windows.Forms.TreeNode[] {
						new System.Windows.Forms.TreeNode("Style"),
						new System.Windows.Forms.TreeNode("Step Size")})});
			this.treeView1.Size = new System.Drawing.Size(184, 337);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.TreeViewAfterSelect);
			// 
			// KnobEditorForm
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
			this.Name = "KnobEditorForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Knob Properties";
			this.ResumeLayout(false);
		}
		#endregion

		public Caption Caption
		{
			get { return m_caption; }
		}
		public BorderProperty Border
		{
			get { return m_border; }
		}
		public KnobBackColorProperty BackgroundColor
		{
			get { return m_backColor; }
		}
		public KnobFaceColorProperty FaceColor
		{
			get { return m_faceColor; }
		}
		public ControlSurfaceProperty ControlSurface
		{
			get { return m_controlSurface; }
		}
		public CircularScale CircularScale
		{
			get { return m_scale; }
		}
		public ReadOnlyDisplay DisplayValue
		{
			get { return m_displayValue; }
		}
		public MovementProperty Movement
		{
			get { return m_movement; }
		}
		public KnobStepSizeProperty StepSize
		{
			get { return m_stepSize; }
		}
		public Button ApplyButton
		{
			get { return button3; }
		}

		/// <summary>
		/// Chooses the grid object by node text; the three group nodes show their first child.
		/// </summary>
		private void TreeViewAfterSelect(object sender, TreeViewEventArgs e)
		{
			// Group nodes overwrite the label with the name of the child page they show: Scaling
			// reads Scale and Movement reads Style.
			label1.Text = e.Node.Text;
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
				case "Background Color":
					propertyGrid1.SelectedObject = BackgroundColor;
					break;
				case "Face Color":
					propertyGrid1.SelectedObject = FaceColor;
					break;
				case "Control Surface":
					propertyGrid1.SelectedObject = ControlSurface;
					break;
				case "Scaling":
					label1.Text = "Scale";
					propertyGrid1.SelectedObject = CircularScale;
					break;
				case "Scale":
					propertyGrid1.SelectedObject = CircularScale;
					break;
				case "Display Value":
					propertyGrid1.SelectedObject = DisplayValue;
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
		/// Reassigns the current selection so the grid reloads its rows after an apply.
		/// </summary>
		public void RefreshPropertyGrid()
		{
			object obj = propertyGrid1.SelectedObject;
			propertyGrid1.SelectedObject = obj;
		}

		/// <summary>
		/// Any grid edit enables Apply again after an apply has disabled it.
		/// </summary>
		private void OnPropertyChanged(Object s, PropertyValueChangedEventArgs e)
		{
			button3.Enabled = true;
		}
	}

	[Obfuscation(Exclude=true,ApplyToMembers = true)] 
	public class KnobEditor : ComponentEditor
	{
		/// <summary>
		/// These are kept in fields because OnApply, an event handler, has no other way to reach
		/// the dialog and knob of the current EditComponent call. The next call overwrites them.
		/// </summary>
		private KnobEditorForm m_editor;
		private Knob m_knob;

		/// <summary>
		/// Any other component type is ignored, and true is returned whatever the type or dialog
		/// result.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			// Any other object skips the dialog entirely, so nothing is created or changed.
			if (comp is Knob)
			{
				m_knob = comp as Knob;
				m_editor = new KnobEditorForm();
				// The handler is wired before ShowDialog, which blocks until the dialog closes, so
				// Apply clicks run OnApply during that wait.
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
				// The holders are filled before the dialog is shown, so the grid opens on the
				// knob's current settings.
				TransferDataToEditor(m_editor, m_knob);
				if (m_editor.ShowDialog() == DialogResult.OK)
				{
					// Only OK writes back. Cancel or closing the window leaves the knob as it is,
					// apart from anything an earlier Apply already wrote.
					TransferDataToControl(m_editor, m_knob);
					m_knob.Refresh();
				}
			}
			return true;
		}

		private void TransferDataToEditor(KnobEditorForm editor, Knob knob)
		{
			editor.Caption.Visible	= knob.Caption.Visible;
			editor.Caption.Color	= knob.Caption.Color;
			editor.Caption.Font		= knob.Caption.Font;
			editor.Caption.Style	= knob.Caption.Style;
			editor.Caption.Text		= knob.Caption.Text;
			editor.Caption.Placement = knob.Caption.Placement;

			// Plain values go into the Value of each single-value holder.
			editor.Border.Value				= knob.Border;
			editor.BackgroundColor.Value	= knob.BackColor;
			editor.FaceColor.Value			= knob.FaceColor;
			editor.ControlSurface.Value		= knob.ControlSurface;

			// The range is copied in the order that keeps min below max at every step, as in the
			// slider's editor.
			if(knob.MinValue >= editor.CircularScale.MaxValue)
			{
				editor.CircularScale.MaxValue = knob.MaxValue;
				editor.CircularScale.MinValue = knob.MinValue;
			}
			else
			{
				editor.CircularScale.MinValue = knob.MinValue;
				editor.CircularScale.MaxValue = knob.MaxValue;
			}
			editor.CircularScale.MajorTickCount	= knob.MajorTickCount;
			editor.CircularScale.MinorTickCount	= knob.MinorTickCount;
			editor.CircularScale.LabelPrecision	= knob.LabelPrecision;
			editor.CircularScale.LabelFont		= knob.LabelFont;

			editor.DisplayValue.Visible		= knob.DisplayValue.Visible;
			editor.DisplayValue.Color		= knob.DisplayValue.Color;
			editor.DisplayValue.Font		= knob.DisplayValue.Font;
			editor.DisplayValue.Style		= knob.DisplayValue.Style;
			editor.DisplayValue.Precision	= knob.DisplayValue.Precision;

			editor.Movement.Value = knob.Movement;
			editor.StepSize.Value = knob.StepSize;
		}

		/// <summary>
		/// Mirror of TransferDataToEditor, writing through the knob's own properties so its step
		/// list follows the new range; the current value is then clamped into that range.
		/// </summary>
		private void TransferDataToControl(KnobEditorForm editor, Knob knob)
		{
			knob.Caption.Visible	= editor.Caption.Visible;
			knob.Caption.Color		= editor.Caption.Color;
			knob.Caption.Font		= editor.Caption.Font;
			knob.Caption.Style		= editor.Caption.Style;
			knob.Caption.Text		= editor.Caption.Text;
			knob.Caption.Placement	= editor.Caption.Placement;

			knob.Border			= editor.Border.Value;
			knob.BackColor		= editor.BackgroundColor.Value;
			knob.FaceColor		= editor.FaceColor.Value;
			knob.ControlSurface	= editor.ControlSurface.Value;

			// This compares against the knob's current max. For a knob at 0..10 set to 20..30, min
			// 20 is not below 10, so max goes to 30 first and min to 20 after. For -5..5, min -5
			// goes first and then max 5, so neither step leaves min above max.
			if(editor.CircularScale.MinValue >= knob.MaxValue)
			{
				knob.MaxValue = editor.CircularScale.MaxValue;
				knob.MinValue = editor.CircularScale.MinValue;
			}
			else
			{
				knob.MinValue = editor.CircularScale.MinValue;
				knob.MaxValue = editor.CircularScale.MaxValue;
			}
			// Clamping runs after the range is set so it uses the new bounds: an input of 15 with
			// a new range of 0..10 becomes 10, and an input of -3 becomes 0.
			if(knob.InputValue > knob.MaxValue)
				knob.InputValue = knob.MaxValue;
			if(knob.InputValue < knob.MinValue)
				knob.InputValue = knob.MinValue;
			knob.MajorTickCount	= editor.CircularScale.MajorTickCount;
			knob.MinorTickCount	= editor.CircularScale.MinorTickCount;
			knob.LabelPrecision	= editor.CircularScale.LabelPrecision;
			knob.LabelFont		= editor.CircularScale.LabelFont;

			knob.DisplayValue.Visible	= editor.DisplayValue.Visible;
			knob.DisplayValue.Color		= editor.DisplayValue.Color;
			knob.DisplayValue.Font		= editor.DisplayValue.Font;
			knob.DisplayValue.Style		= editor.DisplayValue.Style;
			knob.DisplayValue.Precision	= editor.DisplayValue.Precision;

			knob.Movement = editor.Movement.Value;
			knob.StepSize = editor.StepSize.Value;
		}

		/// <summary>
		/// Apply writes the holders to the knob, disables the button until the next grid edit,
		/// redraws the knob, and reloads the holders from it.
		/// </summary>
		protected void OnApply(Object sender, EventArgs e)
		{
			// The apply is skipped unless EditComponent has set both the dialog and the knob.
			if (m_editor != null && m_knob != null)
			{
				// Every holder is written to the knob, with the same range ordering and clamping
				// as OK.
				TransferDataToControl(m_editor, m_knob);
				((Button)sender).Enabled = false;
				// The knob is redrawn before the holders are reloaded, so it shows the applied
				// state while the dialog is still open.
				m_knob.Refresh();
				// Reading the knob back replaces the holder values with the ones the knob now
				// holds, so further edits start from those.
				TransferDataToEditor(m_editor, m_knob);
				// The grid is told to reload because the holder it shows was changed in code, not
				// through the grid.
				m_editor.RefreshPropertyGrid();
			}
		}
	}
}
