/*
 * Lets the user change an axis's major and minor tick colors, its tick label color and its label
 * font. Setting Axis copies those four values into working fields. The Color and Font buttons edit
 * only those fields through shared dialogs, and OK or Apply write all four back to the axis, while
 * Cancel writes nothing. Axis must be assigned before the form is shown, because Load reads it
 * without a null check. The start position is manual, so the caller places the form.
 * The label precision, a fifth value, goes the same way in a box that ShowPrecision can hide.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using System.Reflection;

namespace TalroRix.VI
{
	/// <summary>
	/// Summary description for TicksColorForm.
	/// </summary>
	[Obfuscation(Exclude=true,ApplyToMembers = true)]
	public class TicksColorForm : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button btnApply;
		private System.Windows.Forms.Button btnCancel;
		private System.Windows.Forms.Button btnOK;
		private System.Windows.Forms.Button btnMajorTickColor;
		private System.Windows.Forms.Button btnMajorTickLabelFont;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Button btnMajorTickLabelColor;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.Button btnMinorTickColor;
		private System.Windows.Forms.ColorDialog colorDialog1;
		private System.Windows.Forms.FontDialog fontDialog1;
		private System.Windows.Forms.Label lblPrecision;
		private System.Windows.Forms.NumericUpDown numPrecision;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public TicksColorForm()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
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
			this.btnApply = new System.Windows.Forms.Button();
			this.btnCancel = new System.Windows.Forms.Button();
			this.btnOK = new System.Windows.Forms.Button();
			this.btnMajorTickColor = new System.Windows.Forms.Button();
			this.btnMajorTickLabelFont = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.btnMajorTickLabelColor = new System.Windows.Forms.Button();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.btnMinorTickColor = new System.Windows.Forms.Button();
			this.colorDialog1 = new System.Windows.Forms.ColorDialog();
			this.fontDialog1 = new System.Windows.Forms.FontDialog();
			this.lblPrecision = new System.Windows.Forms.Label();
			this.numPrecision = new System.Windows.Forms.NumericUpDown();
			((System.ComponentModel.ISupportInitialize)(this.numPrecision)).BeginInit();
			this.groupBox1.SuspendLayout();
			this.SuspendLayout();
			// 
			// btnApply
			// 
			this.btnApply.Location = new System.Drawing.Point(192, 208);
			this.btnApply.Name = "btnApply";
			this.btnApply.Size = new System.Drawing.Size(72, 24);
			this.btnApply.TabIndex = 0;
			this.btnApply.Text = "Apply";
			this.btnApply.Click += new System.EventHandler(this.btnApply_Click);
			// 
			// btnCancel
			// 
			this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btnCancel.Location = new System.Drawing.Point(104, 208);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(72, 24);
			this.btnCancel.TabIndex = 1;
			this.btnCancel.Text = "Cancel";
			// 
			// btnOK
			// 
			this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btnOK.Location = new System.Drawing.Point(16, 208);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(72, 24);
			this.btnOK.TabIndex = 2;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// btnMajorTickColor
			// 
			this.btnMajorTickColor.Location = new System.Drawing.Point(104, 100);
			this.btnMajorTickColor.Name = "btnMajorTickColor";
			this.btnMajorTickColor.Size = new System.Drawing.Size(72, 24);
			this.btnMajorTickColor.TabIndex = 3;
			this.btnMajorTickColor.Text = "Color...";
			this.btnMajorTickColor.Click += new System.EventHandler(this.btnMajorTickColor_Click);
			// 
			// btnMajorTickLabelFont
			// 
			this.btnMajorTickLabelFont.Location = new System.Drawing.Point(20, 24);
			this.btnMajorTickLabelFont.Name = "btnMajorTickLabelFont";
			this.btnMajorTickLabelFont.Size = new System.Drawing.Size(72, 24);
			this.btnMajorTickLabelFont.TabIndex = 4;
			this.btnMajorTickLabelFont.Text = "Font...";
			this.btnMajorTickLabelFont.Click += new System.EventHandler(this.btnMajorTickLabelFont_Click);
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(32, 106);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(72, 16);
			this.label1.TabIndex = 5;
			this.label1.Text = "Major Tick";
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(32, 140);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(64, 16);
			this.label3.TabIndex = 7;
			this.label3.Text = "Minor Tick";
			// 
			// btnMajorTickLabelColor
			// 
			this.btnMajorTickLabelColor.Location = new System.Drawing.Point(168, 24);
			this.btnMajorTickLabelColor.Name = "btnMajorTickLabelColor";
			this.btnMajorTickLabelColor.Size = new System.Drawing.Size(72, 24);
			this.btnMajorTickLabelColor.TabIndex = 8;
			this.btnMajorTickLabelColor.Text = "Color...";
			this.btnMajorTickLabelColor.Click += new System.EventHandler(this.btnMajorTickLabelColor_Click);
			// 
			// groupBox1
			// 
			this.groupBox1.Controls.AddRange(new System.Windows.Forms.Control[] {
																					this.btnMajorTickLabelFont,
																					this.btnMajorTickLabelColor});
			this.groupBox1.Location = new System.Drawing.Point(12, 16);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(260, 60);
			this.groupBox1.TabIndex = 9;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "Major Tick Label ";
			// 
			// btnMinorTickColor
			// 
			this.btnMinorTickColor.Location = new System.Drawing.Point(104, 136);
			this.btnMinorTickColor.Name = "btnMinorTickColor";
			this.btnMinorTickColor.Size = new System.Drawing.Size(72, 24);
			this.btnMinorTickColor.TabIndex = 5;
			this.btnMinorTickColor.Text = "Color...";
			this.btnMinorTickColor.Click += new System.EventHandler(this.btnMinorTickColor_Click);
			// 
			// lblPrecision
			// 
			this.lblPrecision.Location = new System.Drawing.Point(32, 174);
			this.lblPrecision.Name = "lblPrecision";
			this.lblPrecision.Size = new System.Drawing.Size(64, 16);
			this.lblPrecision.TabIndex = 10;
			this.lblPrecision.Text = "Precision";
			// 
			// numPrecision
			// 
			this.numPrecision.Location = new System.Drawing.Point(104, 170);
			this.numPrecision.Maximum = new decimal(new int[] {5, 0, 0, 0});
			this.numPrecision.Name = "numPrecision";
			this.numPrecision.Size = new System.Drawing.Size(72, 20);
			this.numPrecision.TabIndex = 11;
			this.numPrecision.ValueChanged += new System.EventHandler(this.numPrecision_ValueChanged);
			// 
			// TicksColorForm
			// 
			this.AcceptButton = this.btnOK;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.btnCancel;
			this.ClientSize = new System.Drawing.Size(284, 246);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		   this.groupBox1,
																		   this.label3,
																		   this.label1,
																		   this.btnMajorTickColor,
																		   this.btnOK,
																		   this.btnCancel,
																		   this.btnApply,
																		   this.btnMinorTickColor,
																		   this.lblPrecision,
																		   this.numPrecision});
			this.Name = "TicksColorForm";
			this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "Setup Axis Tick Marks";
			this.Load += new System.EventHandler(this.TicksColorForm_Load);
			this.groupBox1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.numPrecision)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Write-only; assigning reloads the working fields from the new axis and discards any
		/// picks not yet written back.
		/// </summary>
		public Axis Axis
		{
			set 
			{
				m_Axis = value; 
				GetAxisProperties();
			}
		}
		/// <summary>
		/// Working copies edited by the buttons and written back only by SetAxisProperties.
		/// </summary>
		private Axis m_Axis;
		private Color m_MajorTickColor;
		private Color m_MinorTickColor;
		private Color m_MajorTickLabelColor;
		private Font m_MajorTickFont;
		private int m_LabelPrecision;

		/// <summary>
		/// False hides the label precision setting, which then keeps the axis's value.
		/// </summary>
		public bool ShowPrecision
		{
			set
			{
				lblPrecision.Visible = value;
				numPrecision.Visible = value;
			}
		}

		/// <summary>
		/// Set the Axis Ticks Properties
		/// </summary>
		private void SetAxisProperties()
		{
			if(m_Axis != null)
			{
				m_Axis.TickLabelColor			= m_MajorTickLabelColor;
				m_Axis.MajorTickColor			= m_MajorTickColor;
				m_Axis.MinorTickColor			= m_MinorTickColor;
				m_Axis.LabelFont				= m_MajorTickFont;
				m_Axis.LabelPrecision			= m_LabelPrecision;
			}
		}
			
		/// <summary>
		/// Update this forms members with the Axis Ticks Properties
		/// </summary>
		private void GetAxisProperties()
		{
			if(m_Axis != null)
			{
				m_MajorTickLabelColor		= m_Axis.TickLabelColor;
				m_MajorTickColor			= m_Axis.MajorTickColor;
				m_MinorTickColor			= m_Axis.MinorTickColor;
				m_MajorTickFont				= m_Axis.LabelFont;
				m_LabelPrecision			= m_Axis.LabelPrecision;
				numPrecision.Value			= m_LabelPrecision;
			}
		}

		/// <summary>
		/// The label font and label color buttons are disabled when the axis hides tick labels; the
		/// tick color buttons stay usable. The precision box is disabled with them.
		/// </summary>
		private void TicksColorForm_Load(object sender, System.EventArgs e)
		{
			if(m_Axis.TickLabelVisible == false)
			{
				btnMajorTickLabelFont.Enabled	= false;
				btnMajorTickLabelColor.Enabled	= false;
				numPrecision.Enabled			= false;
			}
		}

		/// <summary>
		/// btnOK also carries DialogResult.OK, so the values are written and then the dialog
		/// closes; Apply writes the same values but leaves the dialog open.
		/// </summary>
		private void btnOK_Click(object sender, EventArgs e)
		{
			SetAxisProperties();
		}

		private void btnApply_Click(object sender, System.EventArgs e)
		{
			 SetAxisProperties();
		}

		private void btnMajorTickColor_Click(object sender, System.EventArgs e)
		{
			// The dialog is seeded with the current color, and the field changes only on OK, so
			// cancelling keeps the earlier pick. The other Color and Font buttons follow the same
			// pattern with the same shared dialog instances.
			colorDialog1.Color = m_MajorTickColor;
			if( colorDialog1.ShowDialog() == DialogResult.OK )
			{
				m_MajorTickColor =	colorDialog1.Color; 
			}
		}

		private void btnMajorTickLabelFont_Click(object sender, System.EventArgs e)
		{
			fontDialog1.Font = m_MajorTickFont;
			if(fontDialog1.ShowDialog() == DialogResult.OK)
			{
				m_MajorTickFont = fontDialog1.Font;
			}
		}

		private void btnMajorTickLabelColor_Click(object sender, System.EventArgs e)
		{
			colorDialog1.Color = m_MajorTickLabelColor;
			if( colorDialog1.ShowDialog() == DialogResult.OK )
			{
				m_MajorTickLabelColor =  colorDialog1.Color;
			}
		}

		private void numPrecision_ValueChanged(object sender, System.EventArgs e)
		{
			m_LabelPrecision = (int)numPrecision.Value;
		}

		private void btnMinorTickColor_Click(object sender, System.EventArgs e)
		{
			colorDialog1.Color = m_MinorTickColor;
			if( colorDialog1.ShowDialog() == DialogResult.OK )
			{
				m_MinorTickColor = colorDialog1.Color;
			}
		}
	}
}
