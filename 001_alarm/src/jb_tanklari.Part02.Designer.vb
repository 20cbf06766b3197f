Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))
        '
        'Label208
        '
        Me.Label208.Location = New System.Drawing.Point(2, 10)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(33, 14)
        Me.Label208.TabIndex = 4
        Me.Label208.Text = "Dip V"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox123
        '
        Me.PictureBox123.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox123.Image = CType(resources.GetObject("PictureBox123.Image"), System.Drawing.Image)
        Me.PictureBox123.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox123.Name = "PictureBox123"
        Me.PictureBox123.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox123.TabIndex = 27
        Me.PictureBox123.TabStop = False
        '
        'PictureBox124
        '
        Me.PictureBox124.BackColor = System.Drawing.Color.Red
        Me.PictureBox124.Image = CType(resources.GetObject("PictureBox124.Image"), System.Drawing.Image)
        Me.PictureBox124.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox124.Name = "PictureBox124"
        Me.PictureBox124.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox124.TabIndex = 0
        Me.PictureBox124.TabStop = False
        '
        'PictureBox125
        '
        Me.PictureBox125.BackColor = System.Drawing.Color.Red
        Me.PictureBox125.Image = CType(resources.GetObject("PictureBox125.Image"), System.Drawing.Image)
        Me.PictureBox125.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox125.Name = "PictureBox125"
        Me.PictureBox125.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox125.TabIndex = 28
        Me.PictureBox125.TabStop = False
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.PictureBox126)
        Me.GroupBox48.Controls.Add(Me.PictureBox127)
        Me.GroupBox48.Controls.Add(Me.Label209)
        Me.GroupBox48.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox48.TabIndex = 28
        Me.GroupBox48.TabStop = False
        '
        'PictureBox126
        '
        Me.PictureBox126.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox126.Image = CType(resources.GetObject("PictureBox126.Image"), System.Drawing.Image)
        Me.PictureBox126.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox126.Name = "PictureBox126"
        Me.PictureBox126.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox126.TabIndex = 27
        Me.PictureBox126.TabStop = False
        '
        'PictureBox127
        '
        Me.PictureBox127.BackColor = System.Drawing.Color.Red
        Me.PictureBox127.Image = CType(resources.GetObject("PictureBox127.Image"), System.Drawing.Image)
        Me.PictureBox127.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox127.Name = "PictureBox127"
        Me.PictureBox127.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox127.TabIndex = 28
        Me.PictureBox127.TabStop = False
        '
        'Label209
        '
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label209.Location = New System.Drawing.Point(2, 10)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(39, 14)
        Me.Label209.TabIndex = 5
        Me.Label209.Text = "Buh.V"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox128
        '
        Me.PictureBox128.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox128.Image = CType(resources.GetObject("PictureBox128.Image"), System.Drawing.Image)
        Me.PictureBox128.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox128.Name = "PictureBox128"
        Me.PictureBox128.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox128.TabIndex = 24
        Me.PictureBox128.TabStop = False
        '
        'PictureBox129
        '
        Me.PictureBox129.Image = CType(resources.GetObject("PictureBox129.Image"), System.Drawing.Image)
        Me.PictureBox129.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox129.Name = "PictureBox129"
        Me.PictureBox129.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox129.TabIndex = 30
        Me.PictureBox129.TabStop = False
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.Color.Tan
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label210.ForeColor = System.Drawing.Color.Red
        Me.Label210.Location = New System.Drawing.Point(156, 19)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(21, 12)
        Me.Label210.TabIndex = 34
        Me.Label210.Text = "00"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.Color.Tan
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label211.ForeColor = System.Drawing.Color.Blue
        Me.Label211.Location = New System.Drawing.Point(48, 37)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(34, 12)
        Me.Label211.TabIndex = 34
        Me.Label211.Text = "0000"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.Color.Tan
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.Blue
        Me.Label212.Location = New System.Drawing.Point(157, 37)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(34, 12)
        Me.Label212.TabIndex = 35
        Me.Label212.Text = "0000"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox41
        '
        Me.GroupBox41.BackColor = System.Drawing.Color.Tan
        Me.GroupBox41.Controls.Add(Me.PictureBox270)
        Me.GroupBox41.Controls.Add(Me.Label177)
        Me.GroupBox41.Controls.Add(Me.Label178)
        Me.GroupBox41.Controls.Add(Me.Label179)
        Me.GroupBox41.Controls.Add(Me.PictureBox108)
        Me.GroupBox41.Controls.Add(Me.PictureBox109)
        Me.GroupBox41.Controls.Add(Me.Label180)
        Me.GroupBox41.Controls.Add(Me.Label181)
        Me.GroupBox41.Controls.Add(Me.Label182)
        Me.GroupBox41.Controls.Add(Me.Label183)
        Me.GroupBox41.Controls.Add(Me.Label184)
        Me.GroupBox41.Controls.Add(Me.Label185)
        Me.GroupBox41.Controls.Add(Me.Label186)
        Me.GroupBox41.Controls.Add(Me.Label187)
        Me.GroupBox41.Controls.Add(Me.Label188)
        Me.GroupBox41.Controls.Add(Me.GroupBox42)
        Me.GroupBox41.Controls.Add(Me.GroupBox43)
        Me.GroupBox41.Controls.Add(Me.GroupBox44)
        Me.GroupBox41.Controls.Add(Me.PictureBox117)
        Me.GroupBox41.Controls.Add(Me.PictureBox118)
        Me.GroupBox41.Controls.Add(Me.Label192)
        Me.GroupBox41.Controls.Add(Me.Label193)
        Me.GroupBox41.Controls.Add(Me.Label194)
        Me.GroupBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox41.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox41.Location = New System.Drawing.Point(3, 236)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox41.TabIndex = 42
        Me.GroupBox41.TabStop = False
        '
        'PictureBox270
        '
        Me.PictureBox270.Image = CType(resources.GetObject("PictureBox270.Image"), System.Drawing.Image)
        Me.PictureBox270.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox270.Name = "PictureBox270"
        Me.PictureBox270.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox270.TabIndex = 54
        Me.PictureBox270.TabStop = False
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.Tan
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Red
        Me.Label177.Location = New System.Drawing.Point(70, 19)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(34, 12)
        Me.Label177.TabIndex = 33
        Me.Label177.Text = "00,0"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.Tan
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.DarkRed
        Me.Label178.Location = New System.Drawing.Point(107, 19)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(48, 12)
        Me.Label178.TabIndex = 32
        Me.Label178.Text = "İstenilen"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label179
        '
        Me.Label179.Location = New System.Drawing.Point(1, 1)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(238, 12)
        Me.Label179.TabIndex = 31
        '
        'PictureBox108
        '
        Me.PictureBox108.Image = CType(resources.GetObject("PictureBox108.Image"), System.Drawing.Image)
        Me.PictureBox108.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox108.Name = "PictureBox108"
        Me.PictureBox108.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox108.TabIndex = 30
        Me.PictureBox108.TabStop = False
        '
        'PictureBox109
        '
        Me.PictureBox109.BackColor = System.Drawing.Color.Red
        Me.PictureBox109.Image = CType(resources.GetObject("PictureBox109.Image"), System.Drawing.Image)
        Me.PictureBox109.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox109.TabIndex = 0
        Me.PictureBox109.TabStop = False
        '
        'Label180
        '
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Red
        Me.Label180.Location = New System.Drawing.Point(44, 97)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(158, 11)
        Me.Label180.TabIndex = 29
        Me.Label180.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label181
        '
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Lime
        Me.Label181.Location = New System.Drawing.Point(44, 80)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(160, 12)
        Me.Label181.TabIndex = 28
        Me.Label181.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.Tan
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.DarkRed
        Me.Label182.Location = New System.Drawing.Point(2, 18)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(66, 12)
        Me.Label182.TabIndex = 1
        Me.Label182.Text = "Ort Sıcaklık:"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label183.Location = New System.Drawing.Point(2, 36)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(46, 12)
        Me.Label183.TabIndex = 2
        Me.Label183.Text = "Seviye:"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label184
        '
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label184.Location = New System.Drawing.Point(86, 37)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(20, 9)
        Me.Label184.TabIndex = 3
        Me.Label184.Text = "cm"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label185.Location = New System.Drawing.Point(107, 370)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(34, 11)
        Me.Label185.TabIndex = 4
        Me.Label185.Text = "Isıtma"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label186
        '
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label186.Location = New System.Drawing.Point(115, 38)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(41, 9)
        Me.Label186.TabIndex = 3
        Me.Label186.Text = " Kütle:"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label187.Location = New System.Drawing.Point(193, 38)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(23, 9)
        Me.Label187.TabIndex = 3
        Me.Label187.Text = "ton"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label188.Location = New System.Drawing.Point(2, 98)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(37, 11)
        Me.Label188.TabIndex = 5
        Me.Label188.Text = "Isıtma"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.PictureBox110)
        Me.GroupBox42.Controls.Add(Me.PictureBox111)
        Me.GroupBox42.Controls.Add(Me.Label189)
        Me.GroupBox42.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox42.TabIndex = 28
        Me.GroupBox42.TabStop = False
        '
        'PictureBox110
        '
        Me.PictureBox110.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox110.Image = CType(resources.GetObject("PictureBox110.Image"), System.Drawing.Image)
        Me.PictureBox110.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox110.TabIndex = 27
        Me.PictureBox110.TabStop = False
        '
        'PictureBox111
        '
        Me.PictureBox111.BackColor = System.Drawing.Color.Red
        Me.PictureBox111.Image = CType(resources.GetObject("PictureBox111.Image"), System.Drawing.Image)
        Me.PictureBox111.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox111.TabIndex = 0
        Me.PictureBox111.TabStop = False
        '
        'Label189
        '
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label189.Location = New System.Drawing.Point(2, 12)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(51, 12)
        Me.Label189.TabIndex = 5
        Me.Label189.Text = "Hava Vn."
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Label190)
        Me.GroupBox43.Controls.Add(Me.PictureBox112)
        Me.GroupBox43.Controls.Add(Me.PictureBox113)
        Me.GroupBox43.Controls.Add(Me.PictureBox114)
        Me.GroupBox43.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox43.TabIndex = 28
        Me.GroupBox43.TabStop = False
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label190.Location = New System.Drawing.Point(2, 10)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(33, 14)
        Me.Label190.TabIndex = 4
        Me.Label190.Text = "Dip V"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox112
        '
        Me.PictureBox112.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox112.Image = CType(resources.GetObject("PictureBox112.Image"), System.Drawing.Image)
        Me.PictureBox112.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox112.Name = "PictureBox112"
        Me.PictureBox112.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox112.TabIndex = 27
        Me.PictureBox112.TabStop = False
        '
        'PictureBox113
        '
        Me.PictureBox113.BackColor = System.Drawing.Color.Red
        Me.PictureBox113.Image = CType(resources.GetObject("PictureBox113.Image"), System.Drawing.Image)
        Me.PictureBox113.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox113.Name = "PictureBox113"
        Me.PictureBox113.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox113.TabIndex = 0
        Me.PictureBox113.TabStop = False
        '
        'PictureBox114
        '
        Me.PictureBox114.BackColor = System.Drawing.Color.Red
        Me.PictureBox114.Image = CType(resources.GetObject("PictureBox114.Image"), System.Drawing.Image)
        Me.PictureBox114.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox114.Name = "PictureBox114"
        Me.PictureBox114.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox114.TabIndex = 28
        Me.PictureBox114.TabStop = False
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.PictureBox115)
        Me.GroupBox44.Controls.Add(Me.PictureBox116)
        Me.GroupBox44.Controls.Add(Me.Label191)
        Me.GroupBox44.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox44.TabIndex = 28
        Me.GroupBox44.TabStop = False
        '
        'PictureBox115
        '
        Me.PictureBox115.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox115.Image = CType(resources.GetObject("PictureBox115.Image"), System.Drawing.Image)
        Me.PictureBox115.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox115.Name = "PictureBox115"
        Me.PictureBox115.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox115.TabIndex = 27
        Me.PictureBox115.TabStop = False
        '
        'PictureBox116
        '
        Me.PictureBox116.BackColor = System.Drawing.Color.Red
        Me.PictureBox116.Image = CType(resources.GetObject("PictureBox116.Image"), System.Drawing.Image)
        Me.PictureBox116.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox116.Name = "PictureBox116"
        Me.PictureBox116.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox116.TabIndex = 28
        Me.PictureBox116.TabStop = False
        '
        'Label191
        '
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label191.Location = New System.Drawing.Point(2, 10)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(39, 14)
        Me.Label191.TabIndex = 5
        Me.Label191.Text = "Buh.V"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox117
        '
        Me.PictureBox117.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox117.Image = CType(resources.GetObject("PictureBox117.Image"), System.Drawing.Image)
        Me.PictureBox117.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox117.Name = "PictureBox117"
        Me.PictureBox117.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox117.TabIndex = 24
        Me.PictureBox117.TabStop = False
        '
        'PictureBox118
        '
        Me.PictureBox118.Image = CType(resources.GetObject("PictureBox118.Image"), System.Drawing.Image)
        Me.PictureBox118.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox118.Name = "PictureBox118"
        Me.PictureBox118.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox118.TabIndex = 30
        Me.PictureBox118.TabStop = False
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.Color.Tan
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Red
        Me.Label192.Location = New System.Drawing.Point(156, 19)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(21, 12)
        Me.Label192.TabIndex = 34
        Me.Label192.Text = "00"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.Tan
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Blue
        Me.Label193.Location = New System.Drawing.Point(48, 37)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(34, 12)
        Me.Label193.TabIndex = 34
        Me.Label193.Text = "0000"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.Tan
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Blue
        Me.Label194.Location = New System.Drawing.Point(157, 37)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(34, 12)
        Me.Label194.TabIndex = 35
        Me.Label194.Text = "0000"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox37
        '
        Me.GroupBox37.BackColor = System.Drawing.Color.Tan
        Me.GroupBox37.Controls.Add(Me.PictureBox269)
        Me.GroupBox37.Controls.Add(Me.Label159)
        Me.GroupBox37.Controls.Add(Me.Label160)
        Me.GroupBox37.Controls.Add(Me.Label161)
        Me.GroupBox37.Controls.Add(Me.PictureBox97)
        Me.GroupBox37.Controls.Add(Me.PictureBox98)
        Me.GroupBox37.Controls.Add(Me.Label162)
        Me.GroupBox37.Controls.Add(Me.Label163)
        Me.GroupBox37.Controls.Add(Me.Label164)
        Me.GroupBox37.Controls.Add(Me.Label165)
        Me.GroupBox37.Controls.Add(Me.Label166)
        Me.GroupBox37.Controls.Add(Me.Label167)
        Me.GroupBox37.Controls.Add(Me.Label168)
        Me.GroupBox37.Controls.Add(Me.Label169)
        Me.GroupBox37.Controls.Add(Me.Label170)
        Me.GroupBox37.Controls.Add(Me.GroupBox38)
        Me.GroupBox37.Controls.Add(Me.GroupBox39)
        Me.GroupBox37.Controls.Add(Me.GroupBox40)
        Me.GroupBox37.Controls.Add(Me.PictureBox106)
        Me.GroupBox37.Controls.Add(Me.PictureBox107)
        Me.GroupBox37.Controls.Add(Me.Label174)
        Me.GroupBox37.Controls.Add(Me.Label175)
        Me.GroupBox37.Controls.Add(Me.Label176)
        Me.GroupBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox37.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox37.Location = New System.Drawing.Point(483, 120)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox37.TabIndex = 41
        Me.GroupBox37.TabStop = False
        '
        'PictureBox269
        '
        Me.PictureBox269.Image = CType(resources.GetObject("PictureBox269.Image"), System.Drawing.Image)
        Me.PictureBox269.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox269.Name = "PictureBox269"
        Me.PictureBox269.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox269.TabIndex = 54
        Me.PictureBox269.TabStop = False
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.Tan
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Red
        Me.Label159.Location = New System.Drawing.Point(70, 19)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(34, 12)
        Me.Label159.TabIndex = 33
        Me.Label159.Text = "00,0"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Tan
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.DarkRed
        Me.Label160.Location = New System.Drawing.Point(107, 19)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(48, 12)
        Me.Label160.TabIndex = 32
        Me.Label160.Text = "İstenilen"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(1, 1)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(238, 12)
        Me.Label161.TabIndex = 31
        '
        'PictureBox97
        '
        Me.PictureBox97.Image = CType(resources.GetObject("PictureBox97.Image"), System.Drawing.Image)
        Me.PictureBox97.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox97.Name = "PictureBox97"
        Me.PictureBox97.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox97.TabIndex = 30
        Me.PictureBox97.TabStop = False
        '
        'PictureBox98
        '
        Me.PictureBox98.BackColor = System.Drawing.Color.Red
        Me.PictureBox98.Image = CType(resources.GetObject("PictureBox98.Image"), System.Drawing.Image)
        Me.PictureBox98.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox98.Name = "PictureBox98"
        Me.PictureBox98.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox98.TabIndex = 0
        Me.PictureBox98.TabStop = False
        '
        'Label162
        '
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Red
        Me.Label162.Location = New System.Drawing.Point(44, 97)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(158, 11)
        Me.Label162.TabIndex = 29
        Me.Label162.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label163
        '
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Lime
        Me.Label163.Location = New System.Drawing.Point(44, 80)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(160, 12)
        Me.Label163.TabIndex = 28
        Me.Label163.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Tan
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.DarkRed
        Me.Label164.Location = New System.Drawing.Point(2, 18)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(66, 12)
        Me.Label164.TabIndex = 1
        Me.Label164.Text = "Ort Sıcaklık:"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label165
        '
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label165.Location = New System.Drawing.Point(2, 36)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(46, 12)
        Me.Label165.TabIndex = 2
        Me.Label165.Text = "Seviye:"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label166
        '
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label166.Location = New System.Drawing.Point(86, 37)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(20, 9)
        Me.Label166.TabIndex = 3
        Me.Label166.Text = "cm"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label167
        '
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label167.Location = New System.Drawing.Point(107, 370)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(34, 11)
        Me.Label167.TabIndex = 4
        Me.Label167.Text = "Isıtma"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label168
        '
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label168.Location = New System.Drawing.Point(115, 38)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(41, 9)
        Me.Label168.TabIndex = 3
        Me.Label168.Text = " Kütle:"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label169
        '
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label169.Location = New System.Drawing.Point(193, 38)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(23, 9)
        Me.Label169.TabIndex = 3
        Me.Label169.Text = "ton"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label170
        '
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label170.Location = New System.Drawing.Point(2, 98)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(37, 11)
        Me.Label170.TabIndex = 5
        Me.Label170.Text = "Isıtma"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.PictureBox99)
        Me.GroupBox38.Controls.Add(Me.PictureBox100)
        Me.GroupBox38.Controls.Add(Me.Label171)
        Me.GroupBox38.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox38.TabIndex = 28
        Me.GroupBox38.TabStop = False
        '
        'PictureBox99
        '
        Me.PictureBox99.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox99.Image = CType(resources.GetObject("PictureBox99.Image"), System.Drawing.Image)
        Me.PictureBox99.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox99.Name = "PictureBox99"
        Me.PictureBox99.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox99.TabIndex = 27
        Me.PictureBox99.TabStop = False
        '
        'PictureBox100
        '
        Me.PictureBox100.BackColor = System.Drawing.Color.Red
        Me.PictureBox100.Image = CType(resources.GetObject("PictureBox100.Image"), System.Drawing.Image)
        Me.PictureBox100.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox100.Name = "PictureBox100"
        Me.PictureBox100.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox100.TabIndex = 0
        Me.PictureBox100.TabStop = False
        '
        'Label171
        '
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label171.Location = New System.Drawing.Point(2, 12)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(51, 12)
        Me.Label171.TabIndex = 5
        Me.Label171.Text = "Hava Vn."
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label172)
        Me.GroupBox39.Controls.Add(Me.PictureBox101)
        Me.GroupBox39.Controls.Add(Me.PictureBox102)
        Me.GroupBox39.Controls.Add(Me.PictureBox103)
        Me.GroupBox39.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox39.TabIndex = 28
        Me.GroupBox39.TabStop = False
        '
        'Label172
        '
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label172.Location = New System.Drawing.Point(2, 10)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(33, 14)
        Me.Label172.TabIndex = 4
        Me.Label172.Text = "Dip V"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox101
        '
        Me.PictureBox101.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox101.Image = CType(resources.GetObject("PictureBox101.Image"), System.Drawing.Image)
        Me.PictureBox101.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox101.TabIndex = 27
        Me.PictureBox101.TabStop = False
        '
        'PictureBox102
        '
        Me.PictureBox102.BackColor = System.Drawing.Color.Red
        Me.PictureBox102.Image = CType(resources.GetObject("PictureBox102.Image"), System.Drawing.Image)
        Me.PictureBox102.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox102.Name = "PictureBox102"
        Me.PictureBox102.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox102.TabIndex = 0
        Me.PictureBox102.TabStop = False
        '
        'PictureBox103
        '
        Me.PictureBox103.BackColor = System.Drawing.Color.Red
        Me.PictureBox103.Image = CType(resources.GetObject("PictureBox103.Image"), System.Drawing.Image)
        Me.PictureBox103.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox103.Name = "PictureBox103"
        Me.PictureBox103.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox103.TabIndex = 28
        Me.PictureBox103.TabStop = False
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.PictureBox104)
        Me.GroupBox40.Controls.Add(Me.PictureBox105)
        Me.GroupBox40.Controls.Add(Me.Label173)
        Me.GroupBox40.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox40.TabIndex = 28
        Me.GroupBox40.TabStop = False
        '
        'PictureBox104
        '
        Me.PictureBox104.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox104.Image = CType(resources.GetObject("PictureBox104.Image"), System.Drawing.Image)
        Me.PictureBox104.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox104.Name = "PictureBox104"
        Me.PictureBox104.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox104.TabIndex = 27
        Me.PictureBox104.TabStop = False
        '
        'PictureBox105
        '
        Me.PictureBox105.BackColor = System.Drawing.Color.Red
        Me.PictureBox105.Image = CType(resources.GetObject("PictureBox105.Image"), System.Drawing.Image)
        Me.PictureBox105.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox105.Name = "PictureBox105"
        Me.PictureBox105.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox105.TabIndex = 28
        Me.PictureBox105.TabStop = False
        '
        'Label173
        '
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label173.Location = New System.Drawing.Point(2, 10)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(39, 14)
        Me.Label173.TabIndex = 5
        Me.Label173.Text = "Buh.V"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox106
        '
        Me.PictureBox106.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox106.Image = CType(resources.GetObject("PictureBox106.Image"), System.Drawing.Image)
    End Sub

End Class
