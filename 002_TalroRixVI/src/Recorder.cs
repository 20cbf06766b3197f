/*
 * Gives a strip chart control design-time editing: a component editor opens a modal dialog, copies
 * the chart's settings into it, and copies them back when the dialog closes with OK or whenever
 * its Apply button is clicked. EditComponent keeps the dialog and chart in fields so the Apply
 * handler can reach both while the dialog is open. A type converter for grid settings shows only
 * Visible, Color and Style as sub-properties, rebuilds a grid from those three values, and
 * describes a grid as a three-argument constructor call for designer code serialization.
 */
using System;
using System.Data;
using System.Drawing;
using System.CodeDom;
using System.Windows.Forms;
using System.ComponentModel;
using Microsoft.Win32;
using System.Collections;

namespace TalroRix.VI
{

public class StripChartEditor : ComponentEditor {
	/// <summary>
	/// Set by EditComponent and read by OnApply, these hold the dialog and chart of the latest edit
	/// and are never cleared after the dialog closes.
	/// </summary>
	private Editor m_editor=null;
	private StripChart m_stripChart=null;
	public StripChartEditor() {
	}
	/// <summary>
	/// Returns true whether or not comp is a StripChart and whether the dialog ended with OK or
	/// not.
	/// </summary>
	public override bool EditComponent(ITypeDescriptorContext context,object comp) {
		if(comp is StripChart) {
			m_stripChart=(StripChart)comp;
			m_editor=new Editor();
			m_editor.StartPosition=FormStartPosition.CenterScreen;
			// The handler is attached before ShowDialog so that Apply clicks made while the modal
			// dialog is open push settings to the chart at once.
			m_editor.ApplyButton.Click+=new System.EventHandler(this.OnApply);
			TransferDataToEditor(m_editor,m_stripChart);
			// Only OK copies the dialog back; on Cancel the chart keeps whatever earlier Apply
			// clicks already wrote to it.
			if(m_editor.ShowDialog()==DialogResult.OK){
				TransferDataToControl(m_editor,m_stripChart);
                m_stripChart.Refresh();
			}
		}
		return true;
	}
	/// <summary>
	/// Fills every dialog field from the chart; an object that is not a StripChart leaves the
	/// dialog untouched.
	/// </summary>
	void TransferDataToEditor(Editor editor,object Chart){
		if(Chart is StripChart) {
			StripChart sc=(StripChart)Chart;
			editor.Caption.Text=sc.Caption;
			editor.Caption.Font=sc.Font;
			editor.Caption.Color=sc.ForeColor;
			editor.Border.Value=sc.Border;
			editor.BufferSize.Value=sc.BufferSize;
            editor.DisplaySize.Value=sc.DisplaySize;
	        editor.StepSize.Value=sc.StepSize;
            editor.PlotBackgroundColor.Value=sc.PlotBackgroundColor;
			editor.AutoScaling.Value=sc.AutoScale;
			editor.ControlSurface.Value=sc.ControlSurface;
			editor.BackgroundColor.Value=sc.BackColor;
            editor.DateTimeFormat.Value=sc.DateTimeFormat;
            editor.DateTimeMode.Value=sc.DateTimeMode;
            editor.XAxis.MajorTickCount=sc.XAxis.MajorTickCount;
            editor.XAxis.MinorTickCount=sc.XAxis.MinorTickCount;
            editor.XAxis.LabelPrecision=sc.XAxis.LabelPrecision;
            // The font is cloned so the dialog gets its own Font object rather than the chart's
            // instance.
            editor.XAxis.LabelFont=(Font)sc.XAxis.LabelFont.Clone();
            editor.XAxis.MajorTickColor=sc.XAxis.MajorTickColor;
            editor.XAxis.MinorTickColor=sc.XAxis.MinorTickColor;
            editor.XAxis.TickLabelColor=sc.XAxis.TickLabelColor;
            editor.XAxis.Units=sc.XAxis.Units;
            // Min and max are written in an order that keeps min from passing the current max
            // midway: with the dialog at 0..10 and the chart at 20..30, min 20 is not below 10, so
            // max becomes 30 before min becomes 20; with the chart at -5..5, min -5 is below 10,
            // so min is written first.
            if(sc.YAxis.MinValue>=editor.YAxis.MaxValue) {
                editor.YAxis.MaxValue=sc.YAxis.MaxValue;
                editor.YAxis.MinValue=sc.YAxis.MinValue;
            }
            else {
                editor.YAxis.MinValue=sc.YAxis.MinValue;
                editor.YAxis.MaxValue=sc.YAxis.MaxValue;
            }
            editor.YAxis.MajorTickCount=sc.YAxis.MajorTickCount;
            editor.YAxis.MinorTickCount=sc.YAxis.MinorTickCount;
            editor.YAxis.LabelPrecision=sc.YAxis.LabelPrecision;
            editor.YAxis.LabelFont=(Font)sc.YAxis.LabelFont.Clone();
            editor.YAxis.MajorTickColor=sc.YAxis.MajorTickColor;
            editor.YAxis.MinorTickColor=sc.YAxis.MinorTickColor;
            editor.YAxis.TickLabelColor=sc.YAxis.TickLabelColor;
            editor.YAxis.Units=sc.YAxis.Units;
            editor.MajorGrid.Visible=sc.MajorGrid.Visible;
            editor.MajorGrid.Color=sc.MajorGrid.Color;
            editor.MajorGrid.Style=sc.MajorGrid.Style;
            editor.MinorGrid.Visible=sc.MinorGrid.Visible;
            editor.MinorGrid.Color=sc.MinorGrid.Color;
            editor.MinorGrid.Style=sc.MinorGrid.Style;
            // Exactly eight plot entries are copied, so both Plots collections must hold at least
            // eight items.
            for(int i=0;i<8;i++) {
                editor.Plots[i].Visible=sc.Plots[i].Visible;
                editor.Plots[i].Style=sc.Plots[i].Style;
                editor.Plots[i].Width=sc.Plots[i].Width;
                editor.Plots[i].Color=sc.Plots[i].Color;
            }
		}
	}

    /// <summary>
    /// Mirror of TransferDataToEditor that writes the dialog's values into the chart, including the
    /// same ordered Y-axis range update.
    /// </summary>
    void TransferDataToControl(Editor editor,object Chart) {
		if(Chart is StripChart) {
			StripChart sc=(StripChart)Chart;
			sc.Caption=editor.Caption.Text;
			sc.Font=editor.Caption.Font;
			sc.ForeColor=editor.Caption.Color;
			sc.Border=editor.Border.Value;
			sc.BufferSize=editor.BufferSize.Value;
            sc.DisplaySize=editor.DisplaySize.Value;
	        sc.StepSize=editor.StepSize.Value;
            sc.PlotBackgroundColor=editor.PlotBackgroundColor.Value;
            sc.DateTimeFormat=editor.DateTimeFormat.Value;
            sc.DateTimeMode=editor.DateTimeMode.Value;
			sc.AutoScale=editor.AutoScaling.Value;
			sc.ControlSurface=editor.ControlSurface.Value;
			sc.BackColor=editor.BackgroundColor.Value;
            sc.XAxis.MajorTickCount=editor.XAxis.MajorTickCount;
            sc.XAxis.MinorTickCount=editor.XAxis.MinorTickCount;
            sc.XAxis.LabelPrecision=editor.XAxis.LabelPrecision;
            // Cloning gives the chart a Font object separate from the one the dialog still holds.
            sc.XAxis.LabelFont=(Font)editor.XAxis.LabelFont.Clone();
            sc.XAxis.MajorTickColor=editor.XAxis.MajorTickColor;
            sc.XAxis.MinorTickColor=editor.XAxis.MinorTickColor;
            sc.XAxis.TickLabelColor=editor.XAxis.TickLabelColor;
            sc.XAxis.Units=editor.XAxis.Units;
            // Same ordering rule as in TransferDataToEditor, compared against the chart's current
            // max: moving from 0..10 to 50..60 sets max 60 before min 50.
            if(editor.YAxis.MinValue>=sc.YAxis.MaxValue) {
                sc.YAxis.MaxValue=editor.YAxis.MaxValue;
                sc.YAxis.MinValue=editor.YAxis.MinValue;
            }
            else {
                sc.YAxis.MinValue=editor.YAxis.MinValue;
                sc.YAxis.MaxValue=editor.YAxis.MaxValue;
            }
            sc.YAxis.MajorTickCount=editor.YAxis.MajorTickCount;
            sc.YAxis.MinorTickCount=editor.YAxis.MinorTickCount;
            sc.YAxis.LabelPrecision=editor.YAxis.LabelPrecision;
            sc.YAxis.LabelFont=(Font)editor.YAxis.LabelFont.Clone();
            sc.YAxis.MajorTickColor=editor.YAxis.MajorTickColor;
            sc.YAxis.MinorTickColor=editor.YAxis.MinorTickColor;
            sc.YAxis.TickLabelColor=editor.YAxis.TickLabelColor;
            sc.YAxis.Units=editor.YAxis.Units;
            sc.MajorGrid.Visible=editor.MajorGrid.Visible;
            sc.MajorGrid.Color=editor.MajorGrid.Color;
            sc.MajorGrid.Style=editor.MajorGrid.Style;
            sc.MinorGrid.Visible=editor.MinorGrid.Visible;
            sc.MinorGrid.Color=editor.MinorGrid.Color;
            sc.MinorGrid.Style=editor.MinorGrid.Style;
            for(int i=0;i<8;i++) {
                sc.Plots[i].Visible=editor.Plots[i].Visible;
                sc.Plots[i].Style=editor.Plots[i].Style;
                sc.Plots[i].Width=editor.Plots[i].Width;
                sc.Plots[i].Color=editor.Plots[i].Color;
            }
		}
	}


	/// <summary>
	/// Does nothing unless EditComponent has stored both the dialog and the chart.
	/// </summary>
	protected void OnApply(Object sender,EventArgs e) {
		if(m_editor!=null && m_stripChart!=null){
			TransferDataToControl(m_editor,m_stripChart);
			((Button)sender).Enabled=false;
			// Refresh makes the applied settings visible on the chart while the dialog is still
			// open.
			m_stripChart.Refresh();
		}
	}
}


public class GridTypeConverter : TypeConverter {
	private bool m_isCustom;
	public GridTypeConverter() {
		m_isCustom=false;
	}
	/// <summary>
	/// When true, GetCreateInstanceSupported returns false, so the property grid edits
	/// sub-properties on the existing object instead of rebuilding it through CreateInstance.
	/// </summary>
	public bool IsCustomPropertyPage {
		get {
			return m_isCustom;
		}
		set {
			m_isCustom=value;
		}
	}
	public override bool GetPropertiesSupported(ITypeDescriptorContext context) {
		return true;
	}
	/// <summary>
	/// Narrows the object's properties to Visible, Color and Style, in that order, taking for each
	/// name the first descriptor whose name matches exactly.
	/// </summary>
	public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context,object value,Attribute[] attributes){
		PropertyDescriptorCollection pdc=TypeDescriptor.GetProperties(value,attributes);
		int count=pdc.Count;
		PropertyDescriptor[] k=new PropertyDescriptor[count];
		String[] w=new String[]{"Visible","Color","Style"};
		int n=0;
		foreach(String s in w){
			for(int i=0;i<count;i++){
				PropertyDescriptor pd=pdc[i];
				if(pd.Name==s){
					k[n++]=pd;
					break;
				}
			}
		}
		PropertyDescriptorCollection spdc=new PropertyDescriptorCollection(k);	
		return spdc;
	}
	/// <summary>
	/// True by default, which tells the property grid to build a new grid through CreateInstance
	/// whenever one of the three sub-properties changes.
	/// </summary>
	public override bool GetCreateInstanceSupported(ITypeDescriptorContext context){
		if(!m_isCustom)
			return true;
		return false;
	}
	/// <summary>
	/// Expects the keys Visible, Color and Style with a bool, a Color and a DashStyle; a missing
	/// key or a value of another type makes the cast throw.
	/// </summary>
	public override object CreateInstance(ITypeDescriptorContext context,IDictionary propertyValues){
		Grid grid=new Grid(
			(bool)propertyValues["Visible"],
			(Color)propertyValues["Color"],
			(System.Drawing.Drawing2D.DashStyle)propertyValues["Style"]);
		return grid;
	}
	public override bool CanConvertTo(ITypeDescriptorContext context,Type destinationType) {
		if(destinationType==typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor))
			return true;
		return base.CanConvertTo(context,destinationType);
	}
	/// <summary>
	/// Describes the value as a call to the Grid constructor taking bool, Color and DashStyle, so
	/// designer code recreates it from its three values.
	/// </summary>
	public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo cInfo, object value, Type destinationType) {
		if(destinationType==typeof(System.ComponentModel.Design.Serialization.InstanceDescriptor)){
			System.Type[] types=new System.Type[] {typeof(bool),typeof(Color),typeof(System.Drawing.Drawing2D.DashStyle)};
			System.Reflection.ConstructorInfo ctor=typeof(Grid).GetConstructor(types);
			object[] args=null;
			Grid grid=value as Grid;
			// For an object that is not a Grid, the three values are read by reflection from
			// properties with the same names; a missing property makes GetProperty return null and
			// the following call throws.
			if(grid==null){
				Type t=value.GetType();
				bool Visible=(bool)t.GetProperty("Visible").GetValue(value,null);
				Color c=(Color)t.GetProperty("Color").GetValue(value,null);
				System.Drawing.Drawing2D.DashStyle s=(System.Drawing.Drawing2D.DashStyle)t.GetProperty("Style").GetValue(value,null);			
				args=new object[]{Visible,c,s};
			}
			else
				args=new object[]{grid.Visible,grid.Color,grid.Style};
			return new System.ComponentModel.Design.Serialization.InstanceDescriptor(ctor,args);
		}
		// Other destination types fall back to the base TypeConverter behaviour.
		return base.ConvertTo(context,cInfo,value,destinationType);
	}

}

}
