Partial Class btntnk
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        'Label44
        '
        Me.Label44.Size = New System.Drawing.Size(37, 11)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "Isıtma"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox22)
        Me.GroupBox7.Controls.Add(Me.PictureBox23)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox7.TabIndex = 28
        Me.GroupBox7.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox22.TabIndex = 27
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.Color.Red
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox23.TabIndex = 0
        Me.PictureBox23.TabStop = False
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label45.Location = New System.Drawing.Point(2, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(51, 12)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "Hava Vn."
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label46)
        Me.GroupBox10.Controls.Add(Me.PictureBox24)
        Me.GroupBox10.Controls.Add(Me.PictureBox25)
        Me.GroupBox10.Controls.Add(Me.PictureBox26)
        Me.GroupBox10.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox10.TabIndex = 28
        Me.GroupBox10.TabStop = False
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label46.Location = New System.Drawing.Point(2, 10)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(33, 14)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Dip V"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox24.TabIndex = 27
        Me.PictureBox24.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Red
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox25.TabIndex = 0
        Me.PictureBox25.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Red
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox26.TabIndex = 28
        Me.PictureBox26.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.PictureBox27)
        Me.GroupBox11.Controls.Add(Me.PictureBox28)
        Me.GroupBox11.Controls.Add(Me.Label47)
        Me.GroupBox11.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox11.TabIndex = 28
        Me.GroupBox11.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox27.TabIndex = 27
        Me.PictureBox27.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Red
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox28.TabIndex = 28
        Me.PictureBox28.TabStop = False
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label47.Location = New System.Drawing.Point(2, 10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(39, 14)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "Buh.V"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox29.TabIndex = 24
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox30.TabIndex = 30
        Me.PictureBox30.TabStop = False
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Tan
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(156, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(21, 12)
        Me.Label48.TabIndex = 34
        Me.Label48.Text = "00"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Tan
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.Location = New System.Drawing.Point(48, 37)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(34, 12)
        Me.Label49.TabIndex = 34
        Me.Label49.Text = "0000"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Tan
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(157, 37)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 12)
        Me.Label50.TabIndex = 35
        Me.Label50.Text = "0000"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox12
        '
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
        Me.GroupBox12.Controls.Add(Me.Label67)
        Me.GroupBox12.Controls.Add(Me.Label68)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox12.Location = New System.Drawing.Point(720, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox12.TabIndex = 26
        Me.GroupBox12.TabStop = False
        '
        'PictureBox267
        '
        Me.PictureBox267.Image = CType(resources.GetObject("PictureBox267.Image"), System.Drawing.Image)
        Me.PictureBox267.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox267.Name = "PictureBox267"
        Me.PictureBox267.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox267.TabIndex = 54
        Me.PictureBox267.TabStop = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Tan
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(70, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(34, 12)
        Me.Label51.TabIndex = 33
        Me.Label51.Text = "00,0"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Tan
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.DarkRed
        Me.Label52.Location = New System.Drawing.Point(107, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 12)
        Me.Label52.TabIndex = 32
        Me.Label52.Text = "İstenilen"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(1, 1)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(238, 12)
        Me.Label53.TabIndex = 31
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox31.TabIndex = 30
        Me.PictureBox31.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.Color.Red
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox32.TabIndex = 0
        Me.PictureBox32.TabStop = False
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Red
        Me.Label54.Location = New System.Drawing.Point(44, 97)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(158, 11)
        Me.Label54.TabIndex = 29
        Me.Label54.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Lime
        Me.Label55.Location = New System.Drawing.Point(44, 80)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(160, 12)
        Me.Label55.TabIndex = 28
        Me.Label55.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Tan
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DarkRed
        Me.Label56.Location = New System.Drawing.Point(2, 18)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(66, 12)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "Ort Sıcaklık:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label57.Location = New System.Drawing.Point(2, 36)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(46, 12)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Seviye:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label58.Location = New System.Drawing.Point(86, 37)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(20, 9)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "cm"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label59.Location = New System.Drawing.Point(107, 370)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(34, 11)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "Isıtma"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label60.Location = New System.Drawing.Point(115, 38)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(41, 9)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = " Kütle:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label61.Location = New System.Drawing.Point(193, 38)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(31, 9)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "ton"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label62.Location = New System.Drawing.Point(2, 98)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(37, 11)
        Me.Label62.TabIndex = 5
        Me.Label62.Text = "Isıtma"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.PictureBox33)
        Me.GroupBox13.Controls.Add(Me.PictureBox34)
        Me.GroupBox13.Controls.Add(Me.Label63)
        Me.GroupBox13.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox13.TabIndex = 28
        Me.GroupBox13.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox33.TabIndex = 27
        Me.PictureBox33.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.Color.Red
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox34.TabIndex = 0
        Me.PictureBox34.TabStop = False
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label63.Location = New System.Drawing.Point(2, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(51, 12)
        Me.Label63.TabIndex = 5
        Me.Label63.Text = "Hava Vn."
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.Controls.Add(Me.PictureBox35)
        Me.GroupBox14.Controls.Add(Me.PictureBox36)
        Me.GroupBox14.Controls.Add(Me.PictureBox37)
        Me.GroupBox14.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox14.TabIndex = 28
        Me.GroupBox14.TabStop = False
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label64.Location = New System.Drawing.Point(2, 10)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(33, 14)
        Me.Label64.TabIndex = 4
        Me.Label64.Text = "Dip V"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox35.TabIndex = 27
        Me.PictureBox35.TabStop = False
        '
        'PictureBox36
        '
        Me.PictureBox36.BackColor = System.Drawing.Color.Red
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox36.TabIndex = 0
        Me.PictureBox36.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.BackColor = System.Drawing.Color.Red
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox37.TabIndex = 28
        Me.PictureBox37.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.PictureBox38)
        Me.GroupBox15.Controls.Add(Me.PictureBox39)
        Me.GroupBox15.Controls.Add(Me.Label65)
        Me.GroupBox15.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox15.TabIndex = 28
        Me.GroupBox15.TabStop = False
        '
        'PictureBox38
        '
        Me.PictureBox38.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox38.TabIndex = 27
        Me.PictureBox38.TabStop = False
        '
        'PictureBox39
        '
        Me.PictureBox39.BackColor = System.Drawing.Color.Red
        Me.PictureBox39.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        Me.PictureBox39.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox39.TabIndex = 28
        Me.PictureBox39.TabStop = False
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label65.Location = New System.Drawing.Point(2, 10)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(39, 14)
        Me.Label65.TabIndex = 5
        Me.Label65.Text = "Buh.V"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox40
        '
        Me.PictureBox40.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox40.Image = CType(resources.GetObject("PictureBox40.Image"), System.Drawing.Image)
        Me.PictureBox40.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox40.TabIndex = 24
        Me.PictureBox40.TabStop = False
        '
        'PictureBox41
        '
        Me.PictureBox41.Image = CType(resources.GetObject("PictureBox41.Image"), System.Drawing.Image)
        Me.PictureBox41.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox41.TabIndex = 30
        Me.PictureBox41.TabStop = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Tan
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Red
        Me.Label66.Location = New System.Drawing.Point(156, 19)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(21, 12)
        Me.Label66.TabIndex = 34
        Me.Label66.Text = "00"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Tan
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(48, 37)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(34, 12)
        Me.Label67.TabIndex = 34
        Me.Label67.Text = "0000"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Tan
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.Location = New System.Drawing.Point(157, 37)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(34, 12)
        Me.Label68.TabIndex = 35
        Me.Label68.Text = "0000"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox16
        '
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
        Me.GroupBox16.Location = New System.Drawing.Point(0, 115)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox16.TabIndex = 27
        Me.GroupBox16.TabStop = False
        '
        'PictureBox268
        '
        Me.PictureBox268.Image = CType(resources.GetObject("PictureBox268.Image"), System.Drawing.Image)
        Me.PictureBox268.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox268.Name = "PictureBox268"
        Me.PictureBox268.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox268.TabIndex = 54
        Me.PictureBox268.TabStop = False
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Tan
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(70, 19)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(34, 12)
        Me.Label69.TabIndex = 33
        Me.Label69.Text = "00,0"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Tan
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.DarkRed
        Me.Label70.Location = New System.Drawing.Point(107, 19)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 12)
        Me.Label70.TabIndex = 32
        Me.Label70.Text = "İstenilen"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(1, 1)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(238, 12)
        Me.Label71.TabIndex = 31
        '
        'PictureBox42
        '
        Me.PictureBox42.Image = CType(resources.GetObject("PictureBox42.Image"), System.Drawing.Image)
        Me.PictureBox42.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox42.TabIndex = 30
        Me.PictureBox42.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.BackColor = System.Drawing.Color.Red
        Me.PictureBox43.Image = CType(resources.GetObject("PictureBox43.Image"), System.Drawing.Image)
        Me.PictureBox43.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox43.TabIndex = 0
        Me.PictureBox43.TabStop = False
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Red
        Me.Label72.Location = New System.Drawing.Point(44, 97)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(158, 11)
        Me.Label72.TabIndex = 29
        Me.Label72.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Lime
        Me.Label73.Location = New System.Drawing.Point(44, 80)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(160, 12)
        Me.Label73.TabIndex = 28
        Me.Label73.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Tan
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.DarkRed
        Me.Label74.Location = New System.Drawing.Point(2, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(66, 12)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Ort Sıcaklık:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label75.Location = New System.Drawing.Point(2, 36)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(46, 12)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "Seviye:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label76.Location = New System.Drawing.Point(86, 37)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(20, 9)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "cm"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label77.Location = New System.Drawing.Point(107, 370)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(34, 11)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "Isıtma"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label78.Location = New System.Drawing.Point(115, 38)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(41, 9)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = " Kütle:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label79.Location = New System.Drawing.Point(193, 38)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(31, 9)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "ton"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label80.Location = New System.Drawing.Point(2, 98)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(37, 11)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = "Isıtma"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.PictureBox44)
        Me.GroupBox17.Controls.Add(Me.PictureBox45)
        Me.GroupBox17.Controls.Add(Me.Label81)
        Me.GroupBox17.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox17.TabIndex = 28
        Me.GroupBox17.TabStop = False
        '
        'PictureBox44
        '
        Me.PictureBox44.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox44.Image = CType(resources.GetObject("PictureBox44.Image"), System.Drawing.Image)
        Me.PictureBox44.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox44.TabIndex = 27
        Me.PictureBox44.TabStop = False
        '
        'PictureBox45
        '
        Me.PictureBox45.BackColor = System.Drawing.Color.Red
        Me.PictureBox45.Image = CType(resources.GetObject("PictureBox45.Image"), System.Drawing.Image)
        Me.PictureBox45.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox45.TabIndex = 0
        Me.PictureBox45.TabStop = False
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label81.Location = New System.Drawing.Point(2, 12)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(51, 12)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "Hava Vn."
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label82)
        Me.GroupBox18.Controls.Add(Me.PictureBox46)
        Me.GroupBox18.Controls.Add(Me.PictureBox47)
        Me.GroupBox18.Controls.Add(Me.PictureBox48)
        Me.GroupBox18.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox18.TabIndex = 28
        Me.GroupBox18.TabStop = False
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label82.Location = New System.Drawing.Point(2, 10)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(33, 14)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "Dip V"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox46
        '
        Me.PictureBox46.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox46.Image = CType(resources.GetObject("PictureBox46.Image"), System.Drawing.Image)
        Me.PictureBox46.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox46.TabIndex = 27
        Me.PictureBox46.TabStop = False
        '
        'PictureBox47
        '
        Me.PictureBox47.BackColor = System.Drawing.Color.Red
        Me.PictureBox47.Image = CType(resources.GetObject("PictureBox47.Image"), System.Drawing.Image)
        Me.PictureBox47.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox47.TabIndex = 0
        Me.PictureBox47.TabStop = False
    End Sub
End Class
