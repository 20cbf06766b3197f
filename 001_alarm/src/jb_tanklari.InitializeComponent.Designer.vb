Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.PictureBox271 = New System.Windows.Forms.PictureBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.PictureBox119 = New System.Windows.Forms.PictureBox
        Me.PictureBox120 = New System.Windows.Forms.PictureBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.PictureBox121 = New System.Windows.Forms.PictureBox
        Me.PictureBox122 = New System.Windows.Forms.PictureBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.Label208 = New System.Windows.Forms.Label
        Me.PictureBox123 = New System.Windows.Forms.PictureBox
        Me.PictureBox124 = New System.Windows.Forms.PictureBox
        Me.PictureBox125 = New System.Windows.Forms.PictureBox
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.PictureBox126 = New System.Windows.Forms.PictureBox
        Me.PictureBox127 = New System.Windows.Forms.PictureBox
        Me.Label209 = New System.Windows.Forms.Label
        Me.PictureBox128 = New System.Windows.Forms.PictureBox
        Me.PictureBox129 = New System.Windows.Forms.PictureBox
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.PictureBox270 = New System.Windows.Forms.PictureBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.PictureBox108 = New System.Windows.Forms.PictureBox
        Me.PictureBox109 = New System.Windows.Forms.PictureBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.PictureBox110 = New System.Windows.Forms.PictureBox
        Me.PictureBox111 = New System.Windows.Forms.PictureBox
        Me.Label189 = New System.Windows.Forms.Label
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.Label190 = New System.Windows.Forms.Label
        Me.PictureBox112 = New System.Windows.Forms.PictureBox
        Me.PictureBox113 = New System.Windows.Forms.PictureBox
        Me.PictureBox114 = New System.Windows.Forms.PictureBox
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.PictureBox115 = New System.Windows.Forms.PictureBox
        Me.PictureBox116 = New System.Windows.Forms.PictureBox
        Me.Label191 = New System.Windows.Forms.Label
        Me.PictureBox117 = New System.Windows.Forms.PictureBox
        Me.PictureBox118 = New System.Windows.Forms.PictureBox
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.PictureBox269 = New System.Windows.Forms.PictureBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.PictureBox97 = New System.Windows.Forms.PictureBox
        Me.PictureBox98 = New System.Windows.Forms.PictureBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.PictureBox99 = New System.Windows.Forms.PictureBox
        Me.PictureBox100 = New System.Windows.Forms.PictureBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.Label172 = New System.Windows.Forms.Label
        Me.PictureBox101 = New System.Windows.Forms.PictureBox
        Me.PictureBox102 = New System.Windows.Forms.PictureBox
        Me.PictureBox103 = New System.Windows.Forms.PictureBox
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.PictureBox104 = New System.Windows.Forms.PictureBox
        Me.PictureBox105 = New System.Windows.Forms.PictureBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.PictureBox106 = New System.Windows.Forms.PictureBox
        Me.PictureBox107 = New System.Windows.Forms.PictureBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.PictureBox272 = New System.Windows.Forms.PictureBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.PictureBox53 = New System.Windows.Forms.PictureBox
        Me.PictureBox54 = New System.Windows.Forms.PictureBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.PictureBox55 = New System.Windows.Forms.PictureBox
        Me.PictureBox56 = New System.Windows.Forms.PictureBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.PictureBox57 = New System.Windows.Forms.PictureBox
        Me.PictureBox58 = New System.Windows.Forms.PictureBox
        Me.PictureBox59 = New System.Windows.Forms.PictureBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.PictureBox60 = New System.Windows.Forms.PictureBox
        Me.PictureBox61 = New System.Windows.Forms.PictureBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.PictureBox62 = New System.Windows.Forms.PictureBox
        Me.PictureBox63 = New System.Windows.Forms.PictureBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.PictureBox268 = New System.Windows.Forms.PictureBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.PictureBox42 = New System.Windows.Forms.PictureBox
        Me.PictureBox43 = New System.Windows.Forms.PictureBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.PictureBox44 = New System.Windows.Forms.PictureBox
        Me.PictureBox45 = New System.Windows.Forms.PictureBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.PictureBox46 = New System.Windows.Forms.PictureBox
        Me.PictureBox47 = New System.Windows.Forms.PictureBox
        Me.PictureBox48 = New System.Windows.Forms.PictureBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.PictureBox49 = New System.Windows.Forms.PictureBox
        Me.PictureBox50 = New System.Windows.Forms.PictureBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.PictureBox51 = New System.Windows.Forms.PictureBox
        Me.PictureBox52 = New System.Windows.Forms.PictureBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.PictureBox267 = New System.Windows.Forms.PictureBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.PictureBox39 = New System.Windows.Forms.PictureBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.PictureBox41 = New System.Windows.Forms.PictureBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PictureBox266 = New System.Windows.Forms.PictureBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox265 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox264 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label301 = New System.Windows.Forms.Label
        Me.Label289 = New System.Windows.Forms.Label
        Me.PictureBox192 = New System.Windows.Forms.PictureBox
        Me.gr1off = New System.Windows.Forms.PictureBox
        Me.Label242 = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox193 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.PictureBox64 = New System.Windows.Forms.PictureBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.PictureBox65 = New System.Windows.Forms.PictureBox
        Me.PictureBox66 = New System.Windows.Forms.PictureBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.PictureBox67 = New System.Windows.Forms.PictureBox
        Me.PictureBox68 = New System.Windows.Forms.PictureBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.PictureBox69 = New System.Windows.Forms.PictureBox
        Me.PictureBox70 = New System.Windows.Forms.PictureBox
        Me.PictureBox71 = New System.Windows.Forms.PictureBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.PictureBox72 = New System.Windows.Forms.PictureBox
        Me.PictureBox73 = New System.Windows.Forms.PictureBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.PictureBox74 = New System.Windows.Forms.PictureBox
        Me.PictureBox75 = New System.Windows.Forms.PictureBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.PictureBox76 = New System.Windows.Forms.PictureBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.PictureBox77 = New System.Windows.Forms.PictureBox
        Me.PictureBox78 = New System.Windows.Forms.PictureBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.PictureBox79 = New System.Windows.Forms.PictureBox
        Me.PictureBox80 = New System.Windows.Forms.PictureBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.PictureBox81 = New System.Windows.Forms.PictureBox
        Me.PictureBox82 = New System.Windows.Forms.PictureBox
        Me.PictureBox83 = New System.Windows.Forms.PictureBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.PictureBox84 = New System.Windows.Forms.PictureBox
        Me.PictureBox85 = New System.Windows.Forms.PictureBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.PictureBox86 = New System.Windows.Forms.PictureBox
        Me.PictureBox87 = New System.Windows.Forms.PictureBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.PictureBox88 = New System.Windows.Forms.PictureBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.PictureBox89 = New System.Windows.Forms.PictureBox
        Me.PictureBox90 = New System.Windows.Forms.PictureBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.PictureBox91 = New System.Windows.Forms.PictureBox
        Me.PictureBox92 = New System.Windows.Forms.PictureBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Label154 = New System.Windows.Forms.Label
        Me.PictureBox93 = New System.Windows.Forms.PictureBox
        Me.PictureBox94 = New System.Windows.Forms.PictureBox
        Me.PictureBox95 = New System.Windows.Forms.PictureBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.PictureBox96 = New System.Windows.Forms.PictureBox
        Me.PictureBox130 = New System.Windows.Forms.PictureBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.PictureBox131 = New System.Windows.Forms.PictureBox
        Me.PictureBox132 = New System.Windows.Forms.PictureBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.PictureBox133 = New System.Windows.Forms.PictureBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.PictureBox134 = New System.Windows.Forms.PictureBox
        Me.PictureBox135 = New System.Windows.Forms.PictureBox
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.GroupBox50 = New System.Windows.Forms.GroupBox
        Me.PictureBox136 = New System.Windows.Forms.PictureBox
        Me.PictureBox137 = New System.Windows.Forms.PictureBox
        Me.Label225 = New System.Windows.Forms.Label
        Me.GroupBox51 = New System.Windows.Forms.GroupBox
        Me.Label226 = New System.Windows.Forms.Label
        Me.PictureBox138 = New System.Windows.Forms.PictureBox
        Me.PictureBox139 = New System.Windows.Forms.PictureBox
        Me.PictureBox140 = New System.Windows.Forms.PictureBox
        Me.GroupBox52 = New System.Windows.Forms.GroupBox
        Me.PictureBox141 = New System.Windows.Forms.PictureBox
        Me.PictureBox142 = New System.Windows.Forms.PictureBox
        Me.Label227 = New System.Windows.Forms.Label
        Me.PictureBox143 = New System.Windows.Forms.PictureBox
        Me.PictureBox144 = New System.Windows.Forms.PictureBox
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.GroupBox53 = New System.Windows.Forms.GroupBox
        Me.PictureBox145 = New System.Windows.Forms.PictureBox
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.PictureBox146 = New System.Windows.Forms.PictureBox
        Me.PictureBox147 = New System.Windows.Forms.PictureBox
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.GroupBox54 = New System.Windows.Forms.GroupBox
        Me.PictureBox148 = New System.Windows.Forms.PictureBox
        Me.PictureBox149 = New System.Windows.Forms.PictureBox
        Me.Label245 = New System.Windows.Forms.Label
        Me.GroupBox55 = New System.Windows.Forms.GroupBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.PictureBox150 = New System.Windows.Forms.PictureBox
        Me.PictureBox151 = New System.Windows.Forms.PictureBox
        Me.PictureBox152 = New System.Windows.Forms.PictureBox
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me.PictureBox153 = New System.Windows.Forms.PictureBox
        Me.PictureBox154 = New System.Windows.Forms.PictureBox
        Me.Label247 = New System.Windows.Forms.Label
        Me.PictureBox155 = New System.Windows.Forms.PictureBox
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.PictureBox156 = New System.Windows.Forms.PictureBox
        Me.GroupBox57 = New System.Windows.Forms.GroupBox
        Me.PictureBox157 = New System.Windows.Forms.PictureBox
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.PictureBox158 = New System.Windows.Forms.PictureBox
        Me.PictureBox159 = New System.Windows.Forms.PictureBox
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.PictureBox160 = New System.Windows.Forms.PictureBox
        Me.PictureBox161 = New System.Windows.Forms.PictureBox
        Me.Label263 = New System.Windows.Forms.Label
        Me.GroupBox59 = New System.Windows.Forms.GroupBox
        Me.Label264 = New System.Windows.Forms.Label
        Me.PictureBox162 = New System.Windows.Forms.PictureBox
        Me.PictureBox163 = New System.Windows.Forms.PictureBox
        Me.PictureBox164 = New System.Windows.Forms.PictureBox
        Me.GroupBox60 = New System.Windows.Forms.GroupBox
        Me.PictureBox165 = New System.Windows.Forms.PictureBox
        Me.PictureBox166 = New System.Windows.Forms.PictureBox
        Me.Label265 = New System.Windows.Forms.Label
        Me.PictureBox167 = New System.Windows.Forms.PictureBox
        Me.PictureBox168 = New System.Windows.Forms.PictureBox
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.GroupBox61 = New System.Windows.Forms.GroupBox
        Me.PictureBox169 = New System.Windows.Forms.PictureBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.PictureBox170 = New System.Windows.Forms.PictureBox
        Me.PictureBox171 = New System.Windows.Forms.PictureBox
        Me.Label272 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label275 = New System.Windows.Forms.Label
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.Label278 = New System.Windows.Forms.Label
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.GroupBox62 = New System.Windows.Forms.GroupBox
        Me.PictureBox172 = New System.Windows.Forms.PictureBox
        Me.PictureBox173 = New System.Windows.Forms.PictureBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.GroupBox63 = New System.Windows.Forms.GroupBox
        Me.Label282 = New System.Windows.Forms.Label
        Me.PictureBox174 = New System.Windows.Forms.PictureBox
        Me.PictureBox175 = New System.Windows.Forms.PictureBox
        Me.PictureBox176 = New System.Windows.Forms.PictureBox
        Me.GroupBox64 = New System.Windows.Forms.GroupBox
        Me.PictureBox177 = New System.Windows.Forms.PictureBox
        Me.PictureBox178 = New System.Windows.Forms.PictureBox
        Me.Label283 = New System.Windows.Forms.Label
        Me.PictureBox179 = New System.Windows.Forms.PictureBox
        Me.PictureBox180 = New System.Windows.Forms.PictureBox
        Me.Label284 = New System.Windows.Forms.Label
        Me.Label285 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.GroupBox65 = New System.Windows.Forms.GroupBox
        Me.PictureBox181 = New System.Windows.Forms.PictureBox
        Me.Label287 = New System.Windows.Forms.Label
        Me.Label288 = New System.Windows.Forms.Label
        Me.Label290 = New System.Windows.Forms.Label
        Me.PictureBox182 = New System.Windows.Forms.PictureBox
        Me.PictureBox183 = New System.Windows.Forms.PictureBox
        Me.Label291 = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.Label293 = New System.Windows.Forms.Label
        Me.Label294 = New System.Windows.Forms.Label
        Me.Label295 = New System.Windows.Forms.Label
        Me.Label296 = New System.Windows.Forms.Label
        Me.Label297 = New System.Windows.Forms.Label
        Me.Label298 = New System.Windows.Forms.Label
        Me.Label299 = New System.Windows.Forms.Label
        Me.GroupBox66 = New System.Windows.Forms.GroupBox
        Me.PictureBox184 = New System.Windows.Forms.PictureBox
        Me.PictureBox185 = New System.Windows.Forms.PictureBox
        Me.Label300 = New System.Windows.Forms.Label
        Me.GroupBox67 = New System.Windows.Forms.GroupBox
        Me.Label302 = New System.Windows.Forms.Label
        Me.PictureBox186 = New System.Windows.Forms.PictureBox
        Me.PictureBox187 = New System.Windows.Forms.PictureBox
        Me.PictureBox188 = New System.Windows.Forms.PictureBox
        Me.GroupBox68 = New System.Windows.Forms.GroupBox
        Me.PictureBox189 = New System.Windows.Forms.PictureBox
        Me.PictureBox190 = New System.Windows.Forms.PictureBox
        Me.Label303 = New System.Windows.Forms.Label
        Me.PictureBox191 = New System.Windows.Forms.PictureBox
        Me.PictureBox194 = New System.Windows.Forms.PictureBox
        Me.Label304 = New System.Windows.Forms.Label
        Me.Label305 = New System.Windows.Forms.Label
        Me.Label306 = New System.Windows.Forms.Label
        Me.GroupBox69 = New System.Windows.Forms.GroupBox
        Me.PictureBox195 = New System.Windows.Forms.PictureBox
        Me.Label307 = New System.Windows.Forms.Label
        Me.Label308 = New System.Windows.Forms.Label
        Me.Label309 = New System.Windows.Forms.Label
        Me.PictureBox196 = New System.Windows.Forms.PictureBox
        Me.PictureBox197 = New System.Windows.Forms.PictureBox
        Me.Label310 = New System.Windows.Forms.Label
        Me.Label311 = New System.Windows.Forms.Label
        Me.Label312 = New System.Windows.Forms.Label
        Me.Label313 = New System.Windows.Forms.Label
        Me.Label314 = New System.Windows.Forms.Label
        Me.Label315 = New System.Windows.Forms.Label
        Me.Label316 = New System.Windows.Forms.Label
        Me.Label317 = New System.Windows.Forms.Label
        Me.Label318 = New System.Windows.Forms.Label
        Me.GroupBox70 = New System.Windows.Forms.GroupBox
        Me.PictureBox198 = New System.Windows.Forms.PictureBox
        Me.PictureBox199 = New System.Windows.Forms.PictureBox
        Me.Label319 = New System.Windows.Forms.Label
        Me.GroupBox71 = New System.Windows.Forms.GroupBox
        Me.Label320 = New System.Windows.Forms.Label
        Me.PictureBox200 = New System.Windows.Forms.PictureBox
        Me.PictureBox201 = New System.Windows.Forms.PictureBox
        Me.PictureBox202 = New System.Windows.Forms.PictureBox
        Me.GroupBox72 = New System.Windows.Forms.GroupBox
        Me.PictureBox203 = New System.Windows.Forms.PictureBox
        Me.PictureBox204 = New System.Windows.Forms.PictureBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.PictureBox205 = New System.Windows.Forms.PictureBox
        Me.PictureBox206 = New System.Windows.Forms.PictureBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.Label323 = New System.Windows.Forms.Label
        Me.Label324 = New System.Windows.Forms.Label
        Me.GroupBox73 = New System.Windows.Forms.GroupBox
        Me.PictureBox207 = New System.Windows.Forms.PictureBox
        Me.Label325 = New System.Windows.Forms.Label
        Me.Label326 = New System.Windows.Forms.Label
        Me.Label327 = New System.Windows.Forms.Label
        Me.PictureBox208 = New System.Windows.Forms.PictureBox
        Me.PictureBox209 = New System.Windows.Forms.PictureBox
        Me.Label328 = New System.Windows.Forms.Label
        Me.Label329 = New System.Windows.Forms.Label
        Me.Label330 = New System.Windows.Forms.Label
        Me.Label331 = New System.Windows.Forms.Label
        Me.Label332 = New System.Windows.Forms.Label
        Me.Label333 = New System.Windows.Forms.Label
        Me.Label334 = New System.Windows.Forms.Label
        Me.Label335 = New System.Windows.Forms.Label
        Me.Label336 = New System.Windows.Forms.Label
        Me.GroupBox74 = New System.Windows.Forms.GroupBox
        Me.PictureBox210 = New System.Windows.Forms.PictureBox
        Me.PictureBox211 = New System.Windows.Forms.PictureBox
        Me.Label337 = New System.Windows.Forms.Label
        Me.GroupBox75 = New System.Windows.Forms.GroupBox
        Me.Label338 = New System.Windows.Forms.Label
        Me.PictureBox212 = New System.Windows.Forms.PictureBox
        Me.PictureBox213 = New System.Windows.Forms.PictureBox
        Me.PictureBox214 = New System.Windows.Forms.PictureBox
        Me.GroupBox76 = New System.Windows.Forms.GroupBox
        Me.PictureBox215 = New System.Windows.Forms.PictureBox
        Me.PictureBox216 = New System.Windows.Forms.PictureBox
        Me.Label339 = New System.Windows.Forms.Label
        Me.PictureBox217 = New System.Windows.Forms.PictureBox
        Me.PictureBox218 = New System.Windows.Forms.PictureBox
        Me.Label340 = New System.Windows.Forms.Label
        Me.Label341 = New System.Windows.Forms.Label
        Me.Label342 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.GroupBox72.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.Color.Tan
        Me.GroupBox45.Controls.Add(Me.PictureBox271)
        Me.GroupBox45.Controls.Add(Me.Label195)
        Me.GroupBox45.Controls.Add(Me.Label196)
        Me.GroupBox45.Controls.Add(Me.Label197)
        Me.GroupBox45.Controls.Add(Me.PictureBox119)
        Me.GroupBox45.Controls.Add(Me.PictureBox120)
        Me.GroupBox45.Controls.Add(Me.Label198)
        Me.GroupBox45.Controls.Add(Me.Label199)
        Me.GroupBox45.Controls.Add(Me.Label200)
        Me.GroupBox45.Controls.Add(Me.Label201)
        Me.GroupBox45.Controls.Add(Me.Label202)
        Me.GroupBox45.Controls.Add(Me.Label203)
        Me.GroupBox45.Controls.Add(Me.Label204)
        Me.GroupBox45.Controls.Add(Me.Label205)
        Me.GroupBox45.Controls.Add(Me.Label206)
        Me.GroupBox45.Controls.Add(Me.GroupBox46)
        Me.GroupBox45.Controls.Add(Me.GroupBox47)
        Me.GroupBox45.Controls.Add(Me.GroupBox48)
        Me.GroupBox45.Controls.Add(Me.PictureBox128)
        Me.GroupBox45.Controls.Add(Me.PictureBox129)
        Me.GroupBox45.Controls.Add(Me.Label210)
        Me.GroupBox45.Controls.Add(Me.Label211)
        Me.GroupBox45.Controls.Add(Me.Label212)
        Me.GroupBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox45.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox45.Location = New System.Drawing.Point(243, 236)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox45.TabIndex = 43
        Me.GroupBox45.TabStop = False
        '
        'PictureBox271
        '
        Me.PictureBox271.Image = CType(resources.GetObject("PictureBox271.Image"), System.Drawing.Image)
        Me.PictureBox271.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox271.Name = "PictureBox271"
        Me.PictureBox271.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox271.TabIndex = 54
        Me.PictureBox271.TabStop = False
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Tan
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Red
        Me.Label195.Location = New System.Drawing.Point(70, 19)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(34, 12)
        Me.Label195.TabIndex = 33
        Me.Label195.Text = "00,0"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.Tan
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.DarkRed
        Me.Label196.Location = New System.Drawing.Point(107, 19)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(48, 12)
        Me.Label196.TabIndex = 32
        Me.Label196.Text = "İstenilen"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label197
        '
        Me.Label197.Location = New System.Drawing.Point(1, 1)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(238, 12)
        Me.Label197.TabIndex = 31
        '
        'PictureBox119
        '
        Me.PictureBox119.Image = CType(resources.GetObject("PictureBox119.Image"), System.Drawing.Image)
        Me.PictureBox119.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox119.Name = "PictureBox119"
        Me.PictureBox119.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox119.TabIndex = 30
        Me.PictureBox119.TabStop = False
        '
        'PictureBox120
        '
        Me.PictureBox120.BackColor = System.Drawing.Color.Red
        Me.PictureBox120.Image = CType(resources.GetObject("PictureBox120.Image"), System.Drawing.Image)
        Me.PictureBox120.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox120.Name = "PictureBox120"
        Me.PictureBox120.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox120.TabIndex = 0
        Me.PictureBox120.TabStop = False
        '
        'Label198
        '
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.Red
        Me.Label198.Location = New System.Drawing.Point(44, 97)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(158, 11)
        Me.Label198.TabIndex = 29
        Me.Label198.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label199
        '
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Lime
        Me.Label199.Location = New System.Drawing.Point(44, 80)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(160, 12)
        Me.Label199.TabIndex = 28
        Me.Label199.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.Color.Tan
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.DarkRed
        Me.Label200.Location = New System.Drawing.Point(2, 18)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(66, 12)
        Me.Label200.TabIndex = 1
        Me.Label200.Text = "Ort Sıcaklık:"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label201
        '
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label201.Location = New System.Drawing.Point(2, 36)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(46, 12)
        Me.Label201.TabIndex = 2
        Me.Label201.Text = "Seviye:"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label202.Location = New System.Drawing.Point(86, 37)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(20, 9)
        Me.Label202.TabIndex = 3
        Me.Label202.Text = "cm"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label203
        '
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label203.Location = New System.Drawing.Point(107, 370)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(34, 11)
        Me.Label203.TabIndex = 4
        Me.Label203.Text = "Isıtma"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label204
        '
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label204.Location = New System.Drawing.Point(115, 38)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(41, 9)
        Me.Label204.TabIndex = 3
        Me.Label204.Text = " Kütle:"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label205
        '
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label205.Location = New System.Drawing.Point(193, 38)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(23, 9)
        Me.Label205.TabIndex = 3
        Me.Label205.Text = "ton"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label206.Location = New System.Drawing.Point(2, 98)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(37, 11)
        Me.Label206.TabIndex = 5
        Me.Label206.Text = "Isıtma"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.PictureBox121)
        Me.GroupBox46.Controls.Add(Me.PictureBox122)
        Me.GroupBox46.Controls.Add(Me.Label207)
        Me.GroupBox46.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox46.TabIndex = 28
        Me.GroupBox46.TabStop = False
        '
        'PictureBox121
        '
        Me.PictureBox121.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox121.Image = CType(resources.GetObject("PictureBox121.Image"), System.Drawing.Image)
        Me.PictureBox121.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox121.Name = "PictureBox121"
        Me.PictureBox121.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox121.TabIndex = 27
        Me.PictureBox121.TabStop = False
        '
        'PictureBox122
        '
        Me.PictureBox122.BackColor = System.Drawing.Color.Red
        Me.PictureBox122.Image = CType(resources.GetObject("PictureBox122.Image"), System.Drawing.Image)
        Me.PictureBox122.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox122.Name = "PictureBox122"
        Me.PictureBox122.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox122.TabIndex = 0
        Me.PictureBox122.TabStop = False
        '
        'Label207
        '
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label207.Location = New System.Drawing.Point(2, 12)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(51, 12)
        Me.Label207.TabIndex = 5
        Me.Label207.Text = "Hava Vn."
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.Label208)
        Me.GroupBox47.Controls.Add(Me.PictureBox123)
        Me.GroupBox47.Controls.Add(Me.PictureBox124)
        Me.GroupBox47.Controls.Add(Me.PictureBox125)
        Me.GroupBox47.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox47.TabIndex = 28
        Me.GroupBox47.TabStop = False
        '
        'Label208
        '
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub
End Class
