Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))
        Me.PictureBox106.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox106.Name = "PictureBox106"
        Me.PictureBox106.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox106.TabIndex = 24
        Me.PictureBox106.TabStop = False
        Me.PictureBox107.Image = CType(resources.GetObject("PictureBox107.Image"), System.Drawing.Image)
        Me.PictureBox107.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox107.Name = "PictureBox107"
        Me.PictureBox107.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox107.TabIndex = 30
        Me.PictureBox107.TabStop = False
        Me.Label174.BackColor = System.Drawing.Color.Tan
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Red
        Me.Label174.Location = New System.Drawing.Point(156, 19)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(21, 12)
        Me.Label174.TabIndex = 34
        Me.Label174.Text = "00"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label175.BackColor = System.Drawing.Color.Tan
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Blue
        Me.Label175.Location = New System.Drawing.Point(48, 37)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(34, 12)
        Me.Label175.TabIndex = 34
        Me.Label175.Text = "0000"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label176.BackColor = System.Drawing.Color.Tan
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.Blue
        Me.Label176.Location = New System.Drawing.Point(157, 37)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(34, 12)
        Me.Label176.TabIndex = 35
        Me.Label176.Text = "0000"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.GroupBox20.Location = New System.Drawing.Point(483, 236)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox20.TabIndex = 40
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
        Me.GroupBox16.BackColor = System.Drawing.Color.Tan
        Me.GroupBox16.Controls.Add(Me.PictureBox268)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Label71)
        Me.GroupBox16.Controls.Add(Me.PictureBox42)
        Me.GroupBox16.Controls.Add(Me.PictureBox43)
        Me.GroupBox16.Controls.Add(Me.Label72)
        Me.GroupBox16.Controls.Add(Me.Label73)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.Label75)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.Label77)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Controls.Add(Me.Label79)
        Me.GroupBox16.Controls.Add(Me.Label80)
        Me.GroupBox16.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Controls.Add(Me.GroupBox18)
        Me.GroupBox16.Controls.Add(Me.GroupBox19)
        Me.GroupBox16.Controls.Add(Me.PictureBox51)
        Me.GroupBox16.Controls.Add(Me.PictureBox52)
        Me.GroupBox16.Controls.Add(Me.Label84)
        Me.GroupBox16.Controls.Add(Me.Label85)
        Me.GroupBox16.Controls.Add(Me.Label86)
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox16.Location = New System.Drawing.Point(243, 120)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox16.TabIndex = 39
        Me.GroupBox16.TabStop = False
        Me.PictureBox268.Image = CType(resources.GetObject("PictureBox268.Image"), System.Drawing.Image)
        Me.PictureBox268.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox268.Name = "PictureBox268"
        Me.PictureBox268.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox268.TabIndex = 54
        Me.PictureBox268.TabStop = False
        Me.Label69.BackColor = System.Drawing.Color.Tan
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(70, 19)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(34, 12)
        Me.Label69.TabIndex = 33
        Me.Label69.Text = "00,0"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label70.BackColor = System.Drawing.Color.Tan
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.DarkRed
        Me.Label70.Location = New System.Drawing.Point(107, 19)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 12)
        Me.Label70.TabIndex = 32
        Me.Label70.Text = "İstenilen"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label71.Location = New System.Drawing.Point(1, 1)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(238, 12)
        Me.Label71.TabIndex = 31
        Me.PictureBox42.Image = CType(resources.GetObject("PictureBox42.Image"), System.Drawing.Image)
        Me.PictureBox42.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox42.TabIndex = 30
        Me.PictureBox42.TabStop = False
        Me.PictureBox43.BackColor = System.Drawing.Color.Red
        Me.PictureBox43.Image = CType(resources.GetObject("PictureBox43.Image"), System.Drawing.Image)
        Me.PictureBox43.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox43.TabIndex = 0
        Me.PictureBox43.TabStop = False
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Red
        Me.Label72.Location = New System.Drawing.Point(44, 97)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(158, 11)
        Me.Label72.TabIndex = 29
        Me.Label72.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Lime
        Me.Label73.Location = New System.Drawing.Point(44, 80)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(160, 12)
        Me.Label73.TabIndex = 28
        Me.Label73.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label74.BackColor = System.Drawing.Color.Tan
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.DarkRed
        Me.Label74.Location = New System.Drawing.Point(2, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(66, 12)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Ort Sıcaklık:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label75.Location = New System.Drawing.Point(2, 36)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(46, 12)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "Seviye:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label76.Location = New System.Drawing.Point(86, 37)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(20, 9)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "cm"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label77.Location = New System.Drawing.Point(107, 370)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(34, 11)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "Isıtma"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label78.Location = New System.Drawing.Point(115, 38)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(41, 9)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = " Kütle:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label79.Location = New System.Drawing.Point(193, 38)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(31, 9)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "ton"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label80.Location = New System.Drawing.Point(2, 98)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(37, 11)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = "Isıtma"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox17.Controls.Add(Me.PictureBox44)
        Me.GroupBox17.Controls.Add(Me.PictureBox45)
        Me.GroupBox17.Controls.Add(Me.Label81)
        Me.GroupBox17.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox17.TabIndex = 28
        Me.GroupBox17.TabStop = False
        Me.PictureBox44.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox44.Image = CType(resources.GetObject("PictureBox44.Image"), System.Drawing.Image)
        Me.PictureBox44.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox44.TabIndex = 27
        Me.PictureBox44.TabStop = False
        Me.PictureBox45.BackColor = System.Drawing.Color.Red
        Me.PictureBox45.Image = CType(resources.GetObject("PictureBox45.Image"), System.Drawing.Image)
        Me.PictureBox45.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox45.TabIndex = 0
        Me.PictureBox45.TabStop = False
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label81.Location = New System.Drawing.Point(2, 12)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(51, 12)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "Hava Vn."
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox18.Controls.Add(Me.Label82)
        Me.GroupBox18.Controls.Add(Me.PictureBox46)
        Me.GroupBox18.Controls.Add(Me.PictureBox47)
        Me.GroupBox18.Controls.Add(Me.PictureBox48)
        Me.GroupBox18.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox18.TabIndex = 28
        Me.GroupBox18.TabStop = False
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label82.Location = New System.Drawing.Point(2, 10)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(33, 14)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "Dip V"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox46.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox46.Image = CType(resources.GetObject("PictureBox46.Image"), System.Drawing.Image)
        Me.PictureBox46.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox46.TabIndex = 27
        Me.PictureBox46.TabStop = False
        Me.PictureBox47.BackColor = System.Drawing.Color.Red
        Me.PictureBox47.Image = CType(resources.GetObject("PictureBox47.Image"), System.Drawing.Image)
        Me.PictureBox47.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox47.TabIndex = 0
        Me.PictureBox47.TabStop = False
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
        Me.GroupBox12.BackColor = System.Drawing.Color.Tan
        Me.GroupBox12.Controls.Add(Me.PictureBox267)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.Label53)
        Me.GroupBox12.Controls.Add(Me.PictureBox31)
        Me.GroupBox12.Controls.Add(Me.PictureBox32)
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.Label55)
        Me.GroupBox12.Controls.Add(Me.Label56)
        Me.GroupBox12.Controls.Add(Me.Label57)
        Me.GroupBox12.Controls.Add(Me.Label58)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.Label60)
        Me.GroupBox12.Controls.Add(Me.Label61)
        Me.GroupBox12.Controls.Add(Me.Label62)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.PictureBox40)
        Me.GroupBox12.Controls.Add(Me.PictureBox41)
        Me.GroupBox12.Controls.Add(Me.Label66)
    End Sub
End Class
