Partial Class frmtank_detay
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmtank_detay))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Rd_man = New System.Windows.Forms.RadioButton
        Me.Rd_oto = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.P_off = New System.Windows.Forms.PictureBox
        Me.P_on = New System.Windows.Forms.PictureBox
        Me.chkpt1 = New System.Windows.Forms.CheckBox
        Me.chkpt2 = New System.Windows.Forms.CheckBox
        Me.chkpt3 = New System.Windows.Forms.CheckBox
        Me.chkpt4 = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.p_acik2 = New System.Windows.Forms.PictureBox
        Me.p_kapali2 = New System.Windows.Forms.PictureBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.p_acik3 = New System.Windows.Forms.PictureBox
        Me.p_kapali3 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.PictureBox142 = New System.Windows.Forms.PictureBox
        Me.PictureBox141 = New System.Windows.Forms.PictureBox
        Me.PictureBox140 = New System.Windows.Forms.PictureBox
        Me.PictureBox139 = New System.Windows.Forms.PictureBox
        Me.PictureBox138 = New System.Windows.Forms.PictureBox
        Me.PictureBox137 = New System.Windows.Forms.PictureBox
        Me.PictureBox136 = New System.Windows.Forms.PictureBox
        Me.PictureBox135 = New System.Windows.Forms.PictureBox
        Me.PictureBox134 = New System.Windows.Forms.PictureBox
        Me.PictureBox133 = New System.Windows.Forms.PictureBox
        Me.PictureBox114 = New System.Windows.Forms.PictureBox
        Me.PictureBox113 = New System.Windows.Forms.PictureBox
        Me.PictureBox112 = New System.Windows.Forms.PictureBox
        Me.PictureBox111 = New System.Windows.Forms.PictureBox
        Me.PictureBox110 = New System.Windows.Forms.PictureBox
        Me.PictureBox109 = New System.Windows.Forms.PictureBox
        Me.PictureBox108 = New System.Windows.Forms.PictureBox
        Me.PictureBox107 = New System.Windows.Forms.PictureBox
        Me.PictureBox106 = New System.Windows.Forms.PictureBox
        Me.PictureBox105 = New System.Windows.Forms.PictureBox
        Me.PictureBox104 = New System.Windows.Forms.PictureBox
        Me.PictureBox103 = New System.Windows.Forms.PictureBox
        Me.PictureBox102 = New System.Windows.Forms.PictureBox
        Me.PictureBox101 = New System.Windows.Forms.PictureBox
        Me.PictureBox100 = New System.Windows.Forms.PictureBox
        Me.PictureBox99 = New System.Windows.Forms.PictureBox
        Me.PictureBox98 = New System.Windows.Forms.PictureBox
        Me.PictureBox97 = New System.Windows.Forms.PictureBox
        Me.PictureBox96 = New System.Windows.Forms.PictureBox
        Me.PictureBox95 = New System.Windows.Forms.PictureBox
        Me.PictureBox94 = New System.Windows.Forms.PictureBox
        Me.PictureBox93 = New System.Windows.Forms.PictureBox
        Me.PictureBox92 = New System.Windows.Forms.PictureBox
        Me.PictureBox91 = New System.Windows.Forms.PictureBox
        Me.PictureBox90 = New System.Windows.Forms.PictureBox
        Me.PictureBox89 = New System.Windows.Forms.PictureBox
        Me.PictureBox88 = New System.Windows.Forms.PictureBox
        Me.PictureBox87 = New System.Windows.Forms.PictureBox
        Me.PictureBox86 = New System.Windows.Forms.PictureBox
        Me.PictureBox85 = New System.Windows.Forms.PictureBox
        Me.PictureBox84 = New System.Windows.Forms.PictureBox
        Me.PictureBox83 = New System.Windows.Forms.PictureBox
        Me.PictureBox80 = New System.Windows.Forms.PictureBox
        Me.PictureBox70 = New System.Windows.Forms.PictureBox
        Me.PictureBox69 = New System.Windows.Forms.PictureBox
        Me.PictureBox68 = New System.Windows.Forms.PictureBox
        Me.PictureBox67 = New System.Windows.Forms.PictureBox
        Me.PictureBox66 = New System.Windows.Forms.PictureBox
        Me.PictureBox65 = New System.Windows.Forms.PictureBox
        Me.PictureBox64 = New System.Windows.Forms.PictureBox
        Me.PictureBox63 = New System.Windows.Forms.PictureBox
        Me.PictureBox79 = New System.Windows.Forms.PictureBox
        Me.PictureBox78 = New System.Windows.Forms.PictureBox
        Me.PictureBox77 = New System.Windows.Forms.PictureBox
        Me.PictureBox76 = New System.Windows.Forms.PictureBox
        Me.PictureBox75 = New System.Windows.Forms.PictureBox
        Me.PictureBox74 = New System.Windows.Forms.PictureBox
        Me.PictureBox73 = New System.Windows.Forms.PictureBox
        Me.PictureBox72 = New System.Windows.Forms.PictureBox
        Me.PictureBox62 = New System.Windows.Forms.PictureBox
        Me.PictureBox71 = New System.Windows.Forms.PictureBox
        Me.PictureBox61 = New System.Windows.Forms.PictureBox
        Me.PictureBox60 = New System.Windows.Forms.PictureBox
        Me.PictureBox59 = New System.Windows.Forms.PictureBox
        Me.PictureBox58 = New System.Windows.Forms.PictureBox
        Me.PictureBox57 = New System.Windows.Forms.PictureBox
        Me.PictureBox56 = New System.Windows.Forms.PictureBox
        Me.PictureBox55 = New System.Windows.Forms.PictureBox
        Me.PictureBox54 = New System.Windows.Forms.PictureBox
        Me.PictureBox53 = New System.Windows.Forms.PictureBox
        Me.PictureBox52 = New System.Windows.Forms.PictureBox
        Me.PictureBox51 = New System.Windows.Forms.PictureBox
        Me.PictureBox50 = New System.Windows.Forms.PictureBox
        Me.PictureBox49 = New System.Windows.Forms.PictureBox
        Me.PictureBox48 = New System.Windows.Forms.PictureBox
        Me.PictureBox47 = New System.Windows.Forms.PictureBox
        Me.PictureBox46 = New System.Windows.Forms.PictureBox
        Me.PictureBox45 = New System.Windows.Forms.PictureBox
        Me.PictureBox44 = New System.Windows.Forms.PictureBox
        Me.PictureBox43 = New System.Windows.Forms.PictureBox
        Me.PictureBox42 = New System.Windows.Forms.PictureBox
        Me.PictureBox41 = New System.Windows.Forms.PictureBox
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.PictureBox39 = New System.Windows.Forms.PictureBox
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton32 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton34 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton35 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton36 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton37 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton38 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton39 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton40 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton41 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton42 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton43 = New System.Windows.Forms.ToolBarButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.D1 = New System.Windows.Forms.DateTimePicker
        Me.d2 = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.axf = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.windows.forms.Label
        Me.Label31 = New System.windows.forms.Label
        Me.PictureBox5 = New System.windows.forms.PictureBox
        Me.PictureBox6 = New System.windows.forms.PictureBox
        Me.PictureBox7 = New System.windows.forms.PictureBox
        Me.PictureBox8 = New System.windows.forms.PictureBox
        Me.PictureBox9 = New System.windows.forms.PictureBox
        Me.PictureBox10 = New System.windows.forms.PictureBox
        Me.PictureBox11 = New System.windows.forms.PictureBox
        Me.PictureBox12 = New System.windows.forms.PictureBox
        Me.PictureBox13 = New System.windows.forms.PictureBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.rdbos = New System.Windows.Forms.RadioButton
        Me.rddolum = New System.Windows.Forms.RadioButton
        Me.rduretim = New System.Windows.Forms.RadioButton
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.PictureBox81 = New System.Windows.Forms.PictureBox
        Me.PictureBox82 = New System.Windows.Forms.PictureBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.axfkr = New AxMSFlexGridLib.AxMSFlexGrid
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.axf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.axfkr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(103, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(678, 669)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox1.Location = New System.Drawing.Point(144, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(139, 166)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SEVİYE"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label33.Location = New System.Drawing.Point(114, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 12)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "cm"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.Black
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Lime
        Me.TextBox12.Location = New System.Drawing.Point(74, 106)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(41, 20)
        Me.TextBox12.TabIndex = 12
        Me.TextBox12.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Black
        Me.TextBox2.ForeColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(74, 46)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(41, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Black
        Me.TextBox5.ForeColor = System.Drawing.Color.Lime
        Me.TextBox5.Location = New System.Drawing.Point(74, 136)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(41, 20)
        Me.TextBox5.TabIndex = 6
        Me.TextBox5.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(6, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "KÜTLE:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Black
        Me.TextBox4.ForeColor = System.Drawing.Color.Lime
        Me.TextBox4.Location = New System.Drawing.Point(74, 76)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(41, 20)
        Me.TextBox4.TabIndex = 5
        Me.TextBox4.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(1, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "TANK BOYU:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "SIFIR:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.ForeColor = System.Drawing.Color.Lime
        Me.TextBox1.Location = New System.Drawing.Point(74, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(41, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(3, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "SEVİYE:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(5, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "YOĞUNLK:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label27.Location = New System.Drawing.Point(120, 142)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 12)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "T."
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(114, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "cm"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label26.Location = New System.Drawing.Point(114, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 12)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "cm"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Bisque
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Rd_man)
        Me.GroupBox2.Controls.Add(Me.Rd_oto)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox2.Location = New System.Drawing.Point(793, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(162, 63)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SICAKLIK"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(84, 13)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(34, 20)
        Me.TextBox11.TabIndex = 20
        Me.TextBox11.Text = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Bisque
        Me.Label13.ForeColor = System.Drawing.Color.DarkRed
        Me.Label13.Location = New System.Drawing.Point(2, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 14)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "İSTENİLEN :"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(124, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(14, 17)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'Rd_man
        '
        Me.Rd_man.ForeColor = System.Drawing.Color.DarkRed
        Me.Rd_man.Location = New System.Drawing.Point(93, 44)
        Me.Rd_man.Name = "Rd_man"
        Me.Rd_man.Size = New System.Drawing.Size(49, 16)
        Me.Rd_man.TabIndex = 1
        Me.Rd_man.Text = "MAN"
        '
        'Rd_oto
        '
        Me.Rd_oto.ForeColor = System.Drawing.Color.DarkRed
        Me.Rd_oto.Location = New System.Drawing.Point(17, 42)
        Me.Rd_oto.Name = "Rd_oto"
        Me.Rd_oto.Size = New System.Drawing.Size(49, 17)
        Me.Rd_oto.TabIndex = 0
        Me.Rd_oto.Text = "OTO"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Bisque
        Me.GroupBox3.Controls.Add(Me.P_off)
        Me.GroupBox3.Controls.Add(Me.P_on)
        Me.GroupBox3.Location = New System.Drawing.Point(793, 59)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(162, 77)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'P_off
        '
        Me.P_off.BackColor = System.Drawing.Color.Gray
        Me.P_off.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_off.Image = CType(resources.GetObject("P_off.Image"), System.Drawing.Image)
        Me.P_off.Location = New System.Drawing.Point(3, 8)
        Me.P_off.Name = "P_off"
        Me.P_off.Size = New System.Drawing.Size(145, 67)
        Me.P_off.TabIndex = 2
        Me.P_off.TabStop = False
        '
        'P_on
        '
        Me.P_on.BackColor = System.Drawing.Color.IndianRed
        Me.P_on.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P_on.Image = CType(resources.GetObject("P_on.Image"), System.Drawing.Image)
        Me.P_on.Location = New System.Drawing.Point(4, 8)
        Me.P_on.Name = "P_on"
        Me.P_on.Size = New System.Drawing.Size(152, 67)
        Me.P_on.TabIndex = 3
        Me.P_on.TabStop = False
        '
        'chkpt1
        '
        Me.chkpt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkpt1.Location = New System.Drawing.Point(734, 198)
        Me.chkpt1.Name = "chkpt1"
        Me.chkpt1.Size = New System.Drawing.Size(15, 16)
        Me.chkpt1.TabIndex = 5
        Me.chkpt1.Text = "OFF"
        '
        'chkpt2
        '
        Me.chkpt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkpt2.Location = New System.Drawing.Point(733, 309)
        Me.chkpt2.Name = "chkpt2"
        Me.chkpt2.Size = New System.Drawing.Size(14, 16)
        Me.chkpt2.TabIndex = 6
        Me.chkpt2.Text = "OFF"
        '
        'chkpt3
        '
        Me.chkpt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkpt3.Location = New System.Drawing.Point(733, 393)
        Me.chkpt3.Name = "chkpt3"
        Me.chkpt3.Size = New System.Drawing.Size(14, 16)
        Me.chkpt3.TabIndex = 7
        Me.chkpt3.Text = "OFF"
        '
        'chkpt4
        '
        Me.chkpt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkpt4.Location = New System.Drawing.Point(733, 416)
        Me.chkpt4.Name = "chkpt4"
        Me.chkpt4.Size = New System.Drawing.Size(15, 16)
        Me.chkpt4.TabIndex = 8
        Me.chkpt4.Text = "OFF"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(732, 213)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 1)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Label17"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(730, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 1)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Label18"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.p_acik2)
        Me.GroupBox6.Controls.Add(Me.p_kapali2)
        Me.GroupBox6.Location = New System.Drawing.Point(213, 547)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(47, 76)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.TabStop = False
        '
        'p_acik2
        '
        Me.p_acik2.BackColor = System.Drawing.Color.Brown
        Me.p_acik2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_acik2.Image = CType(resources.GetObject("p_acik2.Image"), System.Drawing.Image)
        Me.p_acik2.Location = New System.Drawing.Point(2, 7)
        Me.p_acik2.Name = "p_acik2"
        Me.p_acik2.Size = New System.Drawing.Size(43, 67)
        Me.p_acik2.TabIndex = 13
        Me.p_acik2.TabStop = False
        '
        'p_kapali2
        '
        Me.p_kapali2.BackColor = System.Drawing.Color.Brown
        Me.p_kapali2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_kapali2.Image = CType(resources.GetObject("p_kapali2.Image"), System.Drawing.Image)
        Me.p_kapali2.Location = New System.Drawing.Point(3, 7)
        Me.p_kapali2.Name = "p_kapali2"
        Me.p_kapali2.Size = New System.Drawing.Size(42, 67)
        Me.p_kapali2.TabIndex = 14
        Me.p_kapali2.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.p_acik3)
        Me.GroupBox7.Controls.Add(Me.p_kapali3)
        Me.GroupBox7.Location = New System.Drawing.Point(599, 519)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(46, 76)
        Me.GroupBox7.TabIndex = 17
        Me.GroupBox7.TabStop = False
        '
        'p_acik3
        '
        Me.p_acik3.BackColor = System.Drawing.Color.Brown
        Me.p_acik3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_acik3.Image = CType(resources.GetObject("p_acik3.Image"), System.Drawing.Image)
        Me.p_acik3.Location = New System.Drawing.Point(1, 7)
        Me.p_acik3.Name = "p_acik3"
        Me.p_acik3.Size = New System.Drawing.Size(43, 67)
        Me.p_acik3.TabIndex = 13
        Me.p_acik3.TabStop = False
        '
        'p_kapali3
        '
        Me.p_kapali3.BackColor = System.Drawing.Color.Brown
        Me.p_kapali3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_kapali3.Image = CType(resources.GetObject("p_kapali3.Image"), System.Drawing.Image)
        Me.p_kapali3.Location = New System.Drawing.Point(2, 7)
        Me.p_kapali3.Name = "p_kapali3"
        Me.p_kapali3.Size = New System.Drawing.Size(42, 67)
        Me.p_kapali3.TabIndex = 14
        Me.p_kapali3.TabStop = False
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(3, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 16)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "TANK NO"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupBox8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox8.Controls.Add(Me.PictureBox142)
        Me.GroupBox8.Controls.Add(Me.PictureBox141)
        Me.GroupBox8.Controls.Add(Me.PictureBox140)
        Me.GroupBox8.Controls.Add(Me.PictureBox139)
        Me.GroupBox8.Controls.Add(Me.PictureBox138)
        Me.GroupBox8.Controls.Add(Me.PictureBox137)
        Me.GroupBox8.Controls.Add(Me.PictureBox136)
        Me.GroupBox8.Controls.Add(Me.PictureBox135)
        Me.GroupBox8.Controls.Add(Me.PictureBox134)
        Me.GroupBox8.Controls.Add(Me.PictureBox133)
        Me.GroupBox8.Controls.Add(Me.PictureBox114)
        Me.GroupBox8.Controls.Add(Me.PictureBox113)
        Me.GroupBox8.Controls.Add(Me.PictureBox112)
        Me.GroupBox8.Controls.Add(Me.PictureBox111)
        Me.GroupBox8.Controls.Add(Me.PictureBox110)
        Me.GroupBox8.Controls.Add(Me.PictureBox109)
        Me.GroupBox8.Controls.Add(Me.PictureBox108)
        Me.GroupBox8.Controls.Add(Me.PictureBox107)
        Me.GroupBox8.Controls.Add(Me.PictureBox106)
        Me.GroupBox8.Controls.Add(Me.PictureBox105)
        Me.GroupBox8.Controls.Add(Me.PictureBox104)
        Me.GroupBox8.Controls.Add(Me.PictureBox103)
        Me.GroupBox8.Controls.Add(Me.PictureBox102)
        Me.GroupBox8.Controls.Add(Me.PictureBox101)
        Me.GroupBox8.Controls.Add(Me.PictureBox100)
        Me.GroupBox8.Controls.Add(Me.PictureBox99)
        Me.GroupBox8.Controls.Add(Me.PictureBox98)
        Me.GroupBox8.Controls.Add(Me.PictureBox97)
        Me.GroupBox8.Controls.Add(Me.PictureBox96)
        Me.GroupBox8.Controls.Add(Me.PictureBox95)
        Me.GroupBox8.Controls.Add(Me.PictureBox94)
        Me.GroupBox8.Controls.Add(Me.PictureBox93)
        Me.GroupBox8.Controls.Add(Me.PictureBox92)
        Me.GroupBox8.Controls.Add(Me.PictureBox91)
        Me.GroupBox8.Controls.Add(Me.PictureBox90)
        Me.GroupBox8.Controls.Add(Me.PictureBox89)
        Me.GroupBox8.Controls.Add(Me.PictureBox88)
        Me.GroupBox8.Controls.Add(Me.PictureBox87)
        Me.GroupBox8.Controls.Add(Me.PictureBox86)
        Me.GroupBox8.Controls.Add(Me.PictureBox85)
        Me.GroupBox8.Controls.Add(Me.PictureBox84)
        Me.GroupBox8.Controls.Add(Me.PictureBox83)
        Me.GroupBox8.Controls.Add(Me.PictureBox80)
        Me.GroupBox8.Controls.Add(Me.PictureBox70)
        Me.GroupBox8.Controls.Add(Me.PictureBox69)
        Me.GroupBox8.Controls.Add(Me.PictureBox68)
        Me.GroupBox8.Controls.Add(Me.PictureBox67)
        Me.GroupBox8.Controls.Add(Me.PictureBox66)
        Me.GroupBox8.Controls.Add(Me.PictureBox65)
        Me.GroupBox8.Controls.Add(Me.PictureBox64)
        Me.GroupBox8.Controls.Add(Me.PictureBox63)
        Me.GroupBox8.Controls.Add(Me.PictureBox79)
        Me.GroupBox8.Controls.Add(Me.PictureBox78)
        Me.GroupBox8.Controls.Add(Me.PictureBox77)
        Me.GroupBox8.Controls.Add(Me.PictureBox76)
        Me.GroupBox8.Controls.Add(Me.PictureBox75)
        Me.GroupBox8.Controls.Add(Me.PictureBox74)
        Me.GroupBox8.Controls.Add(Me.PictureBox73)
        Me.GroupBox8.Controls.Add(Me.PictureBox72)
        Me.GroupBox8.Controls.Add(Me.PictureBox62)
        Me.GroupBox8.Controls.Add(Me.PictureBox71)
        Me.GroupBox8.Controls.Add(Me.PictureBox61)
        Me.GroupBox8.Controls.Add(Me.PictureBox60)
        Me.GroupBox8.Controls.Add(Me.PictureBox59)
        Me.GroupBox8.Controls.Add(Me.PictureBox58)
        Me.GroupBox8.Controls.Add(Me.PictureBox57)
        Me.GroupBox8.Controls.Add(Me.PictureBox56)
        Me.GroupBox8.Controls.Add(Me.PictureBox55)
        Me.GroupBox8.Controls.Add(Me.PictureBox54)
        Me.GroupBox8.Controls.Add(Me.PictureBox53)
        Me.GroupBox8.Controls.Add(Me.PictureBox52)
        Me.GroupBox8.Controls.Add(Me.PictureBox51)
        Me.GroupBox8.Controls.Add(Me.PictureBox50)
        Me.GroupBox8.Controls.Add(Me.PictureBox49)
        Me.GroupBox8.Controls.Add(Me.PictureBox48)
        Me.GroupBox8.Controls.Add(Me.PictureBox47)
        Me.GroupBox8.Controls.Add(Me.PictureBox46)
        Me.GroupBox8.Controls.Add(Me.PictureBox45)
        Me.GroupBox8.Controls.Add(Me.PictureBox44)
        Me.GroupBox8.Controls.Add(Me.PictureBox43)
        Me.GroupBox8.Controls.Add(Me.PictureBox42)
        Me.GroupBox8.Controls.Add(Me.PictureBox41)
        Me.GroupBox8.Controls.Add(Me.PictureBox40)
        Me.GroupBox8.Controls.Add(Me.PictureBox39)
        Me.GroupBox8.Controls.Add(Me.PictureBox38)
        Me.GroupBox8.Controls.Add(Me.PictureBox37)
        Me.GroupBox8.Controls.Add(Me.PictureBox36)
        Me.GroupBox8.Controls.Add(Me.PictureBox35)
        Me.GroupBox8.Controls.Add(Me.PictureBox34)
        Me.GroupBox8.Controls.Add(Me.PictureBox33)
        Me.GroupBox8.Controls.Add(Me.PictureBox32)
        Me.GroupBox8.Controls.Add(Me.PictureBox31)
        Me.GroupBox8.Controls.Add(Me.PictureBox30)
        Me.GroupBox8.Controls.Add(Me.PictureBox29)
        Me.GroupBox8.Controls.Add(Me.PictureBox28)
        Me.GroupBox8.Controls.Add(Me.PictureBox27)
        Me.GroupBox8.Controls.Add(Me.PictureBox26)
        Me.GroupBox8.Controls.Add(Me.PictureBox25)
        Me.GroupBox8.Controls.Add(Me.PictureBox24)
        Me.GroupBox8.Controls.Add(Me.PictureBox23)
        Me.GroupBox8.Controls.Add(Me.PictureBox22)
        Me.GroupBox8.Controls.Add(Me.PictureBox21)
        Me.GroupBox8.Controls.Add(Me.PictureBox20)
        Me.GroupBox8.Controls.Add(Me.PictureBox19)
        Me.GroupBox8.Controls.Add(Me.PictureBox18)
        Me.GroupBox8.Controls.Add(Me.PictureBox17)
        Me.GroupBox8.Controls.Add(Me.PictureBox16)
        Me.GroupBox8.Controls.Add(Me.PictureBox15)
        Me.GroupBox8.Controls.Add(Me.PictureBox14)
        Me.GroupBox8.Controls.Add(Me.ToolBar1)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox8.Location = New System.Drawing.Point(0, -12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(143, 713)
        Me.GroupBox8.TabIndex = 19
        Me.GroupBox8.TabStop = False
        '
        'PictureBox142
        '
        Me.PictureBox142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox142.Image = CType(resources.GetObject("PictureBox142.Image"), System.Drawing.Image)
        Me.PictureBox142.Location = New System.Drawing.Point(28, 664)
        Me.PictureBox142.Name = "PictureBox142"
        Me.PictureBox142.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox142.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox142.TabIndex = 150
        Me.PictureBox142.TabStop = False
        Me.PictureBox142.Visible = False
        '
        'PictureBox141
        '
        Me.PictureBox141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox141.Image = CType(resources.GetObject("PictureBox141.Image"), System.Drawing.Image)
        Me.PictureBox141.Location = New System.Drawing.Point(118, 618)
        Me.PictureBox141.Name = "PictureBox141"
        Me.PictureBox141.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox141.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox141.TabIndex = 149
        Me.PictureBox141.TabStop = False
        Me.PictureBox141.Visible = False
        '
        'PictureBox140
        '
        Me.PictureBox140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox140.Image = CType(resources.GetObject("PictureBox140.Image"), System.Drawing.Image)
        Me.PictureBox140.Location = New System.Drawing.Point(73, 618)
        Me.PictureBox140.Name = "PictureBox140"
        Me.PictureBox140.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox140.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox140.TabIndex = 148
        Me.PictureBox140.TabStop = False
        Me.PictureBox140.Visible = False
        '
        'PictureBox139
        '
        Me.PictureBox139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox139.Image = CType(resources.GetObject("PictureBox139.Image"), System.Drawing.Image)
        Me.PictureBox139.Location = New System.Drawing.Point(28, 618)
        Me.PictureBox139.Name = "PictureBox139"
        Me.PictureBox139.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox139.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox139.TabIndex = 147
        Me.PictureBox139.TabStop = False
        Me.PictureBox139.Visible = False
        '
        'PictureBox138
        '
        Me.PictureBox138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox138.Image = CType(resources.GetObject("PictureBox138.Image"), System.Drawing.Image)
        Me.PictureBox138.Location = New System.Drawing.Point(118, 572)
        Me.PictureBox138.Name = "PictureBox138"
        Me.PictureBox138.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox138.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox138.TabIndex = 146
        Me.PictureBox138.TabStop = False
        Me.PictureBox138.Visible = False
        '
        'PictureBox137
        '
        Me.PictureBox137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox137.Image = CType(resources.GetObject("PictureBox137.Image"), System.Drawing.Image)
        Me.PictureBox137.Location = New System.Drawing.Point(73, 572)
        Me.PictureBox137.Name = "PictureBox137"
        Me.PictureBox137.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox137.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox137.TabIndex = 145
        Me.PictureBox137.TabStop = False
        Me.PictureBox137.Visible = False
        '
        'PictureBox136
        '
        Me.PictureBox136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox136.Image = CType(resources.GetObject("PictureBox136.Image"), System.Drawing.Image)
        Me.PictureBox136.Location = New System.Drawing.Point(28, 572)
        Me.PictureBox136.Name = "PictureBox136"
        Me.PictureBox136.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox136.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox136.TabIndex = 144
        Me.PictureBox136.TabStop = False
        Me.PictureBox136.Visible = False
        '
        'PictureBox135
        '
        Me.PictureBox135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox135.Image = CType(resources.GetObject("PictureBox135.Image"), System.Drawing.Image)
        Me.PictureBox135.Location = New System.Drawing.Point(118, 526)
        Me.PictureBox135.Name = "PictureBox135"
        Me.PictureBox135.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox135.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox135.TabIndex = 143
        Me.PictureBox135.TabStop = False
        Me.PictureBox135.Visible = False
        '
        'PictureBox134
        '
        Me.PictureBox134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox134.Image = CType(resources.GetObject("PictureBox134.Image"), System.Drawing.Image)
        Me.PictureBox134.Location = New System.Drawing.Point(73, 526)
        Me.PictureBox134.Name = "PictureBox134"
        Me.PictureBox134.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox134.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox134.TabIndex = 142
        Me.PictureBox134.TabStop = False
        Me.PictureBox134.Visible = False
        '
        'PictureBox133
        '
        Me.PictureBox133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox133.Image = CType(resources.GetObject("PictureBox133.Image"), System.Drawing.Image)
        Me.PictureBox133.Location = New System.Drawing.Point(28, 526)
        Me.PictureBox133.Name = "PictureBox133"
        Me.PictureBox133.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox133.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox133.TabIndex = 141
        Me.PictureBox133.TabStop = False
        Me.PictureBox133.Visible = False
        '
        'PictureBox114
        '
        Me.PictureBox114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox114.Image = CType(resources.GetObject("PictureBox114.Image"), System.Drawing.Image)
        Me.PictureBox114.Location = New System.Drawing.Point(118, 480)
        Me.PictureBox114.Name = "PictureBox114"
        Me.PictureBox114.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox114.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox114.TabIndex = 140
        Me.PictureBox114.TabStop = False
        Me.PictureBox114.Visible = False
        '
        'PictureBox113
        '
        Me.PictureBox113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox113.Image = CType(resources.GetObject("PictureBox113.Image"), System.Drawing.Image)
        Me.PictureBox113.Location = New System.Drawing.Point(73, 480)
        Me.PictureBox113.Name = "PictureBox113"
        Me.PictureBox113.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox113.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox113.TabIndex = 139
        Me.PictureBox113.TabStop = False
        Me.PictureBox113.Visible = False
        '
        'PictureBox112
        '
        Me.PictureBox112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox112.Image = CType(resources.GetObject("PictureBox112.Image"), System.Drawing.Image)
        Me.PictureBox112.Location = New System.Drawing.Point(28, 480)
        Me.PictureBox112.Name = "PictureBox112"
        Me.PictureBox112.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox112.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox112.TabIndex = 138
        Me.PictureBox112.TabStop = False
        Me.PictureBox112.Visible = False
        '
        'PictureBox111
        '
        Me.PictureBox111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox111.Image = CType(resources.GetObject("PictureBox111.Image"), System.Drawing.Image)
        Me.PictureBox111.Location = New System.Drawing.Point(118, 434)
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox111.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox111.TabIndex = 137
        Me.PictureBox111.TabStop = False
        Me.PictureBox111.Visible = False
        '
        'PictureBox110
        '
        Me.PictureBox110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox110.Image = CType(resources.GetObject("PictureBox110.Image"), System.Drawing.Image)
        Me.PictureBox110.Location = New System.Drawing.Point(73, 434)
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox110.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox110.TabIndex = 136
        Me.PictureBox110.TabStop = False
        Me.PictureBox110.Visible = False
        '
        'PictureBox109
        '
        Me.PictureBox109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox109.Image = CType(resources.GetObject("PictureBox109.Image"), System.Drawing.Image)
        Me.PictureBox109.Location = New System.Drawing.Point(28, 434)
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox109.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox109.TabIndex = 135
        Me.PictureBox109.TabStop = False
        Me.PictureBox109.Visible = False
        '
        'PictureBox108
        '
        Me.PictureBox108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox108.Image = CType(resources.GetObject("PictureBox108.Image"), System.Drawing.Image)
        Me.PictureBox108.Location = New System.Drawing.Point(118, 388)
        Me.PictureBox108.Name = "PictureBox108"
        Me.PictureBox108.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox108.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox108.TabIndex = 134
        Me.PictureBox108.TabStop = False
        Me.PictureBox108.Visible = False
        '
        'PictureBox107
        '
        Me.PictureBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox107.Image = CType(resources.GetObject("PictureBox107.Image"), System.Drawing.Image)
        Me.PictureBox107.Location = New System.Drawing.Point(73, 388)
        Me.PictureBox107.Name = "PictureBox107"
        Me.PictureBox107.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox107.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox107.TabIndex = 133
        Me.PictureBox107.TabStop = False
        Me.PictureBox107.Visible = False
        '
        'PictureBox106
        '
        Me.PictureBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox106.Image = CType(resources.GetObject("PictureBox106.Image"), System.Drawing.Image)
        Me.PictureBox106.Location = New System.Drawing.Point(28, 388)
        Me.PictureBox106.Name = "PictureBox106"
        Me.PictureBox106.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox106.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox106.TabIndex = 132
        Me.PictureBox106.TabStop = False
        Me.PictureBox106.Visible = False
        '
        'PictureBox105
        '
        Me.PictureBox105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox105.Image = CType(resources.GetObject("PictureBox105.Image"), System.Drawing.Image)
        Me.PictureBox105.Location = New System.Drawing.Point(118, 342)
        Me.PictureBox105.Name = "PictureBox105"
        Me.PictureBox105.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox105.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox105.TabIndex = 131
        Me.PictureBox105.TabStop = False
        Me.PictureBox105.Visible = False
        '
        'PictureBox104
        '
        Me.PictureBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox104.Image = CType(resources.GetObject("PictureBox104.Image"), System.Drawing.Image)
        Me.PictureBox104.Location = New System.Drawing.Point(73, 342)
        Me.PictureBox104.Name = "PictureBox104"
        Me.PictureBox104.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox104.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox104.TabIndex = 130
        Me.PictureBox104.TabStop = False
        Me.PictureBox104.Visible = False
        '
        'PictureBox103
        '
        Me.PictureBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox103.Image = CType(resources.GetObject("PictureBox103.Image"), System.Drawing.Image)
        Me.PictureBox103.Location = New System.Drawing.Point(28, 342)
        Me.PictureBox103.Name = "PictureBox103"
        Me.PictureBox103.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox103.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox103.TabIndex = 129
        Me.PictureBox103.TabStop = False
        Me.PictureBox103.Visible = False
        '
        'PictureBox102
        '
        Me.PictureBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox102.Image = CType(resources.GetObject("PictureBox102.Image"), System.Drawing.Image)
        Me.PictureBox102.Location = New System.Drawing.Point(118, 296)
        Me.PictureBox102.Name = "PictureBox102"
        Me.PictureBox102.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox102.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox102.TabIndex = 128
        Me.PictureBox102.TabStop = False
        Me.PictureBox102.Visible = False
        '
        'PictureBox101
        '
        Me.PictureBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox101.Image = CType(resources.GetObject("PictureBox101.Image"), System.Drawing.Image)
        Me.PictureBox101.Location = New System.Drawing.Point(73, 296)
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox101.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox101.TabIndex = 127
        Me.PictureBox101.TabStop = False
        Me.PictureBox101.Visible = False
        '
        'PictureBox100
        '
        Me.PictureBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox100.Image = CType(resources.GetObject("PictureBox100.Image"), System.Drawing.Image)
        Me.PictureBox100.Location = New System.Drawing.Point(28, 296)
        Me.PictureBox100.Name = "PictureBox100"
        Me.PictureBox100.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox100.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox100.TabIndex = 126
        Me.PictureBox100.TabStop = False
        Me.PictureBox100.Visible = False
        '
        'PictureBox99
        '
        Me.PictureBox99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox99.Image = CType(resources.GetObject("PictureBox99.Image"), System.Drawing.Image)
        Me.PictureBox99.Location = New System.Drawing.Point(118, 250)
        Me.PictureBox99.Name = "PictureBox99"
        Me.PictureBox99.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox99.TabIndex = 125
        Me.PictureBox99.TabStop = False
        Me.PictureBox99.Visible = False
        '
        'PictureBox98
        '
        Me.PictureBox98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox98.Image = CType(resources.GetObject("PictureBox98.Image"), System.Drawing.Image)
        Me.PictureBox98.Location = New System.Drawing.Point(73, 250)
        Me.PictureBox98.Name = "PictureBox98"
        Me.PictureBox98.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox98.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox98.TabIndex = 124
        Me.PictureBox98.TabStop = False
        Me.PictureBox98.Visible = False
        '
        'PictureBox97
        '
        Me.PictureBox97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox97.Image = CType(resources.GetObject("PictureBox97.Image"), System.Drawing.Image)
        Me.PictureBox97.Location = New System.Drawing.Point(28, 250)
        Me.PictureBox97.Name = "PictureBox97"
        Me.PictureBox97.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox97.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox97.TabIndex = 123
        Me.PictureBox97.TabStop = False
        Me.PictureBox97.Visible = False
        '
        'PictureBox96
        '
        Me.PictureBox96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox96.Image = CType(resources.GetObject("PictureBox96.Image"), System.Drawing.Image)
        Me.PictureBox96.Location = New System.Drawing.Point(118, 204)
        Me.PictureBox96.Name = "PictureBox96"
        Me.PictureBox96.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox96.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox96.TabIndex = 122
        Me.PictureBox96.TabStop = False
        Me.PictureBox96.Visible = False
        '
        'PictureBox95
        '
        Me.PictureBox95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox95.Image = CType(resources.GetObject("PictureBox95.Image"), System.Drawing.Image)
        Me.PictureBox95.Location = New System.Drawing.Point(73, 204)
        Me.PictureBox95.Name = "PictureBox95"
        Me.PictureBox95.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox95.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox95.TabIndex = 121
        Me.PictureBox95.TabStop = False
        Me.PictureBox95.Visible = False
        '
        'PictureBox94
        '
        Me.PictureBox94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox94.Image = CType(resources.GetObject("PictureBox94.Image"), System.Drawing.Image)
        Me.PictureBox94.Location = New System.Drawing.Point(28, 204)
        Me.PictureBox94.Name = "PictureBox94"
        Me.PictureBox94.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox94.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox94.TabIndex = 120
        Me.PictureBox94.TabStop = False
        Me.PictureBox94.Visible = False
        '
        'PictureBox93
        '
        Me.PictureBox93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox93.Image = CType(resources.GetObject("PictureBox93.Image"), System.Drawing.Image)
        Me.PictureBox93.Location = New System.Drawing.Point(118, 158)
        Me.PictureBox93.Name = "PictureBox93"
        Me.PictureBox93.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox93.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox93.TabIndex = 119
        Me.PictureBox93.TabStop = False
        Me.PictureBox93.Visible = False
        '
        'PictureBox92
        '
        Me.PictureBox92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox92.Image = CType(resources.GetObject("PictureBox92.Image"), System.Drawing.Image)
        Me.PictureBox92.Location = New System.Drawing.Point(73, 158)
        Me.PictureBox92.Name = "PictureBox92"
        Me.PictureBox92.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox92.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox92.TabIndex = 118
        Me.PictureBox92.TabStop = False
        Me.PictureBox92.Visible = False
        '
        'PictureBox91
        '
        Me.PictureBox91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox91.Image = CType(resources.GetObject("PictureBox91.Image"), System.Drawing.Image)
        Me.PictureBox91.Location = New System.Drawing.Point(28, 158)
        Me.PictureBox91.Name = "PictureBox91"
        Me.PictureBox91.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox91.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox91.TabIndex = 117
        Me.PictureBox91.TabStop = False
        Me.PictureBox91.Visible = False
        '
        'PictureBox90
        '
        Me.PictureBox90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox90.Image = CType(resources.GetObject("PictureBox90.Image"), System.Drawing.Image)
        Me.PictureBox90.Location = New System.Drawing.Point(118, 112)
        Me.PictureBox90.Name = "PictureBox90"
        Me.PictureBox90.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox90.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox90.TabIndex = 116
        Me.PictureBox90.TabStop = False
        Me.PictureBox90.Visible = False
        '
        'PictureBox89
        '
        Me.PictureBox89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox89.Image = CType(resources.GetObject("PictureBox89.Image"), System.Drawing.Image)
        Me.PictureBox89.Location = New System.Drawing.Point(73, 112)
        Me.PictureBox89.Name = "PictureBox89"
        Me.PictureBox89.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox89.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox89.TabIndex = 115
        Me.PictureBox89.TabStop = False
        Me.PictureBox89.Visible = False
        '
        'PictureBox88
        '
        Me.PictureBox88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox88.Image = CType(resources.GetObject("PictureBox88.Image"), System.Drawing.Image)
        Me.PictureBox88.Location = New System.Drawing.Point(28, 112)
        Me.PictureBox88.Name = "PictureBox88"
        Me.PictureBox88.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox88.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox88.TabIndex = 114
        Me.PictureBox88.TabStop = False
        Me.PictureBox88.Visible = False
        '
        'PictureBox87
        '
        Me.PictureBox87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox87.Image = CType(resources.GetObject("PictureBox87.Image"), System.Drawing.Image)
        Me.PictureBox87.Location = New System.Drawing.Point(118, 66)
        Me.PictureBox87.Name = "PictureBox87"
        Me.PictureBox87.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox87.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox87.TabIndex = 113
        Me.PictureBox87.TabStop = False
        Me.PictureBox87.Visible = False
        '
        'PictureBox86
        '
        Me.PictureBox86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox86.Image = CType(resources.GetObject("PictureBox86.Image"), System.Drawing.Image)
        Me.PictureBox86.Location = New System.Drawing.Point(73, 66)
        Me.PictureBox86.Name = "PictureBox86"
        Me.PictureBox86.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox86.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox86.TabIndex = 112
        Me.PictureBox86.TabStop = False
        Me.PictureBox86.Visible = False
        '
        'PictureBox85
        '
        Me.PictureBox85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox85.Image = CType(resources.GetObject("PictureBox85.Image"), System.Drawing.Image)
        Me.PictureBox85.Location = New System.Drawing.Point(28, 66)
        Me.PictureBox85.Name = "PictureBox85"
        Me.PictureBox85.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox85.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox85.TabIndex = 111
        Me.PictureBox85.TabStop = False
        Me.PictureBox85.Visible = False
        '
        'PictureBox84
        '
        Me.PictureBox84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox84.Image = CType(resources.GetObject("PictureBox84.Image"), System.Drawing.Image)
        Me.PictureBox84.Location = New System.Drawing.Point(118, 20)
        Me.PictureBox84.Name = "PictureBox84"
        Me.PictureBox84.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox84.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox84.TabIndex = 110
        Me.PictureBox84.TabStop = False
        Me.PictureBox84.Visible = False
        '
        'PictureBox83
        '
        Me.PictureBox83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox83.Image = CType(resources.GetObject("PictureBox83.Image"), System.Drawing.Image)
        Me.PictureBox83.Location = New System.Drawing.Point(73, 20)
        Me.PictureBox83.Name = "PictureBox83"
        Me.PictureBox83.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox83.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox83.TabIndex = 109
        Me.PictureBox83.TabStop = False
        Me.PictureBox83.Visible = False
        '
        'PictureBox80
        '
        Me.PictureBox80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox80.Image = CType(resources.GetObject("PictureBox80.Image"), System.Drawing.Image)
        Me.PictureBox80.Location = New System.Drawing.Point(28, 20)
        Me.PictureBox80.Name = "PictureBox80"
        Me.PictureBox80.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox80.TabIndex = 108
        Me.PictureBox80.TabStop = False
        Me.PictureBox80.Visible = False
        '
        'PictureBox70
        '
        Me.PictureBox70.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox70.Image = CType(resources.GetObject("PictureBox70.Image"), System.Drawing.Image)
        Me.PictureBox70.Location = New System.Drawing.Point(96, 480)
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox70.TabIndex = 84
        Me.PictureBox70.TabStop = False
        '
        'PictureBox69
        '
        Me.PictureBox69.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox69.Image = CType(resources.GetObject("PictureBox69.Image"), System.Drawing.Image)
        Me.PictureBox69.Location = New System.Drawing.Point(51, 480)
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox69.TabIndex = 83
        Me.PictureBox69.TabStop = False
        '
        'PictureBox68
        '
        Me.PictureBox68.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox68.Image = CType(resources.GetObject("PictureBox68.Image"), System.Drawing.Image)
        Me.PictureBox68.Location = New System.Drawing.Point(6, 480)
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox68.TabIndex = 82
        Me.PictureBox68.TabStop = False
        '
        'PictureBox67
        '
        Me.PictureBox67.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox67.Image = CType(resources.GetObject("PictureBox67.Image"), System.Drawing.Image)
        Me.PictureBox67.Location = New System.Drawing.Point(96, 434)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox67.TabIndex = 81
        Me.PictureBox67.TabStop = False
        '
        'PictureBox66
        '
        Me.PictureBox66.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox66.Image = CType(resources.GetObject("PictureBox66.Image"), System.Drawing.Image)
        Me.PictureBox66.Location = New System.Drawing.Point(51, 434)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox66.TabIndex = 80
        Me.PictureBox66.TabStop = False
        '
        'PictureBox65
        '
        Me.PictureBox65.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox65.Image = CType(resources.GetObject("PictureBox65.Image"), System.Drawing.Image)
        Me.PictureBox65.Location = New System.Drawing.Point(6, 434)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox65.TabIndex = 79
        Me.PictureBox65.TabStop = False
        '
        'PictureBox64
        '
        Me.PictureBox64.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox64.Image = CType(resources.GetObject("PictureBox64.Image"), System.Drawing.Image)
        Me.PictureBox64.Location = New System.Drawing.Point(96, 388)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox64.TabIndex = 78
        Me.PictureBox64.TabStop = False
        '
        'PictureBox63
        '
        Me.PictureBox63.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox63.Image = CType(resources.GetObject("PictureBox63.Image"), System.Drawing.Image)
        Me.PictureBox63.Location = New System.Drawing.Point(51, 388)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox63.TabIndex = 77
        Me.PictureBox63.TabStop = False
        '
        'PictureBox79
        '
        Me.PictureBox79.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox79.Image = CType(resources.GetObject("PictureBox79.Image"), System.Drawing.Image)
        Me.PictureBox79.Location = New System.Drawing.Point(96, 480)
        Me.PictureBox79.Name = "PictureBox79"
        Me.PictureBox79.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox79.TabIndex = 93
        Me.PictureBox79.TabStop = False
        '
        'PictureBox78
        '
        Me.PictureBox78.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox78.Image = CType(resources.GetObject("PictureBox78.Image"), System.Drawing.Image)
        Me.PictureBox78.Location = New System.Drawing.Point(51, 480)
        Me.PictureBox78.Name = "PictureBox78"
        Me.PictureBox78.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox78.TabIndex = 92
        Me.PictureBox78.TabStop = False
        '
        'PictureBox77
        '
        Me.PictureBox77.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox77.Image = CType(resources.GetObject("PictureBox77.Image"), System.Drawing.Image)
        Me.PictureBox77.Location = New System.Drawing.Point(6, 480)
        Me.PictureBox77.Name = "PictureBox77"
        Me.PictureBox77.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox77.TabIndex = 91
        Me.PictureBox77.TabStop = False
        '
        'PictureBox76
        '
        Me.PictureBox76.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox76.Image = CType(resources.GetObject("PictureBox76.Image"), System.Drawing.Image)
        Me.PictureBox76.Location = New System.Drawing.Point(96, 434)
        Me.PictureBox76.Name = "PictureBox76"
        Me.PictureBox76.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox76.TabIndex = 90
        Me.PictureBox76.TabStop = False
        '
        'PictureBox75
        '
        Me.PictureBox75.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox75.Image = CType(resources.GetObject("PictureBox75.Image"), System.Drawing.Image)
        Me.PictureBox75.Location = New System.Drawing.Point(51, 434)
        Me.PictureBox75.Name = "PictureBox75"
        Me.PictureBox75.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox75.TabIndex = 89
        Me.PictureBox75.TabStop = False
        '
        'PictureBox74
        '
        Me.PictureBox74.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox74.Image = CType(resources.GetObject("PictureBox74.Image"), System.Drawing.Image)
        Me.PictureBox74.Location = New System.Drawing.Point(6, 434)
        Me.PictureBox74.Name = "PictureBox74"
        Me.PictureBox74.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox74.TabIndex = 88
        Me.PictureBox74.TabStop = False
        '
        'PictureBox73
        '
        Me.PictureBox73.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox73.Image = CType(resources.GetObject("PictureBox73.Image"), System.Drawing.Image)
        Me.PictureBox73.Location = New System.Drawing.Point(96, 388)
        Me.PictureBox73.Name = "PictureBox73"
        Me.PictureBox73.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox73.TabIndex = 87
        Me.PictureBox73.TabStop = False
        '
        'PictureBox72
        '
        Me.PictureBox72.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox72.Image = CType(resources.GetObject("PictureBox72.Image"), System.Drawing.Image)
        Me.PictureBox72.Location = New System.Drawing.Point(51, 388)
        Me.PictureBox72.Name = "PictureBox72"
        Me.PictureBox72.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox72.TabIndex = 86
        Me.PictureBox72.TabStop = False
        '
        'PictureBox62
        '
        Me.PictureBox62.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox62.Image = CType(resources.GetObject("PictureBox62.Image"), System.Drawing.Image)
        Me.PictureBox62.Location = New System.Drawing.Point(6, 388)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox62.TabIndex = 76
        Me.PictureBox62.TabStop = False
        '
        'PictureBox71
        '
        Me.PictureBox71.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox71.Image = CType(resources.GetObject("PictureBox71.Image"), System.Drawing.Image)
        Me.PictureBox71.Location = New System.Drawing.Point(6, 388)
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox71.TabIndex = 85
        Me.PictureBox71.TabStop = False
        '
        'PictureBox61
        '
        Me.PictureBox61.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox61.Image = CType(resources.GetObject("PictureBox61.Image"), System.Drawing.Image)
        Me.PictureBox61.Location = New System.Drawing.Point(96, 342)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox61.TabIndex = 75
        Me.PictureBox61.TabStop = False
        '
        'PictureBox60
        '
        Me.PictureBox60.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox60.Image = CType(resources.GetObject("PictureBox60.Image"), System.Drawing.Image)
        Me.PictureBox60.Location = New System.Drawing.Point(51, 342)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox60.TabIndex = 74
        Me.PictureBox60.TabStop = False
        '
        'PictureBox59
        '
        Me.PictureBox59.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox59.Image = CType(resources.GetObject("PictureBox59.Image"), System.Drawing.Image)
        Me.PictureBox59.Location = New System.Drawing.Point(6, 342)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox59.TabIndex = 73
        Me.PictureBox59.TabStop = False
        '
        'PictureBox58
        '
        Me.PictureBox58.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox58.Image = CType(resources.GetObject("PictureBox58.Image"), System.Drawing.Image)
        Me.PictureBox58.Location = New System.Drawing.Point(96, 296)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox58.TabIndex = 72
        Me.PictureBox58.TabStop = False
        '
        'PictureBox57
        '
        Me.PictureBox57.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox57.Image = CType(resources.GetObject("PictureBox57.Image"), System.Drawing.Image)
        Me.PictureBox57.Location = New System.Drawing.Point(51, 296)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox57.TabIndex = 71
        Me.PictureBox57.TabStop = False
        '
        'PictureBox56
        '
        Me.PictureBox56.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox56.Image = CType(resources.GetObject("PictureBox56.Image"), System.Drawing.Image)
        Me.PictureBox56.Location = New System.Drawing.Point(6, 296)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox56.TabIndex = 70
        Me.PictureBox56.TabStop = False
        '
        'PictureBox55
        '
        Me.PictureBox55.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox55.Image = CType(resources.GetObject("PictureBox55.Image"), System.Drawing.Image)
        Me.PictureBox55.Location = New System.Drawing.Point(96, 250)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox55.TabIndex = 69
        Me.PictureBox55.TabStop = False
        '
        'PictureBox54
        '
        Me.PictureBox54.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox54.Image = CType(resources.GetObject("PictureBox54.Image"), System.Drawing.Image)
        Me.PictureBox54.Location = New System.Drawing.Point(51, 250)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox54.TabIndex = 68
        Me.PictureBox54.TabStop = False
        '
        'PictureBox53
        '
        Me.PictureBox53.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox53.Image = CType(resources.GetObject("PictureBox53.Image"), System.Drawing.Image)
        Me.PictureBox53.Location = New System.Drawing.Point(6, 250)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox53.TabIndex = 67
        Me.PictureBox53.TabStop = False
        '
        'PictureBox52
        '
        Me.PictureBox52.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox52.Image = CType(resources.GetObject("PictureBox52.Image"), System.Drawing.Image)
        Me.PictureBox52.Location = New System.Drawing.Point(96, 204)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox52.TabIndex = 66
        Me.PictureBox52.TabStop = False
        '
        'PictureBox51
        '
        Me.PictureBox51.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox51.Image = CType(resources.GetObject("PictureBox51.Image"), System.Drawing.Image)
        Me.PictureBox51.Location = New System.Drawing.Point(51, 204)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox51.TabIndex = 65
        Me.PictureBox51.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox50.Image = CType(resources.GetObject("PictureBox50.Image"), System.Drawing.Image)
        Me.PictureBox50.Location = New System.Drawing.Point(6, 204)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox50.TabIndex = 64
        Me.PictureBox50.TabStop = False
        '
        'PictureBox49
        '
        Me.PictureBox49.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox49.Image = CType(resources.GetObject("PictureBox49.Image"), System.Drawing.Image)
        Me.PictureBox49.Location = New System.Drawing.Point(96, 158)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox49.TabIndex = 63
        Me.PictureBox49.TabStop = False
        '
        'PictureBox48
        '
        Me.PictureBox48.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox48.Image = CType(resources.GetObject("PictureBox48.Image"), System.Drawing.Image)
        Me.PictureBox48.Location = New System.Drawing.Point(51, 158)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox48.TabIndex = 62
        Me.PictureBox48.TabStop = False
        '
        'PictureBox47
        '
        Me.PictureBox47.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox47.Image = CType(resources.GetObject("PictureBox47.Image"), System.Drawing.Image)
        Me.PictureBox47.Location = New System.Drawing.Point(6, 158)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox47.TabIndex = 61
        Me.PictureBox47.TabStop = False
        '
        'PictureBox46
        '
        Me.PictureBox46.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox46.Image = CType(resources.GetObject("PictureBox46.Image"), System.Drawing.Image)
        Me.PictureBox46.Location = New System.Drawing.Point(96, 112)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox46.TabIndex = 60
        Me.PictureBox46.TabStop = False
        '
        'PictureBox45
        '
        Me.PictureBox45.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox45.Image = CType(resources.GetObject("PictureBox45.Image"), System.Drawing.Image)
        Me.PictureBox45.Location = New System.Drawing.Point(51, 112)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox45.TabIndex = 59
        Me.PictureBox45.TabStop = False
        '
        'PictureBox44
        '
        Me.PictureBox44.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox44.Image = CType(resources.GetObject("PictureBox44.Image"), System.Drawing.Image)
        Me.PictureBox44.Location = New System.Drawing.Point(6, 112)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox44.TabIndex = 58
        Me.PictureBox44.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox43.Image = CType(resources.GetObject("PictureBox43.Image"), System.Drawing.Image)
        Me.PictureBox43.Location = New System.Drawing.Point(96, 66)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox43.TabIndex = 57
        Me.PictureBox43.TabStop = False
        '
        'PictureBox42
        '
        Me.PictureBox42.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox42.Image = CType(resources.GetObject("PictureBox42.Image"), System.Drawing.Image)
        Me.PictureBox42.Location = New System.Drawing.Point(51, 66)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox42.TabIndex = 56
        Me.PictureBox42.TabStop = False
        '
        'PictureBox41
        '
        Me.PictureBox41.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox41.Image = CType(resources.GetObject("PictureBox41.Image"), System.Drawing.Image)
        Me.PictureBox41.Location = New System.Drawing.Point(6, 66)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox41.TabIndex = 55
        Me.PictureBox41.TabStop = False
        '
        'PictureBox40
        '
        Me.PictureBox40.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox40.Image = CType(resources.GetObject("PictureBox40.Image"), System.Drawing.Image)
        Me.PictureBox40.Location = New System.Drawing.Point(96, 20)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox40.TabIndex = 54
        Me.PictureBox40.TabStop = False
        '
        'PictureBox39
        '
        Me.PictureBox39.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox39.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        Me.PictureBox39.Location = New System.Drawing.Point(51, 20)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox39.TabIndex = 53
        Me.PictureBox39.TabStop = False
        '
        'PictureBox38
        '
        Me.PictureBox38.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox38.TabIndex = 52
        Me.PictureBox38.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(96, 342)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox37.TabIndex = 51
        Me.PictureBox37.TabStop = False
        '
        'PictureBox36
        '
        Me.PictureBox36.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(51, 342)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox36.TabIndex = 50
        Me.PictureBox36.TabStop = False
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(6, 342)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox35.TabIndex = 49
        Me.PictureBox35.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(96, 296)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox34.TabIndex = 48
        Me.PictureBox34.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(51, 296)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox33.TabIndex = 47
        Me.PictureBox33.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(6, 296)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox32.TabIndex = 46
        Me.PictureBox32.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(96, 250)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox31.TabIndex = 45
        Me.PictureBox31.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(51, 250)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox30.TabIndex = 44
        Me.PictureBox30.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(6, 250)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox29.TabIndex = 43
        Me.PictureBox29.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(96, 204)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox28.TabIndex = 42
        Me.PictureBox28.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(51, 204)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox27.TabIndex = 41
        Me.PictureBox27.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(6, 204)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox26.TabIndex = 40
        Me.PictureBox26.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(96, 158)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox25.TabIndex = 39
        Me.PictureBox25.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(51, 158)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox24.TabIndex = 38
        Me.PictureBox24.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(6, 158)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox23.TabIndex = 37
        Me.PictureBox23.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(96, 112)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox22.TabIndex = 36
        Me.PictureBox22.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(51, 112)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox21.TabIndex = 35
        Me.PictureBox21.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(6, 112)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox20.TabIndex = 34
        Me.PictureBox20.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(96, 66)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox19.TabIndex = 33
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(51, 66)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox18.TabIndex = 32
        Me.PictureBox18.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(6, 66)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox17.TabIndex = 31
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(96, 20)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox16.TabIndex = 30
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(51, 20)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox15.TabIndex = 29
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox14.TabIndex = 28
        Me.PictureBox14.TabStop = False
        '
        'ToolBar1
        '
        Me.ToolBar1.AutoSize = False
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10, Me.ToolBarButton11, Me.ToolBarButton12, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton15, Me.ToolBarButton16, Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton19, Me.ToolBarButton20, Me.ToolBarButton21, Me.ToolBarButton22, Me.ToolBarButton23, Me.ToolBarButton24, Me.ToolBarButton25, Me.ToolBarButton26, Me.ToolBarButton27, Me.ToolBarButton28, Me.ToolBarButton29, Me.ToolBarButton30, Me.ToolBarButton31, Me.ToolBarButton32, Me.ToolBarButton33, Me.ToolBarButton34, Me.ToolBarButton35, Me.ToolBarButton36, Me.ToolBarButton37, Me.ToolBarButton38, Me.ToolBarButton39, Me.ToolBarButton40, Me.ToolBarButton41, Me.ToolBarButton42, Me.ToolBarButton43})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(45, 46)
        Me.ToolBar1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToolBar1.Location = New System.Drawing.Point(4, 14)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(136, 695)
        Me.ToolBar1.TabIndex = 0
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton1.Text = "B1"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 22
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton2.Text = "B2"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 21
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton3.Text = "B3"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 20
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton4.Text = "B4"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 19
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton5.Text = "B5"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 18
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton6.Text = "B6"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 17
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton7.Text = "B7"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 16
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton8.Text = "B8"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.ImageIndex = 15
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton9.Text = "B9"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.ImageIndex = 14
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton10.Text = "B10"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.ImageIndex = 13
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton11.Text = "B11"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.ImageIndex = 12
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton12.Text = "B12"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.ImageIndex = 11
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton13.Text = "B14"
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.ImageIndex = 10
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton14.Text = "B15"
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.ImageIndex = 9
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton15.Text = "B16"
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.ImageIndex = 8
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton16.Text = "D1"
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.ImageIndex = 7
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton17.Text = "D2"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.ImageIndex = 6
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton18.Text = "D3"
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.ImageIndex = 5
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton19.Text = "D4"
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.ImageIndex = 4
        Me.ToolBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton20.Text = "D5"
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.ImageIndex = 3
        Me.ToolBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton21.Text = "D6"
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.ImageIndex = 0
        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton22.Text = "D7"
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.ImageIndex = 1
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton23.Text = "D8"
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.ImageIndex = 2
        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton24.Text = "D9"
        '
        'ToolBarButton25
        '
        Me.ToolBarButton25.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton25.Text = "JB1"
        '
        'ToolBarButton26
        '
        Me.ToolBarButton26.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton26.Text = "JB2"
        '
        'ToolBarButton27
        '
        Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton27.Text = "JB3"
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton28.Text = "JB4"
        '
        'ToolBarButton29
        '
        Me.ToolBarButton29.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton29.Text = "JB5"
        '
        'ToolBarButton30
        '
        Me.ToolBarButton30.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton30.Text = "JB6"
        '
        'ToolBarButton31
        '
        Me.ToolBarButton31.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton31.Text = "JB7"
        '
        'ToolBarButton32
        '
        Me.ToolBarButton32.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton32.Text = "JB8"
        '
        'ToolBarButton33
        '
        Me.ToolBarButton33.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton33.Text = "JB9"
        '
        'ToolBarButton34
        '
        Me.ToolBarButton34.Text = "419"
        '
        'ToolBarButton35
        '
        Me.ToolBarButton35.Text = "422"
        '
        'ToolBarButton36
        '
        Me.ToolBarButton36.Text = "435"
        '
        'ToolBarButton37
        '
        Me.ToolBarButton37.Text = "436"
        '
        'ToolBarButton38
        '
        Me.ToolBarButton38.Text = "437"
        '
        'ToolBarButton39
        '
        Me.ToolBarButton39.Text = "407"
        '
        'ToolBarButton40
        '
        Me.ToolBarButton40.Text = "408"
        '
        'ToolBarButton41
        '
        Me.ToolBarButton41.Text = "418"
        '
        'ToolBarButton42
        '
        Me.ToolBarButton42.Text = "423"
        '
        'ToolBarButton43
        '
        Me.ToolBarButton43.Text = "431"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.SandyBrown
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(367, 110)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(410, 33)
        Me.ComboBox1.TabIndex = 20
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(108, 70)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(25, 20)
        Me.TextBox7.TabIndex = 18
        Me.TextBox7.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(67, 70)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(25, 20)
        Me.TextBox6.TabIndex = 17
        Me.TextBox6.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(25, 70)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(25, 20)
        Me.TextBox3.TabIndex = 16
        Me.TextBox3.Text = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(24, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 17)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Sa"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D1
        '
        Me.D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.D1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.D1.Location = New System.Drawing.Point(6, 15)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(143, 35)
        Me.D1.TabIndex = 9
        Me.D1.Value = New Date(9998, 1, 3, 0, 0, 0, 0)
        '
        'd2
        '
        Me.d2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.d2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.d2.Location = New System.Drawing.Point(6, 15)
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(143, 31)
        Me.d2.TabIndex = 9
        Me.d2.Value = New Date(9998, 11, 21, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Silver
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(108, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 17)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Sn"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(66, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 17)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Dk"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Bisque
        Me.GroupBox4.Controls.Add(Me.TextBox8)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.d2)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(4, 102)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(153, 90)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "KAPATMA ZAMANI"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(106, 66)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(25, 20)
        Me.TextBox8.TabIndex = 24
        Me.TextBox8.Text = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(105, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 17)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Sn"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(21, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 17)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Sa"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(64, 66)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(25, 20)
        Me.TextBox9.TabIndex = 23
        Me.TextBox9.Text = ""
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(22, 66)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(25, 20)
        Me.TextBox10.TabIndex = 22
        Me.TextBox10.Text = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Silver
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(63, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 17)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Dk"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox7)
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.D1)
        Me.GroupBox9.Controls.Add(Me.TextBox6)
        Me.GroupBox9.Controls.Add(Me.TextBox3)
        Me.GroupBox9.Controls.Add(Me.Label9)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(4, 7)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(153, 95)
        Me.GroupBox9.TabIndex = 22
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "AÇMA ZAMANI"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Bisque
        Me.GroupBox10.Controls.Add(Me.GroupBox4)
        Me.GroupBox10.Controls.Add(Me.GroupBox9)
        Me.GroupBox10.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox10.Location = New System.Drawing.Point(793, 62)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(162, 194)
        Me.GroupBox10.TabIndex = 23
        Me.GroupBox10.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(4, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(154, 288)
        Me.PictureBox3.TabIndex = 24
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(47, 233)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(41, 3)
        Me.PictureBox4.TabIndex = 25
        Me.PictureBox4.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Lime
        Me.Label5.Location = New System.Drawing.Point(43, 238)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 20)
        Me.Label5.TabIndex = 27
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Moccasin
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkRed
        Me.Label21.Location = New System.Drawing.Point(664, 394)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 14)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "99,9"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Moccasin
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkRed
        Me.Label22.Location = New System.Drawing.Point(664, 309)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 15)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "99,9"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Moccasin
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkRed
        Me.Label23.Location = New System.Drawing.Point(664, 198)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 15)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "99,9"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Moccasin
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkRed
        Me.Label24.Location = New System.Drawing.Point(664, 414)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 16)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "99,9"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(34, 222)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 3)
        Me.Label25.TabIndex = 32
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(746, 198)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 16)
        Me.Label15.TabIndex = 33
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(746, 309)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 33
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(747, 393)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 16)
        Me.Label28.TabIndex = 33
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(747, 416)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(28, 16)
        Me.Label29.TabIndex = 33
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.PictureBox4)
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Location = New System.Drawing.Point(793, 255)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(162, 314)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        '
        'axf
        '
        Me.axf.Location = New System.Drawing.Point(205, 568)
        Me.axf.Name = "axf"
        Me.axf.OcxState = CType(resources.GetObject("axf.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axf.Rows = 45
        Me.axf.Cols = 39
        Me.axf.Size = New System.Drawing.Size(536, 98)
        Me.axf.TabIndex = 35
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkRed
        Me.Label30.Location = New System.Drawing.Point(524, 152)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(102, 66)
        Me.Label30.TabIndex = 4
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(2, 17)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(42, 20)
        Me.TextBox13.TabIndex = 13
        Me.TextBox13.Text = ""
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(2, 47)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(42, 20)
        Me.TextBox14.TabIndex = 37
        Me.TextBox14.Text = ""
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.TextBox14)
        Me.GroupBox11.Controls.Add(Me.TextBox13)
        Me.GroupBox11.Location = New System.Drawing.Point(284, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(47, 78)
        Me.GroupBox11.TabIndex = 38
        Me.GroupBox11.TabStop = False
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(732, 177)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(40, 20)
        Me.TextBox15.TabIndex = 39
        Me.TextBox15.Text = ""
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(732, 288)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(41, 20)
        Me.TextBox16.TabIndex = 39
        Me.TextBox16.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(772, 177)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 20)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "cm"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.Location = New System.Drawing.Point(773, 288)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(23, 20)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "cm"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(207, 240)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(63, 73)
        Me.PictureBox5.TabIndex = 43
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(211, 490)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(50, 52)
        Me.PictureBox6.TabIndex = 44
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(514, 517)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(84, 84)
        Me.PictureBox7.TabIndex = 46
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(513, 521)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(83, 82)
        Me.PictureBox8.TabIndex = 47
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(683, 195)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(51, 23)
        Me.PictureBox9.TabIndex = 48
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(679, 302)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(59, 27)
        Me.PictureBox10.TabIndex = 49
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(680, 392)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(58, 23)
        Me.PictureBox11.TabIndex = 50
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(685, 416)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(50, 22)
        Me.PictureBox12.TabIndex = 51
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(322, 469)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(20, 1)
        Me.PictureBox13.TabIndex = 52
        Me.PictureBox13.TabStop = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(494, 151)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(163, 66)
        Me.Label32.TabIndex = 54
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Brown
        Me.Label34.Location = New System.Drawing.Point(189, 224)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 17)
        Me.Label34.TabIndex = 56
        Me.Label34.Text = "Isıtma Vanası"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Brown
        Me.Label35.Location = New System.Drawing.Point(593, 604)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 17)
        Me.Label35.TabIndex = 57
        Me.Label35.Text = "Dip Vanası"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Brown
        Me.Label36.Location = New System.Drawing.Point(193, 399)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(89, 17)
        Me.Label36.TabIndex = 58
        Me.Label36.Text = "Seviye -> Cm."
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(797, 550)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(154, 17)
        Me.Label37.TabIndex = 58
        Me.Label37.Text = "     Ortalama Sıcaklık"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.GroupBox12.Location = New System.Drawing.Point(460, 1)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(87, 43)
        Me.GroupBox12.TabIndex = 59
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Blend No:"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(9, 16)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(67, 20)
        Me.TextBox17.TabIndex = 0
        Me.TextBox17.Text = ""
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox13.Controls.Add(Me.TextBox18)
        Me.GroupBox13.Location = New System.Drawing.Point(600, 0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(87, 43)
        Me.GroupBox13.TabIndex = 60
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Quantity:"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(9, 16)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(67, 20)
        Me.TextBox18.TabIndex = 0
        Me.TextBox18.Text = "0"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rdbos)
        Me.GroupBox14.Controls.Add(Me.rddolum)
        Me.GroupBox14.Controls.Add(Me.rduretim)
        Me.GroupBox14.Location = New System.Drawing.Point(793, 568)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(162, 115)
        Me.GroupBox14.TabIndex = 62
        Me.GroupBox14.TabStop = False
        '
        'rdbos
        '
        Me.rdbos.BackColor = System.Drawing.Color.Aqua
        Me.rdbos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rdbos.Location = New System.Drawing.Point(20, 84)
        Me.rdbos.Name = "rdbos"
        Me.rdbos.Size = New System.Drawing.Size(122, 24)
        Me.rdbos.TabIndex = 2
        Me.rdbos.Text = "Boş"
        '
        'rddolum
        '
        Me.rddolum.BackColor = System.Drawing.Color.Red
        Me.rddolum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rddolum.Location = New System.Drawing.Point(20, 48)
        Me.rddolum.Name = "rddolum"
        Me.rddolum.Size = New System.Drawing.Size(122, 24)
        Me.rddolum.TabIndex = 1
        Me.rddolum.Text = "Dolumda"
        '
        'rduretim
        '
        Me.rduretim.BackColor = System.Drawing.Color.Lime
        Me.rduretim.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rduretim.Location = New System.Drawing.Point(21, 13)
        Me.rduretim.Name = "rduretim"
        Me.rduretim.Size = New System.Drawing.Size(122, 24)
        Me.rduretim.TabIndex = 0
        Me.rduretim.Text = "Üretimde"
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox15.Controls.Add(Me.Label39)
        Me.GroupBox15.Controls.Add(Me.TextBox25)
        Me.GroupBox15.Controls.Add(Me.Label38)
        Me.GroupBox15.Controls.Add(Me.TextBox19)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox15.Location = New System.Drawing.Point(165, 425)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(115, 65)
        Me.GroupBox15.TabIndex = 63
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Hava Vn. Dk"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(40, 40)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Geçen Dk."
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(9, 40)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(31, 22)
        Me.TextBox25.TabIndex = 2
        Me.TextBox25.Text = "0"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(40, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 16)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "İstenen Dk"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(9, 16)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(31, 22)
        Me.TextBox19.TabIndex = 0
        Me.TextBox19.Text = "0"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(179, 188)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(63, 20)
        Me.TextBox20.TabIndex = 64
        Me.TextBox20.Text = "bekle"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(142, 632)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(82, 20)
        Me.TextBox21.TabIndex = 65
        Me.TextBox21.Text = "0"
        '
        'PictureBox81
        '
        Me.PictureBox81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox81.Image = CType(resources.GetObject("PictureBox81.Image"), System.Drawing.Image)
        Me.PictureBox81.Location = New System.Drawing.Point(234, 626)
        Me.PictureBox81.Name = "PictureBox81"
        Me.PictureBox81.Size = New System.Drawing.Size(74, 77)
        Me.PictureBox81.TabIndex = 69
        Me.PictureBox81.TabStop = False
        Me.PictureBox81.Visible = False
        '
        'PictureBox82
        '
        Me.PictureBox82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox82.Image = CType(resources.GetObject("PictureBox82.Image"), System.Drawing.Image)
        Me.PictureBox82.Location = New System.Drawing.Point(153, 626)
        Me.PictureBox82.Name = "PictureBox82"
        Me.PictureBox82.Size = New System.Drawing.Size(74, 77)
        Me.PictureBox82.TabIndex = 70
        Me.PictureBox82.TabStop = False
        Me.PictureBox82.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(182, 177)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(97, 20)
        Me.TextBox22.TabIndex = 71
        Me.TextBox22.Text = "0"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(175, 181)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(62, 20)
        Me.TextBox23.TabIndex = 72
        Me.TextBox23.Text = "0"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(198, 191)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(56, 20)
        Me.TextBox24.TabIndex = 73
        Me.TextBox24.Text = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(260, 570)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 37)
        Me.Button1.TabIndex = 74
        Me.Button1.Text = "Hava vanası İkaz silme"
        '
        'axfkr
        '
        Me.axfkr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.axfkr.Location = New System.Drawing.Point(51, 252)
        Me.axfkr.Name = "axfkr"
        Me.axfkr.OcxState = CType(resources.GetObject("axfkr.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axfkr.Rows = 101
        Me.axfkr.Cols = 9
        Me.axfkr.Size = New System.Drawing.Size(800, 114)
        Me.axfkr.TabIndex = 21
        '
        'frmtank_detay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(970, 721)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox82)
        Me.Controls.Add(Me.PictureBox81)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.chkpt1)
        Me.Controls.Add(Me.chkpt2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.chkpt4)
        Me.Controls.Add(Me.chkpt3)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.axfkr)
        Me.Controls.Add(Me.axf)
        Me.Name = "frmtank_detay"
        Me.Text = "     Tank Detayı"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.axf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        CType(Me.axfkr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Rd_man As System.Windows.Forms.RadioButton
    Friend WithEvents Rd_oto As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents P_off As System.Windows.Forms.PictureBox
    Friend WithEvents P_on As System.Windows.Forms.PictureBox
    Friend WithEvents chkpt1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkpt2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkpt3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkpt4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents p_acik2 As System.Windows.Forms.PictureBox
    Friend WithEvents p_kapali2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents p_acik3 As System.Windows.Forms.PictureBox
    Friend WithEvents p_kapali3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox142 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox141 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox140 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox139 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox138 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox137 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox136 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox135 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox134 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox133 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox114 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox113 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox112 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox111 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox110 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox109 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox108 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox107 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox106 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox105 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox104 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox103 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox102 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox101 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox100 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox99 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox98 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox97 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox96 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox95 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox94 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox93 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox92 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox91 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox90 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox89 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox88 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox87 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox86 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox85 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox84 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox83 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox80 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox70 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox69 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox68 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox67 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox79 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox78 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox77 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox76 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox75 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox74 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox73 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox72 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox71 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox45 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton32 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton34 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton35 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton36 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton37 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton38 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton39 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton40 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton41 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton42 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton43 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents D1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents d2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents axf As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbos As System.Windows.Forms.RadioButton
    Friend WithEvents rddolum As System.Windows.Forms.RadioButton
    Friend WithEvents rduretim As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox81 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox82 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents axfkr As AxMSFlexGridLib.AxMSFlexGrid
End Class
