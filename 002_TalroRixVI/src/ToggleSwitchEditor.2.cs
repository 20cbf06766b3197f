/*
 * Design-time editing of a ToggleSwitch through a modal ToggleSwitchForm. EditComponent copies the
 * switch's caption, border, colours, surface and on/off text settings into the form, then shows
 * it. It copies them back only when the dialog returns OK. The Apply button writes the same values
 * back at once without closing the dialog. Both paths share the two transfer methods, so a
 * property added to one copy must be added to the other.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;

namespace TalroRix.VI
{
	public class ToggleSwitchEditor : ComponentEditor
	{
		/// <summary>
		/// These are fields rather than locals so that OnApply can reach the open form and the
		/// switch being edited. They are set again on each EditComponent call for a ToggleSwitch.
		/// </summary>
		ToggleSwitchForm m_editor = null;
		ToggleSwitch m_toggleSwitch = null;

		public ToggleSwitchEditor()
		{
		}

		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if (comp is ToggleSwitch)
			{
				m_toggleSwitch = comp as ToggleSwitch;
				m_editor = new ToggleSwitchForm();
				m_editor.StartPosition = FormStartPosition.CenterScreen;
				// The Apply handler is attached before ShowDialog, so it is live while the modal
				// dialog is open.
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
				TransferDataToEditor(m_editor, m_toggleSwitch);

				// Cancelling keeps any values that Apply already pushed to the switch; only OK
				// copies the form's values once more.
				if (m_editor.ShowDialog() == DialogResult.OK)
				{
					TransferDataToControl(m_editor, m_toggleSwitch);
					m_toggleSwitch.Refresh();
				}
			}

			// Returns true even when comp is not a ToggleSwitch and nothing was edited.
			return true;
		}

		private void TransferDataToEditor (ToggleSwitchForm editor, ToggleSwitch toggleSwitch)
		{
			editor.Caption.Visible = toggleSwitch.Caption.Visible;
			editor.Caption.Color = toggleSwitch.Caption.Color;
			editor.Caption.Font = toggleSwitch.Caption.Font;
			editor.Caption.Style = toggleSwitch.Caption.Style;
			editor.Caption.Text = toggleSwitch.Caption.Text;
			editor.Caption.Placement = toggleSwitch.Caption.Placement;
			editor.Border.Value = toggleSwitch.Border;
			editor.BackgroundColor.Value = toggleSwitch.BackColor;
			editor.SwitchColor.Value = toggleSwitch.SwitchColor;
			editor.ControlSurface.Value = toggleSwitch.ControlSurface;
			editor.OnText.Visible = toggleSwitch.OnText.Visible;
			editor.OnText.Color = toggleSwitch.OnText.Color;
			editor.OnText.Font = toggleSwitch.OnText.Font;
			editor.OnText.Style = toggleSwitch.OnText.Style;
      editor.OnText.Text = toggleSwitch.OnText.Text;
      editor.OffText.Visible = toggleSwitch.OffText.Visible;
			editor.OffText.Color = toggleSwitch.OffText.Color;
			editor.OffText.Font = toggleSwitch.OffText.Font;
			editor.OffText.Style = toggleSwitch.OffText.Style;
      editor.OffText.Text = toggleSwitch.OffText.Text;
    }

		private void TransferDataToControl (ToggleSwitchForm editor, ToggleSwitch toggleSwitch)
		{
			toggleSwitch.Caption.Visible = editor.Caption.Visible;
			toggleSwitch.Caption.Color = editor.Caption.Color;
			toggleSwitch.Caption.Font = editor.Caption.Font;
			toggleSwitch.Caption.Style = editor.Caption.Style;
			toggleSwitch.Caption.Text = editor.Caption.Text;
			toggleSwitch.Caption.Placement = editor.Caption.Placement;
			toggleSwitch.Border = editor.Border.Value;
			toggleSwitch.BackColor = editor.BackgroundColor.Value;
			toggleSwitch.SwitchColor = editor.SwitchColor.Value;
			toggleSwitch.ControlSurface = editor.ControlSurface.Value;
			toggleSwitch.OnText.Visible = editor.OnText.Visible;
			toggleSwitch.OnText.Color = editor.OnText.Color;
			toggleSwitch.OnText.Font = editor.OnText.Font;
			toggleSwitch.OnText.Style = editor.OnText.Style;
      toggleSwitch.OnText.Text = editor.OnText.Text;
      toggleSwitch.OffText.Visible = editor.OffText.Visible;
			toggleSwitch.OffText.Color = editor.OffText.Color;
			toggleSwitch.OffText.Font = editor.OffText.Font;
			toggleSwitch.OffText.Style = editor.OffText.Style;
      toggleSwitch.OffText.Text = editor.OffText.Text;
    }

    protected void OnApply(Object sender, EventArgs e)
		{
			// Does nothing until EditComponent has stored both the form and the switch. The Button
			// cast holds for the ApplyButton handler attached there.
			if ((m_editor != null) && (m_toggleSwitch != null))
			{
				TransferDataToControl(m_editor, m_toggleSwitch);
				((Button) sender).Enabled = false;
				m_toggleSwitch.Refresh();
			}
		}
	}
}
