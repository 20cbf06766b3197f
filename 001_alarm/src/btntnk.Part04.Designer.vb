Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.PictureBox48.BackColor = System.Drawing.Color.Red
        Me.PictureBox48.Image = CType(resources.GetObject("PictureBox48.Image"), System.Drawing.Image)
        Me.PictureBox48.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox48.TabIndex = 28
        Me.PictureBox48.TabStop = False
        Me.GroupBox19.Controls.Add(Me.PictureBox49)
        Me.GroupBox19.Controls.Add(Me.PictureBox50)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox19.TabIndex = 28
        Me.GroupBox19.TabStop = False
        Me.PictureBox49.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox49.Image = CType(resources.GetObject("PictureBox49.Image"), System.Drawing.Image)
        Me.PictureBox49.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox49.TabIndex = 27
        Me.PictureBox49.TabStop = False
        Me.PictureBox50.BackColor = System.Drawing.Color.Red
        Me.PictureBox50.Image = CType(resources.GetObject("PictureBox50.Image"), System.Drawing.Image)
        Me.PictureBox50.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox50.TabIndex = 28
        Me.PictureBox50.TabStop = False
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label83.Location = New System.Drawing.Point(2, 10)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(39, 14)
        Me.Label83.TabIndex = 5
        Me.Label83.Text = "Buh.V"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox51.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox51.Image = CType(resources.GetObject("PictureBox51.Image"), System.Drawing.Image)
        Me.PictureBox51.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox51.TabIndex = 24
        Me.PictureBox51.TabStop = False
        Me.PictureBox52.Image = CType(resources.GetObject("PictureBox52.Image"), System.Drawing.Image)
        Me.PictureBox52.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox52.TabIndex = 30
        Me.PictureBox52.TabStop = False
        Me.Label84.BackColor = System.Drawing.Color.Tan
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Red
        Me.Label84.Location = New System.Drawing.Point(156, 19)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(21, 12)
        Me.Label84.TabIndex = 34
        Me.Label84.Text = "00"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label85.BackColor = System.Drawing.Color.Tan
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Blue
        Me.Label85.Location = New System.Drawing.Point(48, 37)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(34, 12)
        Me.Label85.TabIndex = 34
        Me.Label85.Text = "0000"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label86.BackColor = System.Drawing.Color.Tan
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Blue
        Me.Label86.Location = New System.Drawing.Point(157, 37)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(34, 12)
        Me.Label86.TabIndex = 35
        Me.Label86.Text = "0000"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox20.BackColor = System.Drawing.Color.Tan
        Me.GroupBox20.Controls.Add(Me.PictureBox272)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Controls.Add(Me.Label88)
        Me.GroupBox20.Controls.Add(Me.Label89)
        Me.GroupBox20.Controls.Add(Me.PictureBox53)
        Me.GroupBox20.Controls.Add(Me.PictureBox54)
        Me.GroupBox20.Controls.Add(Me.Label90)
        Me.GroupBox20.Controls.Add(Me.Label91)
        Me.GroupBox20.Controls.Add(Me.Label92)
        Me.GroupBox20.Controls.Add(Me.Label93)
        Me.GroupBox20.Controls.Add(Me.Label94)
        Me.GroupBox20.Controls.Add(Me.Label95)
        Me.GroupBox20.Controls.Add(Me.Label96)
        Me.GroupBox20.Controls.Add(Me.Label97)
        Me.GroupBox20.Controls.Add(Me.Label98)
        Me.GroupBox20.Controls.Add(Me.GroupBox21)
        Me.GroupBox20.Controls.Add(Me.GroupBox22)
        Me.GroupBox20.Controls.Add(Me.GroupBox23)
        Me.GroupBox20.Controls.Add(Me.PictureBox62)
        Me.GroupBox20.Controls.Add(Me.PictureBox63)
        Me.GroupBox20.Controls.Add(Me.Label102)
        Me.GroupBox20.Controls.Add(Me.Label103)
        Me.GroupBox20.Controls.Add(Me.Label104)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox20.Location = New System.Drawing.Point(0, 230)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox20.TabIndex = 28
        Me.GroupBox20.TabStop = False
        Me.PictureBox272.Image = CType(resources.GetObject("PictureBox272.Image"), System.Drawing.Image)
        Me.PictureBox272.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox272.Name = "PictureBox272"
        Me.PictureBox272.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox272.TabIndex = 54
        Me.PictureBox272.TabStop = False
        Me.Label87.BackColor = System.Drawing.Color.Tan
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Red
        Me.Label87.Location = New System.Drawing.Point(70, 19)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(34, 12)
        Me.Label87.TabIndex = 33
        Me.Label87.Text = "00,0"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label88.BackColor = System.Drawing.Color.Tan
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.DarkRed
        Me.Label88.Location = New System.Drawing.Point(107, 19)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(48, 12)
        Me.Label88.TabIndex = 32
        Me.Label88.Text = "İstenilen"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label89.Location = New System.Drawing.Point(1, 1)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(238, 12)
        Me.Label89.TabIndex = 31
        Me.PictureBox53.Image = CType(resources.GetObject("PictureBox53.Image"), System.Drawing.Image)
        Me.PictureBox53.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox53.TabIndex = 30
        Me.PictureBox53.TabStop = False
        Me.PictureBox54.BackColor = System.Drawing.Color.Red
        Me.PictureBox54.Image = CType(resources.GetObject("PictureBox54.Image"), System.Drawing.Image)
        Me.PictureBox54.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox54.TabIndex = 0
        Me.PictureBox54.TabStop = False
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Red
        Me.Label90.Location = New System.Drawing.Point(44, 97)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(158, 11)
        Me.Label90.TabIndex = 29
        Me.Label90.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Lime
        Me.Label91.Location = New System.Drawing.Point(44, 80)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(160, 12)
        Me.Label91.TabIndex = 28
        Me.Label91.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label92.BackColor = System.Drawing.Color.Tan
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.DarkRed
        Me.Label92.Location = New System.Drawing.Point(2, 18)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(66, 12)
        Me.Label92.TabIndex = 1
        Me.Label92.Text = "Ort Sıcaklık:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label93.Location = New System.Drawing.Point(2, 36)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(46, 12)
        Me.Label93.TabIndex = 2
        Me.Label93.Text = "Seviye:"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label94.Location = New System.Drawing.Point(86, 37)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(20, 9)
        Me.Label94.TabIndex = 3
        Me.Label94.Text = "cm"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label95.Location = New System.Drawing.Point(107, 370)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(34, 11)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "Isıtma"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label96.Location = New System.Drawing.Point(115, 38)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(41, 9)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = " Kütle:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label97.Location = New System.Drawing.Point(193, 38)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(31, 9)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "ton."
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label98.Location = New System.Drawing.Point(2, 98)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(37, 11)
        Me.Label98.TabIndex = 5
        Me.Label98.Text = "Isıtma"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox21.Controls.Add(Me.PictureBox55)
        Me.GroupBox21.Controls.Add(Me.PictureBox56)
        Me.GroupBox21.Controls.Add(Me.Label99)
        Me.GroupBox21.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox21.TabIndex = 28
        Me.GroupBox21.TabStop = False
        Me.PictureBox55.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox55.Image = CType(resources.GetObject("PictureBox55.Image"), System.Drawing.Image)
        Me.PictureBox55.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox55.TabIndex = 27
        Me.PictureBox55.TabStop = False
        Me.PictureBox56.BackColor = System.Drawing.Color.Red
        Me.PictureBox56.Image = CType(resources.GetObject("PictureBox56.Image"), System.Drawing.Image)
        Me.PictureBox56.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox56.TabIndex = 0
        Me.PictureBox56.TabStop = False
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label99.Location = New System.Drawing.Point(2, 12)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(51, 12)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "Hava Vn."
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox22.Controls.Add(Me.Label100)
        Me.GroupBox22.Controls.Add(Me.PictureBox57)
        Me.GroupBox22.Controls.Add(Me.PictureBox58)
        Me.GroupBox22.Controls.Add(Me.PictureBox59)
        Me.GroupBox22.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox22.TabIndex = 28
        Me.GroupBox22.TabStop = False
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label100.Location = New System.Drawing.Point(2, 10)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(33, 14)
        Me.Label100.TabIndex = 4
        Me.Label100.Text = "Dip V"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox57.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox57.Image = CType(resources.GetObject("PictureBox57.Image"), System.Drawing.Image)
        Me.PictureBox57.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox57.TabIndex = 27
        Me.PictureBox57.TabStop = False
        Me.PictureBox58.BackColor = System.Drawing.Color.Red
        Me.PictureBox58.Image = CType(resources.GetObject("PictureBox58.Image"), System.Drawing.Image)
        Me.PictureBox58.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox58.TabIndex = 0
        Me.PictureBox58.TabStop = False
        Me.PictureBox59.BackColor = System.Drawing.Color.Red
        Me.PictureBox59.Image = CType(resources.GetObject("PictureBox59.Image"), System.Drawing.Image)
        Me.PictureBox59.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox59.TabIndex = 28
        Me.PictureBox59.TabStop = False
        Me.GroupBox23.Controls.Add(Me.PictureBox60)
        Me.GroupBox23.Controls.Add(Me.PictureBox61)
        Me.GroupBox23.Controls.Add(Me.Label101)
        Me.GroupBox23.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox23.TabIndex = 28
        Me.GroupBox23.TabStop = False
        Me.PictureBox60.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox60.Image = CType(resources.GetObject("PictureBox60.Image"), System.Drawing.Image)
        Me.PictureBox60.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox60.TabIndex = 27
        Me.PictureBox60.TabStop = False
        Me.PictureBox61.BackColor = System.Drawing.Color.Red
        Me.PictureBox61.Image = CType(resources.GetObject("PictureBox61.Image"), System.Drawing.Image)
        Me.PictureBox61.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox61.TabIndex = 28
        Me.PictureBox61.TabStop = False
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label101.Location = New System.Drawing.Point(2, 10)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(39, 14)
        Me.Label101.TabIndex = 5
        Me.Label101.Text = "Buh.V"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox62.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox62.Image = CType(resources.GetObject("PictureBox62.Image"), System.Drawing.Image)
        Me.PictureBox62.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox62.TabIndex = 24
        Me.PictureBox62.TabStop = False
        Me.PictureBox63.Image = CType(resources.GetObject("PictureBox63.Image"), System.Drawing.Image)
        Me.PictureBox63.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox63.TabIndex = 30
        Me.PictureBox63.TabStop = False
        Me.Label102.BackColor = System.Drawing.Color.Tan
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Red
        Me.Label102.Location = New System.Drawing.Point(156, 19)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(21, 12)
        Me.Label102.TabIndex = 34
        Me.Label102.Text = "00"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label103.BackColor = System.Drawing.Color.Tan
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Blue
        Me.Label103.Location = New System.Drawing.Point(48, 37)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(34, 12)
        Me.Label103.TabIndex = 34
        Me.Label103.Text = "0000"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label104.BackColor = System.Drawing.Color.Tan
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Blue
        Me.Label104.Location = New System.Drawing.Point(157, 37)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(34, 12)
        Me.Label104.TabIndex = 35
        Me.Label104.Text = "0000"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox24.BackColor = System.Drawing.Color.Tan
        Me.GroupBox24.Controls.Add(Me.PictureBox276)
        Me.GroupBox24.Controls.Add(Me.Label105)
        Me.GroupBox24.Controls.Add(Me.Label106)
        Me.GroupBox24.Controls.Add(Me.Label107)
        Me.GroupBox24.Controls.Add(Me.PictureBox64)
        Me.GroupBox24.Controls.Add(Me.PictureBox65)
        Me.GroupBox24.Controls.Add(Me.Label108)
        Me.GroupBox24.Controls.Add(Me.Label109)
        Me.GroupBox24.Controls.Add(Me.Label110)
        Me.GroupBox24.Controls.Add(Me.Label111)
        Me.GroupBox24.Controls.Add(Me.Label112)
        Me.GroupBox24.Controls.Add(Me.Label113)
        Me.GroupBox24.Controls.Add(Me.Label114)
        Me.GroupBox24.Controls.Add(Me.Label115)
        Me.GroupBox24.Controls.Add(Me.Label116)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox27)
        Me.GroupBox24.Controls.Add(Me.GroupBox28)
        Me.GroupBox24.Controls.Add(Me.PictureBox73)
        Me.GroupBox24.Controls.Add(Me.PictureBox74)
        Me.GroupBox24.Controls.Add(Me.Label120)
        Me.GroupBox24.Controls.Add(Me.Label121)
        Me.GroupBox24.Controls.Add(Me.Label122)
        Me.GroupBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox24.Location = New System.Drawing.Point(0, 345)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox24.TabIndex = 29
        Me.GroupBox24.TabStop = False
        Me.PictureBox276.Image = CType(resources.GetObject("PictureBox276.Image"), System.Drawing.Image)
        Me.PictureBox276.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox276.Name = "PictureBox276"
        Me.PictureBox276.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox276.TabIndex = 54
        Me.PictureBox276.TabStop = False
        Me.Label105.BackColor = System.Drawing.Color.Tan
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Red
        Me.Label105.Location = New System.Drawing.Point(70, 19)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(34, 12)
        Me.Label105.TabIndex = 33
        Me.Label105.Text = "00,0"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label106.BackColor = System.Drawing.Color.Tan
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.DarkRed
        Me.Label106.Location = New System.Drawing.Point(107, 19)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(48, 12)
        Me.Label106.TabIndex = 32
        Me.Label106.Text = "İstenilen"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label107.Location = New System.Drawing.Point(1, 1)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(238, 12)
        Me.Label107.TabIndex = 31
        Me.PictureBox64.Image = CType(resources.GetObject("PictureBox64.Image"), System.Drawing.Image)
        Me.PictureBox64.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox64.TabIndex = 30
        Me.PictureBox64.TabStop = False
        Me.PictureBox65.BackColor = System.Drawing.Color.Red
        Me.PictureBox65.Image = CType(resources.GetObject("PictureBox65.Image"), System.Drawing.Image)
        Me.PictureBox65.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox65.TabIndex = 0
        Me.PictureBox65.TabStop = False
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Red
        Me.Label108.Location = New System.Drawing.Point(44, 97)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(158, 11)
        Me.Label108.TabIndex = 29
        Me.Label108.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Lime
        Me.Label109.Location = New System.Drawing.Point(44, 80)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(160, 12)
        Me.Label109.TabIndex = 28
        Me.Label109.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label110.BackColor = System.Drawing.Color.Tan
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.DarkRed
        Me.Label110.Location = New System.Drawing.Point(2, 18)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(66, 12)
        Me.Label110.TabIndex = 1
        Me.Label110.Text = "Ort Sıcaklık:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label111.Location = New System.Drawing.Point(2, 36)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(46, 12)
        Me.Label111.TabIndex = 2
        Me.Label111.Text = "Seviye:"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label112.Location = New System.Drawing.Point(86, 37)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 9)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "cm"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label113.Location = New System.Drawing.Point(107, 370)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(34, 11)
        Me.Label113.TabIndex = 4
        Me.Label113.Text = "Isıtma"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label114.Location = New System.Drawing.Point(115, 38)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(41, 9)
        Me.Label114.TabIndex = 3
        Me.Label114.Text = " Kütle:"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label115.Location = New System.Drawing.Point(193, 38)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(31, 9)
        Me.Label115.TabIndex = 3
        Me.Label115.Text = "ton"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label116.Location = New System.Drawing.Point(2, 98)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(37, 11)
        Me.Label116.TabIndex = 5
        Me.Label116.Text = "Isıtma"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox26.Controls.Add(Me.PictureBox66)
        Me.GroupBox26.Controls.Add(Me.PictureBox67)
        Me.GroupBox26.Controls.Add(Me.Label117)
        Me.GroupBox26.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox26.TabIndex = 28
        Me.GroupBox26.TabStop = False
        Me.PictureBox66.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox66.Image = CType(resources.GetObject("PictureBox66.Image"), System.Drawing.Image)
        Me.PictureBox66.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox66.TabIndex = 27
        Me.PictureBox66.TabStop = False
        Me.PictureBox67.BackColor = System.Drawing.Color.Red
        Me.PictureBox67.Image = CType(resources.GetObject("PictureBox67.Image"), System.Drawing.Image)
        Me.PictureBox67.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox67.TabIndex = 0
        Me.PictureBox67.TabStop = False
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label117.Location = New System.Drawing.Point(2, 12)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(51, 12)
        Me.Label117.TabIndex = 5
        Me.Label117.Text = "Hava Vn."
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox27.Controls.Add(Me.Label118)
        Me.GroupBox27.Controls.Add(Me.PictureBox68)
        Me.GroupBox27.Controls.Add(Me.PictureBox69)
        Me.GroupBox27.Controls.Add(Me.PictureBox70)
        Me.GroupBox27.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox27.TabIndex = 28
        Me.GroupBox27.TabStop = False
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label118.Location = New System.Drawing.Point(2, 10)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(33, 14)
        Me.Label118.TabIndex = 4
        Me.Label118.Text = "Dip V"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox68.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox68.Image = CType(resources.GetObject("PictureBox68.Image"), System.Drawing.Image)
        Me.PictureBox68.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox68.TabIndex = 27
        Me.PictureBox68.TabStop = False
        Me.PictureBox69.BackColor = System.Drawing.Color.Red
        Me.PictureBox69.Image = CType(resources.GetObject("PictureBox69.Image"), System.Drawing.Image)
        Me.PictureBox69.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox69.TabIndex = 0
        Me.PictureBox69.TabStop = False
        Me.PictureBox70.BackColor = System.Drawing.Color.Red
        Me.PictureBox70.Image = CType(resources.GetObject("PictureBox70.Image"), System.Drawing.Image)
        Me.PictureBox70.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox70.TabIndex = 28
        Me.PictureBox70.TabStop = False
        Me.GroupBox28.Controls.Add(Me.PictureBox71)
        Me.GroupBox28.Controls.Add(Me.PictureBox72)
        Me.GroupBox28.Controls.Add(Me.Label119)
        Me.GroupBox28.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox28.TabIndex = 28
        Me.GroupBox28.TabStop = False
        Me.PictureBox71.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox71.Image = CType(resources.GetObject("PictureBox71.Image"), System.Drawing.Image)
        Me.PictureBox71.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox71.TabIndex = 27
        Me.PictureBox71.TabStop = False
        Me.PictureBox72.BackColor = System.Drawing.Color.Red
        Me.PictureBox72.Image = CType(resources.GetObject("PictureBox72.Image"), System.Drawing.Image)
        Me.PictureBox72.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox72.Name = "PictureBox72"
        Me.PictureBox72.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox72.TabIndex = 28
        Me.PictureBox72.TabStop = False
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label119.Location = New System.Drawing.Point(2, 10)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(39, 14)
        Me.Label119.TabIndex = 5
        Me.Label119.Text = "Buh.V"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox73.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox73.Image = CType(resources.GetObject("PictureBox73.Image"), System.Drawing.Image)
        Me.PictureBox73.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox73.Name = "PictureBox73"
        Me.PictureBox73.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox73.TabIndex = 24
        Me.PictureBox73.TabStop = False
        Me.PictureBox74.Image = CType(resources.GetObject("PictureBox74.Image"), System.Drawing.Image)
        Me.PictureBox74.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox74.Name = "PictureBox74"
        Me.PictureBox74.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox74.TabIndex = 30
        Me.PictureBox74.TabStop = False
        Me.Label120.BackColor = System.Drawing.Color.Tan
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Red
        Me.Label120.Location = New System.Drawing.Point(156, 19)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(21, 12)
        Me.Label120.TabIndex = 34
        Me.Label120.Text = "00"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label121.BackColor = System.Drawing.Color.Tan
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    End Sub

#End Region

End Class
