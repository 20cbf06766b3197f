/*
 * Component editor that opens ToggleSwitchForm for a ToggleSwitch. It copies the control's
 * caption, border, colours, surface and on/off texts into the form's own objects, then shows the
 * form modally. On OK, and on each Apply click, it copies them back and repaints the control. The
 * form and the control are kept in fields so the Apply handler can reach them while the dialog is
 * open.
 */
using System;
using System.Reflection;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Design;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class ToggleSwitchEditor : ComponentEditor
	{
		private ToggleSwitchForm m_editor = null;
		private ToggleSwitch m_toggleSwitch = null;

		public ToggleSwitchEditor()
		{
		}

		#region ComponentEditor
		/// <summary>
		/// Returns true in every case, including when comp is not a ToggleSwitch and when the
		/// dialog is cancelled.
		/// </summary>
		public override bool EditComponent(ITypeDescriptorContext context, object comp)
		{
			if(comp is ToggleSwitch)
			{
				m_toggleSwitch = comp as ToggleSwitch;
				// A new form is created for each call. Its properties start with defaults, which
				// TransferDataToEditor overwrites.
				m_editor = new ToggleSwitchForm();
				m_editor.StartPosition = FormStartPosition.CenterScreen;
				// The handler is attached before ShowDialog because ShowDialog blocks until the
				// form closes.
				m_editor.ApplyButton.Click += new EventHandler(OnApply);
				TransferDataToEditor(m_editor, m_toggleSwitch);
				// Cancel skips the final copy, but any values already pushed by Apply stay on the
				// control.
				if(m_editor.ShowDialog() == DialogResult.OK)
				{
					TransferDataToControl(m_editor, m_toggleSwitch);
					// Refresh repaints the control at once so the new appearance shows without
					// waiting for another paint.
					m_toggleSwitch.Refresh();
				}
			}
			return true;
		}
		#endregion

		#region Private Methods
		/// <summary>
		/// Copies the caption and text settings member by member into the form's own objects, so
		/// grid edits never touch the control until a transfer back. Placement is copied only for
		/// the caption, not for the on/off texts.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToEditor(ToggleSwitchForm editor, ToggleSwitch toggleSwitch)
		{
			//
			// Caption
			//
			editor.Caption.Visible = toggleSwitch.Caption.Visible;
			editor.Caption.Color = toggleSwitch.Caption.Color;
			editor.Caption.Font = toggleSwitch.Caption.Font;
			editor.Caption.Style = toggleSwitch.Caption.Style;
			editor.Caption.Text = toggleSwitch.Caption.Text;
			editor.Caption.Placement = toggleSwitch.Caption.Placement;
						
			//
			// Border
			//
			editor.Border.Value = toggleSwitch.Border;

			//
			// Background Color
			//
			editor.BackgroundColor.Value = toggleSwitch.BackColor;

			// 
			// Switch Color
			//
			editor.SwitchColor.Value = toggleSwitch.SwitchColor;

			//
			// ControlSurface
			//
			editor.ControlSurface.Value = toggleSwitch.ControlSurface;
						
			//
			// OnText
			//
			editor.OnText.Visible = toggleSwitch.OnText.Visible;
			editor.OnText.Color = toggleSwitch.OnText.Color;
			editor.OnText.Font = toggleSwitch.OnText.Font;
			editor.OnText.Style = toggleSwitch.OnText.Style;
			editor.OnText.Text = toggleSwitch.OnText.Text;
						
			//
			// OffText
			//
			editor.OffText.Visible = toggleSwitch.OffText.Visible;
			editor.OffText.Color = toggleSwitch.OffText.Color;
			editor.OffText.Font = toggleSwitch.OffText.Font;
			editor.OffText.Style = toggleSwitch.OffText.Style;
			editor.OffText.Text = toggleSwitch.OffText.Text;
		}

		/// <summary>
		/// Mirror of TransferDataToEditor, used by both OK and Apply. Each field written there must
		/// also be written here, or that edit will never reach the control.
		/// </summary>
		[Obfuscation(Exclude=false)]
		private void TransferDataToControl(ToggleSwitchForm editor, ToggleSwitch toggleSwitch)
		{
			//
			// Caption
			//
			toggleSwitch.Caption.Visible = editor.Caption.Visible;
			toggleSwitch.Caption.Color = editor.Caption.Color;
			toggleSwitch.Caption.Font = editor.Caption.Font;
			toggleSwitch.Caption.Style = editor.Caption.Style;
			toggleSwitch.Caption.Text = editor.Caption.Text;
			toggleSwitch.Caption.Placement = editor.Caption.Placement;
						
			//
			// Border
			//
			toggleSwitch.Border = editor.Border.Value;
			
			//
			// Background Color
			//
			toggleSwitch.BackColor = editor.BackgroundColor.Value;
						
			// 
			// Switch Color
			//
			toggleSwitch.SwitchColor = editor.SwitchColor.Value;
						
			//
			// ControlSurface
			//
			toggleSwitch.ControlSurface = editor.ControlSurface.Value;

			//
			// OnText
			//
			toggleSwitch.OnText.Visible = editor.OnText.Visible;
			toggleSwitch.OnText.Color = editor.OnText.Color;
			toggleSwitch.OnText.Font = editor.OnText.Font;
			toggleSwitch.OnText.Style = editor.OnText.Style;
			toggleSwitch.OnText.Text = editor.OnText.Text;
						
			//
			// OffText
			//
			toggleSwitch.OffText.Visible = editor.OffText.Visible;
			toggleSwitch.OffText.Color = editor.OffText.Color;
			toggleSwitch.OffText.Font = editor.OffText.Font;
			toggleSwitch.OffText.Style = editor.OffText.Style;
			toggleSwitch.OffText.Text = editor.OffText.Text;
		}

		/// <summary>
		/// The null checks skip any click that comes before EditComponent has set both fields. The
		/// sender is the Apply button, which is disabled until the next grid edit enables it again.
		/// </summary>
		protected void OnApply(object sender, EventArgs e)
		{
			if(m_editor != null && m_toggleSwitch != null)
			{
				TransferDataToControl(m_editor, m_toggleSwitch);
				((Button)sender).Enabled = false;
				m_toggleSwitch.Refresh();
			}
		}
		#endregion
	}
}
