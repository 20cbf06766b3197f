Imports System.Data.SqlClient

Imports TalroRixVI.WIREVI
Imports TalroRixCommon
Imports ScadaBase.CommonDefinitions
Imports System.Net.Sockets
Imports System.BitConverter
Imports System.Enum
Imports System.Net.IPAddress

Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 12)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Tan
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(2, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Ort Sıcaklık:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Seviye:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(86, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 9)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "cm"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(107, 370)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 11)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Isıtma"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(115, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 9)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = " Kütle:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(193, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 9)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "ton"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 98)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 11)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Isıtma"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.PictureBox9)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox8.TabIndex = 27
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Red
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox9.TabIndex = 0
        Me.PictureBox9.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.Location = New System.Drawing.Point(2, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 12)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Hava Vn."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.PictureBox10)
        Me.GroupBox4.Controls.Add(Me.PictureBox11)
        Me.GroupBox4.Controls.Add(Me.PictureBox13)
        Me.GroupBox4.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 14)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Dip V"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox10.TabIndex = 27
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Red
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox11.TabIndex = 0
        Me.PictureBox11.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Red
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox13.TabIndex = 28
        Me.PictureBox13.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox15)
        Me.GroupBox5.Controls.Add(Me.PictureBox16)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox15.TabIndex = 27
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Red
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox16.TabIndex = 28
        Me.PictureBox16.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.Location = New System.Drawing.Point(2, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 14)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Buh.V"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox17.TabIndex = 24
        Me.PictureBox17.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox19.TabIndex = 30
        Me.PictureBox19.TabStop = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Tan
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(156, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 12)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "00"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Tan
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(48, 37)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 12)
        Me.Label31.TabIndex = 34
        Me.Label31.Text = "0000"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Tan
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(157, 37)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 12)
        Me.Label32.TabIndex = 35
        Me.Label32.Text = "0000"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.GroupBox3.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox3.TabIndex = 35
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
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label242.Location = New System.Drawing.Point(44, 97)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(158, 11)
        Me.Label242.TabIndex = 29
        Me.Label242.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label241
        '
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label241.ForeColor = System.Drawing.Color.Lime
        Me.Label241.Location = New System.Drawing.Point(44, 80)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(160, 12)
        Me.Label241.TabIndex = 28
        Me.Label241.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Tan
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkRed
        Me.Label21.Location = New System.Drawing.Point(2, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Ort Sıcaklık:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.Location = New System.Drawing.Point(2, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Seviye:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.Location = New System.Drawing.Point(86, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 9)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "cm"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(107, 370)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 11)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Isıtma"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.Location = New System.Drawing.Point(115, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 9)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = " Kütle:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label29.Location = New System.Drawing.Point(193, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 9)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "ton"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.Location = New System.Drawing.Point(2, 98)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 11)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Isıtma"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.PictureBox7)
        Me.GroupBox25.Controls.Add(Me.PictureBox2)
        Me.GroupBox25.Controls.Add(Me.Label25)
        Me.GroupBox25.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox25.TabIndex = 28
        Me.GroupBox25.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox7.TabIndex = 27
        Me.PictureBox7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Red
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label25.Location = New System.Drawing.Point(2, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 12)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Hava Vn."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.PictureBox18)
        Me.GroupBox8.Controls.Add(Me.PictureBox14)
        Me.GroupBox8.Controls.Add(Me.PictureBox4)
        Me.GroupBox8.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox8.TabIndex = 28
        Me.GroupBox8.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.Location = New System.Drawing.Point(2, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 14)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Dip V"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox18.TabIndex = 27
        Me.PictureBox18.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Red
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox14.TabIndex = 0
        Me.PictureBox14.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Red
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox4.TabIndex = 28
        Me.PictureBox4.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.PictureBox12)
        Me.GroupBox9.Controls.Add(Me.PictureBox3)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox9.TabIndex = 28
        Me.GroupBox9.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox12.TabIndex = 27
        Me.PictureBox12.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Red
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox3.TabIndex = 28
        Me.PictureBox3.TabStop = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.Location = New System.Drawing.Point(2, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 14)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Buh.V"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Tan
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(156, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 12)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "00"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Tan
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(48, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 12)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "0000"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Tan
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(157, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 12)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "0000"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox193
        '
        Me.PictureBox193.Image = CType(resources.GetObject("PictureBox193.Image"), System.Drawing.Image)
        Me.PictureBox193.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox193.Name = "PictureBox193"
        Me.PictureBox193.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox193.TabIndex = 30
        Me.PictureBox193.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Lime
        Me.Panel1.Controls.Add(Me.GroupBox16)
        Me.Panel1.Controls.Add(Me.GroupBox37)
        Me.Panel1.Controls.Add(Me.GroupBox45)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox20)
        Me.Panel1.Controls.Add(Me.GroupBox41)
        Me.Panel1.Controls.Add(Me.GroupBox12)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(125, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(727, 353)
        Me.Panel1.TabIndex = 44
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Blue
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.GroupBox24)
        Me.Panel2.Controls.Add(Me.GroupBox29)
        Me.Panel2.Controls.Add(Me.GroupBox33)
        Me.Panel2.Controls.Add(Me.GroupBox49)
        Me.Panel2.Controls.Add(Me.GroupBox53)
        Me.Panel2.Controls.Add(Me.GroupBox57)
        Me.Panel2.Controls.Add(Me.GroupBox61)
        Me.Panel2.Controls.Add(Me.GroupBox65)
        Me.Panel2.Controls.Add(Me.GroupBox69)
        Me.Panel2.Controls.Add(Me.GroupBox73)
        Me.Panel2.Location = New System.Drawing.Point(0, 360)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(963, 353)
        Me.Panel2.TabIndex = 45
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.Tan
        Me.GroupBox24.Controls.Add(Me.PictureBox64)
        Me.GroupBox24.Controls.Add(Me.Label105)
        Me.GroupBox24.Controls.Add(Me.Label106)
        Me.GroupBox24.Controls.Add(Me.Label107)
        Me.GroupBox24.Controls.Add(Me.PictureBox65)
        Me.GroupBox24.Controls.Add(Me.PictureBox66)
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
        Me.GroupBox24.Controls.Add(Me.PictureBox74)
        Me.GroupBox24.Controls.Add(Me.PictureBox75)
        Me.GroupBox24.Controls.Add(Me.Label120)
        Me.GroupBox24.Controls.Add(Me.Label121)
        Me.GroupBox24.Controls.Add(Me.Label122)
        Me.GroupBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox24.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox24.Location = New System.Drawing.Point(3, 120)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox24.TabIndex = 39
        Me.GroupBox24.TabStop = False
        '
        'PictureBox64
        '
        Me.PictureBox64.Image = CType(resources.GetObject("PictureBox64.Image"), System.Drawing.Image)
        Me.PictureBox64.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox64.TabIndex = 54
        Me.PictureBox64.TabStop = False
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Tan
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Red
        Me.Label105.Location = New System.Drawing.Point(70, 19)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(34, 12)
        Me.Label105.TabIndex = 33
        Me.Label105.Text = "00,0"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Tan
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.DarkRed
        Me.Label106.Location = New System.Drawing.Point(107, 19)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(48, 12)
        Me.Label106.TabIndex = 32
        Me.Label106.Text = "İstenilen"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(1, 1)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(238, 12)
        Me.Label107.TabIndex = 31
        '
        'PictureBox65
        '
        Me.PictureBox65.Image = CType(resources.GetObject("PictureBox65.Image"), System.Drawing.Image)
        Me.PictureBox65.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox65.TabIndex = 30
        Me.PictureBox65.TabStop = False
        '
        'PictureBox66
        '
        Me.PictureBox66.BackColor = System.Drawing.Color.Red
        Me.PictureBox66.Image = CType(resources.GetObject("PictureBox66.Image"), System.Drawing.Image)
        Me.PictureBox66.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox66.TabIndex = 0
        Me.PictureBox66.TabStop = False
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Red
        Me.Label108.Location = New System.Drawing.Point(44, 97)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(158, 11)
        Me.Label108.TabIndex = 29
        Me.Label108.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Lime
        Me.Label109.Location = New System.Drawing.Point(44, 80)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(160, 12)
        Me.Label109.TabIndex = 28
        Me.Label109.Text = "BAŞLAMA Tarih Zaman Saat"
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Tan
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.DarkRed
        Me.Label110.Location = New System.Drawing.Point(2, 18)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(66, 12)
        Me.Label110.TabIndex = 1
        Me.Label110.Text = "Ort Sıcaklık:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label111.Location = New System.Drawing.Point(2, 36)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(46, 12)
        Me.Label111.TabIndex = 2
        Me.Label111.Text = "Seviye:"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label112.Location = New System.Drawing.Point(86, 37)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 9)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "cm"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))

    End Sub

#End Region

End Class
