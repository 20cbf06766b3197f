Partial Public Class btntnk
#Region " Windows Form Designer generated code "

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        '
        'Label121
        '
        Label121.ForeColor = System.Drawing.Color.Blue
        Label121.Location = New System.Drawing.Point(48, 37)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(34, 12)
        Label121.TabIndex = 34
        Label121.Text = "0000"
        Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Label122.BackColor = System.Drawing.Color.Tan
        Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label122.ForeColor = System.Drawing.Color.Blue
        Label122.Location = New System.Drawing.Point(157, 37)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(34, 12)
        Label122.TabIndex = 35
        Label122.Text = "0000"
        Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox29
        '
        GroupBox29.BackColor = System.Drawing.Color.Tan
        GroupBox29.Controls.Add(PictureBox280)
        GroupBox29.Controls.Add(Label123)
        GroupBox29.Controls.Add(Label124)
        GroupBox29.Controls.Add(Label125)
        GroupBox29.Controls.Add(PictureBox75)
        GroupBox29.Controls.Add(PictureBox76)
        GroupBox29.Controls.Add(Label126)
        GroupBox29.Controls.Add(Label127)
        GroupBox29.Controls.Add(Label128)
        GroupBox29.Controls.Add(Label129)
        GroupBox29.Controls.Add(Label130)
        GroupBox29.Controls.Add(Label131)
        GroupBox29.Controls.Add(Label132)
        GroupBox29.Controls.Add(Label133)
        GroupBox29.Controls.Add(Label134)
        GroupBox29.Controls.Add(GroupBox30)
        GroupBox29.Controls.Add(GroupBox31)
        GroupBox29.Controls.Add(GroupBox32)
        GroupBox29.Controls.Add(PictureBox84)
        GroupBox29.Controls.Add(PictureBox85)
        GroupBox29.Controls.Add(Label138)
        GroupBox29.Controls.Add(Label139)
        GroupBox29.Controls.Add(Label140)
        GroupBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        GroupBox29.ForeColor = System.Drawing.Color.DarkBlue
        GroupBox29.Location = New System.Drawing.Point(0, 460)
        GroupBox29.Name = "GroupBox29"
        GroupBox29.Size = New System.Drawing.Size(241, 115)
        GroupBox29.TabIndex = 30
        GroupBox29.TabStop = False
        '
        'PictureBox280
        '
        PictureBox280.Image = CType(resources.GetObject("PictureBox280.Image"), System.Drawing.Image)
        PictureBox280.Location = New System.Drawing.Point(3, 48)
        PictureBox280.Name = "PictureBox280"
        PictureBox280.Size = New System.Drawing.Size(234, 5)
        PictureBox280.TabIndex = 54
        PictureBox280.TabStop = False
        '
        'Label123
        '
        Label123.BackColor = System.Drawing.Color.Tan
        Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label123.ForeColor = System.Drawing.Color.Red
        Label123.Location = New System.Drawing.Point(70, 19)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(34, 12)
        Label123.TabIndex = 33
        Label123.Text = "00,0"
        Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Label124.BackColor = System.Drawing.Color.Tan
        Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label124.ForeColor = System.Drawing.Color.DarkRed
        Label124.Location = New System.Drawing.Point(107, 19)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(48, 12)
        Label124.TabIndex = 32
        Label124.Text = "İstenilen"
        Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label125
        '
        Label125.Location = New System.Drawing.Point(1, 1)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(238, 12)
        Label125.TabIndex = 31
        '
        'PictureBox75
        '
        PictureBox75.Image = CType(resources.GetObject("PictureBox75.Image"), System.Drawing.Image)
        PictureBox75.Location = New System.Drawing.Point(197, 14)
        PictureBox75.Name = "PictureBox75"
        PictureBox75.Size = New System.Drawing.Size(16, 19)
        PictureBox75.TabIndex = 30
        PictureBox75.TabStop = False
        '
        'PictureBox76
        '
        PictureBox76.BackColor = System.Drawing.Color.Red
        PictureBox76.Image = CType(resources.GetObject("PictureBox76.Image"), System.Drawing.Image)
        PictureBox76.Location = New System.Drawing.Point(3, 53)
        PictureBox76.Name = "PictureBox76"
        PictureBox76.Size = New System.Drawing.Size(28, 44)
        PictureBox76.TabIndex = 0
        PictureBox76.TabStop = False
        '
        'Label126
        '
        Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label126.ForeColor = System.Drawing.Color.Red
        Label126.Location = New System.Drawing.Point(44, 97)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(158, 11)
        Label126.TabIndex = 29
        Label126.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label127
        '
        Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label127.ForeColor = System.Drawing.Color.Lime
        Label127.Location = New System.Drawing.Point(44, 80)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(160, 12)
        Label127.TabIndex = 28
        Label127.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label128
        '
        Label128.BackColor = System.Drawing.Color.Tan
        Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label128.ForeColor = System.Drawing.Color.DarkRed
        Label128.Location = New System.Drawing.Point(2, 18)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(66, 12)
        Label128.TabIndex = 1
        Label128.Text = "Ort Sıcaklık:"
        Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label129.Location = New System.Drawing.Point(2, 36)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(46, 12)
        Label129.TabIndex = 2
        Label129.Text = "Seviye:"
        Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label130.Location = New System.Drawing.Point(86, 37)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(20, 9)
        Label130.TabIndex = 3
        Label130.Text = "cm"
        Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label131.Location = New System.Drawing.Point(107, 370)
        Label131.Name = "Label131"
        Label131.Size = New System.Drawing.Size(34, 11)
        Label131.TabIndex = 4
        Label131.Text = "Isıtma"
        Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label132.Location = New System.Drawing.Point(115, 38)
        Label132.Name = "Label132"
        Label132.Size = New System.Drawing.Size(41, 9)
        Label132.TabIndex = 3
        Label132.Text = " Kütle:"
        Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label133.Location = New System.Drawing.Point(193, 38)
        Label133.Name = "Label133"
        Label133.Size = New System.Drawing.Size(31, 9)
        Label133.TabIndex = 3
        Label133.Text = "ton"
        Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label134.Location = New System.Drawing.Point(2, 98)
        Label134.Name = "Label134"
        Label134.Size = New System.Drawing.Size(37, 11)
        Label134.TabIndex = 5
        Label134.Text = "Isıtma"
        Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox30
        '
        GroupBox30.Controls.Add(PictureBox77)
        GroupBox30.Controls.Add(PictureBox78)
        GroupBox30.Controls.Add(Label135)
        GroupBox30.Location = New System.Drawing.Point(31, 48)
        GroupBox30.Name = "GroupBox30"
        GroupBox30.Size = New System.Drawing.Size(77, 30)
        GroupBox30.TabIndex = 28
        GroupBox30.TabStop = False
        '
        'PictureBox77
        '
        PictureBox77.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox77.Image = CType(resources.GetObject("PictureBox77.Image"), System.Drawing.Image)
        PictureBox77.Location = New System.Drawing.Point(49, 5)
        PictureBox77.Name = "PictureBox77"
        PictureBox77.Size = New System.Drawing.Size(27, 25)
        PictureBox77.TabIndex = 27
        PictureBox77.TabStop = False
        '
        'PictureBox78
        '
        PictureBox78.BackColor = System.Drawing.Color.Red
        PictureBox78.Image = CType(resources.GetObject("PictureBox78.Image"), System.Drawing.Image)
        PictureBox78.Location = New System.Drawing.Point(49, 5)
        PictureBox78.Name = "PictureBox78"
        PictureBox78.Size = New System.Drawing.Size(27, 25)
        PictureBox78.TabIndex = 0
        PictureBox78.TabStop = False
        '
        'Label135
        '
        Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label135.Location = New System.Drawing.Point(2, 12)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(51, 12)
        Label135.TabIndex = 5
        Label135.Text = "Hava Vn."
        Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox31
        '
        GroupBox31.Controls.Add(Label136)
        GroupBox31.Controls.Add(PictureBox79)
        GroupBox31.Controls.Add(PictureBox80)
        GroupBox31.Controls.Add(PictureBox81)
        GroupBox31.Location = New System.Drawing.Point(108, 48)
        GroupBox31.Name = "GroupBox31"
        GroupBox31.Size = New System.Drawing.Size(67, 30)
        GroupBox31.TabIndex = 28
        GroupBox31.TabStop = False
        '
        'Label136
        '
        Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label136.Location = New System.Drawing.Point(2, 10)
        Label136.Name = "Label136"
        Label136.Size = New System.Drawing.Size(33, 14)
        Label136.TabIndex = 4
        Label136.Text = "Dip V"
        Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox79
        '
        PictureBox79.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox79.Image = CType(resources.GetObject("PictureBox79.Image"), System.Drawing.Image)
        PictureBox79.Location = New System.Drawing.Point(39, 5)
        PictureBox79.Name = "PictureBox79"
        PictureBox79.Size = New System.Drawing.Size(27, 25)
        PictureBox79.TabIndex = 27
        PictureBox79.TabStop = False
        '
        'PictureBox80
        '
        PictureBox80.BackColor = System.Drawing.Color.Red
        PictureBox80.Image = CType(resources.GetObject("PictureBox80.Image"), System.Drawing.Image)
        PictureBox80.Location = New System.Drawing.Point(39, 5)
        PictureBox80.Name = "PictureBox80"
        PictureBox80.Size = New System.Drawing.Size(27, 25)
        PictureBox80.TabIndex = 0
        PictureBox80.TabStop = False
        '
        'PictureBox81
        '
        PictureBox81.BackColor = System.Drawing.Color.Red
        PictureBox81.Image = CType(resources.GetObject("PictureBox81.Image"), System.Drawing.Image)
        PictureBox81.Location = New System.Drawing.Point(39, 5)
        PictureBox81.Name = "PictureBox81"
        PictureBox81.Size = New System.Drawing.Size(27, 25)
        PictureBox81.TabIndex = 28
        PictureBox81.TabStop = False
        '
        'GroupBox32
        '
        GroupBox32.Controls.Add(PictureBox82)
        GroupBox32.Controls.Add(PictureBox83)
        GroupBox32.Controls.Add(Label137)
        GroupBox32.Location = New System.Drawing.Point(175, 48)
        GroupBox32.Name = "GroupBox32"
        GroupBox32.Size = New System.Drawing.Size(64, 30)
        GroupBox32.TabIndex = 28
        GroupBox32.TabStop = False
        '
        'PictureBox82
        '
        PictureBox82.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox82.Image = CType(resources.GetObject("PictureBox82.Image"), System.Drawing.Image)
        PictureBox82.Location = New System.Drawing.Point(35, 5)
        PictureBox82.Name = "PictureBox82"
        PictureBox82.Size = New System.Drawing.Size(27, 25)
        PictureBox82.TabIndex = 27
        PictureBox82.TabStop = False
        '
        'PictureBox83
        '
        PictureBox83.BackColor = System.Drawing.Color.Red
        PictureBox83.Image = CType(resources.GetObject("PictureBox83.Image"), System.Drawing.Image)
        PictureBox83.Location = New System.Drawing.Point(35, 5)
        PictureBox83.Name = "PictureBox83"
        PictureBox83.Size = New System.Drawing.Size(27, 25)
        PictureBox83.TabIndex = 28
        PictureBox83.TabStop = False
        '
        'Label137
        '
        Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label137.Location = New System.Drawing.Point(2, 10)
        Label137.Name = "Label137"
        Label137.Size = New System.Drawing.Size(39, 14)
        Label137.TabIndex = 5
        Label137.Text = "Buh.V"
        Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox84
        '
        PictureBox84.BackColor = System.Drawing.Color.IndianRed
        PictureBox84.Image = CType(resources.GetObject("PictureBox84.Image"), System.Drawing.Image)
        PictureBox84.Location = New System.Drawing.Point(3, 53)
        PictureBox84.Name = "PictureBox84"
        PictureBox84.Size = New System.Drawing.Size(27, 44)
        PictureBox84.TabIndex = 24
        PictureBox84.TabStop = False
        '
        'PictureBox85
        '
        PictureBox85.Image = CType(resources.GetObject("PictureBox85.Image"), System.Drawing.Image)
        PictureBox85.Location = New System.Drawing.Point(218, 14)
        PictureBox85.Name = "PictureBox85"
        PictureBox85.Size = New System.Drawing.Size(16, 19)
        PictureBox85.TabIndex = 30
        PictureBox85.TabStop = False
        '
        'Label138
        '
        Label138.BackColor = System.Drawing.Color.Tan
        Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label138.ForeColor = System.Drawing.Color.Red
        Label138.Location = New System.Drawing.Point(156, 19)
        Label138.Name = "Label138"
        Label138.Size = New System.Drawing.Size(21, 12)
        Label138.TabIndex = 34
        Label138.Text = "00"
        Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Label139.BackColor = System.Drawing.Color.Tan
        Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label139.ForeColor = System.Drawing.Color.Blue
        Label139.Location = New System.Drawing.Point(48, 37)
        Label139.Name = "Label139"
        Label139.Size = New System.Drawing.Size(34, 12)
        Label139.TabIndex = 34
        Label139.Text = "0000"
        Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Label140.BackColor = System.Drawing.Color.Tan
        Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label140.ForeColor = System.Drawing.Color.Blue
        Label140.Location = New System.Drawing.Point(157, 37)
        Label140.Name = "Label140"
        Label140.Size = New System.Drawing.Size(34, 12)
        Label140.TabIndex = 35
        Label140.Text = "0000"
        Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox33
        '
        GroupBox33.BackColor = System.Drawing.Color.Tan
        GroupBox33.Controls.Add(PictureBox284)
        GroupBox33.Controls.Add(Label141)
        GroupBox33.Controls.Add(Label142)
        GroupBox33.Controls.Add(Label143)
        GroupBox33.Controls.Add(PictureBox86)
        GroupBox33.Controls.Add(PictureBox87)
        GroupBox33.Controls.Add(Label144)
        GroupBox33.Controls.Add(Label145)
        GroupBox33.Controls.Add(Label146)
        GroupBox33.Controls.Add(Label147)
        GroupBox33.Controls.Add(Label148)
        GroupBox33.Controls.Add(Label149)
        GroupBox33.Controls.Add(Label150)
        GroupBox33.Controls.Add(Label151)
        GroupBox33.Controls.Add(Label152)
        GroupBox33.Controls.Add(GroupBox34)
        GroupBox33.Controls.Add(GroupBox35)
        GroupBox33.Controls.Add(GroupBox36)
        GroupBox33.Controls.Add(PictureBox95)
        GroupBox33.Controls.Add(PictureBox96)
        GroupBox33.Controls.Add(Label156)
        GroupBox33.Controls.Add(Label157)
        GroupBox33.Controls.Add(Label158)
        GroupBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        GroupBox33.ForeColor = System.Drawing.Color.DarkBlue
        GroupBox33.Location = New System.Drawing.Point(0, 575)
        GroupBox33.Name = "GroupBox33"
        GroupBox33.Size = New System.Drawing.Size(241, 115)
        GroupBox33.TabIndex = 31
        GroupBox33.TabStop = False
        '
        'PictureBox284
        '
        PictureBox284.Image = CType(resources.GetObject("PictureBox284.Image"), System.Drawing.Image)
        PictureBox284.Location = New System.Drawing.Point(3, 48)
        PictureBox284.Name = "PictureBox284"
        PictureBox284.Size = New System.Drawing.Size(234, 5)
        PictureBox284.TabIndex = 54
        PictureBox284.TabStop = False
        '
        'Label141
        '
        Label141.BackColor = System.Drawing.Color.Tan
        Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label141.ForeColor = System.Drawing.Color.Red
        Label141.Location = New System.Drawing.Point(70, 19)
        Label141.Name = "Label141"
        Label141.Size = New System.Drawing.Size(34, 12)
        Label141.TabIndex = 33
        Label141.Text = "00,0"
        Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Label142.BackColor = System.Drawing.Color.Tan
        Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label142.ForeColor = System.Drawing.Color.DarkRed
        Label142.Location = New System.Drawing.Point(107, 19)
        Label142.Name = "Label142"
        Label142.Size = New System.Drawing.Size(48, 12)
        Label142.TabIndex = 32
        Label142.Text = "İstenilen"
        Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Label143.Location = New System.Drawing.Point(1, 1)
        Label143.Name = "Label143"
        Label143.Size = New System.Drawing.Size(238, 12)
        Label143.TabIndex = 31
        '
        'PictureBox86
        '
        PictureBox86.Image = CType(resources.GetObject("PictureBox86.Image"), System.Drawing.Image)
        PictureBox86.Location = New System.Drawing.Point(197, 14)
        PictureBox86.Name = "PictureBox86"
        PictureBox86.Size = New System.Drawing.Size(16, 19)
        PictureBox86.TabIndex = 30
        PictureBox86.TabStop = False
        '
        'PictureBox87
        '
        PictureBox87.BackColor = System.Drawing.Color.Red
        PictureBox87.Image = CType(resources.GetObject("PictureBox87.Image"), System.Drawing.Image)
        PictureBox87.Location = New System.Drawing.Point(3, 53)
        PictureBox87.Name = "PictureBox87"
        PictureBox87.Size = New System.Drawing.Size(28, 44)
        PictureBox87.TabIndex = 0
        PictureBox87.TabStop = False
        '
        'Label144
        '
        Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label144.ForeColor = System.Drawing.Color.Red
        Label144.Location = New System.Drawing.Point(44, 97)
        Label144.Name = "Label144"
        Label144.Size = New System.Drawing.Size(158, 11)
        Label144.TabIndex = 29
        Label144.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label145
        '
        Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label145.ForeColor = System.Drawing.Color.Lime
        Label145.Location = New System.Drawing.Point(44, 80)
        Label145.Name = "Label145"
        Label145.Size = New System.Drawing.Size(160, 12)
        Label145.TabIndex = 28
        Label145.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label146
        '
        Label146.BackColor = System.Drawing.Color.Tan
        Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label146.ForeColor = System.Drawing.Color.DarkRed
        Label146.Location = New System.Drawing.Point(2, 18)
        Label146.Name = "Label146"
        Label146.Size = New System.Drawing.Size(66, 12)
        Label146.TabIndex = 1
        Label146.Text = "Ort Sıcaklık:"
        Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label147
        '
        Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label147.Location = New System.Drawing.Point(2, 36)
        Label147.Name = "Label147"
        Label147.Size = New System.Drawing.Size(46, 12)
        Label147.TabIndex = 2
        Label147.Text = "Seviye:"
        Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label148
        '
        Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label148.Location = New System.Drawing.Point(86, 37)
        Label148.Name = "Label148"
        Label148.Size = New System.Drawing.Size(20, 9)
        Label148.TabIndex = 3
        Label148.Text = "cm"
        Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label149.Location = New System.Drawing.Point(107, 370)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(34, 11)
        Label149.TabIndex = 4
        Label149.Text = "Isıtma"
        Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label150
        '
        Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label150.Location = New System.Drawing.Point(115, 38)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(41, 9)
        Label150.TabIndex = 3
        Label150.Text = " Kütle:"
        Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label151
        '
        Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label151.Location = New System.Drawing.Point(193, 38)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(23, 9)
        Label151.TabIndex = 3
        Label151.Text = "ton"
        Label151.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label152
        '
        Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label152.Location = New System.Drawing.Point(2, 98)
        Label152.Name = "Label152"
        Label152.Size = New System.Drawing.Size(37, 11)
        Label152.TabIndex = 5
        Label152.Text = "Isıtma"
        Label152.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox34
        '
        GroupBox34.Controls.Add(PictureBox88)
        GroupBox34.Controls.Add(PictureBox89)
        GroupBox34.Controls.Add(Label153)
        GroupBox34.Location = New System.Drawing.Point(31, 48)
        GroupBox34.Name = "GroupBox34"
        GroupBox34.Size = New System.Drawing.Size(77, 30)
        GroupBox34.TabIndex = 28
        GroupBox34.TabStop = False
        '
        'PictureBox88
        '
        PictureBox88.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox88.Image = CType(resources.GetObject("PictureBox88.Image"), System.Drawing.Image)
        PictureBox88.Location = New System.Drawing.Point(49, 5)
        PictureBox88.Name = "PictureBox88"
        PictureBox88.Size = New System.Drawing.Size(27, 25)
        PictureBox88.TabIndex = 27
        PictureBox88.TabStop = False
        '
        'PictureBox89
        '
        PictureBox89.BackColor = System.Drawing.Color.Red
        PictureBox89.Image = CType(resources.GetObject("PictureBox89.Image"), System.Drawing.Image)
        PictureBox89.Location = New System.Drawing.Point(49, 5)
        PictureBox89.Name = "PictureBox89"
        PictureBox89.Size = New System.Drawing.Size(27, 25)
        PictureBox89.TabIndex = 0
        PictureBox89.TabStop = False
        '
        'Label153
        '
        Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label153.Location = New System.Drawing.Point(2, 12)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(51, 12)
        Label153.TabIndex = 5
        Label153.Text = "Hava Vn."
        Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox35
        '
        GroupBox35.Controls.Add(Label154)
        GroupBox35.Controls.Add(PictureBox90)
        GroupBox35.Controls.Add(PictureBox91)
        GroupBox35.Controls.Add(PictureBox92)
        GroupBox35.Location = New System.Drawing.Point(108, 48)
        GroupBox35.Name = "GroupBox35"
        GroupBox35.Size = New System.Drawing.Size(67, 30)
        GroupBox35.TabIndex = 28
        GroupBox35.TabStop = False
        '
        'Label154
        '
        Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label154.Location = New System.Drawing.Point(2, 10)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(33, 14)
        Label154.TabIndex = 4
        Label154.Text = "Dip V"
        Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox90
        '
        PictureBox90.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox90.Image = CType(resources.GetObject("PictureBox90.Image"), System.Drawing.Image)
        PictureBox90.Location = New System.Drawing.Point(39, 5)
        PictureBox90.Name = "PictureBox90"
        PictureBox90.Size = New System.Drawing.Size(27, 25)
        PictureBox90.TabIndex = 27
        PictureBox90.TabStop = False
        '
        'PictureBox91
        '
        PictureBox91.BackColor = System.Drawing.Color.Red
        PictureBox91.Image = CType(resources.GetObject("PictureBox91.Image"), System.Drawing.Image)
        PictureBox91.Location = New System.Drawing.Point(39, 5)
        PictureBox91.Name = "PictureBox91"
        PictureBox91.Size = New System.Drawing.Size(27, 25)
        PictureBox91.TabIndex = 0
        PictureBox91.TabStop = False
        '
        'PictureBox92
        '
        PictureBox92.BackColor = System.Drawing.Color.Red
        PictureBox92.Image = CType(resources.GetObject("PictureBox92.Image"), System.Drawing.Image)
        PictureBox92.Location = New System.Drawing.Point(39, 5)
        PictureBox92.Name = "PictureBox92"
        PictureBox92.Size = New System.Drawing.Size(27, 25)
        PictureBox92.TabIndex = 28
        PictureBox92.TabStop = False
        '
        'GroupBox36
        '
        GroupBox36.Controls.Add(PictureBox93)
        GroupBox36.Controls.Add(PictureBox94)
        GroupBox36.Controls.Add(Label155)
        GroupBox36.Location = New System.Drawing.Point(175, 48)
        GroupBox36.Name = "GroupBox36"
        GroupBox36.Size = New System.Drawing.Size(64, 30)
        GroupBox36.TabIndex = 28
        GroupBox36.TabStop = False
        '
        'PictureBox93
        '
        PictureBox93.BackColor = System.Drawing.SystemColors.HotTrack
        PictureBox93.Image = CType(resources.GetObject("PictureBox93.Image"), System.Drawing.Image)
        PictureBox93.Location = New System.Drawing.Point(35, 5)
        PictureBox93.Name = "PictureBox93"
        PictureBox93.Size = New System.Drawing.Size(27, 25)
        PictureBox93.TabIndex = 27
        PictureBox93.TabStop = False
        '
        'PictureBox94
        '
        PictureBox94.BackColor = System.Drawing.Color.Red
        PictureBox94.Image = CType(resources.GetObject("PictureBox94.Image"), System.Drawing.Image)
        PictureBox94.Location = New System.Drawing.Point(35, 5)
        PictureBox94.Name = "PictureBox94"
        PictureBox94.Size = New System.Drawing.Size(27, 25)
        PictureBox94.TabIndex = 28
        PictureBox94.TabStop = False
        '
        'Label155
        '
        Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label155.Location = New System.Drawing.Point(2, 10)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(39, 14)
        Label155.TabIndex = 5
        Label155.Text = "Buh.V"
        Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox95
        '
        PictureBox95.BackColor = System.Drawing.Color.IndianRed
        PictureBox95.Image = CType(resources.GetObject("PictureBox95.Image"), System.Drawing.Image)
        PictureBox95.Location = New System.Drawing.Point(3, 53)
        PictureBox95.Name = "PictureBox95"
        PictureBox95.Size = New System.Drawing.Size(27, 44)
        PictureBox95.TabIndex = 24
        PictureBox95.TabStop = False
        '
        'PictureBox96
        '
        PictureBox96.Image = CType(resources.GetObject("PictureBox96.Image"), System.Drawing.Image)
        PictureBox96.Location = New System.Drawing.Point(218, 14)
        PictureBox96.Name = "PictureBox96"
        PictureBox96.Size = New System.Drawing.Size(16, 19)
        PictureBox96.TabIndex = 30
        PictureBox96.TabStop = False
        '
        'Label156
        '
        Label156.BackColor = System.Drawing.Color.Tan
        Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label156.ForeColor = System.Drawing.Color.Red
        Label156.Location = New System.Drawing.Point(156, 19)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(21, 12)
        Label156.TabIndex = 34
        Label156.Text = "00"
        Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label157
        '
        Label157.BackColor = System.Drawing.Color.Tan
        Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label157.ForeColor = System.Drawing.Color.Blue
        Label157.Location = New System.Drawing.Point(48, 37)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(34, 12)
        Label157.TabIndex = 34
        Label157.Text = "0000"
        Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label158
        '
        Label158.BackColor = System.Drawing.Color.Tan
        Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label158.ForeColor = System.Drawing.Color.Blue
        Label158.Location = New System.Drawing.Point(157, 37)
        Label158.Name = "Label158"
        Label158.Size = New System.Drawing.Size(34, 12)
        Label158.TabIndex = 35
        Label158.Text = "0000"
        Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox37
        '
        GroupBox37.BackColor = System.Drawing.Color.Tan
        GroupBox37.Controls.Add(PictureBox269)
        GroupBox37.Controls.Add(Label159)
        GroupBox37.Controls.Add(Label160)
        GroupBox37.Controls.Add(Label161)
        GroupBox37.Controls.Add(PictureBox97)
        GroupBox37.Controls.Add(PictureBox98)
        GroupBox37.Controls.Add(Label162)
        GroupBox37.Controls.Add(Label163)
        GroupBox37.Controls.Add(Label164)
        GroupBox37.Controls.Add(Label165)
        GroupBox37.Controls.Add(Label166)
        GroupBox37.Controls.Add(Label167)
        GroupBox37.Controls.Add(Label168)
        GroupBox37.Controls.Add(Label169)
        GroupBox37.Controls.Add(Label170)
        GroupBox37.Controls.Add(GroupBox38)
        GroupBox37.Controls.Add(GroupBox39)
        GroupBox37.Controls.Add(GroupBox40)
        GroupBox37.Controls.Add(PictureBox106)
        GroupBox37.Controls.Add(PictureBox107)
        GroupBox37.Controls.Add(Label174)
        GroupBox37.Controls.Add(Label175)
        GroupBox37.Controls.Add(Label176)
        GroupBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        GroupBox37.ForeColor = System.Drawing.Color.DarkBlue
        GroupBox37.Location = New System.Drawing.Point(240, 115)
        GroupBox37.Name = "GroupBox37"
        GroupBox37.Size = New System.Drawing.Size(241, 115)
        GroupBox37.TabIndex = 32
        GroupBox37.TabStop = False
        '
        'PictureBox269
        '
        PictureBox269.Image = CType(resources.GetObject("PictureBox269.Image"), System.Drawing.Image)
        PictureBox269.Location = New System.Drawing.Point(3, 48)
        PictureBox269.Name = "PictureBox269"
        PictureBox269.Size = New System.Drawing.Size(234, 5)
        PictureBox269.TabIndex = 54
        PictureBox269.TabStop = False
        '
        'Label159
        '
        Label159.BackColor = System.Drawing.Color.Tan
        Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Label159.ForeColor = System.Drawing.Color.Red
    End Sub

#End Region
End Class
