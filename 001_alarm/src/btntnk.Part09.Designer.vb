Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart9()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.PictureBox169.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox169.Name = "PictureBox169"
        Me.PictureBox169.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox169.TabIndex = 28
        Me.PictureBox169.TabStop = False
        Me.GroupBox64.Controls.Add(Me.PictureBox170)
        Me.GroupBox64.Controls.Add(Me.PictureBox171)
        Me.GroupBox64.Controls.Add(Me.Label283)
        Me.GroupBox64.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox64.TabIndex = 28
        Me.GroupBox64.TabStop = False
        Me.PictureBox170.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox170.Image = CType(resources.GetObject("PictureBox170.Image"), System.Drawing.Image)
        Me.PictureBox170.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox170.Name = "PictureBox170"
        Me.PictureBox170.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox170.TabIndex = 27
        Me.PictureBox170.TabStop = False
        Me.PictureBox171.BackColor = System.Drawing.Color.Red
        Me.PictureBox171.Image = CType(resources.GetObject("PictureBox171.Image"), System.Drawing.Image)
        Me.PictureBox171.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox171.Name = "PictureBox171"
        Me.PictureBox171.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox171.TabIndex = 28
        Me.PictureBox171.TabStop = False
        Me.Label283.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label283.Location = New System.Drawing.Point(2, 10)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(39, 14)
        Me.Label283.TabIndex = 5
        Me.Label283.Text = "Buh.V"
        Me.Label283.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox172.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox172.Image = CType(resources.GetObject("PictureBox172.Image"), System.Drawing.Image)
        Me.PictureBox172.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox172.Name = "PictureBox172"
        Me.PictureBox172.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox172.TabIndex = 24
        Me.PictureBox172.TabStop = False
        Me.PictureBox173.Image = CType(resources.GetObject("PictureBox173.Image"), System.Drawing.Image)
        Me.PictureBox173.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox173.Name = "PictureBox173"
        Me.PictureBox173.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox173.TabIndex = 30
        Me.PictureBox173.TabStop = False
        Me.Label284.BackColor = System.Drawing.Color.Tan
        Me.Label284.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label284.ForeColor = System.Drawing.Color.Red
        Me.Label284.Location = New System.Drawing.Point(156, 19)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(21, 12)
        Me.Label284.TabIndex = 34
        Me.Label284.Text = "00"
        Me.Label284.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label285.BackColor = System.Drawing.Color.Tan
        Me.Label285.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label285.ForeColor = System.Drawing.Color.Blue
        Me.Label285.Location = New System.Drawing.Point(48, 37)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(34, 12)
        Me.Label285.TabIndex = 34
        Me.Label285.Text = "0000"
        Me.Label285.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label286.BackColor = System.Drawing.Color.Tan
        Me.Label286.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label286.ForeColor = System.Drawing.Color.Blue
        Me.Label286.Location = New System.Drawing.Point(157, 37)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(34, 12)
        Me.Label286.TabIndex = 35
        Me.Label286.Text = "0000"
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox65.BackColor = System.Drawing.Color.Tan
        Me.GroupBox65.Controls.Add(Me.PictureBox278)
        Me.GroupBox65.Controls.Add(Me.Label287)
        Me.GroupBox65.Controls.Add(Me.Label288)
        Me.GroupBox65.Controls.Add(Me.Label290)
        Me.GroupBox65.Controls.Add(Me.PictureBox174)
        Me.GroupBox65.Controls.Add(Me.PictureBox175)
        Me.GroupBox65.Controls.Add(Me.Label291)
        Me.GroupBox65.Controls.Add(Me.Label292)
        Me.GroupBox65.Controls.Add(Me.Label293)
        Me.GroupBox65.Controls.Add(Me.Label294)
        Me.GroupBox65.Controls.Add(Me.Label295)
        Me.GroupBox65.Controls.Add(Me.Label296)
        Me.GroupBox65.Controls.Add(Me.Label297)
        Me.GroupBox65.Controls.Add(Me.Label298)
        Me.GroupBox65.Controls.Add(Me.Label299)
        Me.GroupBox65.Controls.Add(Me.GroupBox66)
        Me.GroupBox65.Controls.Add(Me.GroupBox67)
        Me.GroupBox65.Controls.Add(Me.GroupBox68)
        Me.GroupBox65.Controls.Add(Me.PictureBox183)
        Me.GroupBox65.Controls.Add(Me.PictureBox184)
        Me.GroupBox65.Controls.Add(Me.Label304)
        Me.GroupBox65.Controls.Add(Me.Label305)
        Me.GroupBox65.Controls.Add(Me.Label306)
        Me.GroupBox65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox65.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox65.Location = New System.Drawing.Point(480, 345)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox65.TabIndex = 39
        Me.GroupBox65.TabStop = False
        Me.PictureBox278.Image = CType(resources.GetObject("PictureBox278.Image"), System.Drawing.Image)
        Me.PictureBox278.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox278.Name = "PictureBox278"
        Me.PictureBox278.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox278.TabIndex = 54
        Me.PictureBox278.TabStop = False
        Me.Label287.BackColor = System.Drawing.Color.Tan
        Me.Label287.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label287.ForeColor = System.Drawing.Color.Red
        Me.Label287.Location = New System.Drawing.Point(70, 19)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(34, 12)
        Me.Label287.TabIndex = 33
        Me.Label287.Text = "00,0"
        Me.Label287.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label288.BackColor = System.Drawing.Color.Tan
        Me.Label288.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label288.ForeColor = System.Drawing.Color.DarkRed
        Me.Label288.Location = New System.Drawing.Point(107, 19)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(48, 12)
        Me.Label288.TabIndex = 32
        Me.Label288.Text = "İstenilen"
        Me.Label288.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label290.Location = New System.Drawing.Point(1, 1)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(238, 12)
        Me.Label290.TabIndex = 31
        Me.PictureBox174.Image = CType(resources.GetObject("PictureBox174.Image"), System.Drawing.Image)
        Me.PictureBox174.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox174.Name = "PictureBox174"
        Me.PictureBox174.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox174.TabIndex = 30
        Me.PictureBox174.TabStop = False
        Me.PictureBox175.BackColor = System.Drawing.Color.Red
        Me.PictureBox175.Image = CType(resources.GetObject("PictureBox175.Image"), System.Drawing.Image)
        Me.PictureBox175.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox175.Name = "PictureBox175"
        Me.PictureBox175.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox175.TabIndex = 0
        Me.PictureBox175.TabStop = False
        Me.Label291.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label291.ForeColor = System.Drawing.Color.Red
        Me.Label291.Location = New System.Drawing.Point(44, 97)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(158, 11)
        Me.Label291.TabIndex = 29
        Me.Label291.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label292.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label292.ForeColor = System.Drawing.Color.Lime
        Me.Label292.Location = New System.Drawing.Point(44, 80)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(160, 12)
        Me.Label292.TabIndex = 28
        Me.Label292.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label293.BackColor = System.Drawing.Color.Tan
        Me.Label293.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label293.ForeColor = System.Drawing.Color.DarkRed
        Me.Label293.Location = New System.Drawing.Point(2, 18)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(66, 12)
        Me.Label293.TabIndex = 1
        Me.Label293.Text = "Ort Sıcaklık:"
        Me.Label293.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label294.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label294.Location = New System.Drawing.Point(2, 36)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(46, 12)
        Me.Label294.TabIndex = 2
        Me.Label294.Text = "Seviye:"
        Me.Label294.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label295.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label295.Location = New System.Drawing.Point(86, 37)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(20, 9)
        Me.Label295.TabIndex = 3
        Me.Label295.Text = "cm"
        Me.Label295.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label296.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label296.Location = New System.Drawing.Point(107, 370)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(34, 11)
        Me.Label296.TabIndex = 4
        Me.Label296.Text = "Isıtma"
        Me.Label296.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label297.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label297.Location = New System.Drawing.Point(115, 38)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(41, 9)
        Me.Label297.TabIndex = 3
        Me.Label297.Text = " Kütle:"
        Me.Label297.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label298.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label298.Location = New System.Drawing.Point(193, 38)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(23, 9)
        Me.Label298.TabIndex = 3
        Me.Label298.Text = "ton"
        Me.Label298.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label299.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label299.Location = New System.Drawing.Point(2, 98)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(37, 11)
        Me.Label299.TabIndex = 5
        Me.Label299.Text = "Isıtma"
        Me.Label299.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox66.Controls.Add(Me.PictureBox176)
        Me.GroupBox66.Controls.Add(Me.PictureBox177)
        Me.GroupBox66.Controls.Add(Me.Label300)
        Me.GroupBox66.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox66.TabIndex = 28
        Me.GroupBox66.TabStop = False
        Me.PictureBox176.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox176.Image = CType(resources.GetObject("PictureBox176.Image"), System.Drawing.Image)
        Me.PictureBox176.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox176.Name = "PictureBox176"
        Me.PictureBox176.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox176.TabIndex = 27
        Me.PictureBox176.TabStop = False
        Me.PictureBox177.BackColor = System.Drawing.Color.Red
        Me.PictureBox177.Image = CType(resources.GetObject("PictureBox177.Image"), System.Drawing.Image)
        Me.PictureBox177.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox177.Name = "PictureBox177"
        Me.PictureBox177.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox177.TabIndex = 0
        Me.PictureBox177.TabStop = False
        Me.Label300.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label300.Location = New System.Drawing.Point(2, 12)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(51, 12)
        Me.Label300.TabIndex = 5
        Me.Label300.Text = "Hava Vn."
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox67.Controls.Add(Me.Label302)
        Me.GroupBox67.Controls.Add(Me.PictureBox178)
        Me.GroupBox67.Controls.Add(Me.PictureBox179)
        Me.GroupBox67.Controls.Add(Me.PictureBox180)
        Me.GroupBox67.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox67.TabIndex = 28
        Me.GroupBox67.TabStop = False
        Me.Label302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label302.Location = New System.Drawing.Point(2, 10)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(33, 14)
        Me.Label302.TabIndex = 4
        Me.Label302.Text = "Dip V"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox178.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox178.Image = CType(resources.GetObject("PictureBox178.Image"), System.Drawing.Image)
        Me.PictureBox178.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox178.Name = "PictureBox178"
        Me.PictureBox178.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox178.TabIndex = 27
        Me.PictureBox178.TabStop = False
        Me.PictureBox179.BackColor = System.Drawing.Color.Red
        Me.PictureBox179.Image = CType(resources.GetObject("PictureBox179.Image"), System.Drawing.Image)
        Me.PictureBox179.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox179.Name = "PictureBox179"
        Me.PictureBox179.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox179.TabIndex = 0
        Me.PictureBox179.TabStop = False
        Me.PictureBox180.BackColor = System.Drawing.Color.Red
        Me.PictureBox180.Image = CType(resources.GetObject("PictureBox180.Image"), System.Drawing.Image)
        Me.PictureBox180.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox180.Name = "PictureBox180"
        Me.PictureBox180.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox180.TabIndex = 28
        Me.PictureBox180.TabStop = False
        Me.GroupBox68.Controls.Add(Me.PictureBox181)
        Me.GroupBox68.Controls.Add(Me.PictureBox182)
        Me.GroupBox68.Controls.Add(Me.Label303)
        Me.GroupBox68.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox68.TabIndex = 28
        Me.GroupBox68.TabStop = False
        Me.PictureBox181.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox181.Image = CType(resources.GetObject("PictureBox181.Image"), System.Drawing.Image)
        Me.PictureBox181.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox181.Name = "PictureBox181"
        Me.PictureBox181.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox181.TabIndex = 27
        Me.PictureBox181.TabStop = False
        Me.PictureBox182.BackColor = System.Drawing.Color.Red
        Me.PictureBox182.Image = CType(resources.GetObject("PictureBox182.Image"), System.Drawing.Image)
        Me.PictureBox182.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox182.Name = "PictureBox182"
        Me.PictureBox182.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox182.TabIndex = 28
        Me.PictureBox182.TabStop = False
        Me.Label303.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label303.Location = New System.Drawing.Point(2, 10)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(39, 14)
        Me.Label303.TabIndex = 5
        Me.Label303.Text = "Buh.V"
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox183.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox183.Image = CType(resources.GetObject("PictureBox183.Image"), System.Drawing.Image)
        Me.PictureBox183.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox183.Name = "PictureBox183"
        Me.PictureBox183.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox183.TabIndex = 24
        Me.PictureBox183.TabStop = False
        Me.PictureBox184.Image = CType(resources.GetObject("PictureBox184.Image"), System.Drawing.Image)
        Me.PictureBox184.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox184.Name = "PictureBox184"
        Me.PictureBox184.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox184.TabIndex = 30
        Me.PictureBox184.TabStop = False
        Me.Label304.BackColor = System.Drawing.Color.Tan
        Me.Label304.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label304.ForeColor = System.Drawing.Color.Red
        Me.Label304.Location = New System.Drawing.Point(156, 19)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(21, 12)
        Me.Label304.TabIndex = 34
        Me.Label304.Text = "00"
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label305.BackColor = System.Drawing.Color.Tan
        Me.Label305.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label305.ForeColor = System.Drawing.Color.Blue
        Me.Label305.Location = New System.Drawing.Point(48, 37)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(34, 12)
        Me.Label305.TabIndex = 34
        Me.Label305.Text = "0000"
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label306.BackColor = System.Drawing.Color.Tan
        Me.Label306.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label306.ForeColor = System.Drawing.Color.Blue
        Me.Label306.Location = New System.Drawing.Point(157, 37)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(34, 12)
        Me.Label306.TabIndex = 35
        Me.Label306.Text = "0000"
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox69.BackColor = System.Drawing.Color.Tan
        Me.GroupBox69.Controls.Add(Me.PictureBox279)
        Me.GroupBox69.Controls.Add(Me.Label307)
        Me.GroupBox69.Controls.Add(Me.Label308)
        Me.GroupBox69.Controls.Add(Me.Label309)
        Me.GroupBox69.Controls.Add(Me.PictureBox185)
        Me.GroupBox69.Controls.Add(Me.PictureBox186)
        Me.GroupBox69.Controls.Add(Me.Label310)
        Me.GroupBox69.Controls.Add(Me.Label311)
        Me.GroupBox69.Controls.Add(Me.Label312)
        Me.GroupBox69.Controls.Add(Me.Label313)
        Me.GroupBox69.Controls.Add(Me.Label314)
        Me.GroupBox69.Controls.Add(Me.Label315)
        Me.GroupBox69.Controls.Add(Me.Label316)
        Me.GroupBox69.Controls.Add(Me.Label317)
        Me.GroupBox69.Controls.Add(Me.Label318)
        Me.GroupBox69.Controls.Add(Me.GroupBox70)
        Me.GroupBox69.Controls.Add(Me.GroupBox71)
        Me.GroupBox69.Controls.Add(Me.GroupBox72)
        Me.GroupBox69.Controls.Add(Me.PictureBox196)
        Me.GroupBox69.Controls.Add(Me.PictureBox197)
        Me.GroupBox69.Controls.Add(Me.Label322)
        Me.GroupBox69.Controls.Add(Me.Label323)
        Me.GroupBox69.Controls.Add(Me.Label324)
        Me.GroupBox69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox69.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox69.Location = New System.Drawing.Point(720, 345)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox69.TabIndex = 40
        Me.GroupBox69.TabStop = False
        Me.PictureBox279.Image = CType(resources.GetObject("PictureBox279.Image"), System.Drawing.Image)
        Me.PictureBox279.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox279.Name = "PictureBox279"
        Me.PictureBox279.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox279.TabIndex = 54
        Me.PictureBox279.TabStop = False
        Me.Label307.BackColor = System.Drawing.Color.Tan
        Me.Label307.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label307.ForeColor = System.Drawing.Color.Red
        Me.Label307.Location = New System.Drawing.Point(70, 19)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(34, 12)
        Me.Label307.TabIndex = 33
        Me.Label307.Text = "00,0"
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label308.BackColor = System.Drawing.Color.Tan
        Me.Label308.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label308.ForeColor = System.Drawing.Color.DarkRed
        Me.Label308.Location = New System.Drawing.Point(107, 19)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(48, 12)
        Me.Label308.TabIndex = 32
        Me.Label308.Text = "İstenilen"
        Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label309.Location = New System.Drawing.Point(1, 1)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(238, 12)
        Me.Label309.TabIndex = 31
        Me.PictureBox185.Image = CType(resources.GetObject("PictureBox185.Image"), System.Drawing.Image)
        Me.PictureBox185.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox185.Name = "PictureBox185"
        Me.PictureBox185.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox185.TabIndex = 30
        Me.PictureBox185.TabStop = False
        Me.PictureBox186.BackColor = System.Drawing.Color.Red
        Me.PictureBox186.Image = CType(resources.GetObject("PictureBox186.Image"), System.Drawing.Image)
        Me.PictureBox186.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox186.Name = "PictureBox186"
        Me.PictureBox186.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox186.TabIndex = 0
        Me.PictureBox186.TabStop = False
        Me.Label310.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label310.ForeColor = System.Drawing.Color.Red
        Me.Label310.Location = New System.Drawing.Point(44, 97)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(158, 11)
        Me.Label310.TabIndex = 29
        Me.Label310.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label311.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label311.ForeColor = System.Drawing.Color.Lime
        Me.Label311.Location = New System.Drawing.Point(44, 80)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(160, 12)
        Me.Label311.TabIndex = 28
        Me.Label311.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label312.BackColor = System.Drawing.Color.Tan
        Me.Label312.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label312.ForeColor = System.Drawing.Color.DarkRed
        Me.Label312.Location = New System.Drawing.Point(2, 18)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(66, 12)
        Me.Label312.TabIndex = 1
        Me.Label312.Text = "Ort Sıcaklık:"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label313.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label313.Location = New System.Drawing.Point(2, 36)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(46, 12)
        Me.Label313.TabIndex = 2
        Me.Label313.Text = "Seviye:"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label314.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label314.Location = New System.Drawing.Point(86, 37)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(20, 9)
        Me.Label314.TabIndex = 3
        Me.Label314.Text = "cm"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label315.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label315.Location = New System.Drawing.Point(107, 370)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(34, 11)
        Me.Label315.TabIndex = 4
        Me.Label315.Text = "Isıtma"
        Me.Label315.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label316.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label316.Location = New System.Drawing.Point(115, 38)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(41, 9)
        Me.Label316.TabIndex = 3
        Me.Label316.Text = " Kütle:"
        Me.Label316.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label317.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label317.Location = New System.Drawing.Point(193, 38)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(31, 9)
        Me.Label317.TabIndex = 3
        Me.Label317.Text = "ton"
        Me.Label317.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label318.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label318.Location = New System.Drawing.Point(2, 98)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(37, 11)
        Me.Label318.TabIndex = 5
        Me.Label318.Text = "Isıtma"
        Me.Label318.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox70.Controls.Add(Me.PictureBox187)
        Me.GroupBox70.Controls.Add(Me.PictureBox188)
        Me.GroupBox70.Controls.Add(Me.Label319)
        Me.GroupBox70.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox70.TabIndex = 28
        Me.GroupBox70.TabStop = False
        Me.PictureBox187.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox187.Image = CType(resources.GetObject("PictureBox187.Image"), System.Drawing.Image)
        Me.PictureBox187.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox187.Name = "PictureBox187"
        Me.PictureBox187.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox187.TabIndex = 27
        Me.PictureBox187.TabStop = False
        Me.PictureBox188.BackColor = System.Drawing.Color.Red
        Me.PictureBox188.Image = CType(resources.GetObject("PictureBox188.Image"), System.Drawing.Image)
        Me.PictureBox188.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox188.Name = "PictureBox188"
        Me.PictureBox188.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox188.TabIndex = 0
        Me.PictureBox188.TabStop = False
        Me.Label319.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label319.Location = New System.Drawing.Point(2, 12)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(51, 12)
        Me.Label319.TabIndex = 5
        Me.Label319.Text = "Hava Vn."
        Me.Label319.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox71.Controls.Add(Me.Label320)
        Me.GroupBox71.Controls.Add(Me.PictureBox189)
        Me.GroupBox71.Controls.Add(Me.PictureBox190)
        Me.GroupBox71.Controls.Add(Me.PictureBox191)
        Me.GroupBox71.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox71.TabIndex = 28
        Me.GroupBox71.TabStop = False
        Me.Label320.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label320.Location = New System.Drawing.Point(2, 10)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(33, 14)
        Me.Label320.TabIndex = 4
        Me.Label320.Text = "Dip V"
        Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox189.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox189.Image = CType(resources.GetObject("PictureBox189.Image"), System.Drawing.Image)
        Me.PictureBox189.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox189.Name = "PictureBox189"
        Me.PictureBox189.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox189.TabIndex = 27
        Me.PictureBox189.TabStop = False
        Me.PictureBox190.BackColor = System.Drawing.Color.Red
        Me.PictureBox190.Image = CType(resources.GetObject("PictureBox190.Image"), System.Drawing.Image)
        Me.PictureBox190.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox190.Name = "PictureBox190"
        Me.PictureBox190.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox190.TabIndex = 0
        Me.PictureBox190.TabStop = False
        Me.PictureBox191.BackColor = System.Drawing.Color.Red
        Me.PictureBox191.Image = CType(resources.GetObject("PictureBox191.Image"), System.Drawing.Image)
        Me.PictureBox191.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox191.Name = "PictureBox191"
        Me.PictureBox191.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox191.TabIndex = 28
        Me.PictureBox191.TabStop = False
        Me.GroupBox72.Controls.Add(Me.PictureBox194)
        Me.GroupBox72.Controls.Add(Me.PictureBox195)
        Me.GroupBox72.Controls.Add(Me.Label321)
        Me.GroupBox72.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox72.TabIndex = 28
        Me.GroupBox72.TabStop = False
        Me.PictureBox194.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox194.Image = CType(resources.GetObject("PictureBox194.Image"), System.Drawing.Image)
        Me.PictureBox194.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox194.Name = "PictureBox194"
        Me.PictureBox194.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox194.TabIndex = 27
        Me.PictureBox194.TabStop = False
        Me.PictureBox195.BackColor = System.Drawing.Color.Red
        Me.PictureBox195.Image = CType(resources.GetObject("PictureBox195.Image"), System.Drawing.Image)
        Me.PictureBox195.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox195.Name = "PictureBox195"
        Me.PictureBox195.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox195.TabIndex = 28
        Me.PictureBox195.TabStop = False
        Me.Label321.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label321.Location = New System.Drawing.Point(2, 10)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(39, 14)
        Me.Label321.TabIndex = 5
        Me.Label321.Text = "Buh.V"
        Me.Label321.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox196.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox196.Image = CType(resources.GetObject("PictureBox196.Image"), System.Drawing.Image)
        Me.PictureBox196.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox196.Name = "PictureBox196"
        Me.PictureBox196.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox196.TabIndex = 24
        Me.PictureBox196.TabStop = False
        Me.PictureBox197.Image = CType(resources.GetObject("PictureBox197.Image"), System.Drawing.Image)
        Me.PictureBox197.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox197.Name = "PictureBox197"
        Me.PictureBox197.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox197.TabIndex = 30
        Me.PictureBox197.TabStop = False
        Me.Label322.BackColor = System.Drawing.Color.Tan
        Me.Label322.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label322.ForeColor = System.Drawing.Color.Red
        Me.Label322.Location = New System.Drawing.Point(156, 19)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(21, 12)
    End Sub

#End Region

End Class
