Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))

        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox35.Controls.Add(Me.Label154)
        Me.GroupBox35.Controls.Add(Me.PictureBox93)
        Me.GroupBox35.Controls.Add(Me.PictureBox94)
        Me.GroupBox35.Controls.Add(Me.PictureBox95)
        Me.GroupBox35.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox35.TabIndex = 28
        Me.GroupBox35.TabStop = False
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label154.Location = New System.Drawing.Point(2, 10)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(33, 14)
        Me.Label154.TabIndex = 4
        Me.Label154.Text = "Dip V"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox93.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox93.Image = CType(resources.GetObject("PictureBox93.Image"), System.Drawing.Image)
        Me.PictureBox93.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox93.Name = "PictureBox93"
        Me.PictureBox93.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox93.TabIndex = 27
        Me.PictureBox93.TabStop = False
        Me.PictureBox94.BackColor = System.Drawing.Color.Red
        Me.PictureBox94.Image = CType(resources.GetObject("PictureBox94.Image"), System.Drawing.Image)
        Me.PictureBox94.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox94.Name = "PictureBox94"
        Me.PictureBox94.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox94.TabIndex = 0
        Me.PictureBox94.TabStop = False
        Me.PictureBox95.BackColor = System.Drawing.Color.Red
        Me.PictureBox95.Image = CType(resources.GetObject("PictureBox95.Image"), System.Drawing.Image)
        Me.PictureBox95.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox95.Name = "PictureBox95"
        Me.PictureBox95.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox95.TabIndex = 28
        Me.PictureBox95.TabStop = False
        Me.GroupBox36.Controls.Add(Me.PictureBox96)
        Me.GroupBox36.Controls.Add(Me.PictureBox130)
        Me.GroupBox36.Controls.Add(Me.Label155)
        Me.GroupBox36.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox36.TabIndex = 28
        Me.GroupBox36.TabStop = False
        Me.PictureBox96.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox96.Image = CType(resources.GetObject("PictureBox96.Image"), System.Drawing.Image)
        Me.PictureBox96.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox96.Name = "PictureBox96"
        Me.PictureBox96.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox96.TabIndex = 27
        Me.PictureBox96.TabStop = False
        Me.PictureBox130.BackColor = System.Drawing.Color.Red
        Me.PictureBox130.Image = CType(resources.GetObject("PictureBox130.Image"), System.Drawing.Image)
        Me.PictureBox130.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox130.Name = "PictureBox130"
        Me.PictureBox130.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox130.TabIndex = 28
        Me.PictureBox130.TabStop = False
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label155.Location = New System.Drawing.Point(2, 10)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(39, 14)
        Me.Label155.TabIndex = 5
        Me.Label155.Text = "Buh.V"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox131.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox131.Image = CType(resources.GetObject("PictureBox131.Image"), System.Drawing.Image)
        Me.PictureBox131.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox131.Name = "PictureBox131"
        Me.PictureBox131.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox131.TabIndex = 24
        Me.PictureBox131.TabStop = False
        Me.PictureBox132.Image = CType(resources.GetObject("PictureBox132.Image"), System.Drawing.Image)
        Me.PictureBox132.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox132.Name = "PictureBox132"
        Me.PictureBox132.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox132.TabIndex = 30
        Me.PictureBox132.TabStop = False
        Me.Label156.BackColor = System.Drawing.Color.Tan
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Red
        Me.Label156.Location = New System.Drawing.Point(156, 19)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(21, 12)
        Me.Label156.TabIndex = 34
        Me.Label156.Text = "00"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label157.BackColor = System.Drawing.Color.Tan
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Blue
        Me.Label157.Location = New System.Drawing.Point(48, 37)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(34, 12)
        Me.Label157.TabIndex = 34
        Me.Label157.Text = "0000"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label158.BackColor = System.Drawing.Color.Tan
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Blue
        Me.Label158.Location = New System.Drawing.Point(157, 37)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(34, 12)
        Me.Label158.TabIndex = 35
        Me.Label158.Text = "0000"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox49.BackColor = System.Drawing.Color.Tan
        Me.GroupBox49.Controls.Add(Me.PictureBox133)
        Me.GroupBox49.Controls.Add(Me.Label213)
        Me.GroupBox49.Controls.Add(Me.Label214)
        Me.GroupBox49.Controls.Add(Me.Label215)
        Me.GroupBox49.Controls.Add(Me.PictureBox134)
        Me.GroupBox49.Controls.Add(Me.PictureBox135)
        Me.GroupBox49.Controls.Add(Me.Label216)
        Me.GroupBox49.Controls.Add(Me.Label217)
        Me.GroupBox49.Controls.Add(Me.Label218)
        Me.GroupBox49.Controls.Add(Me.Label219)
        Me.GroupBox49.Controls.Add(Me.Label220)
        Me.GroupBox49.Controls.Add(Me.Label221)
        Me.GroupBox49.Controls.Add(Me.Label222)
        Me.GroupBox49.Controls.Add(Me.Label223)
        Me.GroupBox49.Controls.Add(Me.Label224)
        Me.GroupBox49.Controls.Add(Me.GroupBox50)
        Me.GroupBox49.Controls.Add(Me.GroupBox51)
        Me.GroupBox49.Controls.Add(Me.GroupBox52)
        Me.GroupBox49.Controls.Add(Me.PictureBox143)
        Me.GroupBox49.Controls.Add(Me.PictureBox144)
        Me.GroupBox49.Controls.Add(Me.Label228)
        Me.GroupBox49.Controls.Add(Me.Label229)
        Me.GroupBox49.Controls.Add(Me.Label230)
        Me.GroupBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox49.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox49.Location = New System.Drawing.Point(483, 4)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox49.TabIndex = 37
        Me.GroupBox49.TabStop = False
        Me.PictureBox133.Image = CType(resources.GetObject("PictureBox133.Image"), System.Drawing.Image)
        Me.PictureBox133.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox133.Name = "PictureBox133"
        Me.PictureBox133.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox133.TabIndex = 54
        Me.PictureBox133.TabStop = False
        Me.Label213.BackColor = System.Drawing.Color.Tan
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.Red
        Me.Label213.Location = New System.Drawing.Point(70, 19)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(34, 12)
        Me.Label213.TabIndex = 33
        Me.Label213.Text = "00,0"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label214.BackColor = System.Drawing.Color.Tan
        Me.Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label214.ForeColor = System.Drawing.Color.DarkRed
        Me.Label214.Location = New System.Drawing.Point(107, 19)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(48, 12)
        Me.Label214.TabIndex = 32
        Me.Label214.Text = "İstenilen"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label215.Location = New System.Drawing.Point(1, 1)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(238, 12)
        Me.Label215.TabIndex = 31
        Me.PictureBox134.Image = CType(resources.GetObject("PictureBox134.Image"), System.Drawing.Image)
        Me.PictureBox134.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox134.Name = "PictureBox134"
        Me.PictureBox134.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox134.TabIndex = 30
        Me.PictureBox134.TabStop = False
        Me.PictureBox135.BackColor = System.Drawing.Color.Red
        Me.PictureBox135.Image = CType(resources.GetObject("PictureBox135.Image"), System.Drawing.Image)
        Me.PictureBox135.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox135.Name = "PictureBox135"
        Me.PictureBox135.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox135.TabIndex = 0
        Me.PictureBox135.TabStop = False
        Me.Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.Red
        Me.Label216.Location = New System.Drawing.Point(44, 97)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(158, 11)
        Me.Label216.TabIndex = 29
        Me.Label216.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label217.ForeColor = System.Drawing.Color.Lime
        Me.Label217.Location = New System.Drawing.Point(44, 80)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(160, 12)
        Me.Label217.TabIndex = 28
        Me.Label217.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label218.BackColor = System.Drawing.Color.Tan
        Me.Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.DarkRed
        Me.Label218.Location = New System.Drawing.Point(2, 18)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(66, 12)
        Me.Label218.TabIndex = 1
        Me.Label218.Text = "Ort Sıcaklık:"
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label219.Location = New System.Drawing.Point(2, 36)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(46, 12)
        Me.Label219.TabIndex = 2
        Me.Label219.Text = "Seviye:"
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label220.Location = New System.Drawing.Point(86, 37)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(20, 9)
        Me.Label220.TabIndex = 3
        Me.Label220.Text = "cm"
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label221.Location = New System.Drawing.Point(107, 370)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(34, 11)
        Me.Label221.TabIndex = 4
        Me.Label221.Text = "Isıtma"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label222.Location = New System.Drawing.Point(115, 38)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(41, 9)
        Me.Label222.TabIndex = 3
        Me.Label222.Text = "  Kütle:"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label223.Location = New System.Drawing.Point(193, 38)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(23, 9)
        Me.Label223.TabIndex = 3
        Me.Label223.Text = "ton"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label224.Location = New System.Drawing.Point(2, 98)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(37, 11)
        Me.Label224.TabIndex = 5
        Me.Label224.Text = "Isıtma"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox50.Controls.Add(Me.PictureBox136)
        Me.GroupBox50.Controls.Add(Me.PictureBox137)
        Me.GroupBox50.Controls.Add(Me.Label225)
        Me.GroupBox50.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox50.TabIndex = 28
        Me.GroupBox50.TabStop = False
        Me.PictureBox136.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox136.Image = CType(resources.GetObject("PictureBox136.Image"), System.Drawing.Image)
        Me.PictureBox136.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox136.Name = "PictureBox136"
        Me.PictureBox136.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox136.TabIndex = 27
        Me.PictureBox136.TabStop = False
        Me.PictureBox137.BackColor = System.Drawing.Color.Red
        Me.PictureBox137.Image = CType(resources.GetObject("PictureBox137.Image"), System.Drawing.Image)
        Me.PictureBox137.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox137.Name = "PictureBox137"
        Me.PictureBox137.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox137.TabIndex = 0
        Me.PictureBox137.TabStop = False
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label225.Location = New System.Drawing.Point(2, 12)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(51, 12)
        Me.Label225.TabIndex = 5
        Me.Label225.Text = "Hava Vn."
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox51.Controls.Add(Me.Label226)
        Me.GroupBox51.Controls.Add(Me.PictureBox138)
        Me.GroupBox51.Controls.Add(Me.PictureBox139)
        Me.GroupBox51.Controls.Add(Me.PictureBox140)
        Me.GroupBox51.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox51.TabIndex = 28
        Me.GroupBox51.TabStop = False
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label226.Location = New System.Drawing.Point(2, 10)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(33, 14)
        Me.Label226.TabIndex = 4
        Me.Label226.Text = "Dip V"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox138.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox138.Image = CType(resources.GetObject("PictureBox138.Image"), System.Drawing.Image)
        Me.PictureBox138.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox138.Name = "PictureBox138"
        Me.PictureBox138.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox138.TabIndex = 27
        Me.PictureBox138.TabStop = False
        Me.PictureBox139.BackColor = System.Drawing.Color.Red
        Me.PictureBox139.Image = CType(resources.GetObject("PictureBox139.Image"), System.Drawing.Image)
        Me.PictureBox139.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox139.Name = "PictureBox139"
        Me.PictureBox139.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox139.TabIndex = 0
        Me.PictureBox139.TabStop = False
        Me.PictureBox140.BackColor = System.Drawing.Color.Red
        Me.PictureBox140.Image = CType(resources.GetObject("PictureBox140.Image"), System.Drawing.Image)
        Me.PictureBox140.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox140.Name = "PictureBox140"
        Me.PictureBox140.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox140.TabIndex = 28
        Me.PictureBox140.TabStop = False
        Me.GroupBox52.Controls.Add(Me.PictureBox141)
        Me.GroupBox52.Controls.Add(Me.PictureBox142)
        Me.GroupBox52.Controls.Add(Me.Label227)
        Me.GroupBox52.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox52.TabIndex = 28
        Me.GroupBox52.TabStop = False
        Me.PictureBox141.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox141.Image = CType(resources.GetObject("PictureBox141.Image"), System.Drawing.Image)
        Me.PictureBox141.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox141.Name = "PictureBox141"
        Me.PictureBox141.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox141.TabIndex = 27
        Me.PictureBox141.TabStop = False
        Me.PictureBox142.BackColor = System.Drawing.Color.Red
        Me.PictureBox142.Image = CType(resources.GetObject("PictureBox142.Image"), System.Drawing.Image)
        Me.PictureBox142.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox142.Name = "PictureBox142"
        Me.PictureBox142.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox142.TabIndex = 28
        Me.PictureBox142.TabStop = False
        Me.Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label227.Location = New System.Drawing.Point(2, 10)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(39, 14)
        Me.Label227.TabIndex = 5
        Me.Label227.Text = "Buh.V"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox143.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox143.Image = CType(resources.GetObject("PictureBox143.Image"), System.Drawing.Image)
        Me.PictureBox143.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox143.Name = "PictureBox143"
        Me.PictureBox143.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox143.TabIndex = 24
        Me.PictureBox143.TabStop = False
        Me.PictureBox144.Image = CType(resources.GetObject("PictureBox144.Image"), System.Drawing.Image)
        Me.PictureBox144.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox144.Name = "PictureBox144"
        Me.PictureBox144.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox144.TabIndex = 30
        Me.PictureBox144.TabStop = False
        Me.Label228.BackColor = System.Drawing.Color.Tan
        Me.Label228.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label228.ForeColor = System.Drawing.Color.Red
        Me.Label228.Location = New System.Drawing.Point(156, 19)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(21, 12)
        Me.Label228.TabIndex = 34
        Me.Label228.Text = "00"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label229.BackColor = System.Drawing.Color.Tan
        Me.Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label229.ForeColor = System.Drawing.Color.Blue
        Me.Label229.Location = New System.Drawing.Point(48, 37)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(34, 12)
        Me.Label229.TabIndex = 34
        Me.Label229.Text = "0000"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label230.BackColor = System.Drawing.Color.Tan
        Me.Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.Blue
        Me.Label230.Location = New System.Drawing.Point(157, 37)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(34, 12)
        Me.Label230.TabIndex = 35
        Me.Label230.Text = "0000"
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox53.BackColor = System.Drawing.Color.Tan
        Me.GroupBox53.Controls.Add(Me.PictureBox145)
        Me.GroupBox53.Controls.Add(Me.Label231)
        Me.GroupBox53.Controls.Add(Me.Label232)
        Me.GroupBox53.Controls.Add(Me.Label233)
        Me.GroupBox53.Controls.Add(Me.PictureBox146)
        Me.GroupBox53.Controls.Add(Me.PictureBox147)
        Me.GroupBox53.Controls.Add(Me.Label234)
        Me.GroupBox53.Controls.Add(Me.Label235)
        Me.GroupBox53.Controls.Add(Me.Label236)
        Me.GroupBox53.Controls.Add(Me.Label237)
        Me.GroupBox53.Controls.Add(Me.Label238)
        Me.GroupBox53.Controls.Add(Me.Label239)
        Me.GroupBox53.Controls.Add(Me.Label240)
        Me.GroupBox53.Controls.Add(Me.Label243)
        Me.GroupBox53.Controls.Add(Me.Label244)
        Me.GroupBox53.Controls.Add(Me.GroupBox54)
        Me.GroupBox53.Controls.Add(Me.GroupBox55)
        Me.GroupBox53.Controls.Add(Me.GroupBox56)
        Me.GroupBox53.Controls.Add(Me.PictureBox155)
        Me.GroupBox53.Controls.Add(Me.Label248)
        Me.GroupBox53.Controls.Add(Me.Label249)
        Me.GroupBox53.Controls.Add(Me.Label250)
        Me.GroupBox53.Controls.Add(Me.PictureBox156)
        Me.GroupBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox53.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox53.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox53.TabIndex = 35
        Me.GroupBox53.TabStop = False
        Me.PictureBox145.Image = CType(resources.GetObject("PictureBox145.Image"), System.Drawing.Image)
        Me.PictureBox145.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox145.Name = "PictureBox145"
        Me.PictureBox145.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox145.TabIndex = 53
        Me.PictureBox145.TabStop = False
        Me.Label231.BackColor = System.Drawing.Color.Tan
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label231.ForeColor = System.Drawing.Color.Red
        Me.Label231.Location = New System.Drawing.Point(70, 19)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(34, 12)
        Me.Label231.TabIndex = 33
        Me.Label231.Text = "00,0"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label232.BackColor = System.Drawing.Color.Tan
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label232.ForeColor = System.Drawing.Color.DarkRed
        Me.Label232.Location = New System.Drawing.Point(107, 19)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(48, 12)
        Me.Label232.TabIndex = 32
        Me.Label232.Text = "İstenilen"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label233.Location = New System.Drawing.Point(1, 1)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(238, 12)
        Me.Label233.TabIndex = 31
        Me.PictureBox146.Image = CType(resources.GetObject("PictureBox146.Image"), System.Drawing.Image)
        Me.PictureBox146.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox146.Name = "PictureBox146"
        Me.PictureBox146.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox146.TabIndex = 30
        Me.PictureBox146.TabStop = False
        Me.PictureBox147.BackColor = System.Drawing.Color.Red
        Me.PictureBox147.Image = CType(resources.GetObject("PictureBox147.Image"), System.Drawing.Image)
        Me.PictureBox147.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox147.Name = "PictureBox147"
        Me.PictureBox147.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox147.TabIndex = 0
        Me.PictureBox147.TabStop = False
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label234.ForeColor = System.Drawing.Color.Red
        Me.Label234.Location = New System.Drawing.Point(44, 97)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(158, 11)
        Me.Label234.TabIndex = 29
        Me.Label234.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label235.ForeColor = System.Drawing.Color.Lime
        Me.Label235.Location = New System.Drawing.Point(44, 80)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(160, 12)
        Me.Label235.TabIndex = 28
        Me.Label235.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label236.BackColor = System.Drawing.Color.Tan
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label236.ForeColor = System.Drawing.Color.DarkRed
        Me.Label236.Location = New System.Drawing.Point(2, 18)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(66, 12)
        Me.Label236.TabIndex = 1
        Me.Label236.Text = "Ort Sıcaklık:"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label237.Location = New System.Drawing.Point(2, 36)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(46, 12)
        Me.Label237.TabIndex = 2
        Me.Label237.Text = "Seviye:"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label238.Location = New System.Drawing.Point(86, 37)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(20, 9)
        Me.Label238.TabIndex = 3
        Me.Label238.Text = "cm"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label239.Location = New System.Drawing.Point(107, 370)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(34, 11)
        Me.Label239.TabIndex = 4
        Me.Label239.Text = "Isıtma"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label240.Location = New System.Drawing.Point(115, 38)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(41, 9)
        Me.Label240.TabIndex = 3
        Me.Label240.Text = " Kütle:"
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label243.Location = New System.Drawing.Point(193, 38)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(30, 9)
        Me.Label243.TabIndex = 3
        Me.Label243.Text = "ton"
        Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label244.Location = New System.Drawing.Point(2, 98)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(37, 11)
        Me.Label244.TabIndex = 5
        Me.Label244.Text = "Isıtma"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox54.Controls.Add(Me.PictureBox148)
        Me.GroupBox54.Controls.Add(Me.PictureBox149)
        Me.GroupBox54.Controls.Add(Me.Label245)
        Me.GroupBox54.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox54.TabIndex = 28
        Me.GroupBox54.TabStop = False
        Me.PictureBox148.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox148.Image = CType(resources.GetObject("PictureBox148.Image"), System.Drawing.Image)
        Me.PictureBox148.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox148.Name = "PictureBox148"
        Me.PictureBox148.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox148.TabIndex = 27
        Me.PictureBox148.TabStop = False
        Me.PictureBox149.BackColor = System.Drawing.Color.Red
        Me.PictureBox149.Image = CType(resources.GetObject("PictureBox149.Image"), System.Drawing.Image)
        Me.PictureBox149.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox149.Name = "PictureBox149"
        Me.PictureBox149.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox149.TabIndex = 0
        Me.PictureBox149.TabStop = False
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label245.Location = New System.Drawing.Point(2, 12)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(51, 12)
        Me.Label245.TabIndex = 5
        Me.Label245.Text = "Hava Vn."
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox55.Controls.Add(Me.Label246)
        Me.GroupBox55.Controls.Add(Me.PictureBox150)
        Me.GroupBox55.Controls.Add(Me.PictureBox151)
        Me.GroupBox55.Controls.Add(Me.PictureBox152)
        Me.GroupBox55.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox55.TabIndex = 28
        Me.GroupBox55.TabStop = False
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label246.Location = New System.Drawing.Point(2, 10)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(33, 14)
        Me.Label246.TabIndex = 4
        Me.Label246.Text = "Dip V"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox150.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox150.Image = CType(resources.GetObject("PictureBox150.Image"), System.Drawing.Image)
        Me.PictureBox150.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox150.Name = "PictureBox150"
        Me.PictureBox150.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox150.TabIndex = 27
        Me.PictureBox150.TabStop = False
        Me.PictureBox151.BackColor = System.Drawing.Color.Red
        Me.PictureBox151.Image = CType(resources.GetObject("PictureBox151.Image"), System.Drawing.Image)
        Me.PictureBox151.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox151.Name = "PictureBox151"
        Me.PictureBox151.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox151.TabIndex = 0
        Me.PictureBox151.TabStop = False
        Me.PictureBox152.BackColor = System.Drawing.Color.Red
        Me.PictureBox152.Image = CType(resources.GetObject("PictureBox152.Image"), System.Drawing.Image)
        Me.PictureBox152.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox152.Name = "PictureBox152"
        Me.PictureBox152.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox152.TabIndex = 28
        Me.PictureBox152.TabStop = False
        Me.GroupBox56.Controls.Add(Me.PictureBox153)
        Me.GroupBox56.Controls.Add(Me.PictureBox154)
        Me.GroupBox56.Controls.Add(Me.Label247)
        Me.GroupBox56.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox56.TabIndex = 28
        Me.GroupBox56.TabStop = False
        Me.PictureBox153.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox153.Image = CType(resources.GetObject("PictureBox153.Image"), System.Drawing.Image)
        Me.PictureBox153.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox153.Name = "PictureBox153"
        Me.PictureBox153.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox153.TabIndex = 27
        Me.PictureBox153.TabStop = False

    End Sub

#End Region

End Class
