Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class btntnk
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Label200.Text = "Ort Sıcaklık:"
        Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label201.Location = New System.Drawing.Point(2, 36)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(46, 12)
        Label201.TabIndex = 2
        Label201.Text = "Seviye:"
        Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label202.Location = New System.Drawing.Point(86, 37)
        Label202.Name = "Label202"
        Label202.Size = New System.Drawing.Size(20, 9)
        Label202.TabIndex = 3
        Label202.Text = "cm"
        Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label203.Location = New System.Drawing.Point(107, 370)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(34, 11)
        Label203.TabIndex = 4
        Label203.Text = "Isıtma"
        Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label204.Location = New System.Drawing.Point(115, 38)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(41, 9)
        Label204.TabIndex = 3
        Label204.Text = " Kütle:"
        Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label205.Location = New System.Drawing.Point(193, 38)
        Label205.Name = "Label205"
        Label205.Size = New System.Drawing.Size(23, 9)
        Label205.TabIndex = 3
        Label205.Text = "ton"
        Label205.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label206.Location = New System.Drawing.Point(2, 98)
        Label206.Name = "Label206"
        Label206.Size = New System.Drawing.Size(37, 11)
        Label206.TabIndex = 5
        Label206.Text = "Isıtma"
        Label206.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox46.Controls.Add((PictureBox121))
        GroupBox46.Controls.Add((PictureBox122))
        GroupBox46.Controls.Add((Label207))
        GroupBox46.Location = New System.Drawing.Point(31, 48)
        GroupBox46.Name = "GroupBox46"
        GroupBox46.Size = New System.Drawing.Size(77, 30)
        GroupBox46.TabIndex = 28
        GroupBox46.TabStop = False
        PictureBox121.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox121.Image = CType(resources.GetObject("PictureBox121.Image"), System.Drawing.Image)
        PictureBox121.Location = New System.Drawing.Point(49, 5)
        PictureBox121.Name = "PictureBox121"
        PictureBox121.Size = New System.Drawing.Size(27, 25)
        PictureBox121.TabIndex = 27
        PictureBox121.TabStop = False
        PictureBox122.BackColor = System.Drawing.Color.Red
        PictureBox122.Image = CType(resources.GetObject("PictureBox122.Image"), System.Drawing.Image)
        PictureBox122.Location = New System.Drawing.Point(49, 5)
        PictureBox122.Name = "PictureBox122"
        PictureBox122.Size = New System.Drawing.Size(27, 25)
        PictureBox122.TabIndex = 0
        PictureBox122.TabStop = False
        Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label207.Location = New System.Drawing.Point(2, 12)
        Label207.Name = "Label207"
        Label207.Size = New System.Drawing.Size(51, 12)
        Label207.TabIndex = 5
        Label207.Text = "Hava Vn."
        Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox47.Controls.Add((Label208))
        GroupBox47.Controls.Add((PictureBox123))
        GroupBox47.Controls.Add((PictureBox124))
        GroupBox47.Controls.Add((PictureBox125))
        GroupBox47.Location = New System.Drawing.Point(108, 48)
        GroupBox47.Name = "GroupBox47"
        GroupBox47.Size = New System.Drawing.Size(67, 30)
        GroupBox47.TabIndex = 28
        GroupBox47.TabStop = False
        Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label208.Location = New System.Drawing.Point(2, 10)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(33, 14)
        Label208.TabIndex = 4
        Label208.Text = "Dip V"
        Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PictureBox123.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox123.Image = CType(resources.GetObject("PictureBox123.Image"), System.Drawing.Image)
        PictureBox123.Location = New System.Drawing.Point(39, 5)
        PictureBox123.Name = "PictureBox123"
        PictureBox123.Size = New System.Drawing.Size(27, 25)
        PictureBox123.TabIndex = 27
        PictureBox123.TabStop = False
        PictureBox124.BackColor = System.Drawing.Color.Red
        PictureBox124.Image = CType(resources.GetObject("PictureBox124.Image"), System.Drawing.Image)
        PictureBox124.Location = New System.Drawing.Point(39, 5)
        PictureBox124.Name = "PictureBox124"
        PictureBox124.Size = New System.Drawing.Size(27, 25)
        PictureBox124.TabIndex = 0
        PictureBox124.TabStop = False
        PictureBox125.BackColor = System.Drawing.Color.Red
        PictureBox125.Image = CType(resources.GetObject("PictureBox125.Image"), System.Drawing.Image)
        PictureBox125.Location = New System.Drawing.Point(39, 5)
        PictureBox125.Name = "PictureBox125"
        PictureBox125.Size = New System.Drawing.Size(27, 25)
        PictureBox125.TabIndex = 28
        PictureBox125.TabStop = False
        GroupBox48.Controls.Add((PictureBox126))
        GroupBox48.Controls.Add((PictureBox127))
        GroupBox48.Controls.Add((Label209))
        GroupBox48.Location = New System.Drawing.Point(175, 48)
        GroupBox48.Name = "GroupBox48"
        GroupBox48.Size = New System.Drawing.Size(64, 30)
        GroupBox48.TabIndex = 28
        GroupBox48.TabStop = False
        PictureBox126.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox126.Image = CType(resources.GetObject("PictureBox126.Image"), System.Drawing.Image)
        PictureBox126.Location = New System.Drawing.Point(35, 5)
        PictureBox126.Name = "PictureBox126"
        PictureBox126.Size = New System.Drawing.Size(27, 25)
        PictureBox126.TabIndex = 27
        PictureBox126.TabStop = False
        PictureBox127.BackColor = System.Drawing.Color.Red
        PictureBox127.Image = CType(resources.GetObject("PictureBox127.Image"), System.Drawing.Image)
        PictureBox127.Location = New System.Drawing.Point(35, 5)
        PictureBox127.Name = "PictureBox127"
        PictureBox127.Size = New System.Drawing.Size(27, 25)
        PictureBox127.TabIndex = 28
        PictureBox127.TabStop = False
        Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label209.Location = New System.Drawing.Point(2, 10)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(39, 14)
        Label209.TabIndex = 5
        Label209.Text = "Buh.V"
        Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PictureBox128.BackColor = System.Drawing.Color.IndianRed
        PictureBox128.Image = CType(resources.GetObject("PictureBox128.Image"), System.Drawing.Image)
        PictureBox128.Location = New System.Drawing.Point(3, 53)
        PictureBox128.Name = "PictureBox128"
        PictureBox128.Size = New System.Drawing.Size(27, 44)
        PictureBox128.TabIndex = 24
        PictureBox128.TabStop = False
        PictureBox129.Image = CType(resources.GetObject("PictureBox129.Image"), System.Drawing.Image)
        PictureBox129.Location = New System.Drawing.Point(218, 14)
        PictureBox129.Name = "PictureBox129"
        PictureBox129.Size = New System.Drawing.Size(16, 19)
        PictureBox129.TabIndex = 30
        PictureBox129.TabStop = False
        Label210.BackColor = System.Drawing.Color.Tan
        Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label210.ForeColor = System.Drawing.Color.Red
        Label210.Location = New System.Drawing.Point(156, 19)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(21, 12)
        Label210.TabIndex = 34
        Label210.Text = "00"
        Label210.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label211.BackColor = System.Drawing.Color.Tan
        Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label211.ForeColor = System.Drawing.Color.Blue
        Label211.Location = New System.Drawing.Point(48, 37)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(34, 12)
        Label211.TabIndex = 34
        Label211.Text = "0000"
        Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label212.BackColor = System.Drawing.Color.Tan
        Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label212.ForeColor = System.Drawing.Color.Blue
        Label212.Location = New System.Drawing.Point(157, 37)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(34, 12)
        Label212.TabIndex = 35
        Label212.Text = "0000"
        Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox49.BackColor = System.Drawing.Color.Tan
        GroupBox49.Controls.Add((PictureBox273))
        GroupBox49.Controls.Add((Label213))
        GroupBox49.Controls.Add((Label214))
        GroupBox49.Controls.Add((Label215))
        GroupBox49.Controls.Add((PictureBox130))
        GroupBox49.Controls.Add((PictureBox131))
        GroupBox49.Controls.Add((Label216))
        GroupBox49.Controls.Add((Label217))
        GroupBox49.Controls.Add((Label218))
        GroupBox49.Controls.Add((Label219))
        GroupBox49.Controls.Add((Label220))
        GroupBox49.Controls.Add((Label221))
        GroupBox49.Controls.Add((Label222))
        GroupBox49.Controls.Add((Label223))
        GroupBox49.Controls.Add((Label224))
        GroupBox49.Controls.Add((GroupBox50))
        GroupBox49.Controls.Add((GroupBox51))
        GroupBox49.Controls.Add((GroupBox52))
        GroupBox49.Controls.Add((PictureBox139))
        GroupBox49.Controls.Add((PictureBox140))
        GroupBox49.Controls.Add((Label228))
        GroupBox49.Controls.Add((Label229))
        GroupBox49.Controls.Add((Label230))
        GroupBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        GroupBox49.ForeColor = System.Drawing.Color.DarkBlue
        GroupBox49.Location = New System.Drawing.Point(240, 230)
        GroupBox49.Name = "GroupBox49"
        GroupBox49.Size = New System.Drawing.Size(241, 115)
        GroupBox49.TabIndex = 35
        GroupBox49.TabStop = False
        PictureBox273.Image = CType(resources.GetObject("PictureBox273.Image"), System.Drawing.Image)
        PictureBox273.Location = New System.Drawing.Point(3, 48)
        PictureBox273.Name = "PictureBox273"
        PictureBox273.Size = New System.Drawing.Size(234, 5)
        PictureBox273.TabIndex = 54
        PictureBox273.TabStop = False
        Label213.BackColor = System.Drawing.Color.Tan
        Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label213.ForeColor = System.Drawing.Color.Red
        Label213.Location = New System.Drawing.Point(70, 19)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(34, 12)
        Label213.TabIndex = 33
        Label213.Text = "00,0"
        Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label214.BackColor = System.Drawing.Color.Tan
        Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label214.ForeColor = System.Drawing.Color.DarkRed
        Label214.Location = New System.Drawing.Point(107, 19)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(48, 12)
        Label214.TabIndex = 32
        Label214.Text = "İstenilen"
        Label214.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label215.Location = New System.Drawing.Point(1, 1)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(238, 12)
        Label215.TabIndex = 31
        PictureBox130.Image = CType(resources.GetObject("PictureBox130.Image"), System.Drawing.Image)
        PictureBox130.Location = New System.Drawing.Point(197, 14)
        PictureBox130.Name = "PictureBox130"
        PictureBox130.Size = New System.Drawing.Size(16, 19)
        PictureBox130.TabIndex = 30
        PictureBox130.TabStop = False
        PictureBox131.BackColor = System.Drawing.Color.Red
        PictureBox131.Image = CType(resources.GetObject("PictureBox131.Image"), System.Drawing.Image)
        PictureBox131.Location = New System.Drawing.Point(3, 53)
        PictureBox131.Name = "PictureBox131"
        PictureBox131.Size = New System.Drawing.Size(28, 44)
        PictureBox131.TabIndex = 0
        PictureBox131.TabStop = False
        Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label216.ForeColor = System.Drawing.Color.Red
        Label216.Location = New System.Drawing.Point(44, 97)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(158, 11)
        Label216.TabIndex = 29
        Label216.Text = "BAŞLAMA Tarih Zaman Saat"
        Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label217.ForeColor = System.Drawing.Color.Lime
        Label217.Location = New System.Drawing.Point(44, 80)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(160, 12)
        Label217.TabIndex = 28
        Label217.Text = "BAŞLAMA Tarih Zaman Saat"
        Label218.BackColor = System.Drawing.Color.Tan
        Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label218.ForeColor = System.Drawing.Color.DarkRed
        Label218.Location = New System.Drawing.Point(2, 18)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(66, 12)
        Label218.TabIndex = 1
        Label218.Text = "Ort Sıcaklık:"
        Label218.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label219.Location = New System.Drawing.Point(2, 36)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(46, 12)
        Label219.TabIndex = 2
        Label219.Text = "Seviye:"
        Label219.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label220.Location = New System.Drawing.Point(86, 37)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(20, 9)
        Label220.TabIndex = 3
        Label220.Text = "cm"
        Label220.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label221.Location = New System.Drawing.Point(107, 370)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(34, 11)
        Label221.TabIndex = 4
        Label221.Text = "Isıtma"
        Label221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label222.Location = New System.Drawing.Point(115, 38)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(41, 9)
        Label222.TabIndex = 3
        Label222.Text = " Kütle:"
        Label222.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label223.Location = New System.Drawing.Point(193, 38)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(23, 9)
        Label223.TabIndex = 3
        Label223.Text = "ton"
        Label223.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label224.Location = New System.Drawing.Point(2, 98)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(37, 11)
        Label224.TabIndex = 5
        Label224.Text = "Isıtma"
        Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox50.Controls.Add((PictureBox132))
        GroupBox50.Controls.Add((PictureBox133))
        GroupBox50.Controls.Add((Label225))
        GroupBox50.Location = New System.Drawing.Point(31, 48)
        GroupBox50.Name = "GroupBox50"
        GroupBox50.Size = New System.Drawing.Size(77, 30)
        GroupBox50.TabIndex = 28
        GroupBox50.TabStop = False
        PictureBox132.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox132.Image = CType(resources.GetObject("PictureBox132.Image"), System.Drawing.Image)
        PictureBox132.Location = New System.Drawing.Point(49, 5)
        PictureBox132.Name = "PictureBox132"
        PictureBox132.Size = New System.Drawing.Size(27, 25)
        PictureBox132.TabIndex = 27
        PictureBox132.TabStop = False
        PictureBox133.BackColor = System.Drawing.Color.Red
        PictureBox133.Image = CType(resources.GetObject("PictureBox133.Image"), System.Drawing.Image)
        PictureBox133.Location = New System.Drawing.Point(49, 5)
        PictureBox133.Name = "PictureBox133"
        PictureBox133.Size = New System.Drawing.Size(27, 25)
        PictureBox133.TabIndex = 0
        PictureBox133.TabStop = False
        Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label225.Location = New System.Drawing.Point(2, 12)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(51, 12)
        Label225.TabIndex = 5
        Label225.Text = "Hava Vn."
        Label225.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox51.Controls.Add((Label226))
        GroupBox51.Controls.Add((PictureBox134))
        GroupBox51.Controls.Add((PictureBox135))
        GroupBox51.Controls.Add((PictureBox136))
        GroupBox51.Location = New System.Drawing.Point(108, 48)
        GroupBox51.Name = "GroupBox51"
        GroupBox51.Size = New System.Drawing.Size(67, 30)
        GroupBox51.TabIndex = 28
        GroupBox51.TabStop = False
        Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label226.Location = New System.Drawing.Point(2, 10)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(33, 14)
        Label226.TabIndex = 4
        Label226.Text = "Dip V"
        Label226.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PictureBox134.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox134.Image = CType(resources.GetObject("PictureBox134.Image"), System.Drawing.Image)
        PictureBox134.Location = New System.Drawing.Point(39, 5)
        PictureBox134.Name = "PictureBox134"
        PictureBox134.Size = New System.Drawing.Size(27, 25)
        PictureBox134.TabIndex = 27
        PictureBox134.TabStop = False
        PictureBox135.BackColor = System.Drawing.Color.Red
        PictureBox135.Image = CType(resources.GetObject("PictureBox135.Image"), System.Drawing.Image)
        PictureBox135.Location = New System.Drawing.Point(39, 5)
        PictureBox135.Name = "PictureBox135"
        PictureBox135.Size = New System.Drawing.Size(27, 25)
        PictureBox135.TabIndex = 0
        PictureBox135.TabStop = False
        PictureBox136.BackColor = System.Drawing.Color.Red
        PictureBox136.Image = CType(resources.GetObject("PictureBox136.Image"), System.Drawing.Image)
        PictureBox136.Location = New System.Drawing.Point(39, 5)
        PictureBox136.Name = "PictureBox136"
        PictureBox136.Size = New System.Drawing.Size(27, 25)
        PictureBox136.TabIndex = 28
        PictureBox136.TabStop = False
        GroupBox52.Controls.Add((PictureBox137))
        GroupBox52.Controls.Add((PictureBox138))
        GroupBox52.Controls.Add((Label227))
        GroupBox52.Location = New System.Drawing.Point(175, 48)
        GroupBox52.Name = "GroupBox52"
        GroupBox52.Size = New System.Drawing.Size(64, 30)
        GroupBox52.TabIndex = 28
        GroupBox52.TabStop = False
        PictureBox137.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox137.Image = CType(resources.GetObject("PictureBox137.Image"), System.Drawing.Image)
        PictureBox137.Location = New System.Drawing.Point(35, 5)
        PictureBox137.Name = "PictureBox137"
        PictureBox137.Size = New System.Drawing.Size(27, 25)
        PictureBox137.TabIndex = 27
        PictureBox137.TabStop = False
        PictureBox138.BackColor = System.Drawing.Color.Red
        PictureBox138.Image = CType(resources.GetObject("PictureBox138.Image"), System.Drawing.Image)
        PictureBox138.Location = New System.Drawing.Point(35, 5)
        PictureBox138.Name = "PictureBox138"
        PictureBox138.Size = New System.Drawing.Size(27, 25)
        PictureBox138.TabIndex = 28
        PictureBox138.TabStop = False
        Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label227.Location = New System.Drawing.Point(2, 10)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(39, 14)
        Label227.TabIndex = 5
        Label227.Text = "Buh.V"
        Label227.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PictureBox139.BackColor = System.Drawing.Color.IndianRed
        PictureBox139.Image = CType(resources.GetObject("PictureBox139.Image"), System.Drawing.Image)
        PictureBox139.Location = New System.Drawing.Point(3, 53)
        PictureBox139.Name = "PictureBox139"
        PictureBox139.Size = New System.Drawing.Size(27, 44)
        PictureBox139.TabIndex = 24
        PictureBox139.TabStop = False
        PictureBox140.Image = CType(resources.GetObject("PictureBox140.Image"), System.Drawing.Image)
        PictureBox140.Location = New System.Drawing.Point(218, 14)
        PictureBox140.Name = "PictureBox140"
        PictureBox140.Size = New System.Drawing.Size(16, 19)
        PictureBox140.TabIndex = 30
        PictureBox140.TabStop = False
        Label228.BackColor = System.Drawing.Color.Tan
        Label228.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label228.ForeColor = System.Drawing.Color.Red
        Label228.Location = New System.Drawing.Point(156, 19)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(21, 12)
        Label228.TabIndex = 34
        Label228.Text = "00"
        Label228.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label229.BackColor = System.Drawing.Color.Tan
        Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label229.ForeColor = System.Drawing.Color.Blue
        Label229.Location = New System.Drawing.Point(48, 37)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(34, 12)
        Label229.TabIndex = 34
        Label229.Text = "0000"
        Label229.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label230.BackColor = System.Drawing.Color.Tan
        Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label230.ForeColor = System.Drawing.Color.Blue
        Label230.Location = New System.Drawing.Point(157, 37)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(34, 12)
        Label230.TabIndex = 35
        Label230.Text = "0000"
        Label230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox53.BackColor = System.Drawing.Color.Tan
        GroupBox53.Controls.Add((PictureBox274))
        GroupBox53.Controls.Add((Label231))
        GroupBox53.Controls.Add((Label232))
        GroupBox53.Controls.Add((Label233))
        GroupBox53.Controls.Add((PictureBox141))
        GroupBox53.Controls.Add((PictureBox142))
        GroupBox53.Controls.Add((Label234))
        GroupBox53.Controls.Add((Label235))
        GroupBox53.Controls.Add((Label236))
        GroupBox53.Controls.Add((Label237))
        GroupBox53.Controls.Add((Label238))
        GroupBox53.Controls.Add((Label239))
        GroupBox53.Controls.Add((Label240))
        GroupBox53.Controls.Add((Label243))
        GroupBox53.Controls.Add((Label244))
        GroupBox53.Controls.Add((GroupBox54))
        GroupBox53.Controls.Add((GroupBox55))
        GroupBox53.Controls.Add((GroupBox56))
        GroupBox53.Controls.Add((PictureBox150))
        GroupBox53.Controls.Add((PictureBox151))
        GroupBox53.Controls.Add((Label248))
        GroupBox53.Controls.Add((Label249))
        GroupBox53.Controls.Add((Label250))
        GroupBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        GroupBox53.ForeColor = System.Drawing.Color.DarkBlue
        GroupBox53.Location = New System.Drawing.Point(480, 230)
        GroupBox53.Name = "GroupBox53"
        GroupBox53.Size = New System.Drawing.Size(241, 115)
        GroupBox53.TabIndex = 36
        GroupBox53.TabStop = False
        PictureBox274.Image = CType(resources.GetObject("PictureBox274.Image"), System.Drawing.Image)
        PictureBox274.Location = New System.Drawing.Point(3, 48)
        PictureBox274.Name = "PictureBox274"
        PictureBox274.Size = New System.Drawing.Size(234, 5)
        PictureBox274.TabIndex = 54
        PictureBox274.TabStop = False
        Label231.BackColor = System.Drawing.Color.Tan
        Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label231.ForeColor = System.Drawing.Color.Red
        Label231.Location = New System.Drawing.Point(70, 19)
        Label231.Name = "Label231"
        Label231.Size = New System.Drawing.Size(34, 12)
        Label231.TabIndex = 33
        Label231.Text = "00,0"
        Label231.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label232.BackColor = System.Drawing.Color.Tan
        Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label232.ForeColor = System.Drawing.Color.DarkRed
        Label232.Location = New System.Drawing.Point(107, 19)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(48, 12)
        Label232.TabIndex = 32
        Label232.Text = "İstenilen"
        Label232.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label233.Location = New System.Drawing.Point(1, 1)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(238, 12)
        Label233.TabIndex = 31
        PictureBox141.Image = CType(resources.GetObject("PictureBox141.Image"), System.Drawing.Image)
        PictureBox141.Location = New System.Drawing.Point(197, 14)
        PictureBox141.Name = "PictureBox141"
        PictureBox141.Size = New System.Drawing.Size(16, 19)
        PictureBox141.TabIndex = 30
        PictureBox141.TabStop = False
        PictureBox142.BackColor = System.Drawing.Color.Red
        PictureBox142.Image = CType(resources.GetObject("PictureBox142.Image"), System.Drawing.Image)
        PictureBox142.Location = New System.Drawing.Point(3, 53)
        PictureBox142.Name = "PictureBox142"
        PictureBox142.Size = New System.Drawing.Size(28, 44)
        PictureBox142.TabIndex = 0
        PictureBox142.TabStop = False
        Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label234.ForeColor = System.Drawing.Color.Red
        Label234.Location = New System.Drawing.Point(44, 97)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(158, 11)
        Label234.TabIndex = 29
        Label234.Text = "BAŞLAMA Tarih Zaman Saat"
        Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label235.ForeColor = System.Drawing.Color.Lime
        Label235.Location = New System.Drawing.Point(44, 80)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(160, 12)
        Label235.TabIndex = 28
        Label235.Text = "BAŞLAMA Tarih Zaman Saat"
        Label236.BackColor = System.Drawing.Color.Tan
        Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label236.ForeColor = System.Drawing.Color.DarkRed
        Label236.Location = New System.Drawing.Point(2, 18)
        Label236.Name = "Label236"
        Label236.Size = New System.Drawing.Size(66, 12)
        Label236.TabIndex = 1
        Label236.Text = "Ort Sıcaklık:"
        Label236.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label237.Location = New System.Drawing.Point(2, 36)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(46, 12)
        Label237.TabIndex = 2
        Label237.Text = "Seviye:"
        Label237.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label238.Location = New System.Drawing.Point(86, 37)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(20, 9)
        Label238.TabIndex = 3
        Label238.Text = "cm"
        Label238.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label239.Location = New System.Drawing.Point(107, 370)
        Label239.Name = "Label239"
        Label239.Size = New System.Drawing.Size(34, 11)
        Label239.TabIndex = 4
        Label239.Text = "Isıtma"
        Label239.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label240.Location = New System.Drawing.Point(115, 38)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(41, 9)
        Label240.TabIndex = 3
        Label240.Text = " Kütle:"
        Label240.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label243.Location = New System.Drawing.Point(193, 38)
        Label243.Name = "Label243"
        Label243.Size = New System.Drawing.Size(31, 9)
        Label243.TabIndex = 3
        Label243.Text = "ton"
        Label243.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label244.Location = New System.Drawing.Point(2, 98)
        Label244.Name = "Label244"
        Label244.Size = New System.Drawing.Size(37, 11)
        Label244.TabIndex = 5
        Label244.Text = "Isıtma"
        Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        GroupBox54.Controls.Add((PictureBox143))
        GroupBox54.Controls.Add((PictureBox144))
        GroupBox54.Controls.Add((Label245))
        GroupBox54.Location = New System.Drawing.Point(31, 48)
        GroupBox54.Name = "GroupBox54"
        GroupBox54.Size = New System.Drawing.Size(77, 30)
    End Sub
End Class
