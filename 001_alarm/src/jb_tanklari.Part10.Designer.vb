Partial Public Class jb_tanklari
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(jb_tanklari))
        Me.Label326.Location = New System.Drawing.Point(107, 19)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(48, 12)
        Me.Label326.TabIndex = 32
        Me.Label326.Text = "İstenilen"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label327.Location = New System.Drawing.Point(1, 1)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(238, 12)
        Me.Label327.TabIndex = 31
        Me.PictureBox208.Image = CType(resources.GetObject("PictureBox208.Image"), System.Drawing.Image)
        Me.PictureBox208.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox208.Name = "PictureBox208"
        Me.PictureBox208.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox208.TabIndex = 30
        Me.PictureBox208.TabStop = False
        Me.PictureBox209.BackColor = System.Drawing.Color.Red
        Me.PictureBox209.Image = CType(resources.GetObject("PictureBox209.Image"), System.Drawing.Image)
        Me.PictureBox209.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox209.Name = "PictureBox209"
        Me.PictureBox209.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox209.TabIndex = 0
        Me.PictureBox209.TabStop = False
        Me.Label328.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label328.ForeColor = System.Drawing.Color.Red
        Me.Label328.Location = New System.Drawing.Point(44, 97)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(158, 11)
        Me.Label328.TabIndex = 29
        Me.Label328.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label329.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label329.ForeColor = System.Drawing.Color.Lime
        Me.Label329.Location = New System.Drawing.Point(44, 80)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(160, 12)
        Me.Label329.TabIndex = 28
        Me.Label329.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label330.BackColor = System.Drawing.Color.Tan
        Me.Label330.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label330.ForeColor = System.Drawing.Color.DarkRed
        Me.Label330.Location = New System.Drawing.Point(2, 18)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(66, 12)
        Me.Label330.TabIndex = 1
        Me.Label330.Text = "Ort Sıcaklık:"
        Me.Label330.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label331.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label331.Location = New System.Drawing.Point(2, 36)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(46, 12)
        Me.Label331.TabIndex = 2
        Me.Label331.Text = "Seviye:"
        Me.Label331.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label332.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label332.Location = New System.Drawing.Point(86, 37)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(20, 9)
        Me.Label332.TabIndex = 3
        Me.Label332.Text = "cm"
        Me.Label332.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label333.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label333.Location = New System.Drawing.Point(107, 370)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(34, 11)
        Me.Label333.TabIndex = 4
        Me.Label333.Text = "Isıtma"
        Me.Label333.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label334.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label334.Location = New System.Drawing.Point(115, 38)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(41, 9)
        Me.Label334.TabIndex = 3
        Me.Label334.Text = " Kütle:"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label335.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label335.Location = New System.Drawing.Point(193, 38)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(31, 9)
        Me.Label335.TabIndex = 3
        Me.Label335.Text = "ton."
        Me.Label335.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label336.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label336.Location = New System.Drawing.Point(2, 98)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(37, 11)
        Me.Label336.TabIndex = 5
        Me.Label336.Text = "Isıtma"
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox74.Controls.Add(Me.PictureBox210)
        Me.GroupBox74.Controls.Add(Me.PictureBox211)
        Me.GroupBox74.Controls.Add(Me.Label337)
        Me.GroupBox74.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox74.TabIndex = 28
        Me.GroupBox74.TabStop = False
        Me.PictureBox210.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox210.Image = CType(resources.GetObject("PictureBox210.Image"), System.Drawing.Image)
        Me.PictureBox210.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox210.Name = "PictureBox210"
        Me.PictureBox210.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox210.TabIndex = 27
        Me.PictureBox210.TabStop = False
        Me.PictureBox211.BackColor = System.Drawing.Color.Red
        Me.PictureBox211.Image = CType(resources.GetObject("PictureBox211.Image"), System.Drawing.Image)
        Me.PictureBox211.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox211.Name = "PictureBox211"
        Me.PictureBox211.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox211.TabIndex = 0
        Me.PictureBox211.TabStop = False
        Me.Label337.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label337.Location = New System.Drawing.Point(2, 12)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(51, 12)
        Me.Label337.TabIndex = 5
        Me.Label337.Text = "Hava Vn."
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox75.Controls.Add(Me.Label338)
        Me.GroupBox75.Controls.Add(Me.PictureBox212)
        Me.GroupBox75.Controls.Add(Me.PictureBox213)
        Me.GroupBox75.Controls.Add(Me.PictureBox214)
        Me.GroupBox75.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox75.TabIndex = 28
        Me.GroupBox75.TabStop = False
        Me.Label338.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label338.Location = New System.Drawing.Point(2, 10)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(33, 14)
        Me.Label338.TabIndex = 4
        Me.Label338.Text = "Dip V"
        Me.Label338.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox212.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox212.Image = CType(resources.GetObject("PictureBox212.Image"), System.Drawing.Image)
        Me.PictureBox212.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox212.Name = "PictureBox212"
        Me.PictureBox212.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox212.TabIndex = 27
        Me.PictureBox212.TabStop = False
        Me.PictureBox213.BackColor = System.Drawing.Color.Red
        Me.PictureBox213.Image = CType(resources.GetObject("PictureBox213.Image"), System.Drawing.Image)
        Me.PictureBox213.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox213.Name = "PictureBox213"
        Me.PictureBox213.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox213.TabIndex = 0
        Me.PictureBox213.TabStop = False
        Me.PictureBox214.BackColor = System.Drawing.Color.Red
        Me.PictureBox214.Image = CType(resources.GetObject("PictureBox214.Image"), System.Drawing.Image)
        Me.PictureBox214.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox214.Name = "PictureBox214"
        Me.PictureBox214.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox214.TabIndex = 28
        Me.PictureBox214.TabStop = False
        Me.GroupBox76.Controls.Add(Me.PictureBox215)
        Me.GroupBox76.Controls.Add(Me.PictureBox216)
        Me.GroupBox76.Controls.Add(Me.Label339)
        Me.GroupBox76.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox76.TabIndex = 28
        Me.GroupBox76.TabStop = False
        Me.PictureBox215.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox215.Image = CType(resources.GetObject("PictureBox215.Image"), System.Drawing.Image)
        Me.PictureBox215.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox215.Name = "PictureBox215"
        Me.PictureBox215.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox215.TabIndex = 27
        Me.PictureBox215.TabStop = False
        Me.PictureBox216.BackColor = System.Drawing.Color.Red
        Me.PictureBox216.Image = CType(resources.GetObject("PictureBox216.Image"), System.Drawing.Image)
        Me.PictureBox216.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox216.Name = "PictureBox216"
        Me.PictureBox216.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox216.TabIndex = 28
        Me.PictureBox216.TabStop = False
        Me.Label339.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label339.Location = New System.Drawing.Point(2, 10)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(39, 14)
        Me.Label339.TabIndex = 5
        Me.Label339.Text = "Buh.V"
        Me.Label339.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox217.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox217.Image = CType(resources.GetObject("PictureBox217.Image"), System.Drawing.Image)
        Me.PictureBox217.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox217.Name = "PictureBox217"
        Me.PictureBox217.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox217.TabIndex = 24
        Me.PictureBox217.TabStop = False
        Me.PictureBox218.Image = CType(resources.GetObject("PictureBox218.Image"), System.Drawing.Image)
        Me.PictureBox218.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox218.Name = "PictureBox218"
        Me.PictureBox218.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox218.TabIndex = 30
        Me.PictureBox218.TabStop = False
        Me.Label340.BackColor = System.Drawing.Color.Tan
        Me.Label340.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label340.ForeColor = System.Drawing.Color.Red
        Me.Label340.Location = New System.Drawing.Point(156, 19)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(21, 12)
        Me.Label340.TabIndex = 34
        Me.Label340.Text = "00"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label341.BackColor = System.Drawing.Color.Tan
        Me.Label341.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label341.ForeColor = System.Drawing.Color.Blue
        Me.Label341.Location = New System.Drawing.Point(48, 37)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(34, 12)
        Me.Label341.TabIndex = 34
        Me.Label341.Text = "0000"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label342.BackColor = System.Drawing.Color.Tan
        Me.Label342.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label342.ForeColor = System.Drawing.Color.Blue
        Me.Label342.Location = New System.Drawing.Point(157, 37)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(34, 12)
        Me.Label342.TabIndex = 35
        Me.Label342.Text = "0000"
        Me.Label342.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(2, 236)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 115)
        Me.Panel3.TabIndex = 47
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(726, 236)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(241, 115)
        Me.Panel4.TabIndex = 48
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(961, 715)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "jb_tanklari"
        Me.Text = "jb_tanklari"
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox76.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
