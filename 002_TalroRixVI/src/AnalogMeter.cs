/*
 * Supplies the design-time editor for an analog meter. Small holder classes each wrap a single
 * value, so the value can be shown alone in a property grid with its own description. A dialog
 * pairs a tree of setting names with that grid. A component editor copies the meter's settings
 * into the dialog's holders and shows the dialog; the grid edits the holders in place. The values
 * are copied back to the meter when OK closes the dialog, or each time Apply is pressed. Apply
 * starts disabled, any grid edit enables it, and applying disables it again.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Reflection;
using TalroRix.VI;

namespace TalroRix.VI
{
	/// <summary>
	/// A helper class used to house the pointer color.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class PointerColorProperty : ColorProperty
	{
		/// <summary>
		/// The override only calls the base member. It exists to attach this description, so the
		/// grid shows help text specific to the pointer.
		/// </summary>
		[
		Description( "The color used for the pointer" )
		]
		public override Color Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}

		public PointerColorProperty() : base ()
		{
		}
	}

	/// <summary>
	/// A helper class used to house integer values.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	internal class IntProperty
	{
		/// <summary>
		/// Starts at zero unless a value is passed in. No range is enforced here, so stretch and
		/// offset percentages may be negative or above 100.
		/// </summary>
		private int m_value;

		public IntProperty() : base()
		{
			m_value = 0;
		}

		public IntProperty( int value ) : base()
		{
			m_value = value;
		}

		public virtual int Value
		{
			get
			{
				return m_value;
			}
			set
			{
				m_value = value;
			}
		}
	}

	/// <summary>
	/// A helper class used to house the scale stretch value.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class ScaleStretchProperty : IntProperty
	{
		/// <summary>
		/// Like the offset holders below, this subclass overrides Value only to give the grid its
		/// own description. The number itself lives in the IntProperty field.
		/// </summary>
		[
		Description( "Increases or decreases the radius of the scale and pointer as a percentage of the scale size" )
		]
		public override int Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}

		public ScaleStretchProperty() : base ()
		{
		}
	}

	/// <summary>
	/// A helper class used to house the horizontal offset.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class HorizontalOffsetProperty : IntProperty
	{
		[
		Description( "Offsets the scale and pointer horizontally as a percentage of the control's width" )
		]
		public override int Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}

		public HorizontalOffsetProperty() : base ()
		{
		}
	}

	/// <summary>
	/// A helper class used to house the vertical offset.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class VerticalOffsetProperty : IntProperty
	{
		[
		Description( "Offsets the scale and pointer vertically as a percentage of the control's height" )
		]
		public override int Value
		{
			get
			{
				return base.Value;
			}
			set
			{
				base.Value = value;
			}
		}

		public VerticalOffsetProperty() : base ()
		{
		}
	}

	/// <summary>
	/// A helper class used to house the start position.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class StartPositionProperty
	{
		/// <summary>
		/// Holds the enum's zero value until the editor copies in the meter's start position.
		/// </summary>
		private Position m_position;

		[
		Description( "The position on the meter for the minimum value" )
		]
		public Position Value
		{
			get
			{
				return m_position;
			}
			set
			{
				m_position = value;
			}
		}

		public StartPositionProperty() : base ()
		{
		}
	}

	/// <summary>
	/// A helper class used to house the stop position.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class StopPositionProperty
	{
		private Position m_position;

		[
		Description( "The position on the meter for the maximum value" )
		]
		public Position Value
		{
			get
			{
				return m_position;
			}
			set
			{
				m_position = value;
			}
		}

		public StopPositionProperty() : base ()
		{
		}
	}

	/// <summary>
	/// A helper class used to house the display value alignment.  This is
	/// needed to provide editors for the property grid in the designer.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class DisplayAlignmentProperty
	{
		ContentAlignment m_alignment;

		public DisplayAlignmentProperty() : base()
		{
			// Bottom center applies only until TransferDataToEditor overwrites it with the meter's
			// alignment.
			m_alignment = ContentAlignment.BottomCenter;
		}

		public DisplayAlignmentProperty( ContentAlignment value ) : base()
		{
			m_alignment = value;
		}

		[
		Description("The location used for the display value")
		]
		public ContentAlignment Value
		{
			get
			{
				return m_alignment;
			}
			set
			{
				m_alignment = value;
			}
		}
	}

	/// <summary>
	/// A dialog used to edit properties for the AnalogMeter class.  This allows the user
	/// to alter all of the visual aspects of the control.
	/// </summary>
	[Obfuscation(Exclude=true)]
	internal class AnalogMeterForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button button3;
		private System.Windows.Forms.PropertyGrid propertyGrid1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TreeView treeView1;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Working copies that the grid edits. The constructor creates them and the component
		/// editor fills them, so edits reach the meter only when TransferDataToControl copies them
		/// back.
		/// </summary>
		Caption m_caption;
		BackgroundColorProperty m_backColor;
		PointerColorProperty m_pointerColor;
		AlarmedCircularScale m_scale;
		ReadOnlyDisplay m_displayValue;
		BorderProperty m_border;
		ControlSurfaceProperty m_controlSurface;
		ScaleStretchProperty m_stretch;
		HorizontalOffsetProperty m_horizontalOffset;
		VerticalOffsetProperty m_verticalOffset;
		StartPositionProperty m_startPosition;
		StopPositionProperty m_stopPosition;
		DisplayAlignmentProperty m_alignment;

		/// <summary>Creates a new instance of the class.</summary>
		public AnalogMeterForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			m_caption = new Caption();
			// Gets the converter registered for Caption and sets its custom-page flag. The cast
			// throws if the registered converter is not a TextDisplayConverter. The same step is
			// repeated below for ReadOnlyDisplay.
			TextDisplayConverter conv = (TextDisplayConverter)System.ComponentModel.TypeDescriptor.GetConverter(typeof( Caption ));
			conv.IsCustomPropertyPage = true;

			m_backColor = new BackgroundColorProperty();
			m_pointerColor = new PointerColorProperty();
			m_scale = new AlarmedCircularScale();
			m_scale.DesignMode = true;
			m_displayValue = new ReadOnlyDisplay();
			conv = (TextDisplayConverter)System.ComponentModel.TypeDescriptor.GetConverter(typeof(ReadOnlyDisplay));
			conv.IsCustomPropertyPage = true;
			m_border = new BorderProperty();
			m_controlSurface = new ControlSurfaceProperty();
			m_stretch = new ScaleStretchProperty();
			m_horizontalOffset = new HorizontalOffsetProperty();
			m_verticalOffset = new VerticalOffsetProperty();
			m_startPosition = new StartPositionProperty();
			m_stopPosition = new StopPositionProperty();
			m_alignment = new DisplayAlignmentProperty();
			// Expands both groups, so every setting name is visible when the dialog opens.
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
			this.button3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button3.Location = new System.Drawing.Point(400, 367);
			this.button3.Name = "button3";
			this.button3.Size = new System.Drawing.Size(80, 26);
			this.button3.TabIndex = 4;
			this.button3.Text = "Apply";
			// 
			// propertyGrid1
			// 
			this.propertyGrid1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
			this.propertyGrid1.CommandsVisibleIfAvailable = true;
			this.propertyGrid1.HelpBackColor = System.Drawing.Color.Beige;
			this.propertyGrid1.LargeButtons = false;
			this.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar;
			this.propertyGrid1.Location = new System.Drawing.Point(213, 41);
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
			this.button2.Location = new System.Drawing.Point(299, 367);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 26);
			this.button2.TabIndex = 3;
			this.button2.Text = "Cancel";
			// 
			// button1
			// 
			this.button1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button1.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.button1.Location = new System.Drawing.Point(213, 367);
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
			this.treeView1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left)));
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
																																										   new System.Windows.Forms.TreeNode("Pointer Color"),
																																										   new System.Windows.Forms.TreeNode("Control Surface")}),
																				  new System.Windows.Forms.TreeNode("Scaling", new System.Windows.Forms.TreeNode[] {
																																										new System.Windows.Forms.TreeNode("Scale"),
																																										new System.Windows.Forms.TreeNode("Start Position"),
																																										new System.Windows.Forms.TreeNode("Stop Position"),
																																										new System.Windows.Forms.TreeNode("Display Value"),
																																										new System.Windows.Forms.TreeNode("Display Value Alignment"),
																																										new System.Windows.Forms.TreeNode("Scale Stretch"),
																																										new System.Windows.Forms.TreeNode("Horizontal Offset"),
																																										new System.Windows.Forms.TreeNode("Vertical Offset")})});
			this.treeView1.SelectedImageIndex = -1;
			this.treeView1.Size = new System.Drawing.Size(184, 375);
			this.treeView1.TabIndex = 0;
			this.treeView1.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.AfterSelect);
			// 
			// AnalogMeterForm
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(496, 411);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.button3,
																		  this.propertyGrid1,
																		  this.button2,
																		  this.button1,
																		  this.label1,
																		  this.treeView1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Name = "AnalogMeterForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "AnalogMeter Properties";
			this.ResumeLayout(false);

		}
		#endregion

		protected override void OnCreateControl()
		{
			base.OnCreateControl ();
			// Apply is disabled whenever the form's control is created, so it becomes active only
			// after OnPropertyChanged sees a grid edit.
			button3.Enabled = false;
		}

		/// <summary>
		/// Shows the holder object that matches the selected tree node in the grid, and puts that
		/// node's name in the label above the grid.
		/// </summary>
		private void AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			TreeNode node = e.Node;
			label1.Text = node.Text;

			// Matches on the node's display text. A node whose text has no case here changes the
			// label but leaves the grid on the previous object, so renaming a node in
			// InitializeComponent needs a matching change here.
			switch ( node.Text )
			{
				// A group node stands for its first child: General shows Caption, and Scaling
				// below shows Scale, with the label set to that child's name.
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
				case "Pointer Color":
					propertyGrid1.SelectedObject = PointerColor;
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
				case "Start Position":
					propertyGrid1.SelectedObject = Start;
					break;
				case "Stop Position":
					propertyGrid1.SelectedObject = StopPosition;
					break;
				case "Display Value":
					propertyGrid1.SelectedObject = DisplayValue;
					break;
				case "Display Value Alignment":
					propertyGrid1.SelectedObject = Alignment;
					break;
				case "Scale Stretch":
					propertyGrid1.SelectedObject = ScaleStretch;
					break;
				case "Horizontal Offset":
					propertyGrid1.SelectedObject = HorizontalOffset;
					break;
				case "Vertical Offset":
					propertyGrid1.SelectedObject = VerticalOffset;
					break;
			}
		}

		#region Public Properties
		/// <summary>
		/// These properties expose the working copies that the component editor fills and reads
		/// back. Replacing one changes which object the grid shows on the next selection.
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

		public PointerColorProperty PointerColor
		{
			get
			{
				return m_pointerColor;
			}
			set
			{
				m_pointerColor = value;
			}
		}

		public AlarmedCircularScale CircularScale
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

		public ReadOnlyDisplay DisplayValue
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

		public ScaleStretchProperty ScaleStretch
		{
			get
			{
				return m_stretch;
			}
			set
			{
				m_stretch = value;
			}
		}

		public HorizontalOffsetProperty HorizontalOffset
		{
			get
			{
				return m_horizontalOffset;
			}
			set
			{
				m_horizontalOffset = value;
			}
		}

		public VerticalOffsetProperty VerticalOffset
		{
			get
			{
				return m_verticalOffset;
			}
			set
			{
				m_verticalOffset = value;
			}
		}

		public StartPositionProperty Start
		{
			get
			{
				return m_startPosition;
			}
			set
			{
				m_startPosition = value;
			}
		}

		public StopPositionProperty StopPosition
		{
			get
			{
				return m_stopPosition;
			}
			set
			{
				m_stopPosition = value;
			}
		}

		public DisplayAlignmentProperty Alignment
		{
			get
			{
				return m_alignment;
			}
			set
			{
				m_alignment = value;
			}
		}

		/// <summary>
		/// Exposed so that the component editor can attach its Apply handler. The form itself only
		/// switches the button's Enabled state.
		/// </summary>
		public Button ApplyButton
		{
			get
			{
				return button3;
			}
		}
		#endregion Public Properties

		private void OnPropertyChanged(object s, System.Windows.Forms.PropertyValueChangedEventArgs e)
		{
			// Any value changed through the grid enables Apply, whichever holder was edited.
			button3.Enabled = true;
		}
	}

	/// <summary>
	/// A class used to implement a component editor adds the ability to
	/// provide a strong type editor at design time that accur on double click
	/// in the designer.
	/// </summary>
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class AnalogMeterEditor : System.ComponentModel.ComponentEditor
	{
		/// <summary>
		/// The dialog and meter from the latest EditComponent call, kept so that OnApply knows
		/// where to copy from and to.
		/// </summary>
		AnalogMeterForm m_editor;
		AnalogMeter m_meter;

		/// <summary>Creates a new instance of the class.</summary>
		public AnalogMeterEditor()
		{
		}

		/// <summary>
		/// Called by the designer to run the editor.
		/// </summary>
		public override bool EditComponent( System.ComponentModel.ITypeDescriptorContext context, object comp )
		{
			// Components of any other type are ignored. True is returned in every case, whether
			// the dialog was accepted or cancelled.
			if ( comp is AnalogMeter )
			{
				m_meter = comp as AnalogMeter;
				// create the editor dialog
				m_editor = new AnalogMeterForm();
				// center it on the screen
				m_editor.StartPosition = FormStartPosition.CenterScreen;
				// add an event handler for the apply button
				m_editor.ApplyButton.Click += new EventHandler( OnApply );
				// give it the data
				TransferDataToEditor( m_editor, m_meter );
				// show the dialog
				if ( m_editor.ShowDialog() == DialogResult.OK )
				{
					// take the data
					TransferDataToControl( m_editor, m_meter );
					// and update the control
					m_meter.Refresh();
				}
			}

			// On Cancel nothing is copied, but values already written by Apply stay on the meter.
			return true;
		}

		/// <summary>
		/// Fills the form's holder objects from the meter one setting at a time.
		/// TransferDataToControl is its mirror, so a setting added to one must be added to the
		/// other, or it will not survive the round trip.
		/// </summary>
		private void TransferDataToEditor( AnalogMeterForm editor, AnalogMeter meter )
		{
			// copy the data
			editor.Caption.Visible = meter.Caption.Visible;
			editor.Caption.Color = meter.Caption.Color;
			editor.Caption.Font = meter.Caption.Font;
			editor.Caption.Style = meter.Caption.Style;
			editor.Caption.Text = meter.Caption.Text;
			editor.Caption.Placement = meter.Caption.Placement;
			editor.Border.Value = meter.Border;
			editor.BackgroundColor.Value = meter.BackColor;
			editor.PointerColor.Value = meter.PointerColor;
			editor.ControlSurface.Value = meter.ControlSurface;
			editor.ScaleStretch.Value = meter.ScaleStretch;
			editor.HorizontalOffset.Value = meter.HorizontalOffset;
			editor.VerticalOffset.Value = meter.VerticalOffset;
			editor.Start.Value = meter.StartPosition;
			editor.StopPosition.Value = meter.StopPosition;
			// The assignment order depends on the editor scale's current maximum. If the incoming
			// minimum is at or above it, the maximum is raised first; otherwise the minimum is set
			// first. Example: the editor holds 0 to 100 and the meter 200 to 300, so the maximum
			// becomes 300 before the minimum becomes 200. For a meter range of 10 to 50, the
			// minimum moves to 10 while the maximum is still 100, then the maximum becomes 50.
			// Either way the minimum never passes the maximum at any step.
			if ( meter.CircularScale.MinValue >= editor.CircularScale.MaxValue )
			{
				editor.CircularScale.MaxValue = meter.CircularScale.MaxValue;
				editor.CircularScale.MinValue = meter.CircularScale.MinValue;
			}
			else 
			{
				editor.CircularScale.MinValue = meter.CircularScale.MinValue;
				editor.CircularScale.MaxValue = meter.CircularScale.MaxValue;
			}
			editor.CircularScale.MajorTickCount = meter.CircularScale.MajorTickCount;
			editor.CircularScale.MinorTickCount = meter.CircularScale.MinorTickCount;
			editor.CircularScale.MajorTickColor = meter.CircularScale.MajorTickColor;
			editor.CircularScale.MinorTickColor = meter.CircularScale.MinorTickColor;
			editor.CircularScale.LowAlarmEnable = meter.CircularScale.LowAlarmEnable;
			editor.CircularScale.HighAlarmEnable = meter.CircularScale.HighAlarmEnable;
			editor.CircularScale.LowAlarmValue = meter.CircularScale.LowAlarmValue;
			editor.CircularScale.HighAlarmValue = meter.CircularScale.HighAlarmValue;
			editor.CircularScale.LowAlarmColor = meter.CircularScale.LowAlarmColor;
			editor.CircularScale.HighAlarmColor = meter.CircularScale.HighAlarmColor;
			editor.CircularScale.LabelPrecision = meter.CircularScale.LabelPrecision;
			editor.CircularScale.LabelFont = meter.CircularScale.LabelFont;
			editor.DisplayValue.Visible = meter.DisplayValue.Visible;
			editor.DisplayValue.Color = meter.DisplayValue.Color;
			editor.DisplayValue.Font = meter.DisplayValue.Font;
			editor.DisplayValue.Style = meter.DisplayValue.Style;
			editor.DisplayValue.Precision = meter.DisplayValue.Precision;
			editor.Alignment.Value = meter.DisplayValueAlignment;
		}

		/// <summary>
		/// Writes the dialog's values onto the meter. EditComponent calls it after OK, and OnApply
		/// calls it on each Apply while the dialog stays open.
		/// </summary>
		private void TransferDataToControl( AnalogMeterForm editor, AnalogMeter meter )
		{
			// copy the data
			meter.Caption.Visible = editor.Caption.Visible;
			meter.Caption.Color = editor.Caption.Color;
			meter.Caption.Font = editor.Caption.Font;
			meter.Caption.Style = editor.Caption.Style;
			meter.Caption.Text = editor.Caption.Text;
			meter.Caption.Placement = editor.Caption.Placement;
			meter.Border = editor.Border.Value;
			meter.BackColor = editor.BackgroundColor.Value;
			meter.PointerColor = editor.PointerColor.Value;
			meter.ControlSurface = editor.ControlSurface.Value;
			meter.ScaleStretch = editor.ScaleStretch.Value;
			meter.HorizontalOffset = editor.HorizontalOffset.Value;
			meter.VerticalOffset = editor.VerticalOffset.Value;
			meter.StartPosition = editor.Start.Value;
			meter.StopPosition = editor.StopPosition.Value;
			// Same ordering rule as in TransferDataToEditor, this time tested against the meter
			// scale's current maximum.
			if ( editor.CircularScale.MinValue >= meter.CircularScale.MaxValue )
			{
				meter.CircularScale.MaxValue = editor.CircularScale.MaxValue;
				meter.CircularScale.MinValue = editor.CircularScale.MinValue;
			}
			else
			{
				meter.CircularScale.MinValue = editor.CircularScale.MinValue;
				meter.CircularScale.MaxValue = editor.CircularScale.MaxValue;
			}
			meter.CircularScale.MajorTickCount = editor.CircularScale.MajorTickCount;
			meter.CircularScale.MinorTickCount = editor.CircularScale.MinorTickCount;
			meter.CircularScale.MajorTickColor = editor.CircularScale.MajorTickColor;
			meter.CircularScale.MinorTickColor = editor.CircularScale.MinorTickColor;
			meter.CircularScale.LowAlarmEnable = editor.CircularScale.LowAlarmEnable;
			meter.CircularScale.HighAlarmEnable = editor.CircularScale.HighAlarmEnable;
			meter.CircularScale.LowAlarmValue = editor.CircularScale.LowAlarmValue;
			meter.CircularScale.HighAlarmValue = editor.CircularScale.HighAlarmValue;
			meter.CircularScale.LowAlarmColor = editor.CircularScale.LowAlarmColor;
			meter.CircularScale.HighAlarmColor = editor.CircularScale.HighAlarmColor;
			meter.CircularScale.LabelPrecision = editor.CircularScale.LabelPrecision;
			meter.CircularScale.LabelFont = editor.CircularScale.LabelFont;
			meter.DisplayValue.Visible = editor.DisplayValue.Visible;
			meter.DisplayValue.Color = editor.DisplayValue.Color;
			meter.DisplayValue.Font = editor.DisplayValue.Font;
			meter.DisplayValue.Style = editor.DisplayValue.Style;
			meter.DisplayValue.Precision = editor.DisplayValue.Precision;
			meter.DisplayValueAlignment = editor.Alignment.Value;
		}

		/// <summary>
		/// EditComponent attaches this to the Apply button. It writes the current dialog values to
		/// the meter and disables the button until the next grid edit.
		/// </summary>
		protected void OnApply( object sender, System.EventArgs e )
		{
			// Both fields are set before the handler is attached, so this check only matters if
			// the method is called some other way.
			if ( ( m_editor != null ) && ( m_meter != null ) )
			{
				// transfer and display
				TransferDataToControl( m_editor, m_meter );
				((System.Windows.Forms.Button)sender).Enabled = false;
				// Repaints the meter at once, so the applied values show while the modal dialog is
				// still open.
				m_meter.Refresh();
			}
		}
	}
}
