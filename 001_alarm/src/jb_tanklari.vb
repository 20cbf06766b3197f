Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))
        Me.GroupBox12.Controls.Add(Me.Label67)
        Me.GroupBox12.Controls.Add(Me.Label68)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox12.Location = New System.Drawing.Point(3, 120)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox12.TabIndex = 38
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
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Tan
        Me.GroupBox6.Controls.Add(Me.PictureBox266)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.PictureBox20)
        Me.GroupBox6.Controls.Add(Me.PictureBox21)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Controls.Add(Me.GroupBox10)
        Me.GroupBox6.Controls.Add(Me.GroupBox11)
        Me.GroupBox6.Controls.Add(Me.PictureBox29)
        Me.GroupBox6.Controls.Add(Me.PictureBox30)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox6.Location = New System.Drawing.Point(483, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox6.TabIndex = 37
        Me.GroupBox6.TabStop = False
        '
        'PictureBox266
        '
        Me.PictureBox266.Image = CType(resources.GetObject("PictureBox266.Image"), System.Drawing.Image)
        Me.PictureBox266.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox266.Name = "PictureBox266"
        Me.PictureBox266.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox266.TabIndex = 54
        Me.PictureBox266.TabStop = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Tan
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(70, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 12)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "00,0"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Tan
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkRed
        Me.Label34.Location = New System.Drawing.Point(107, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 12)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "İstenilen"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(1, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(238, 12)
        Me.Label35.TabIndex = 31
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox20.TabIndex = 30
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.Red
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox21.TabIndex = 0
        Me.PictureBox21.TabStop = False
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(44, 97)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(158, 11)
        Me.Label36.TabIndex = 29
        Me.Label36.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Lime
        Me.Label37.Location = New System.Drawing.Point(44, 80)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 12)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Tan
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(2, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(66, 12)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Ort Sıcaklık:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label39.Location = New System.Drawing.Point(2, 36)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 12)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Seviye:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label40.Location = New System.Drawing.Point(86, 37)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(20, 9)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "cm"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label41.Location = New System.Drawing.Point(107, 370)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(34, 11)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Isıtma"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label42.Location = New System.Drawing.Point(115, 38)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 9)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "  Kütle:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label43.Location = New System.Drawing.Point(193, 38)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 9)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "ton"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label44.Location = New System.Drawing.Point(2, 98)
        Me.Label44.Name = "Label44"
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
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Tan
        Me.GroupBox1.Controls.Add(Me.PictureBox265)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox17)
        Me.GroupBox1.Controls.Add(Me.PictureBox19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox1.Location = New System.Drawing.Point(243, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'PictureBox265
        '
        Me.PictureBox265.Image = CType(resources.GetObject("PictureBox265.Image"), System.Drawing.Image)
        Me.PictureBox265.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox265.Name = "PictureBox265"
        Me.PictureBox265.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox265.TabIndex = 54
        Me.PictureBox265.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Tan
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(70, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 12)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "00,0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Tan
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(107, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 12)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "İstenilen"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(1, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(238, 12)
        Me.Label7.TabIndex = 31
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Red
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(44, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 11)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Lime
        Me.Label9.Location = New System.Drawing.Point(44, 80)
    End Sub

#End Region

End Class
