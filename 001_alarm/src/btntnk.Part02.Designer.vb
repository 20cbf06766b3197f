Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.Label242.Location = New System.Drawing.Point(44, 97)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(158, 11)
        Me.Label242.TabIndex = 29
        Me.Label242.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label241.ForeColor = System.Drawing.Color.Lime
        Me.Label241.Location = New System.Drawing.Point(44, 80)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(160, 12)
        Me.Label241.TabIndex = 28
        Me.Label241.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label21.BackColor = System.Drawing.Color.Tan
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkRed
        Me.Label21.Location = New System.Drawing.Point(2, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Ort Sıcaklık:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.Location = New System.Drawing.Point(2, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Seviye:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.Location = New System.Drawing.Point(86, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 9)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "cm"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(107, 370)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 11)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Isıtma"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(115, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 9)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = " Kütle:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label29.Location = New System.Drawing.Point(193, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 9)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "ton"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.Location = New System.Drawing.Point(2, 98)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 11)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Isıtma"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox25.Controls.Add(Me.PictureBox7)
        Me.GroupBox25.Controls.Add(Me.PictureBox2)
        Me.GroupBox25.Controls.Add(Me.Label25)
        Me.GroupBox25.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox25.TabIndex = 28
        Me.GroupBox25.TabStop = False
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox7.TabIndex = 27
        Me.PictureBox7.TabStop = False
        Me.PictureBox2.BackColor = System.Drawing.Color.Red
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label25.Location = New System.Drawing.Point(2, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 12)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Hava Vn."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.PictureBox18)
        Me.GroupBox8.Controls.Add(Me.PictureBox14)
        Me.GroupBox8.Controls.Add(Me.PictureBox4)
        Me.GroupBox8.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox8.TabIndex = 28
        Me.GroupBox8.TabStop = False
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.Location = New System.Drawing.Point(2, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 14)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Dip V"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox18.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox18.TabIndex = 27
        Me.PictureBox18.TabStop = False
        Me.PictureBox14.BackColor = System.Drawing.Color.Red
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox14.TabIndex = 0
        Me.PictureBox14.TabStop = False
        Me.PictureBox4.BackColor = System.Drawing.Color.Red
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox4.TabIndex = 28
        Me.PictureBox4.TabStop = False
        Me.GroupBox9.Controls.Add(Me.PictureBox12)
        Me.GroupBox9.Controls.Add(Me.PictureBox3)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox9.TabIndex = 28
        Me.GroupBox9.TabStop = False
        Me.PictureBox12.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox12.TabIndex = 27
        Me.PictureBox12.TabStop = False
        Me.PictureBox3.BackColor = System.Drawing.Color.Red
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox3.TabIndex = 28
        Me.PictureBox3.TabStop = False
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.Location = New System.Drawing.Point(2, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 14)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Buh.V"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox1.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        Me.Label2.BackColor = System.Drawing.Color.Tan
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(156, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 12)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "00"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.BackColor = System.Drawing.Color.Tan
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(48, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 12)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "0000"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.BackColor = System.Drawing.Color.Tan
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(157, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 12)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "0000"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox193.Image = CType(resources.GetObject("PictureBox193.Image"), System.Drawing.Image)
        Me.PictureBox193.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox193.Name = "PictureBox193"
        Me.PictureBox193.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox193.TabIndex = 30
        Me.PictureBox193.TabStop = False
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
        Me.GroupBox1.Location = New System.Drawing.Point(240, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.PictureBox265.Image = CType(resources.GetObject("PictureBox265.Image"), System.Drawing.Image)
        Me.PictureBox265.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox265.Name = "PictureBox265"
        Me.PictureBox265.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox265.TabIndex = 54
        Me.PictureBox265.TabStop = False
        Me.Label5.BackColor = System.Drawing.Color.Tan
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(70, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 12)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "00,0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.BackColor = System.Drawing.Color.Tan
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(107, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 12)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "İstenilen"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(1, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(238, 12)
        Me.Label7.TabIndex = 31
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        Me.PictureBox6.BackColor = System.Drawing.Color.Red
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(44, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 11)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Lime
        Me.Label9.Location = New System.Drawing.Point(44, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 12)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label10.BackColor = System.Drawing.Color.Tan
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(2, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Ort Sıcaklık:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Seviye:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(86, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 9)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "cm"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(107, 370)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 11)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Isıtma"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(115, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 9)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = " Kütle:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(193, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 9)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "ton"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 11)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Isıtma"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.PictureBox9)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox8.TabIndex = 27
        Me.PictureBox8.TabStop = False
        Me.PictureBox9.BackColor = System.Drawing.Color.Red
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox9.TabIndex = 0
        Me.PictureBox9.TabStop = False
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.Location = New System.Drawing.Point(2, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 12)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Hava Vn."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.PictureBox10)
        Me.GroupBox4.Controls.Add(Me.PictureBox11)
        Me.GroupBox4.Controls.Add(Me.PictureBox13)
        Me.GroupBox4.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 14)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Dip V"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox10.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox10.TabIndex = 27
        Me.PictureBox10.TabStop = False
        Me.PictureBox11.BackColor = System.Drawing.Color.Red
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox11.TabIndex = 0
        Me.PictureBox11.TabStop = False
        Me.PictureBox13.BackColor = System.Drawing.Color.Red
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox13.TabIndex = 28
        Me.PictureBox13.TabStop = False
        Me.GroupBox5.Controls.Add(Me.PictureBox15)
        Me.GroupBox5.Controls.Add(Me.PictureBox16)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        Me.PictureBox15.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox15.TabIndex = 27
        Me.PictureBox15.TabStop = False
        Me.PictureBox16.BackColor = System.Drawing.Color.Red
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox16.TabIndex = 28
        Me.PictureBox16.TabStop = False
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.Location = New System.Drawing.Point(2, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 14)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Buh.V"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox17.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox17.TabIndex = 24
        Me.PictureBox17.TabStop = False
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox19.TabIndex = 30
        Me.PictureBox19.TabStop = False
        Me.Label20.BackColor = System.Drawing.Color.Tan
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(156, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 12)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "00"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.BackColor = System.Drawing.Color.Tan
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(48, 37)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 12)
        Me.Label31.TabIndex = 34
        Me.Label31.Text = "0000"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.BackColor = System.Drawing.Color.Tan
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(157, 37)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 12)
        Me.Label32.TabIndex = 35
        Me.Label32.Text = "0000"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.GroupBox6.Location = New System.Drawing.Point(480, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        Me.PictureBox266.Image = CType(resources.GetObject("PictureBox266.Image"), System.Drawing.Image)
        Me.PictureBox266.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox266.Name = "PictureBox266"
        Me.PictureBox266.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox266.TabIndex = 54
        Me.PictureBox266.TabStop = False
        Me.Label33.BackColor = System.Drawing.Color.Tan
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(70, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 12)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "00,0"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.BackColor = System.Drawing.Color.Tan
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkRed
        Me.Label34.Location = New System.Drawing.Point(107, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 12)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "İstenilen"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Location = New System.Drawing.Point(1, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(238, 12)
        Me.Label35.TabIndex = 31
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox20.TabIndex = 30
        Me.PictureBox20.TabStop = False
        Me.PictureBox21.BackColor = System.Drawing.Color.Red
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox21.TabIndex = 0
        Me.PictureBox21.TabStop = False
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(44, 97)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(158, 11)
        Me.Label36.TabIndex = 29
        Me.Label36.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Lime
        Me.Label37.Location = New System.Drawing.Point(44, 80)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 12)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label38.BackColor = System.Drawing.Color.Tan
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(2, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(66, 12)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Ort Sıcaklık:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label39.Location = New System.Drawing.Point(2, 36)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 12)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Seviye:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label40.Location = New System.Drawing.Point(86, 37)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(20, 9)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "cm"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label41.Location = New System.Drawing.Point(107, 370)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(34, 11)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Isıtma"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label42.Location = New System.Drawing.Point(115, 38)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 9)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "  Kütle:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label43.Location = New System.Drawing.Point(193, 38)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 9)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "ton"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label44.Location = New System.Drawing.Point(2, 98)
        Me.Label44.Name = "Label44"
    End Sub

#End Region

End Class
