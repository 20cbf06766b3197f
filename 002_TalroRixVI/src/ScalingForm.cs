/*
 * Edits one axis of a graph: the caller assigns Graph and Axis, whose setters copy the current
 * autoscale state, range and log flag into the controls. OK and Apply write them back through
 * SetGraphProperties and then SetAxisProperties, and checking Autoscale disables the range fields.
 */
using System;
using System.Reflection;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace TalroRix.VI
{
	[Obfuscation(Exclude=true, ApplyToMembers=true)]
	public class ScalingForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.NumericUpDown numMaximum;
		private System.Windows.Forms.NumericUpDown numMinimum;
		private System.Windows.Forms.CheckBox chkAutoscale;
		private System.Windows.Forms.CheckBox chkLogarithmic;
		private System.Windows.Forms.Button btnApply;
		private System.Windows.Forms.Button btnCancel;
		private System.Windows.Forms.Button btnOK;
		private System.Windows.Forms.Label lblMax;
		private System.Windows.Forms.Label lblMin;

		private System.ComponentModel.Container components = null;

		private TalroRix.VI.BaseGraph m_Graph;
		private Axis m_Axis;

		public ScalingForm()
		{
			// required for Win Form Designer support
			InitializeComponent();
		}

		// clean up resources
		protected override void Dispose( bool disposing )
		{
			if( disposing && components != null ) {
				components.Dispose();
			}
			
			base.Dispose( disposing );
		}

		// required method for Designer support 
		// modification may result in incorrect code
		private void InitializeComponent()
		{
			this.numMaximum = new System.Windows.Forms.NumericUpDown();
			this.numMinimum = new System.Windows.Forms.NumericUpDown();
			this.lblMax = new System.Windows.Forms.Label();
			this.lblMin = new System.Windows.Forms.Label();
			this.chkAutoscale = new System.Windows.Forms.CheckBox();
			this.chkLogarithmic = new System.Windows.Forms.CheckBox();
			this.btnApply = new System.Windows.Forms.Button();
			this.btnCancel = new System.Windows.Forms.Button();
			this.btnOK = new System.Windows.Forms.Button();
			((System.ComponentModel.ISupportInitialize)(this.numMaximum)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.numMinimum)).BeginInit();
			this.SuspendLayout();
			// 
			// numMaximum
			// 
			this.numMaximum.DecimalPlaces = 1;
			this.numMaximum.Location = new System.Drawing.Point(76, 48);
			this.numMaximum.Maximum = new decimal(new int[] {
																1000000,
																0,
																0,
																0});
			this.numMaximum.Minimum = new decimal(new int[] {
																1000000,
																0,
																0,
																-2147483648});
			this.numMaximum.Name = "numMaximum";
			this.numMaximum.Size = new System.Drawing.Size(88, 20);
			this.numMaximum.TabIndex = 1;
			this.numMaximum.Value = new decimal(new int[] {
															  10,
															  0,
															  0,
															  0});
			// 
			// numMinimum
			// 
			this.numMinimum.DecimalPlaces = 1;
			this.numMinimum.Location = new System.Drawing.Point(76, 80);
			this.numMinimum.Maximum = new decimal(new int[] {
																1000000,
																0,
																0,
																0});
			this.numMinimum.Minimum = new decimal(new int[] {
																1000000,
																0,
																0,
																-2147483648});
			this.numMinimum.Name = "numMinimum";
			this.numMinimum.Size = new System.Drawing.Size(88, 20);
			this.numMinimum.TabIndex = 2;
			// 
			// lblMax
			// 
			this.lblMax.AutoSize = true;
			this.lblMax.Location = new System.Drawing.Point(20, 52);
			this.lblMax.Name = "lblMax";
			this.lblMax.Size = new System.Drawing.Size(53, 13);
			this.lblMax.TabIndex = 7;
			this.lblMax.Text = "Maximum";
			// 
			// lblMin
			// 
			this.lblMin.AutoSize = true;
			this.lblMin.Location = new System.Drawing.Point(20, 84);
			this.lblMin.Name = "lblMin";
			this.lblMin.Size = new System.Drawing.Size(50, 13);
			this.lblMin.TabIndex = 6;
			this.lblMin.Text = "Minimum";
			// 
			// chkAutoscale
			// 
			this.chkAutoscale.Checked = true;
			this.chkAutoscale.CheckState = System.Windows.Forms.CheckState.Checked;
			this.chkAutoscale.Location = new System.Drawing.Point(20, 12);
			this.chkAutoscale.Name = "chkAutoscale";
			this.chkAutoscale.TabIndex = 0;
			this.chkAutoscale.Text = "Autoscale";
			this.chkAutoscale.CheckedChanged += new System.EventHandler(this.chkAutoscale_CheckedChanged);
			// 
			// chkLogarithmic
			// 
			this.chkLogarithmic.Location = new System.Drawing.Point(20, 108);
			this.chkLogarithmic.Name = "chkLogarithmic";
			this.chkLogarithmic.TabIndex = 3;
			this.chkLogarithmic.Text = "Logarithmic";
			this.chkLogarithmic.Visible = false;
			// 
			// btnApply
			// 
			this.btnApply.Location = new System.Drawing.Point(182, 144);
			this.btnApply.Name = "btnApply";
			this.btnApply.Size = new System.Drawing.Size(64, 24);
			this.btnApply.TabIndex = 6;
			this.btnApply.Text = "Apply";
			this.btnApply.Click += new System.EventHandler(this.btnApply_Click);
			// 
			// btnCancel
			// 
			this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btnCancel.Location = new System.Drawing.Point(98, 144);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(64, 24);
			this.btnCancel.TabIndex = 5;
			this.btnCancel.Text = "Cancel";
			// 
			// btnOK
			// 
			this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btnOK.Location = new System.Drawing.Point(14, 144);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(64, 24);
			this.btnOK.TabIndex = 4;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// ScalingForm
			// 
			this.AcceptButton = this.btnOK;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.btnCancel;
			this.ClientSize = new System.Drawing.Size(260, 185);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.btnApply,
																		  this.btnCancel,
																		  this.btnOK,
																		  this.chkLogarithmic,
																		  this.numMaximum,
																		  this.numMinimum,
																		  this.lblMax,
																		  this.lblMin,
																		  this.chkAutoscale});
			this.Name = "ScalingForm";
			this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "Axis Scaling";
			((System.ComponentModel.ISupportInitialize)(this.numMaximum)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.numMinimum)).EndInit();
			this.ResumeLayout(false);

		}

		private void btnOK_Click(object sender, System.EventArgs e)
		{
			SetGraphProperties();
			SetAxisProperties();
		}

		private void btnApply_Click(object sender, System.EventArgs e)
		{
			SetGraphProperties();
			SetAxisProperties();

			// Reloads the fields from the axis so they show the values it stored; a value outside
			// the control's Minimum/Maximum makes the Value setter throw.
			numMaximum.Value = (decimal)m_Axis.MaxValue;
			numMinimum.Value = (decimal)m_Axis.MinValue;
		}

		private void chkAutoscale_CheckedChanged(object sender, System.EventArgs e)
		{
			lblMax.Enabled      = !chkAutoscale.Checked;
			lblMin.Enabled      = !chkAutoscale.Checked;
			numMaximum.Enabled  = !chkAutoscale.Checked;
			numMinimum.Enabled  = !chkAutoscale.Checked;
		}

		/// <summary>
		/// Set-only; assigning it loads the autoscale state at once.
		/// </summary>
		public BaseGraph Graph
		{
			set
			{
				m_Graph = value;
				GetGraphProperties();
			}
		}

		public Axis Axis
		{
			set
			{
				m_Axis = value;
				GetAxisProperties();
			}
		}

		public void ShowLogarithmic(bool show)
		{
			chkLogarithmic.Visible = show;
		}

		private void SetAxisProperties()
		{
			if(m_Axis != null)
			{
				// Picks which bound to set first: with the axis at 100..200 and fields of 50 and
				// 10, 50 < 100, so the minimum becomes 10 first (10..200) and then the maximum
				// becomes 50.
				if((double)numMaximum.Value >= m_Axis.MinValue)
				{
					m_Axis.MaxValue = (double)numMaximum.Value;
					m_Axis.MinValue = (double)numMinimum.Value;
				}
				else
				{
					m_Axis.MinValue = (double)numMinimum.Value;
					m_Axis.MaxValue = (double)numMaximum.Value;
				}
	
				m_Axis.Logarithmic = chkLogarithmic.Checked;
			}
		}

		private void GetAxisProperties()
		{
			if(m_Axis != null)
			{
				numMaximum.Value      = (decimal)m_Axis.MaxValue;
				numMinimum.Value      = (decimal)m_Axis.MinValue;
				chkLogarithmic.Checked= m_Axis.Logarithmic;
			}
		}

		private void SetGraphProperties()
		{
			if(m_Graph != null)
			{
				// An XYGraph's X autoscale is changed only when the logarithmic box is visible and
				// the axis sits at the bottom; otherwise the graph-wide AutoScale is changed.
				// Checked maps to Both, unchecked to None.
				if(chkLogarithmic.Visible && m_Axis.Placement == AxisPlacement.Bottom)
				{
					if(chkAutoscale.Checked)
						((TalroRix.VI.XYGraph)m_Graph).XAutoScale = TalroRix.VI.AutoScale.Both;
					else
						((TalroRix.VI.XYGraph)m_Graph).XAutoScale = TalroRix.VI.AutoScale.None;
				}
				else
				{
					if(chkAutoscale.Checked)
						m_Graph.AutoScale = TalroRix.VI.AutoScale.Both;
					else
						m_Graph.AutoScale = TalroRix.VI.AutoScale.None;
				}
			}
		}

		private void GetGraphProperties()
		{
			if(m_Graph != null)
			{
				// Any mode but None counts as autoscaling.
				if(m_Graph.AutoScale != TalroRix.VI.AutoScale.None)
					chkAutoscale.Checked = true;
				else
					chkAutoscale.Checked = false;

				// Called directly because assigning Checked its current value raises no
				// CheckedChanged, which would leave the range fields' enabled state unsynced.
				chkAutoscale_CheckedChanged(null, null);
			}
		}
	}
}
