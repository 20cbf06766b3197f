/*
 * Edits an AnalogMeter through a modal AnalogMeterForm centred on screen: EditComponent copies
 * every meter setting into the form, shows it, and copies the settings back only when the dialog
 * returns OK, then redraws the meter. The form's Apply button is wired to OnApply, which pushes
 * the current form values to the meter without closing the dialog. The form and meter are kept in
 * fields so that handler can reach them. TransferDataToEditor and TransferDataToControl mirror
 * each other setting by setting, so a new meter setting must be added to both.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace TalroRix.VI {
    //======================================================================
    public class AnalogMeterEditor : ComponentEditor {

        /// <summary>
        /// Set by each EditComponent call and read by OnApply. They are not cleared when the dialog
        /// closes.
        /// </summary>
        private AnalogMeterForm m_editor = null;
        private AnalogMeter m_meter = null;

        //----------------------------------------------------
        public AnalogMeterEditor() {
        }

        //----------------------------------------------------
        public override bool EditComponent(
            ITypeDescriptorContext context,
            object comp
        ) {
            // Components of any other type get no dialog, but the method still falls through to
            // return true.
            if(comp is AnalogMeter) {
                m_meter = comp as AnalogMeter;
                // A fresh form is created per edit, so the Apply handler is attached once to each
                // form.
                m_editor = new AnalogMeterForm();
                m_editor.StartPosition = FormStartPosition.CenterScreen;
                // Wired before ShowDialog because Apply is clicked while the modal dialog is open.
                m_editor.ApplyButton.Click += new EventHandler(OnApply);
                // Filled before showing so the dialog opens with the meter's current values.
                this.TransferDataToEditor(m_editor, m_meter);
                // Any result other than OK skips the final copy. Values already pushed with Apply
                // stay on the meter.
                if (m_editor.ShowDialog() == DialogResult.OK) {
                    this.TransferDataToControl(m_editor, m_meter);
                    m_meter.Refresh();
                }
            }
            // Reports the component as changed on every path, including a cancelled dialog or a
            // non-meter component.
            return true;
        }

        //----------------------------------------------------
        private void TransferDataToEditor(
            AnalogMeterForm editor,
            AnalogMeter meter
        ) {
            editor.Caption.Visible = meter.Caption.Visible;
            editor.Caption.Color = meter.Caption.Color;
            editor.Caption.Font = meter.Caption.Font;
            editor.Caption.Style = meter.Caption.Style;
            editor.Caption.Text = meter.Caption.Text;
            editor.Caption.Placement = meter.Caption.Placement;

            // Scalar settings go through each form control's Value. Note that the form's Start
            // maps to the meter's StartPosition.
            editor.Border.Value = meter.Border;
            editor.BackgroundColor.Value = meter.BackColor;
            editor.PointerColor.Value = meter.PointerColor;
            editor.ControlSurface.Value = meter.ControlSurface;
            editor.ScaleStretch.Value = meter.ScaleStretch;
            editor.HorizontalOffset.Value = meter.HorizontalOffset;
            editor.VerticalOffset.Value = meter.VerticalOffset;
            editor.Start.Value = meter.StartPosition;
            editor.StopPosition.Value = meter.StopPosition;
            // Setting order keeps minimum below maximum at every step. Example: form scale 0..10
            // and meter 20..100. Because 20 >= 10, Max is raised to 100 first, then Min set to 20.
            // In the other case, with form 50..100 and meter 0..40, Min drops to 0 before Max
            // becomes 40.
            if (meter.CircularScale.MinValue >= editor.CircularScale.MaxValue) {
                editor.CircularScale.MaxValue = meter.CircularScale.MaxValue;
                editor.CircularScale.MinValue = meter.CircularScale.MinValue;
            } else {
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
            // The form's Alignment maps to the meter's DisplayValueAlignment rather than to a
            // DisplayValue member.
            editor.Alignment.Value = meter.DisplayValueAlignment;
        }

        //----------------------------------------------------
        private void TransferDataToControl(
            AnalogMeterForm editor,
            AnalogMeter meter
        ) {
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
            // Same ordering rule as when loading the form, now comparing the form's new minimum
            // with the meter's current maximum. Example: meter 0..10 and form 20..100 sets Max 100
            // before Min 20.
            if (editor.CircularScale.MinValue >= meter.CircularScale.MaxValue) {
                meter.CircularScale.MaxValue = editor.CircularScale.MaxValue;
                meter.CircularScale.MinValue = editor.CircularScale.MinValue;
            }
            else {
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

        //----------------------------------------------------
        protected void OnApply(
            object sender,
            EventArgs e
        ) {
            // Guards against Apply arriving before EditComponent has stored the form and meter.
            if((m_editor != null) && (m_meter != null)) {
                // Writes the form's current values to the meter, disables the Apply button, and
                // redraws, while the dialog stays open.
                this.TransferDataToControl(m_editor, m_meter);
                (sender as Button).Enabled = false;
                m_meter.Refresh();
            }
        }
    }
}
