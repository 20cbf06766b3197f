namespace TalroRix.VI
{
	using System;
	using System.Windows.Forms;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using TalroRix;

	/// <summary>
	/// This design-time editor copies a Slider's settings into a dialog, then writes them back on
	/// OK or Apply. It keeps the minimum below the maximum and clamps the input value into the
	/// range.
	/// </summary>
	public class SliderEditor : ComponentEditor
	{
		private SliderEditorForm m_editor = null;
		private Slider m_slider = null; 

		#region Default Constructor
		public SliderEditor()
		{
		}
		#endregion

		#region EditComponent Method
		public override bool EditComponent(ITypeDescriptorContext context, 
			object comp)
		{
			
			// Any other component type is ignored and no dialog is shown.
			if (comp is Slider)
			{
				m_slider = comp as Slider;
				m_editor = new SliderEditorForm();
				m_editor.StartPosition = FormStartPosition.CenterParent;
				// Apply writes to the slider while the modal dialog stays open. OK writes again on
				// close.
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
				this.TransferDataToEditor(m_editor, m_slider);
				if (m_editor.ShowDialog() == DialogResult.OK)
				{
					this.TransferDataToControl(m_editor, m_slider);
					m_slider.Refresh();
				}
			}
			
			// This returns true whether or not the object was a Slider and whether or not the
			// dialog was accepted.
			return true;
		}

		/// <summary>
		/// Extracts data from the component into the the editor
		/// so that it can be displayed for editiing
		/// </summary>
		private void TransferDataToEditor(SliderEditorForm editor, Slider slider)
		{
			editor.Caption.Visible = slider.Caption.Visible;
			editor.Caption.Color = slider.Caption.Color;
			editor.Caption.Font = slider.Caption.Font;
			editor.Caption.Style = slider.Caption.Style;
			editor.Caption.Text = slider.Caption.Text;
			editor.Caption.Placement = slider.Caption.Placement;

			editor.Border.Value = slider.Border;
			editor.BackgroundColor.Value = slider.BackColor;
			editor.ControlSurface.Value = slider.ControlSurface; 

			// Programmers Note: when transfering the max value
			// of scale to the editor, we have to be careful 
			// not to set the value to something less than the maximum
			// value that is currently set in the Editor
			if (slider.LinearScale.MinValue >= editor.LinearScale.MaxValue)
			{
				// The same ordering rule applies here, but against the range the editor form
				// currently holds.
				editor.LinearScale.MaxValue = slider.LinearScale.MaxValue;
				editor.LinearScale.MinValue = slider.LinearScale.MinValue;
			}
			else 
			{
				editor.LinearScale.MinValue = slider.LinearScale.MinValue;
				editor.LinearScale.MaxValue = slider.LinearScale.MaxValue;
			}

			editor.LinearScale.MajorTickCount = slider.LinearScale.MajorTickCount;
			editor.LinearScale.MinorTickCount =	slider.LinearScale.MinorTickCount;
			editor.LinearScale.LabelPrecision  =	slider.LinearScale.LabelPrecision ;
			editor.LinearScale.LabelFont = slider.LinearScale.LabelFont;
			editor.LinearScale.MajorTickColor =	slider.LinearScale.MajorTickColor;
			editor.LinearScale.MinorTickColor =	slider.LinearScale.MinorTickColor;
			editor.LinearScale.TickLabelColor = slider.LinearScale.TickLabelColor;

			editor.DisplayValue.Visible = slider.DisplayValue.Visible;
			editor.DisplayValue.Color = slider.DisplayValue.Color;
			editor.DisplayValue.Font = slider.DisplayValue.Font;
			editor.DisplayValue.Style = slider.DisplayValue.Style;
			editor.DisplayValue.Precision = slider.DisplayValue.Precision;

			editor.ShowTicks.Value = slider.ShowTicks;
			editor.ShowLabels.Value = slider.ShowLabels;
			editor.Movement.Value = slider.Movement;
			editor.StepSize.Value = slider.StepSize;
		}

		/// <summary>
		/// Applies the results of the edited values to the control
		/// </summary>
		private void TransferDataToControl(SliderEditorForm editor, Slider slider)
		{
			slider.Caption.Visible = editor.Caption.Visible;
			slider.Caption.Color = editor.Caption.Color;
			slider.Caption.Font = editor.Caption.Font;
			slider.Caption.Style = editor.Caption.Style;
			slider.Caption.Text = editor.Caption.Text;
			slider.Caption.Placement = editor.Caption.Placement;

			slider.Border = editor.Border.Value;
			slider.BackColor = editor.BackgroundColor.Value;	
			slider.ControlSurface = editor.ControlSurface.Value;

			// Programmers Note: We need to be careful to set this
			// in the correct order so that theat max is never less
			// than min.  MinValue must always be less than MaxValue
			if (editor.LinearScale.MinValue >= slider.LinearScale.MaxValue)
			{
				// The new minimum is at or above the current maximum, so the maximum is raised
				// first. For example, going from 0..10 to 20..30 passes through 0..30, never
				// 20..10.
				slider.MaxValue = editor.LinearScale.MaxValue;
				slider.MinValue = editor.LinearScale.MinValue;
			}
			else 
			{
				// The new minimum is below the current maximum, so it can go in first. For
				// example, going from 0..10 to -5..5 passes through -5..10 before the maximum
				// drops.
				slider.MinValue = editor.LinearScale.MinValue;
				slider.MaxValue = editor.LinearScale.MaxValue;
			}

			// In case edit changed Min and Max, we need to 
			// make sure that the inputValue can still remain
			// between new Min and Max
			if (slider.InputValue > slider.MaxValue)
			{
				// This pulls the value into the new range. For example, a value of 80 with a new
				// range of 0..50 becomes 50.
				slider.InputValue = slider.MaxValue;
			}
			if (slider.InputValue < slider.MinValue)
			{
				slider.InputValue = slider.MinValue;
			}
			if (slider.InputValue > slider.MaxValue)
			{
				slider.InputValue = slider.MaxValue;
			}
			if (slider.InputValue < slider.MinValue)
			{
				slider.InputValue = slider.MinValue;
			}

			// Set Div Count assuming that data was completely changed
			slider.MajorTickCount = editor.LinearScale.MajorTickCount;
			slider.MinorTickCount = editor.LinearScale.MinorTickCount;
			slider.LabelPrecision = editor.LinearScale.LabelPrecision;
			slider.LabelFont = editor.LinearScale.LabelFont;
			slider.MajorTickColor = editor.LinearScale.MajorTickColor;
			slider.MinorTickColor = editor.LinearScale.MinorTickColor;
			slider.TickLabelColor = editor.LinearScale.TickLabelColor;

			slider.DisplayValue.Visible = editor.DisplayValue.Visible;
			slider.DisplayValue.Color = editor.DisplayValue.Color;
			slider.DisplayValue.Font = editor.DisplayValue.Font;
			slider.DisplayValue.Style = editor.DisplayValue.Style;
			slider.DisplayValue.Precision = editor.DisplayValue.Precision;
			
			slider.ShowTicks = editor.ShowTicks.Value;
			slider.ShowLabels = editor.ShowLabels.Value;
			slider.Movement = editor.Movement.Value;
			slider.StepSize = editor.StepSize.Value;
				
		}

		protected void OnApply(object sender, EventArgs e)
		{
			// Both fields are only set inside EditComponent. This check keeps Apply from acting
			// before then.
			if ((m_editor != null) && (m_slider != null))
			{
				this.TransferDataToControl(m_editor, m_slider);	
				((Button)sender).Enabled = false;
				m_slider.Refresh();
				// This reads the slider back into the form so the dialog shows what the control
				// actually holds after clamping, not only what was typed.
				this.TransferDataToEditor(m_editor, m_slider);
				m_editor.RefreshPropertyGrid();
			}
		}
		#endregion
	}
}
