Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.Label322.TabIndex = 34
        Me.Label322.Text = "00"
        Me.Label322.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label323.BackColor = System.Drawing.Color.Tan
        Me.Label323.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label323.ForeColor = System.Drawing.Color.Blue
        Me.Label323.Location = New System.Drawing.Point(48, 37)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(34, 12)
        Me.Label323.TabIndex = 34
        Me.Label323.Text = "0000"
        Me.Label323.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label324.BackColor = System.Drawing.Color.Tan
        Me.Label324.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label324.ForeColor = System.Drawing.Color.Blue
        Me.Label324.Location = New System.Drawing.Point(157, 37)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(34, 12)
        Me.Label324.TabIndex = 35
        Me.Label324.Text = "0000"
        Me.Label324.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox73.BackColor = System.Drawing.Color.Tan
        Me.GroupBox73.Controls.Add(Me.PictureBox281)
        Me.GroupBox73.Controls.Add(Me.Label325)
        Me.GroupBox73.Controls.Add(Me.Label326)
        Me.GroupBox73.Controls.Add(Me.Label327)
        Me.GroupBox73.Controls.Add(Me.PictureBox198)
        Me.GroupBox73.Controls.Add(Me.PictureBox199)
        Me.GroupBox73.Controls.Add(Me.Label328)
        Me.GroupBox73.Controls.Add(Me.Label329)
        Me.GroupBox73.Controls.Add(Me.Label330)
        Me.GroupBox73.Controls.Add(Me.Label331)
        Me.GroupBox73.Controls.Add(Me.Label332)
        Me.GroupBox73.Controls.Add(Me.Label333)
        Me.GroupBox73.Controls.Add(Me.Label334)
        Me.GroupBox73.Controls.Add(Me.Label335)
        Me.GroupBox73.Controls.Add(Me.Label336)
        Me.GroupBox73.Controls.Add(Me.GroupBox74)
        Me.GroupBox73.Controls.Add(Me.GroupBox75)
        Me.GroupBox73.Controls.Add(Me.GroupBox76)
        Me.GroupBox73.Controls.Add(Me.PictureBox207)
        Me.GroupBox73.Controls.Add(Me.PictureBox208)
        Me.GroupBox73.Controls.Add(Me.Label340)
        Me.GroupBox73.Controls.Add(Me.Label341)
        Me.GroupBox73.Controls.Add(Me.Label342)
        Me.GroupBox73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox73.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox73.Location = New System.Drawing.Point(240, 460)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox73.TabIndex = 41
        Me.GroupBox73.TabStop = False
        Me.PictureBox281.Image = CType(resources.GetObject("PictureBox281.Image"), System.Drawing.Image)
        Me.PictureBox281.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox281.Name = "PictureBox281"
        Me.PictureBox281.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox281.TabIndex = 54
        Me.PictureBox281.TabStop = False
        Me.Label325.BackColor = System.Drawing.Color.Tan
        Me.Label325.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label325.ForeColor = System.Drawing.Color.Red
        Me.Label325.Location = New System.Drawing.Point(70, 19)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(34, 12)
        Me.Label325.TabIndex = 33
        Me.Label325.Text = "00,0"
        Me.Label325.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label326.BackColor = System.Drawing.Color.Tan
        Me.Label326.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label326.ForeColor = System.Drawing.Color.DarkRed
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
        Me.PictureBox198.Image = CType(resources.GetObject("PictureBox198.Image"), System.Drawing.Image)
        Me.PictureBox198.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox198.Name = "PictureBox198"
        Me.PictureBox198.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox198.TabIndex = 30
        Me.PictureBox198.TabStop = False
        Me.PictureBox199.BackColor = System.Drawing.Color.Red
        Me.PictureBox199.Image = CType(resources.GetObject("PictureBox199.Image"), System.Drawing.Image)
        Me.PictureBox199.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox199.Name = "PictureBox199"
        Me.PictureBox199.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox199.TabIndex = 0
        Me.PictureBox199.TabStop = False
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
        Me.Label335.Size = New System.Drawing.Size(23, 9)
        Me.Label335.TabIndex = 3
        Me.Label335.Text = "ton"
        Me.Label335.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label336.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label336.Location = New System.Drawing.Point(2, 98)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(37, 11)
        Me.Label336.TabIndex = 5
        Me.Label336.Text = "Isıtma"
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox74.Controls.Add(Me.PictureBox200)
        Me.GroupBox74.Controls.Add(Me.PictureBox201)
        Me.GroupBox74.Controls.Add(Me.Label337)
        Me.GroupBox74.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox74.TabIndex = 28
        Me.GroupBox74.TabStop = False
        Me.PictureBox200.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox200.Image = CType(resources.GetObject("PictureBox200.Image"), System.Drawing.Image)
        Me.PictureBox200.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox200.Name = "PictureBox200"
        Me.PictureBox200.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox200.TabIndex = 27
        Me.PictureBox200.TabStop = False
        Me.PictureBox201.BackColor = System.Drawing.Color.Red
        Me.PictureBox201.Image = CType(resources.GetObject("PictureBox201.Image"), System.Drawing.Image)
        Me.PictureBox201.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox201.Name = "PictureBox201"
        Me.PictureBox201.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox201.TabIndex = 0
        Me.PictureBox201.TabStop = False
        Me.Label337.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label337.Location = New System.Drawing.Point(2, 12)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(51, 12)
        Me.Label337.TabIndex = 5
        Me.Label337.Text = "Hava Vn."
        Me.Label337.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox75.Controls.Add(Me.Label338)
        Me.GroupBox75.Controls.Add(Me.PictureBox202)
        Me.GroupBox75.Controls.Add(Me.PictureBox203)
        Me.GroupBox75.Controls.Add(Me.PictureBox204)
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
        Me.PictureBox202.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox202.Image = CType(resources.GetObject("PictureBox202.Image"), System.Drawing.Image)
        Me.PictureBox202.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox202.Name = "PictureBox202"
        Me.PictureBox202.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox202.TabIndex = 27
        Me.PictureBox202.TabStop = False
        Me.PictureBox203.BackColor = System.Drawing.Color.Red
        Me.PictureBox203.Image = CType(resources.GetObject("PictureBox203.Image"), System.Drawing.Image)
        Me.PictureBox203.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox203.Name = "PictureBox203"
        Me.PictureBox203.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox203.TabIndex = 0
        Me.PictureBox203.TabStop = False
        Me.PictureBox204.BackColor = System.Drawing.Color.Red
        Me.PictureBox204.Image = CType(resources.GetObject("PictureBox204.Image"), System.Drawing.Image)
        Me.PictureBox204.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox204.Name = "PictureBox204"
        Me.PictureBox204.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox204.TabIndex = 28
        Me.PictureBox204.TabStop = False
        Me.GroupBox76.Controls.Add(Me.PictureBox205)
        Me.GroupBox76.Controls.Add(Me.PictureBox206)
        Me.GroupBox76.Controls.Add(Me.Label339)
        Me.GroupBox76.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox76.TabIndex = 28
        Me.GroupBox76.TabStop = False
        Me.PictureBox205.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox205.Image = CType(resources.GetObject("PictureBox205.Image"), System.Drawing.Image)
        Me.PictureBox205.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox205.Name = "PictureBox205"
        Me.PictureBox205.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox205.TabIndex = 27
        Me.PictureBox205.TabStop = False
        Me.PictureBox206.BackColor = System.Drawing.Color.Red
        Me.PictureBox206.Image = CType(resources.GetObject("PictureBox206.Image"), System.Drawing.Image)
        Me.PictureBox206.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox206.Name = "PictureBox206"
        Me.PictureBox206.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox206.TabIndex = 28
        Me.PictureBox206.TabStop = False
        Me.Label339.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label339.Location = New System.Drawing.Point(2, 10)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(39, 14)
        Me.Label339.TabIndex = 5
        Me.Label339.Text = "Buh.V"
        Me.Label339.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox207.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox207.Image = CType(resources.GetObject("PictureBox207.Image"), System.Drawing.Image)
        Me.PictureBox207.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox207.Name = "PictureBox207"
        Me.PictureBox207.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox207.TabIndex = 24
        Me.PictureBox207.TabStop = False
        Me.PictureBox208.Image = CType(resources.GetObject("PictureBox208.Image"), System.Drawing.Image)
        Me.PictureBox208.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox208.Name = "PictureBox208"
        Me.PictureBox208.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox208.TabIndex = 30
        Me.PictureBox208.TabStop = False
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
        Me.GroupBox77.BackColor = System.Drawing.Color.Tan
        Me.GroupBox77.Controls.Add(Me.PictureBox282)
        Me.GroupBox77.Controls.Add(Me.Label343)
        Me.GroupBox77.Controls.Add(Me.Label344)
        Me.GroupBox77.Controls.Add(Me.Label345)
        Me.GroupBox77.Controls.Add(Me.PictureBox209)
        Me.GroupBox77.Controls.Add(Me.PictureBox210)
        Me.GroupBox77.Controls.Add(Me.Label346)
        Me.GroupBox77.Controls.Add(Me.Label347)
        Me.GroupBox77.Controls.Add(Me.Label348)
        Me.GroupBox77.Controls.Add(Me.Label349)
        Me.GroupBox77.Controls.Add(Me.Label350)
        Me.GroupBox77.Controls.Add(Me.Label351)
        Me.GroupBox77.Controls.Add(Me.Label352)
        Me.GroupBox77.Controls.Add(Me.Label353)
        Me.GroupBox77.Controls.Add(Me.Label354)
        Me.GroupBox77.Controls.Add(Me.GroupBox78)
        Me.GroupBox77.Controls.Add(Me.GroupBox79)
        Me.GroupBox77.Controls.Add(Me.GroupBox80)
        Me.GroupBox77.Controls.Add(Me.PictureBox218)
        Me.GroupBox77.Controls.Add(Me.PictureBox219)
        Me.GroupBox77.Controls.Add(Me.Label358)
        Me.GroupBox77.Controls.Add(Me.Label359)
        Me.GroupBox77.Controls.Add(Me.Label360)
        Me.GroupBox77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox77.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox77.Location = New System.Drawing.Point(480, 460)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox77.TabIndex = 42
        Me.GroupBox77.TabStop = False
        Me.PictureBox282.Image = CType(resources.GetObject("PictureBox282.Image"), System.Drawing.Image)
        Me.PictureBox282.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox282.Name = "PictureBox282"
        Me.PictureBox282.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox282.TabIndex = 54
        Me.PictureBox282.TabStop = False
        Me.Label343.BackColor = System.Drawing.Color.Tan
        Me.Label343.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label343.ForeColor = System.Drawing.Color.Red
        Me.Label343.Location = New System.Drawing.Point(70, 19)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(34, 12)
        Me.Label343.TabIndex = 33
        Me.Label343.Text = "00,0"
        Me.Label343.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label344.BackColor = System.Drawing.Color.Tan
        Me.Label344.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label344.ForeColor = System.Drawing.Color.DarkRed
        Me.Label344.Location = New System.Drawing.Point(107, 19)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(48, 12)
        Me.Label344.TabIndex = 32
        Me.Label344.Text = "İstenilen"
        Me.Label344.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label345.Location = New System.Drawing.Point(1, 1)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(238, 12)
        Me.Label345.TabIndex = 31
        Me.PictureBox209.Image = CType(resources.GetObject("PictureBox209.Image"), System.Drawing.Image)
        Me.PictureBox209.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox209.Name = "PictureBox209"
        Me.PictureBox209.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox209.TabIndex = 30
        Me.PictureBox209.TabStop = False
        Me.PictureBox210.BackColor = System.Drawing.Color.Red
        Me.PictureBox210.Image = CType(resources.GetObject("PictureBox210.Image"), System.Drawing.Image)
        Me.PictureBox210.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox210.Name = "PictureBox210"
        Me.PictureBox210.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox210.TabIndex = 0
        Me.PictureBox210.TabStop = False
        Me.Label346.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label346.ForeColor = System.Drawing.Color.Red
        Me.Label346.Location = New System.Drawing.Point(44, 97)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(158, 11)
        Me.Label346.TabIndex = 29
        Me.Label346.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label347.ForeColor = System.Drawing.Color.Lime
        Me.Label347.Location = New System.Drawing.Point(44, 80)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(160, 12)
        Me.Label347.TabIndex = 28
        Me.Label347.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label348.BackColor = System.Drawing.Color.Tan
        Me.Label348.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label348.ForeColor = System.Drawing.Color.DarkRed
        Me.Label348.Location = New System.Drawing.Point(2, 18)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(66, 12)
        Me.Label348.TabIndex = 1
        Me.Label348.Text = "Ort Sıcaklık:"
        Me.Label348.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label349.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label349.Location = New System.Drawing.Point(2, 36)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(46, 12)
        Me.Label349.TabIndex = 2
        Me.Label349.Text = "Seviye:"
        Me.Label349.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label350.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label350.Location = New System.Drawing.Point(86, 37)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(20, 9)
        Me.Label350.TabIndex = 3
        Me.Label350.Text = "cm"
        Me.Label350.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label351.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label351.Location = New System.Drawing.Point(107, 370)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(34, 11)
        Me.Label351.TabIndex = 4
        Me.Label351.Text = "Isıtma"
        Me.Label351.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label352.Location = New System.Drawing.Point(115, 38)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(41, 9)
        Me.Label352.TabIndex = 3
        Me.Label352.Text = " Kütle:"
        Me.Label352.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label353.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label353.Location = New System.Drawing.Point(193, 38)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(10, 9)
        Me.Label353.TabIndex = 3
        Me.Label353.Text = "ton"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label354.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label354.Location = New System.Drawing.Point(2, 98)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(37, 11)
        Me.Label354.TabIndex = 5
        Me.Label354.Text = "Isıtma"
        Me.Label354.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox78.Controls.Add(Me.PictureBox211)
        Me.GroupBox78.Controls.Add(Me.PictureBox212)
        Me.GroupBox78.Controls.Add(Me.Label355)
        Me.GroupBox78.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox78.TabIndex = 28
        Me.GroupBox78.TabStop = False
        Me.PictureBox211.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox211.Image = CType(resources.GetObject("PictureBox211.Image"), System.Drawing.Image)
        Me.PictureBox211.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox211.Name = "PictureBox211"
        Me.PictureBox211.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox211.TabIndex = 27
        Me.PictureBox211.TabStop = False
        Me.PictureBox212.BackColor = System.Drawing.Color.Red
        Me.PictureBox212.Image = CType(resources.GetObject("PictureBox212.Image"), System.Drawing.Image)
        Me.PictureBox212.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox212.Name = "PictureBox212"
        Me.PictureBox212.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox212.TabIndex = 0
        Me.PictureBox212.TabStop = False
        Me.Label355.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label355.Location = New System.Drawing.Point(2, 12)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(51, 12)
        Me.Label355.TabIndex = 5
        Me.Label355.Text = "Hava Vn."
        Me.Label355.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox79.Controls.Add(Me.Label356)
        Me.GroupBox79.Controls.Add(Me.PictureBox213)
        Me.GroupBox79.Controls.Add(Me.PictureBox214)
        Me.GroupBox79.Controls.Add(Me.PictureBox215)
        Me.GroupBox79.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox79.TabIndex = 28
        Me.GroupBox79.TabStop = False
        Me.Label356.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label356.Location = New System.Drawing.Point(2, 10)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(33, 14)
        Me.Label356.TabIndex = 4
        Me.Label356.Text = "Dip V"
        Me.Label356.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox213.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox213.Image = CType(resources.GetObject("PictureBox213.Image"), System.Drawing.Image)
        Me.PictureBox213.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox213.Name = "PictureBox213"
        Me.PictureBox213.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox213.TabIndex = 27
        Me.PictureBox213.TabStop = False
        Me.PictureBox214.BackColor = System.Drawing.Color.Red
        Me.PictureBox214.Image = CType(resources.GetObject("PictureBox214.Image"), System.Drawing.Image)
        Me.PictureBox214.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox214.Name = "PictureBox214"
        Me.PictureBox214.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox214.TabIndex = 0
        Me.PictureBox214.TabStop = False
        Me.PictureBox215.BackColor = System.Drawing.Color.Red
        Me.PictureBox215.Image = CType(resources.GetObject("PictureBox215.Image"), System.Drawing.Image)
        Me.PictureBox215.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox215.Name = "PictureBox215"
        Me.PictureBox215.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox215.TabIndex = 28
        Me.PictureBox215.TabStop = False
        Me.GroupBox80.Controls.Add(Me.PictureBox216)
        Me.GroupBox80.Controls.Add(Me.PictureBox217)
        Me.GroupBox80.Controls.Add(Me.Label357)
        Me.GroupBox80.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox80.TabIndex = 28
        Me.GroupBox80.TabStop = False
        Me.PictureBox216.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox216.Image = CType(resources.GetObject("PictureBox216.Image"), System.Drawing.Image)
        Me.PictureBox216.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox216.Name = "PictureBox216"
        Me.PictureBox216.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox216.TabIndex = 27
        Me.PictureBox216.TabStop = False
        Me.PictureBox217.BackColor = System.Drawing.Color.Red
        Me.PictureBox217.Image = CType(resources.GetObject("PictureBox217.Image"), System.Drawing.Image)
        Me.PictureBox217.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox217.Name = "PictureBox217"
        Me.PictureBox217.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox217.TabIndex = 28
        Me.PictureBox217.TabStop = False
        Me.Label357.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label357.Location = New System.Drawing.Point(2, 10)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(39, 14)
        Me.Label357.TabIndex = 5
        Me.Label357.Text = "Buh.V"
        Me.Label357.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox218.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox218.Image = CType(resources.GetObject("PictureBox218.Image"), System.Drawing.Image)
        Me.PictureBox218.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox218.Name = "PictureBox218"
        Me.PictureBox218.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox218.TabIndex = 24
        Me.PictureBox218.TabStop = False
        Me.PictureBox219.Image = CType(resources.GetObject("PictureBox219.Image"), System.Drawing.Image)
        Me.PictureBox219.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox219.Name = "PictureBox219"
        Me.PictureBox219.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox219.TabIndex = 30
        Me.PictureBox219.TabStop = False
        Me.Label358.BackColor = System.Drawing.Color.Tan
        Me.Label358.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label358.ForeColor = System.Drawing.Color.Red
        Me.Label358.Location = New System.Drawing.Point(156, 16)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(21, 12)
        Me.Label358.TabIndex = 34
        Me.Label358.Text = "00"
        Me.Label358.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label359.BackColor = System.Drawing.Color.Tan
        Me.Label359.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label359.ForeColor = System.Drawing.Color.Blue
        Me.Label359.Location = New System.Drawing.Point(48, 37)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(34, 12)
        Me.Label359.TabIndex = 34
        Me.Label359.Text = "0000"
        Me.Label359.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label360.BackColor = System.Drawing.Color.Tan
        Me.Label360.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label360.ForeColor = System.Drawing.Color.Blue
        Me.Label360.Location = New System.Drawing.Point(157, 37)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(34, 12)
        Me.Label360.TabIndex = 35
        Me.Label360.Text = "0000"
        Me.Label360.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox81.BackColor = System.Drawing.Color.Tan
        Me.GroupBox81.Controls.Add(Me.PictureBox283)
        Me.GroupBox81.Controls.Add(Me.Label361)
        Me.GroupBox81.Controls.Add(Me.Label362)
        Me.GroupBox81.Controls.Add(Me.Label363)
        Me.GroupBox81.Controls.Add(Me.PictureBox220)
        Me.GroupBox81.Controls.Add(Me.PictureBox221)
        Me.GroupBox81.Controls.Add(Me.Label364)
        Me.GroupBox81.Controls.Add(Me.Label365)
        Me.GroupBox81.Controls.Add(Me.Label366)
        Me.GroupBox81.Controls.Add(Me.Label367)
        Me.GroupBox81.Controls.Add(Me.Label368)
        Me.GroupBox81.Controls.Add(Me.Label369)
        Me.GroupBox81.Controls.Add(Me.Label370)
        Me.GroupBox81.Controls.Add(Me.Label371)
        Me.GroupBox81.Controls.Add(Me.Label372)
        Me.GroupBox81.Controls.Add(Me.GroupBox82)
        Me.GroupBox81.Controls.Add(Me.GroupBox83)
        Me.GroupBox81.Controls.Add(Me.GroupBox84)
        Me.GroupBox81.Controls.Add(Me.PictureBox229)
        Me.GroupBox81.Controls.Add(Me.PictureBox230)
        Me.GroupBox81.Controls.Add(Me.Label376)
        Me.GroupBox81.Controls.Add(Me.Label377)
        Me.GroupBox81.Controls.Add(Me.Label378)
        Me.GroupBox81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox81.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox81.Location = New System.Drawing.Point(720, 460)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox81.TabIndex = 43
        Me.GroupBox81.TabStop = False
        Me.PictureBox283.Image = CType(resources.GetObject("PictureBox283.Image"), System.Drawing.Image)

    End Sub

#End Region

End Class
