/*
 * Property dialog for the XY graph built on the base Editor's tree and property grid. It drops the
 * tree node at index 2 and shows a separately held bottom axis in the grid for both the "Axes" and
 * "X Axis" nodes.
 */
using System.Windows.Forms;
using System.ComponentModel;

namespace TalroRix.VI
{
	/// <summary>
	/// Designer interface for the XYGraph control
	/// </summary>
	internal class XYGraphEditor : Editor
	{
		Axis m_xAxis;

		#region Initialization

    /// <summary>
    /// Constructs the control.
    /// </summary>
    public XYGraphEditor()
		{
			m_xAxis = new Axis (AxisPlacement.Bottom);
			AxisTypeConverter converter = System.ComponentModel.TypeDescriptor.GetConverter (typeof (Axis)) as AxisTypeConverter;
			// Assumes the converter registered for Axis is an AxisTypeConverter; otherwise the
			// cast yields null here.
			converter.IsCustomPropertyPage = true;
			m_xAxis.DesignMode = true;
		}

		protected override void InitializeComponent()
		{
			base.InitializeComponent();
			//	Remove yAxis
			treeView1.Nodes.RemoveAt(2);
			Text = "XYGraph Properties";
		}
		#endregion

		#region Public Methods

    public Axis XAxis
		{
			get {return m_xAxis;}
			set {m_xAxis = value;}
		}
		#endregion

		#region Protected Methods

		protected override void treeView1_AfterSelect(object sender, TreeViewEventArgs e)
		{
			base.treeView1_AfterSelect (sender, e);
			switch (e.Node.Text)
			{
				case "Axes" :
					label1.Text = "X Axis";
					propertyGrid1.SelectedObject = XAxis;
					break;
				case "X Axis" :
					propertyGrid1.SelectedObject = XAxis;
					break;
			}
		}

		#endregion
	}


}
