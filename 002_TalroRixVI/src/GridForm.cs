/*
 * Shows a dialog that edits a graph's major and minor grid visibility, dash style and colour.
 * Assigning Graph copies the graph's current values into the checkboxes, combo boxes and two
 * colour fields. The colour buttons change only those fields, and OK or Apply copies everything
 * back through SetGraphProperties. Nothing reaches the graph until OK or Apply, so Cancel discards
 * only the changes made since the last Apply.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Drawing2D;

namespace TalroRix.VI {
    /// <summary>
    /// Dialog for configuring the major and minor grids of a graph.
    /// </summary>
    public class GridForm 
            : Form {
        // Members
        private Label label7;
        private System.Windows.Forms.ComboBox cmbMinorGridStyle;
        private Button btnMinorGridColor;
        private CheckBox chkMinorGridVisible;
        private Label label6;
        private ComboBox cmbMajorGridStyle;
        private Button btnMajorGridColor;
        private CheckBox chkMajorGridVisible;
        private Button btnApply;
        private Button btnCancel;
        private Button btnOK;
        private ColorDialog colorDialog1;
        private Container components = null;
        /// <summary>
        /// The graph being edited; while it is null, loading and saving both do nothing.
        /// </summary>
        private BaseGraph m_Graph;

        public GridForm() {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose( bool disposing ) {
            if( disposing ) {
                if (components != null) {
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
        private void InitializeComponent() {
            this.label7 = new Label();
            this.cmbMinorGridStyle = new ComboBox();
            this.btnMinorGridColor = new Button();
            this.chkMinorGridVisible = new CheckBox();
            this.label6 = new Label();
            this.cmbMajorGridStyle = new ComboBox();
            this.btnMajorGridColor = new Button();
            this.chkMajorGridVisible = new CheckBox();
            this.btnApply = new Button();
            this.btnCancel = new Button();
            this.btnOK = new Button();
            this.colorDialog1 = new ColorDialog();
            this.SuspendLayout();

            // 
            // label7
            // 
            this.label7.AutoSize = true;
            this.label7.Location = new Point(22, 128);
            this.label7.Name = "label7";
            this.label7.Size = new Size(85, 13);
            this.label7.TabIndex = 15;
            this.label7.Text = "Minor Grid Style";
            this.cmbMinorGridStyle.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbMinorGridStyle.Items.AddRange(new object[] {
            "Solid", "Dash", "Dot", "DashDot", "DashDotDot"});
            this.cmbMinorGridStyle.Location = new Point(134, 128);
            this.cmbMinorGridStyle.Name = "cmbMinorGridStyle";
            this.cmbMinorGridStyle.Size = new Size(152, 21);
            this.cmbMinorGridStyle.TabIndex = 14;
            // 
            // btnMinorGridColor
            // 
            this.btnMinorGridColor.Location = new Point(174, 96);
            this.btnMinorGridColor.Name = "btnMinorGridColor";
            this.btnMinorGridColor.Size = new Size(112, 23);
            this.btnMinorGridColor.TabIndex = 13;
            this.btnMinorGridColor.Text = "Set Grid Color...";
            this.btnMinorGridColor.Click += new EventHandler(this.btnMinorGridColor_Click);
            // 
            // chkMinorGridVisible
            // 
            this.chkMinorGridVisible.Location = new Point(6, 96);
            this.chkMinorGridVisible.Name = "chkMinorGridVisible";
            this.chkMinorGridVisible.Size = new Size(128, 24);
            this.chkMinorGridVisible.TabIndex = 12;
            this.chkMinorGridVisible.Text = "Minor Grid Visible";
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Location = new Point(22, 48);
            this.label6.Name = "label6";
            this.label6.Size = new Size(85, 13);
            this.label6.TabIndex = 11;
            this.label6.Text = "Major Grid Style";
            // 
            // cmbMajorGridStyle
            // 
            this.cmbMajorGridStyle.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbMajorGridStyle.Items.AddRange(new object[] {
            "Solid", "Dash", "Dot", "DashDot", "DashDotDot"});
            this.cmbMajorGridStyle.Location = new Point(134, 48);
            this.cmbMajorGridStyle.Name = "cmbMajorGridStyle";
            this.cmbMajorGridStyle.Size = new Size(152, 21);
            this.cmbMajorGridStyle.TabIndex = 10;
            // 
            // btnMajorGridColor
            // 
            this.btnMajorGridColor.Location = new Point(174, 16);
            this.btnMajorGridColor.Name = "btnMajorGridColor";
            this.btnMajorGridColor.Size = new Size(112, 23);
            this.btnMajorGridColor.TabIndex = 9;
            this.btnMajorGridColor.Text = "Set Grid Color...";
            this.btnMajorGridColor.Click += new EventHandler(this.btnMajorGridColor_Click);
            // 
            // chkMajorGridVisible
            // 
            this.chkMajorGridVisible.Location = new Point(6, 16);
            this.chkMajorGridVisible.Name = "chkMajorGridVisible";
            this.chkMajorGridVisible.Size = new Size(128, 24);
            this.chkMajorGridVisible.TabIndex = 8;
            this.chkMajorGridVisible.Text = "Major Grid Visible";
            // 
            // btnApply
            // 
            this.btnApply.Location = new Point(208, 168);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new Size(64, 24);
            this.btnApply.TabIndex = 18;
            this.btnApply.Text = "Apply";
            this.btnApply.Click += new EventHandler(this.btnApply_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(114, 168);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(64, 24);
            this.btnCancel.TabIndex = 17;
            this.btnCancel.Text = "Cancel";
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = DialogResult.OK;
            this.btnOK.Location = new Point(20, 168);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(64, 24);
            this.btnOK.TabIndex = 16;
            this.btnOK.Text = "OK";
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            // 
            // colorDialog1
            // 
            this.colorDialog1.SolidColorOnly = true;

            // 
            // GridForm
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleBaseSize = new Size(5, 13);
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(292, 209);
            this.Controls.AddRange(new Control[] {
                this.btnApply,
                this.btnCancel,
                this.btnOK,
                this.label7,
                this.cmbMinorGridStyle,
                this.btnMinorGridColor,
                this.chkMinorGridVisible,
                this.label6,
                this.cmbMajorGridStyle,
                this.btnMajorGridColor,
                this.chkMajorGridVisible});
            this.Name = "GridForm";
            this.SizeGripStyle = SizeGripStyle.Hide;
            this.StartPosition = FormStartPosition.Manual;
            this.Text = "Grid Setup";
            this.ResumeLayout(false);
        }
        #endregion

        /// <summary>
        /// Pending colours for each grid, kept here because no control shows them; they reach the
        /// graph only on OK or Apply.
        /// </summary>
        private Color m_MajorGridColor;
        private Color m_MinorGridColor;

        private void btnMajorGridColor_Click(object sender, EventArgs e) {
            // Preloading the dialog makes it open on the pending colour; if the user cancels, the
            // field keeps its old value.
            colorDialog1.Color = m_MajorGridColor;
            if (colorDialog1.ShowDialog() == DialogResult.OK) {
                m_MajorGridColor = colorDialog1.Color;
            }
        }

        private void btnMinorGridColor_Click(object sender, EventArgs e) {
            colorDialog1.Color = m_MinorGridColor;
            if (colorDialog1.ShowDialog() == DialogResult.OK) {
                m_MinorGridColor = colorDialog1.Color;
            }
        }

        /// <summary>
        /// btnOK has DialogResult OK, so the form closes only after this handler has written the
        /// settings.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e) {
            SetGraphProperties();
        }

        private void btnApply_Click(object sender, EventArgs e) {
            SetGraphProperties();
        }

        /// <summary>
        /// Sets the Graph that this Form will configure.
        /// </summary>
        public BaseGraph Graph {
            // Assigning loads the graph's current grid settings into the controls, so set this
            // before showing the form.
            set {
                m_Graph = value;
                GetGraphProperties();
            }
        }

        private void SetGraphProperties() {
            // Set graph grid properties
            if (m_Graph != null) {
                m_Graph.MajorGrid.Visible = chkMajorGridVisible.Checked;
                // The combo items run Solid, Dash, Dot, DashDot, DashDotDot, matching DashStyle
                // values 0 to 4, so the selected index casts straight to the enum; for example,
                // index 3 gives DashStyle.DashDot.
                m_Graph.MajorGrid.Style = (DashStyle) cmbMajorGridStyle.SelectedIndex;
                m_Graph.MajorGrid.Color = m_MajorGridColor;
                m_Graph.MinorGrid.Visible = chkMinorGridVisible.Checked;
                m_Graph.MinorGrid.Style = (DashStyle) cmbMinorGridStyle.SelectedIndex;
                m_Graph.MinorGrid.Color = m_MinorGridColor;
            }
        }

        private void GetGraphProperties() {
            // Get graph grid properties
            if (m_Graph != null) {
                chkMajorGridVisible.Checked = m_Graph.MajorGrid.Visible;
                // The reverse cast needs the graph's style to be one of those five values, because
                // SelectedIndex accepts only the indexes of existing items.
                cmbMajorGridStyle.SelectedIndex = (int) m_Graph.MajorGrid.Style;
                m_MajorGridColor = m_Graph.MajorGrid.Color;

                chkMinorGridVisible.Checked = m_Graph.MinorGrid.Visible;
                cmbMinorGridStyle.SelectedIndex = (int) m_Graph.MinorGrid.Style;
                m_MinorGridColor = m_Graph.MinorGrid.Color;
            }
        }
    }
}
