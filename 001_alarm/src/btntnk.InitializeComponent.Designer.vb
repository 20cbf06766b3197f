Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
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
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.PictureBox276 = New System.Windows.Forms.PictureBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.PictureBox64 = New System.Windows.Forms.PictureBox
        Me.PictureBox65 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox66 = New System.Windows.Forms.PictureBox
        Me.PictureBox67 = New System.Windows.Forms.PictureBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.PictureBox68 = New System.Windows.Forms.PictureBox
        Me.PictureBox69 = New System.Windows.Forms.PictureBox
        Me.PictureBox70 = New System.Windows.Forms.PictureBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.PictureBox71 = New System.Windows.Forms.PictureBox
        Me.PictureBox72 = New System.Windows.Forms.PictureBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.PictureBox73 = New System.Windows.Forms.PictureBox
        Me.PictureBox74 = New System.Windows.Forms.PictureBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.PictureBox280 = New System.Windows.Forms.PictureBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.PictureBox75 = New System.Windows.Forms.PictureBox
        Me.PictureBox76 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox77 = New System.Windows.Forms.PictureBox
        Me.PictureBox78 = New System.Windows.Forms.PictureBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.PictureBox79 = New System.Windows.Forms.PictureBox
        Me.PictureBox80 = New System.Windows.Forms.PictureBox
        Me.PictureBox81 = New System.Windows.Forms.PictureBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.PictureBox82 = New System.Windows.Forms.PictureBox
        Me.PictureBox83 = New System.Windows.Forms.PictureBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.PictureBox84 = New System.Windows.Forms.PictureBox
        Me.PictureBox85 = New System.Windows.Forms.PictureBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.PictureBox284 = New System.Windows.Forms.PictureBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.PictureBox86 = New System.Windows.Forms.PictureBox
        Me.PictureBox87 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox88 = New System.Windows.Forms.PictureBox
        Me.PictureBox89 = New System.Windows.Forms.PictureBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Label154 = New System.Windows.Forms.Label
        Me.PictureBox90 = New System.Windows.Forms.PictureBox
        Me.PictureBox91 = New System.Windows.Forms.PictureBox
        Me.PictureBox92 = New System.Windows.Forms.PictureBox
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.PictureBox93 = New System.Windows.Forms.PictureBox
        Me.PictureBox94 = New System.Windows.Forms.PictureBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.PictureBox95 = New System.Windows.Forms.PictureBox
        Me.PictureBox96 = New System.Windows.Forms.PictureBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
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
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.PictureBox273 = New System.Windows.Forms.PictureBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.PictureBox130 = New System.Windows.Forms.PictureBox
        Me.PictureBox131 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox132 = New System.Windows.Forms.PictureBox
        Me.PictureBox133 = New System.Windows.Forms.PictureBox
        Me.Label225 = New System.Windows.Forms.Label
        Me.GroupBox51 = New System.Windows.Forms.GroupBox
        Me.Label226 = New System.Windows.Forms.Label
        Me.PictureBox134 = New System.Windows.Forms.PictureBox
        Me.PictureBox135 = New System.Windows.Forms.PictureBox
        Me.PictureBox136 = New System.Windows.Forms.PictureBox
        Me.GroupBox52 = New System.Windows.Forms.GroupBox
        Me.PictureBox137 = New System.Windows.Forms.PictureBox
        Me.PictureBox138 = New System.Windows.Forms.PictureBox
        Me.Label227 = New System.Windows.Forms.Label
        Me.PictureBox139 = New System.Windows.Forms.PictureBox
        Me.PictureBox140 = New System.Windows.Forms.PictureBox
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.GroupBox53 = New System.Windows.Forms.GroupBox
        Me.PictureBox274 = New System.Windows.Forms.PictureBox
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.PictureBox141 = New System.Windows.Forms.PictureBox
        Me.PictureBox142 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox143 = New System.Windows.Forms.PictureBox
        Me.PictureBox144 = New System.Windows.Forms.PictureBox
        Me.Label245 = New System.Windows.Forms.Label
        Me.GroupBox55 = New System.Windows.Forms.GroupBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.PictureBox145 = New System.Windows.Forms.PictureBox
        Me.PictureBox146 = New System.Windows.Forms.PictureBox
        Me.PictureBox147 = New System.Windows.Forms.PictureBox
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me.PictureBox148 = New System.Windows.Forms.PictureBox
        Me.PictureBox149 = New System.Windows.Forms.PictureBox
        Me.Label247 = New System.Windows.Forms.Label
        Me.PictureBox150 = New System.Windows.Forms.PictureBox
        Me.PictureBox151 = New System.Windows.Forms.PictureBox
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.GroupBox57 = New System.Windows.Forms.GroupBox
        Me.PictureBox275 = New System.Windows.Forms.PictureBox
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.PictureBox152 = New System.Windows.Forms.PictureBox
        Me.PictureBox153 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox154 = New System.Windows.Forms.PictureBox
        Me.PictureBox155 = New System.Windows.Forms.PictureBox
        Me.Label263 = New System.Windows.Forms.Label
        Me.GroupBox59 = New System.Windows.Forms.GroupBox
        Me.Label264 = New System.Windows.Forms.Label
        Me.PictureBox156 = New System.Windows.Forms.PictureBox
        Me.PictureBox157 = New System.Windows.Forms.PictureBox
        Me.PictureBox158 = New System.Windows.Forms.PictureBox
        Me.GroupBox60 = New System.Windows.Forms.GroupBox
        Me.PictureBox159 = New System.Windows.Forms.PictureBox
        Me.PictureBox160 = New System.Windows.Forms.PictureBox
        Me.Label265 = New System.Windows.Forms.Label
        Me.PictureBox161 = New System.Windows.Forms.PictureBox
        Me.PictureBox162 = New System.Windows.Forms.PictureBox
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.GroupBox61 = New System.Windows.Forms.GroupBox
        Me.PictureBox277 = New System.Windows.Forms.PictureBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.PictureBox163 = New System.Windows.Forms.PictureBox
        Me.PictureBox164 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox165 = New System.Windows.Forms.PictureBox
        Me.PictureBox166 = New System.Windows.Forms.PictureBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.GroupBox63 = New System.Windows.Forms.GroupBox
        Me.Label282 = New System.Windows.Forms.Label
        Me.PictureBox167 = New System.Windows.Forms.PictureBox
        Me.PictureBox168 = New System.Windows.Forms.PictureBox
        Me.PictureBox169 = New System.Windows.Forms.PictureBox
        Me.GroupBox64 = New System.Windows.Forms.GroupBox
        Me.PictureBox170 = New System.Windows.Forms.PictureBox
        Me.PictureBox171 = New System.Windows.Forms.PictureBox
        Me.Label283 = New System.Windows.Forms.Label
        Me.PictureBox172 = New System.Windows.Forms.PictureBox
        Me.PictureBox173 = New System.Windows.Forms.PictureBox
        Me.Label284 = New System.Windows.Forms.Label
        Me.Label285 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.GroupBox65 = New System.Windows.Forms.GroupBox
        Me.PictureBox278 = New System.Windows.Forms.PictureBox
        Me.Label287 = New System.Windows.Forms.Label
        Me.Label288 = New System.Windows.Forms.Label
        Me.Label290 = New System.Windows.Forms.Label
        Me.PictureBox174 = New System.Windows.Forms.PictureBox
        Me.PictureBox175 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox176 = New System.Windows.Forms.PictureBox
        Me.PictureBox177 = New System.Windows.Forms.PictureBox
        Me.Label300 = New System.Windows.Forms.Label
        Me.GroupBox67 = New System.Windows.Forms.GroupBox
        Me.Label302 = New System.Windows.Forms.Label
        Me.PictureBox178 = New System.Windows.Forms.PictureBox
        Me.PictureBox179 = New System.Windows.Forms.PictureBox
        Me.PictureBox180 = New System.Windows.Forms.PictureBox
        Me.GroupBox68 = New System.Windows.Forms.GroupBox
        Me.PictureBox181 = New System.Windows.Forms.PictureBox
        Me.PictureBox182 = New System.Windows.Forms.PictureBox
        Me.Label303 = New System.Windows.Forms.Label
        Me.PictureBox183 = New System.Windows.Forms.PictureBox
        Me.PictureBox184 = New System.Windows.Forms.PictureBox
        Me.Label304 = New System.Windows.Forms.Label
        Me.Label305 = New System.Windows.Forms.Label
        Me.Label306 = New System.Windows.Forms.Label
        Me.GroupBox69 = New System.Windows.Forms.GroupBox
        Me.PictureBox279 = New System.Windows.Forms.PictureBox
        Me.Label307 = New System.Windows.Forms.Label
        Me.Label308 = New System.Windows.Forms.Label
        Me.Label309 = New System.Windows.Forms.Label
        Me.PictureBox185 = New System.Windows.Forms.PictureBox
        Me.PictureBox186 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox187 = New System.Windows.Forms.PictureBox
        Me.PictureBox188 = New System.Windows.Forms.PictureBox
        Me.Label319 = New System.Windows.Forms.Label
        Me.GroupBox71 = New System.Windows.Forms.GroupBox
        Me.Label320 = New System.Windows.Forms.Label
        Me.PictureBox189 = New System.Windows.Forms.PictureBox
        Me.PictureBox190 = New System.Windows.Forms.PictureBox
        Me.PictureBox191 = New System.Windows.Forms.PictureBox
        Me.GroupBox72 = New System.Windows.Forms.GroupBox
        Me.PictureBox194 = New System.Windows.Forms.PictureBox
        Me.PictureBox195 = New System.Windows.Forms.PictureBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.PictureBox196 = New System.Windows.Forms.PictureBox
        Me.PictureBox197 = New System.Windows.Forms.PictureBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.Label323 = New System.Windows.Forms.Label
        Me.Label324 = New System.Windows.Forms.Label
        Me.GroupBox73 = New System.Windows.Forms.GroupBox
        Me.PictureBox281 = New System.Windows.Forms.PictureBox
        Me.Label325 = New System.Windows.Forms.Label
        Me.Label326 = New System.Windows.Forms.Label
        Me.Label327 = New System.Windows.Forms.Label
        Me.PictureBox198 = New System.Windows.Forms.PictureBox
        Me.PictureBox199 = New System.Windows.Forms.PictureBox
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
        Me.PictureBox200 = New System.Windows.Forms.PictureBox
        Me.PictureBox201 = New System.Windows.Forms.PictureBox
        Me.Label337 = New System.Windows.Forms.Label
        Me.GroupBox75 = New System.Windows.Forms.GroupBox
        Me.Label338 = New System.Windows.Forms.Label
        Me.PictureBox202 = New System.Windows.Forms.PictureBox
        Me.PictureBox203 = New System.Windows.Forms.PictureBox
        Me.PictureBox204 = New System.Windows.Forms.PictureBox
        Me.GroupBox76 = New System.Windows.Forms.GroupBox
        Me.PictureBox205 = New System.Windows.Forms.PictureBox
        Me.PictureBox206 = New System.Windows.Forms.PictureBox
        Me.Label339 = New System.Windows.Forms.Label
        Me.PictureBox207 = New System.Windows.Forms.PictureBox
        Me.PictureBox208 = New System.Windows.Forms.PictureBox
        Me.Label340 = New System.Windows.Forms.Label
        Me.Label341 = New System.Windows.Forms.Label
        Me.Label342 = New System.Windows.Forms.Label
        Me.GroupBox77 = New System.Windows.Forms.GroupBox
        Me.PictureBox282 = New System.Windows.Forms.PictureBox
        Me.Label343 = New System.Windows.Forms.Label
        Me.Label344 = New System.Windows.Forms.Label
        Me.Label345 = New System.Windows.Forms.Label
        Me.PictureBox209 = New System.Windows.Forms.PictureBox
        Me.PictureBox210 = New System.Windows.Forms.PictureBox
        Me.Label346 = New System.Windows.Forms.Label
        Me.Label347 = New System.Windows.Forms.Label
        Me.Label348 = New System.Windows.Forms.Label
        Me.Label349 = New System.Windows.Forms.Label
        Me.Label350 = New System.Windows.Forms.Label
        Me.Label351 = New System.Windows.Forms.Label
        Me.Label352 = New System.Windows.Forms.Label
        Me.Label353 = New System.Windows.Forms.Label
        Me.Label354 = New System.Windows.Forms.Label
        Me.GroupBox78 = New System.Windows.Forms.GroupBox
        Me.PictureBox211 = New System.Windows.Forms.PictureBox
        Me.PictureBox212 = New System.Windows.Forms.PictureBox
        Me.Label355 = New System.Windows.Forms.Label
        Me.GroupBox79 = New System.Windows.Forms.GroupBox
        Me.Label356 = New System.Windows.Forms.Label
        Me.PictureBox213 = New System.Windows.Forms.PictureBox
        Me.PictureBox214 = New System.Windows.Forms.PictureBox
        Me.PictureBox215 = New System.Windows.Forms.PictureBox
        Me.GroupBox80 = New System.Windows.Forms.GroupBox
        Me.PictureBox216 = New System.Windows.Forms.PictureBox
        Me.PictureBox217 = New System.Windows.Forms.PictureBox
        Me.Label357 = New System.Windows.Forms.Label
        Me.PictureBox218 = New System.Windows.Forms.PictureBox
        Me.PictureBox219 = New System.Windows.Forms.PictureBox
        Me.Label358 = New System.Windows.Forms.Label
        Me.Label359 = New System.Windows.Forms.Label
        Me.Label360 = New System.Windows.Forms.Label
        Me.GroupBox81 = New System.Windows.Forms.GroupBox
        Me.PictureBox283 = New System.Windows.Forms.PictureBox
        Me.Label361 = New System.Windows.Forms.Label
        Me.Label362 = New System.Windows.Forms.Label
        Me.Label363 = New System.Windows.Forms.Label
        Me.PictureBox220 = New System.Windows.Forms.PictureBox
        Me.PictureBox221 = New System.Windows.Forms.PictureBox
        Me.Label364 = New System.Windows.Forms.Label
        Me.Label365 = New System.Windows.Forms.Label
        Me.Label366 = New System.Windows.Forms.Label
        Me.Label367 = New System.Windows.Forms.Label
        Me.Label368 = New System.Windows.Forms.Label
        Me.Label369 = New System.Windows.Forms.Label
        Me.Label370 = New System.Windows.Forms.Label
        Me.Label371 = New System.Windows.Forms.Label
        Me.Label372 = New System.Windows.Forms.Label
        Me.GroupBox82 = New System.Windows.Forms.GroupBox
        Me.PictureBox222 = New System.Windows.Forms.PictureBox
        Me.PictureBox223 = New System.Windows.Forms.PictureBox
        Me.Label373 = New System.Windows.Forms.Label
        Me.GroupBox83 = New System.Windows.Forms.GroupBox
        Me.Label374 = New System.Windows.Forms.Label
        Me.PictureBox224 = New System.Windows.Forms.PictureBox
        Me.PictureBox225 = New System.Windows.Forms.PictureBox
        Me.PictureBox226 = New System.Windows.Forms.PictureBox
        Me.GroupBox84 = New System.Windows.Forms.GroupBox
        Me.PictureBox227 = New System.Windows.Forms.PictureBox
        Me.PictureBox228 = New System.Windows.Forms.PictureBox
        Me.Label375 = New System.Windows.Forms.Label
        Me.PictureBox229 = New System.Windows.Forms.PictureBox
        Me.PictureBox230 = New System.Windows.Forms.PictureBox
        Me.Label376 = New System.Windows.Forms.Label
        Me.Label377 = New System.Windows.Forms.Label
        Me.Label378 = New System.Windows.Forms.Label
        Me.GroupBox85 = New System.Windows.Forms.GroupBox
        Me.PictureBox285 = New System.Windows.Forms.PictureBox
        Me.Label379 = New System.Windows.Forms.Label
        Me.Label380 = New System.Windows.Forms.Label
        Me.Label381 = New System.Windows.Forms.Label
        Me.PictureBox231 = New System.Windows.Forms.PictureBox
        Me.PictureBox232 = New System.Windows.Forms.PictureBox
        Me.Label382 = New System.Windows.Forms.Label
        Me.Label383 = New System.Windows.Forms.Label
        Me.Label384 = New System.Windows.Forms.Label
        Me.Label385 = New System.Windows.Forms.Label
        Me.Label386 = New System.Windows.Forms.Label
        Me.Label387 = New System.Windows.Forms.Label
        Me.Label388 = New System.Windows.Forms.Label
        Me.Label389 = New System.Windows.Forms.Label
        Me.Label390 = New System.Windows.Forms.Label
        Me.GroupBox86 = New System.Windows.Forms.GroupBox
        Me.PictureBox233 = New System.Windows.Forms.PictureBox
        Me.PictureBox234 = New System.Windows.Forms.PictureBox
        Me.Label391 = New System.Windows.Forms.Label
        Me.GroupBox87 = New System.Windows.Forms.GroupBox
        Me.Label392 = New System.Windows.Forms.Label
        Me.PictureBox235 = New System.Windows.Forms.PictureBox
        Me.PictureBox236 = New System.Windows.Forms.PictureBox
        Me.PictureBox237 = New System.Windows.Forms.PictureBox
        Me.GroupBox88 = New System.Windows.Forms.GroupBox
        Me.PictureBox238 = New System.Windows.Forms.PictureBox
        Me.PictureBox239 = New System.Windows.Forms.PictureBox
        Me.Label393 = New System.Windows.Forms.Label
        Me.PictureBox240 = New System.Windows.Forms.PictureBox
        Me.PictureBox241 = New System.Windows.Forms.PictureBox
        Me.Label394 = New System.Windows.Forms.Label
        Me.Label395 = New System.Windows.Forms.Label
        Me.Label396 = New System.Windows.Forms.Label
        Me.GroupBox89 = New System.Windows.Forms.GroupBox
        Me.PictureBox286 = New System.Windows.Forms.PictureBox
        Me.Label397 = New System.Windows.Forms.Label
        Me.Label398 = New System.Windows.Forms.Label
        Me.Label399 = New System.Windows.Forms.Label
        Me.PictureBox242 = New System.Windows.Forms.PictureBox
        Me.PictureBox243 = New System.Windows.Forms.PictureBox
        Me.Label400 = New System.Windows.Forms.Label
        Me.Label401 = New System.Windows.Forms.Label
        Me.Label402 = New System.Windows.Forms.Label
        Me.Label403 = New System.Windows.Forms.Label
        Me.Label404 = New System.Windows.Forms.Label
        Me.Label405 = New System.Windows.Forms.Label
        Me.Label406 = New System.Windows.Forms.Label
        Me.Label407 = New System.Windows.Forms.Label
        Me.Label408 = New System.Windows.Forms.Label
        Me.GroupBox90 = New System.Windows.Forms.GroupBox
        Me.PictureBox244 = New System.Windows.Forms.PictureBox
        Me.PictureBox245 = New System.Windows.Forms.PictureBox
        Me.Label409 = New System.Windows.Forms.Label
        Me.GroupBox91 = New System.Windows.Forms.GroupBox
        Me.Label410 = New System.Windows.Forms.Label
        Me.PictureBox246 = New System.Windows.Forms.PictureBox
        Me.PictureBox247 = New System.Windows.Forms.PictureBox
        Me.PictureBox248 = New System.Windows.Forms.PictureBox
        Me.GroupBox92 = New System.Windows.Forms.GroupBox
        Me.PictureBox249 = New System.Windows.Forms.PictureBox
        Me.PictureBox250 = New System.Windows.Forms.PictureBox
        Me.Label411 = New System.Windows.Forms.Label
        Me.PictureBox251 = New System.Windows.Forms.PictureBox
        Me.PictureBox252 = New System.Windows.Forms.PictureBox
        Me.Label412 = New System.Windows.Forms.Label
        Me.Label413 = New System.Windows.Forms.Label
        Me.Label414 = New System.Windows.Forms.Label
        Me.GroupBox93 = New System.Windows.Forms.GroupBox
        Me.PictureBox287 = New System.Windows.Forms.PictureBox
        Me.Label415 = New System.Windows.Forms.Label
        Me.Label416 = New System.Windows.Forms.Label
        Me.Label417 = New System.Windows.Forms.Label
        Me.PictureBox253 = New System.Windows.Forms.PictureBox
        Me.PictureBox254 = New System.Windows.Forms.PictureBox
        Me.Label418 = New System.Windows.Forms.Label
        Me.Label419 = New System.Windows.Forms.Label
        Me.Label420 = New System.Windows.Forms.Label
        Me.Label421 = New System.Windows.Forms.Label
        Me.Label422 = New System.Windows.Forms.Label
        Me.Label423 = New System.Windows.Forms.Label
        Me.Label424 = New System.Windows.Forms.Label
        Me.Label425 = New System.Windows.Forms.Label
        Me.Label426 = New System.Windows.Forms.Label
        Me.GroupBox94 = New System.Windows.Forms.GroupBox
        Me.PictureBox255 = New System.Windows.Forms.PictureBox
        Me.PictureBox256 = New System.Windows.Forms.PictureBox
        Me.Label427 = New System.Windows.Forms.Label
        Me.GroupBox95 = New System.Windows.Forms.GroupBox
        Me.Label428 = New System.Windows.Forms.Label
        Me.PictureBox257 = New System.Windows.Forms.PictureBox
        Me.PictureBox258 = New System.Windows.Forms.PictureBox
        Me.PictureBox259 = New System.Windows.Forms.PictureBox
        Me.GroupBox96 = New System.Windows.Forms.GroupBox
        Me.PictureBox260 = New System.Windows.Forms.PictureBox
        Me.PictureBox261 = New System.Windows.Forms.PictureBox
        Me.Label429 = New System.Windows.Forms.Label
        Me.PictureBox262 = New System.Windows.Forms.PictureBox
        Me.PictureBox263 = New System.Windows.Forms.PictureBox
        Me.Label430 = New System.Windows.Forms.Label
        Me.Label431 = New System.Windows.Forms.Label
        Me.Label432 = New System.Windows.Forms.Label
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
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
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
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
        Me.GroupBox77.SuspendLayout()
        Me.GroupBox78.SuspendLayout()
        Me.GroupBox79.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        Me.GroupBox82.SuspendLayout()
        Me.GroupBox83.SuspendLayout()
        Me.GroupBox84.SuspendLayout()
        Me.GroupBox85.SuspendLayout()
        Me.GroupBox86.SuspendLayout()
        Me.GroupBox87.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        Me.GroupBox89.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        Me.GroupBox93.SuspendLayout()
        Me.GroupBox94.SuspendLayout()
        Me.GroupBox95.SuspendLayout()
        Me.GroupBox96.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Tan
        Me.GroupBox3.Controls.Add(Me.PictureBox264)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label301)
        Me.GroupBox3.Controls.Add(Me.Label289)
        Me.GroupBox3.Controls.Add(Me.PictureBox192)
        Me.GroupBox3.Controls.Add(Me.gr1off)
        Me.GroupBox3.Controls.Add(Me.Label242)
        Me.GroupBox3.Controls.Add(Me.Label241)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.GroupBox25)
        Me.GroupBox3.Controls.Add(Me.GroupBox8)
        Me.GroupBox3.Controls.Add(Me.GroupBox9)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.PictureBox193)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        '
        'PictureBox264
        '
        Me.PictureBox264.Image = CType(resources.GetObject("PictureBox264.Image"), System.Drawing.Image)
        Me.PictureBox264.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox264.Name = "PictureBox264"
        Me.PictureBox264.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox264.TabIndex = 53
        Me.PictureBox264.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Tan
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(70, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 12)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "00,0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label301
        '
        Me.Label301.BackColor = System.Drawing.Color.Tan
        Me.Label301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label301.ForeColor = System.Drawing.Color.DarkRed
        Me.Label301.Location = New System.Drawing.Point(107, 19)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(48, 12)
        Me.Label301.TabIndex = 32
        Me.Label301.Text = "İstenilen"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label289
        '
        Me.Label289.Location = New System.Drawing.Point(1, 1)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(238, 12)
        Me.Label289.TabIndex = 31
        '
        'PictureBox192
        '
        Me.PictureBox192.Image = CType(resources.GetObject("PictureBox192.Image"), System.Drawing.Image)
        Me.PictureBox192.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox192.Name = "PictureBox192"
        Me.PictureBox192.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox192.TabIndex = 30
        Me.PictureBox192.TabStop = False
        '
        'gr1off
        '
        Me.gr1off.BackColor = System.Drawing.Color.Red
        Me.gr1off.Image = CType(resources.GetObject("gr1off.Image"), System.Drawing.Image)
        Me.gr1off.Location = New System.Drawing.Point(3, 53)
        Me.gr1off.Name = "gr1off"
        Me.gr1off.Size = New System.Drawing.Size(28, 44)
        Me.gr1off.TabIndex = 0
        Me.gr1off.TabStop = False
        '
        'Label242
        '
        Me.Label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label242.ForeColor = System.Drawing.Color.Red
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
        Me.InitializeComponentPart12()

    End Sub

End Class
