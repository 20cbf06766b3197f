/*
 * Holds a bar chart's auto-scale flag in one field, so the chart editor can show and edit it in a
 * property grid.
 */
using System.ComponentModel;
using System.Windows.Forms.Design;

namespace TalroRix.VI
{
	internal class BarAutoScaleProperty : BoolProperty{

	   	private bool m_value;

      	[Description("Y Axis auto scaling options")]
      	override public bool Value{
         	get{
          		return m_value;
         	}
	
			set{
       			m_value = value;         
         	}
      	}

		public BarAutoScaleProperty(){}  
	}
}
