/*
 * Shows a dialog that edits the plots of a graph, one at a time: the series label of each, and
 * for a graph that draws its plots as lines (a strip chart's Plots, an XY graph's Graphs) the
 * visibility, colour, width and dash style of the line. Assigning Graph copies the graph's values
 * into working arrays; choosing another plot keeps the edits of the one left. Nothing reaches the
 * graph until OK or Apply, which write every plot back and raise Apply.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Drawing2D;

namespace TalroRix.VI {
    /// <summary>
    /// Dialog for configuring the plots of a graph.
    /// </summary>
    public class PlotsForm 
            : Form {
        // Members
        private Label lblPlot;
        /// <summary>
        /// The combo lists Plot 1 to Plot n, and its selected index is the slot used in every
        /// working array.
        /// </summary>
        private ComboBox cmbPlot;
        private Label lblLabel;
        private TextBox txtLabel;
        private CheckBox chkVisible;
        private Button btnColor;
        private Label lblStyle;
        private ComboBox cmbStyle;
        private Label lblWidth;
        private NumericUpDown numWidth;
        private Button btnApply;
        private Button btnCancel;
        private Button btnOK;
        private ColorDialog colorDialog1;
        private Container components = null;
        /// <summary>
        /// This is the graph being edited. With null the dialog stays empty, and OK and Apply write
        /// nothing.
        /// </summary>
        private BaseGraph m_Graph;
        /// <summary>
        /// This is the upper limit on the plots offered: BaseGraph.MaxPlots unless MaxPlotCount is
        /// set.
        /// </summary>
        private int m_MaxPlotCount = BaseGraph.MaxPlots;

        /// <summary>
        /// Working copies, one slot a plot; the line settings stay null for a graph without plot
        /// lines.
        /// </summary>
        private string[] m_Labels;
        private Plot[] m_Plots;
        private bool[] m_Visible;
        private Color[] m_Colors;
        private DashStyle[] m_Styles;
        private int[] m_Widths;
        /// <summary>
        /// This is the slot whose values the controls show. -1 means none yet, so StoreCurrentPlot
        /// has nothing to save.
        /// </summary>
        private int m_Current = -1;

        /// <summary>
        /// Raised after OK or Apply has written the plots to the graph.
        /// </summary>
        public event EventHandler Apply;

        public PlotsForm() {
            InitializeComponent();
        }

        protected override void Dispose( bool disposing ) {
            if( disposing ) {
                if (components != null) {
                    components.Dispose();
                }
            }
            base.Dispose( disposing );
        }

        #region Windows Form Designer generated code
        private void InitializeComponent() {
            this.lblPlot = new Label();
            this.cmbPlot = new ComboBox();
            this.lblLabel = new Label();
            this.txtLabel = new TextBox();
            this.chkVisible = new CheckBox();
            this.btnColor = new Button();
            this.lblStyle = new Label();
            this.cmbStyle = new ComboBox();
            this.lblWidth = new Label();
            this.numWidth = new NumericUpDown();
            this.btnApply = new Button();
            this.btnCancel = new Button();
            this.btnOK = new Button();
            this.colorDialog1 = new ColorDialog();
            ((ISupportInitialize)(this.numWidth)).BeginInit();
            this.SuspendLayout();
            // 
            // lblPlot
            // 
            this.lblPlot.AutoSize = true;
            this.lblPlot.Location = new Point(22, 19);
            this.lblPlot.Name = "lblPlot";
            this.lblPlot.Text = "Plot";
            // 
            // cmbPlot
            // 
            this.cmbPlot.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbPlot.Location = new Point(134, 16);
            this.cmbPlot.Name = "cmbPlot";
            this.cmbPlot.Size = new Size(152, 21);
            this.cmbPlot.TabIndex = 0;
            this.cmbPlot.SelectedIndexChanged += new EventHandler(this.cmbPlot_SelectedIndexChanged);
            // 
            // lblLabel
            // 
            this.lblLabel.AutoSize = true;
            this.lblLabel.Location = new Point(22, 51);
            this.lblLabel.Name = "lblLabel";
            this.lblLabel.Text = "Label";
            // 
            // txtLabel
            // 
            this.txtLabel.Location = new Point(134, 48);
            this.txtLabel.Name = "txtLabel";
            this.txtLabel.Size = new Size(152, 20);
            this.txtLabel.TabIndex = 1;
            // 
            // chkVisible
            // 
            this.chkVisible.Location = new Point(6, 80);
            this.chkVisible.Name = "chkVisible";
            this.chkVisible.Size = new Size(128, 24);
            this.chkVisible.TabIndex = 2;
            this.chkVisible.Text = "Plot Visible";
            // 
            // btnColor
            // 
            this.btnColor.Location = new Point(174, 80);
            this.btnColor.Name = "btnColor";
            this.btnColor.Size = new Size(112, 23);
            this.btnColor.TabIndex = 3;
            this.btnColor.Text = "Set Plot Color...";
            this.btnColor.Click += new EventHandler(this.btnColor_Click);
            // 
            // lblStyle
            // 
            this.lblStyle.AutoSize = true;
            this.lblStyle.Location = new Point(22, 115);
            this.lblStyle.Name = "lblStyle";
            this.lblStyle.Text = "Line Style";
            // 
            // cmbStyle
            // 
            this.cmbStyle.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbStyle.Items.AddRange(new object[] {
            "Solid", "Dash", "Dot", "DashDot", "DashDotDot"});
            this.cmbStyle.Location = new Point(134, 112);
            this.cmbStyle.Name = "cmbStyle";
            this.cmbStyle.Size = new Size(152, 21);
            this.cmbStyle.TabIndex = 4;
            // 
            // lblWidth
            // 
            this.lblWidth.AutoSize = true;
            this.lblWidth.Location = new Point(22, 147);
            this.lblWidth.Name = "lblWidth";
            this.lblWidth.Text = "Line Width";
            // 
            // numWidth
            // 
            this.numWidth.Location = new Point(134, 144);
            this.numWidth.Minimum = new decimal(new int[] {1, 0, 0, 0});
            this.numWidth.Maximum = new decimal(new int[] {10, 0, 0, 0});
            this.numWidth.Name = "numWidth";
            this.numWidth.Size = new Size(64, 20);
            this.numWidth.TabIndex = 5;
            this.numWidth.Value = new decimal(new int[] {1, 0, 0, 0});
            // 
            // btnApply
            // 
            this.btnApply.Location = new Point(208, 184);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new Size(64, 24);
            this.btnApply.TabIndex = 8;
            this.btnApply.Text = "Apply";
            this.btnApply.Click += new EventHandler(this.btnApply_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(114, 184);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(64, 24);
            this.btnCancel.TabIndex = 7;
            this.btnCancel.Text = "Cancel";
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = DialogResult.OK;
            this.btnOK.Location = new Point(20, 184);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(64, 24);
            this.btnOK.TabIndex = 6;
            this.btnOK.Text = "OK";
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            // 
            // colorDialog1
            // 
            this.colorDialog1.SolidColorOnly = true;
            // 
            // PlotsForm
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleBaseSize = new Size(5, 13);
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(292, 225);
            this.Controls.AddRange(new Control[] {
                this.btnApply,
                this.btnCancel,
                this.btnOK,
                this.numWidth,
                this.lblWidth,
                this.cmbStyle,
                this.lblStyle,
                this.btnColor,
                this.chkVisible,
                this.txtLabel,
                this.lblLabel,
                this.cmbPlot,
                this.lblPlot});
            this.Name = "PlotsForm";
            this.SizeGripStyle = SizeGripStyle.Hide;
            this.StartPosition = FormStartPosition.Manual;
            this.Text = "Plot Setup";
            ((ISupportInitialize)(this.numWidth)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
        #endregion

        /// <summary>
        /// How many plots the dialog offers; set it before Graph.
        /// </summary>
        public int MaxPlotCount {
            // The value is read only in GetGraphProperties, so setting it after Graph takes effect
            // only when Graph is assigned again.
            set { m_MaxPlotCount = value; }
        }

        /// <summary>
        /// Sets the Graph that this Form will configure, and loads its plots into the dialog.
        /// </summary>
        public BaseGraph Graph {
            set {
                m_Graph = value;
                // The values load at once, so the dialog shows the graph as it is at assignment
                // time.
                GetGraphProperties();
            }
        }

        private void GetGraphProperties() {
            // m_Current is reset before the combo is refilled, so selecting index 0 below does not
            // store the controls' old values into the new graph's arrays.
            m_Current = -1;
            cmbPlot.Items.Clear();
            if (m_Graph == null)
                return;

            m_Plots = null;
            // Only these two graph types have line settings. For any other graph m_Plots stays
            // null and only the labels are edited.
            if (m_Graph is StripChart)
                m_Plots = ((StripChart)m_Graph).Plots;
            else if (m_Graph is XYGraph)
                m_Plots = ((XYGraph)m_Graph).Graphs;

            // Example: a limit of 4 with 6 labels and 5 plots offers 4 plots; labels 5 and 6 are
            // still copied below and written back unchanged.
            int count = Math.Min(m_MaxPlotCount, m_Graph.SeriesLabels.Length);
            if (m_Plots != null)
                count = Math.Min(count, m_Plots.Length);
            // The labels are copied in full so the whole array can be written back, while the line
            // arrays hold only the offered plots.
            m_Labels = new string[m_Graph.SeriesLabels.Length];
            m_Graph.SeriesLabels.CopyTo(m_Labels, 0);
            m_Visible = new bool[count];
            m_Colors = new Color[count];
            m_Styles = new DashStyle[count];
            m_Widths = new int[count];
            for (int i = 0; i < count; i++) {
                if (m_Plots != null) {
                    m_Visible[i] = m_Plots[i].Visible;
                    m_Colors[i] = m_Plots[i].Color;
                    m_Styles[i] = m_Plots[i].Style;
                    m_Widths[i] = m_Plots[i].Width;
                }
                cmbPlot.Items.Add("Plot " + (i + 1));
            }

            // One chained assignment enables or disables all four line controls together.
            chkVisible.Enabled = btnColor.Enabled = cmbStyle.Enabled = numWidth.Enabled = m_Plots != null;
            // Selecting the first plot raises SelectedIndexChanged, which fills the controls. With
            // no plots the controls keep whatever they showed before.
            if (count > 0)
                cmbPlot.SelectedIndex = 0;
        }

        /// <summary>
        /// Keeps the controls' values for the plot shown so far, then shows the chosen one.
        /// </summary>
        private void cmbPlot_SelectedIndexChanged(object sender, EventArgs e) {
            StoreCurrentPlot();
            m_Current = cmbPlot.SelectedIndex;
            txtLabel.Text = m_Labels[m_Current];
            if (m_Plots != null) {
                chkVisible.Checked = m_Visible[m_Current];
                // The combo items match DashStyle values 0 to 4, as in the grid dialog.
                cmbStyle.SelectedIndex = (int)m_Styles[m_Current];
                // NumericUpDown rejects a value outside its range, so the width is clamped to
                // 1..10. A stored 0 shows as 1 and a 12 as 10, and that clamped value is what
                // StoreCurrentPlot keeps.
                numWidth.Value = Math.Max(numWidth.Minimum, Math.Min(numWidth.Maximum, m_Widths[m_Current]));
            }
        }

        private void StoreCurrentPlot() {
            if (m_Current < 0)
                return;
            m_Labels[m_Current] = txtLabel.Text;
            if (m_Plots != null) {
                m_Visible[m_Current] = chkVisible.Checked;
                // This reverses the index mapping used when the plot is shown.
                m_Styles[m_Current] = (DashStyle)cmbStyle.SelectedIndex;
                m_Widths[m_Current] = (int)numWidth.Value;
            }
        }

        private void btnColor_Click(object sender, EventArgs e) {
            // The chosen colour goes only into the working array, and cancelling the colour dialog
            // keeps the previous one.
            colorDialog1.Color = m_Colors[m_Current];
            if (colorDialog1.ShowDialog() == DialogResult.OK) {
                m_Colors[m_Current] = colorDialog1.Color;
            }
        }

        /// <summary>
        /// btnOK has DialogResult OK, so the form closes only after this handler has written the
        /// plots.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e) {
            SetGraphProperties();
        }

        private void btnApply_Click(object sender, EventArgs e) {
            // This is the same write as OK, but Apply has no DialogResult, so the dialog stays
            // open.
            SetGraphProperties();
        }

        private void SetGraphProperties() {
            if (m_Graph == null)
                return;
            // This saves the controls of the plot on screen, which have not been stored since that
            // plot was selected.
            StoreCurrentPlot();
            if (m_Plots != null) {
                // The loop covers only the offered plots, so plots beyond that count keep their
                // settings.
                for (int i = 0; i < m_Visible.Length; i++) {
                    m_Plots[i].Visible = m_Visible[i];
                    m_Plots[i].Color = m_Colors[i];
                    m_Plots[i].Style = m_Styles[i];
                    m_Plots[i].Width = m_Widths[i];
                }
            }
            // The labels go in last: setting them repaints the graph with the new plots.
            string[] labels = new string[m_Labels.Length];
            // The graph receives a fresh array, not m_Labels, which the dialog keeps editing after
            // Apply.
            m_Labels.CopyTo(labels, 0);
            m_Graph.SeriesLabels = labels;
            // The event is raised only when a handler is attached, and only after the graph has
            // been updated.
            if (Apply != null)
                Apply(this, EventArgs.Empty);
        }
    }
}
