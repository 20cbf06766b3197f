Imports AxMSCommLib

Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.GroupBox54.TabIndex = 28
        Me.GroupBox54.TabStop = False
        Me.PictureBox143.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox143.Image = CType(resources.GetObject("PictureBox143.Image"), System.Drawing.Image)
        Me.PictureBox143.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox143.Name = "PictureBox143"
        Me.PictureBox143.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox143.TabIndex = 27
        Me.PictureBox143.TabStop = False
        Me.PictureBox144.BackColor = System.Drawing.Color.Red
        Me.PictureBox144.Image = CType(resources.GetObject("PictureBox144.Image"), System.Drawing.Image)
        Me.PictureBox144.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox144.Name = "PictureBox144"
        Me.PictureBox144.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox144.TabIndex = 0
        Me.PictureBox144.TabStop = False
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label245.Location = New System.Drawing.Point(2, 12)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(51, 12)
        Me.Label245.TabIndex = 5
        Me.Label245.Text = "Hava Vn."
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox55.Controls.Add(Me.Label246)
        Me.GroupBox55.Controls.Add(Me.PictureBox145)
        Me.GroupBox55.Controls.Add(Me.PictureBox146)
        Me.GroupBox55.Controls.Add(Me.PictureBox147)
        Me.GroupBox55.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox55.TabIndex = 28
        Me.GroupBox55.TabStop = False
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label246.Location = New System.Drawing.Point(2, 10)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(33, 14)
        Me.Label246.TabIndex = 4
        Me.Label246.Text = "Dip V"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox145.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox145.Image = CType(resources.GetObject("PictureBox145.Image"), System.Drawing.Image)
        Me.PictureBox145.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox145.Name = "PictureBox145"
        Me.PictureBox145.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox145.TabIndex = 27
        Me.PictureBox145.TabStop = False
        Me.PictureBox146.BackColor = System.Drawing.Color.Red
        Me.PictureBox146.Image = CType(resources.GetObject("PictureBox146.Image"), System.Drawing.Image)
        Me.PictureBox146.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox146.Name = "PictureBox146"
        Me.PictureBox146.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox146.TabIndex = 0
        Me.PictureBox146.TabStop = False
        Me.PictureBox147.BackColor = System.Drawing.Color.Red
        Me.PictureBox147.Image = CType(resources.GetObject("PictureBox147.Image"), System.Drawing.Image)
        Me.PictureBox147.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox147.Name = "PictureBox147"
        Me.PictureBox147.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox147.TabIndex = 28
        Me.PictureBox147.TabStop = False
        Me.GroupBox56.Controls.Add(Me.PictureBox148)
        Me.GroupBox56.Controls.Add(Me.PictureBox149)
        Me.GroupBox56.Controls.Add(Me.Label247)
        Me.GroupBox56.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox56.TabIndex = 28
        Me.GroupBox56.TabStop = False
        Me.PictureBox148.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox148.Image = CType(resources.GetObject("PictureBox148.Image"), System.Drawing.Image)
        Me.PictureBox148.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox148.Name = "PictureBox148"
        Me.PictureBox148.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox148.TabIndex = 27
        Me.PictureBox148.TabStop = False
        Me.PictureBox149.BackColor = System.Drawing.Color.Red
        Me.PictureBox149.Image = CType(resources.GetObject("PictureBox149.Image"), System.Drawing.Image)
        Me.PictureBox149.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox149.Name = "PictureBox149"
        Me.PictureBox149.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox149.TabIndex = 28
        Me.PictureBox149.TabStop = False
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label247.Location = New System.Drawing.Point(2, 10)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(39, 14)
        Me.Label247.TabIndex = 5
        Me.Label247.Text = "Buh.V"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox150.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox150.Image = CType(resources.GetObject("PictureBox150.Image"), System.Drawing.Image)
        Me.PictureBox150.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox150.Name = "PictureBox150"
        Me.PictureBox150.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox150.TabIndex = 24
        Me.PictureBox150.TabStop = False
        Me.PictureBox151.Image = CType(resources.GetObject("PictureBox151.Image"), System.Drawing.Image)
        Me.PictureBox151.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox151.Name = "PictureBox151"
        Me.PictureBox151.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox151.TabIndex = 30
        Me.PictureBox151.TabStop = False
        Me.Label248.BackColor = System.Drawing.Color.Tan
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label248.ForeColor = System.Drawing.Color.Red
        Me.Label248.Location = New System.Drawing.Point(156, 19)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(21, 12)
        Me.Label248.TabIndex = 34
        Me.Label248.Text = "00"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label249.BackColor = System.Drawing.Color.Tan
        Me.Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label249.ForeColor = System.Drawing.Color.Blue
        Me.Label249.Location = New System.Drawing.Point(48, 37)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(34, 12)
        Me.Label249.TabIndex = 34
        Me.Label249.Text = "0000"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label250.BackColor = System.Drawing.Color.Tan
        Me.Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label250.ForeColor = System.Drawing.Color.Blue
        Me.Label250.Location = New System.Drawing.Point(157, 37)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(34, 12)
        Me.Label250.TabIndex = 35
        Me.Label250.Text = "0000"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox57.BackColor = System.Drawing.Color.Tan
        Me.GroupBox57.Controls.Add(Me.PictureBox275)
        Me.GroupBox57.Controls.Add(Me.Label251)
        Me.GroupBox57.Controls.Add(Me.Label252)
        Me.GroupBox57.Controls.Add(Me.Label253)
        Me.GroupBox57.Controls.Add(Me.PictureBox152)
        Me.GroupBox57.Controls.Add(Me.PictureBox153)
        Me.GroupBox57.Controls.Add(Me.Label254)
        Me.GroupBox57.Controls.Add(Me.Label255)
        Me.GroupBox57.Controls.Add(Me.Label256)
        Me.GroupBox57.Controls.Add(Me.Label257)
        Me.GroupBox57.Controls.Add(Me.Label258)
        Me.GroupBox57.Controls.Add(Me.Label259)
        Me.GroupBox57.Controls.Add(Me.Label260)
        Me.GroupBox57.Controls.Add(Me.Label261)
        Me.GroupBox57.Controls.Add(Me.Label262)
        Me.GroupBox57.Controls.Add(Me.GroupBox58)
        Me.GroupBox57.Controls.Add(Me.GroupBox59)
        Me.GroupBox57.Controls.Add(Me.GroupBox60)
        Me.GroupBox57.Controls.Add(Me.PictureBox161)
        Me.GroupBox57.Controls.Add(Me.PictureBox162)
        Me.GroupBox57.Controls.Add(Me.Label266)
        Me.GroupBox57.Controls.Add(Me.Label267)
        Me.GroupBox57.Controls.Add(Me.Label268)
        Me.GroupBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox57.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox57.Location = New System.Drawing.Point(720, 230)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox57.TabIndex = 37
        Me.GroupBox57.TabStop = False
        Me.PictureBox275.Image = CType(resources.GetObject("PictureBox275.Image"), System.Drawing.Image)
        Me.PictureBox275.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox275.Name = "PictureBox275"
        Me.PictureBox275.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox275.TabIndex = 54
        Me.PictureBox275.TabStop = False
        Me.Label251.BackColor = System.Drawing.Color.Tan
        Me.Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label251.ForeColor = System.Drawing.Color.Red
        Me.Label251.Location = New System.Drawing.Point(70, 19)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(34, 12)
        Me.Label251.TabIndex = 33
        Me.Label251.Text = "00,0"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label252.BackColor = System.Drawing.Color.Tan
        Me.Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label252.ForeColor = System.Drawing.Color.DarkRed
        Me.Label252.Location = New System.Drawing.Point(107, 19)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(48, 12)
        Me.Label252.TabIndex = 32
        Me.Label252.Text = "İstenilen"
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label253.Location = New System.Drawing.Point(1, 1)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(238, 12)
        Me.Label253.TabIndex = 31
        Me.PictureBox152.Image = CType(resources.GetObject("PictureBox152.Image"), System.Drawing.Image)
        Me.PictureBox152.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox152.Name = "PictureBox152"
        Me.PictureBox152.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox152.TabIndex = 30
        Me.PictureBox152.TabStop = False
        Me.PictureBox153.BackColor = System.Drawing.Color.Red
        Me.PictureBox153.Image = CType(resources.GetObject("PictureBox153.Image"), System.Drawing.Image)
        Me.PictureBox153.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox153.Name = "PictureBox153"
        Me.PictureBox153.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox153.TabIndex = 0
        Me.PictureBox153.TabStop = False
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label254.ForeColor = System.Drawing.Color.Red
        Me.Label254.Location = New System.Drawing.Point(44, 97)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(158, 11)
        Me.Label254.TabIndex = 29
        Me.Label254.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label255.ForeColor = System.Drawing.Color.Lime
        Me.Label255.Location = New System.Drawing.Point(44, 80)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(160, 12)
        Me.Label255.TabIndex = 28
        Me.Label255.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label256.BackColor = System.Drawing.Color.Tan
        Me.Label256.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label256.ForeColor = System.Drawing.Color.DarkRed
        Me.Label256.Location = New System.Drawing.Point(2, 18)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(66, 12)
        Me.Label256.TabIndex = 1
        Me.Label256.Text = "Ort Sıcaklık:"
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label257.Location = New System.Drawing.Point(2, 36)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(46, 12)
        Me.Label257.TabIndex = 2
        Me.Label257.Text = "Seviye:"
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label258.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label258.Location = New System.Drawing.Point(86, 37)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(20, 9)
        Me.Label258.TabIndex = 3
        Me.Label258.Text = "cm"
        Me.Label258.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label259.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label259.Location = New System.Drawing.Point(107, 370)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(34, 11)
        Me.Label259.TabIndex = 4
        Me.Label259.Text = "Isıtma"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label260.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label260.Location = New System.Drawing.Point(115, 38)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(41, 9)
        Me.Label260.TabIndex = 3
        Me.Label260.Text = " Kütle:"
        Me.Label260.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label261.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label261.Location = New System.Drawing.Point(193, 38)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(31, 9)
        Me.Label261.TabIndex = 3
        Me.Label261.Text = "ton"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label262.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label262.Location = New System.Drawing.Point(2, 98)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(37, 11)
        Me.Label262.TabIndex = 5
        Me.Label262.Text = "Isıtma"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox58.Controls.Add(Me.PictureBox154)
        Me.GroupBox58.Controls.Add(Me.PictureBox155)
        Me.GroupBox58.Controls.Add(Me.Label263)
        Me.GroupBox58.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox58.TabIndex = 28
        Me.GroupBox58.TabStop = False
        Me.PictureBox154.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox154.Image = CType(resources.GetObject("PictureBox154.Image"), System.Drawing.Image)
        Me.PictureBox154.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox154.Name = "PictureBox154"
        Me.PictureBox154.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox154.TabIndex = 27
        Me.PictureBox154.TabStop = False
        Me.PictureBox155.BackColor = System.Drawing.Color.Red
        Me.PictureBox155.Image = CType(resources.GetObject("PictureBox155.Image"), System.Drawing.Image)
        Me.PictureBox155.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox155.Name = "PictureBox155"
        Me.PictureBox155.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox155.TabIndex = 0
        Me.PictureBox155.TabStop = False
        Me.Label263.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label263.Location = New System.Drawing.Point(2, 12)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(51, 12)
        Me.Label263.TabIndex = 5
        Me.Label263.Text = "Hava Vn."
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox59.Controls.Add(Me.Label264)
        Me.GroupBox59.Controls.Add(Me.PictureBox156)
        Me.GroupBox59.Controls.Add(Me.PictureBox157)
        Me.GroupBox59.Controls.Add(Me.PictureBox158)
        Me.GroupBox59.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox59.TabIndex = 28
        Me.GroupBox59.TabStop = False
        Me.Label264.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label264.Location = New System.Drawing.Point(2, 10)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(33, 14)
        Me.Label264.TabIndex = 4
        Me.Label264.Text = "Dip V"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox156.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox156.Image = CType(resources.GetObject("PictureBox156.Image"), System.Drawing.Image)
        Me.PictureBox156.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox156.Name = "PictureBox156"
        Me.PictureBox156.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox156.TabIndex = 27
        Me.PictureBox156.TabStop = False
        Me.PictureBox157.BackColor = System.Drawing.Color.Red
        Me.PictureBox157.Image = CType(resources.GetObject("PictureBox157.Image"), System.Drawing.Image)
        Me.PictureBox157.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox157.Name = "PictureBox157"
        Me.PictureBox157.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox157.TabIndex = 0
        Me.PictureBox157.TabStop = False
        Me.PictureBox158.BackColor = System.Drawing.Color.Red
        Me.PictureBox158.Image = CType(resources.GetObject("PictureBox158.Image"), System.Drawing.Image)
        Me.PictureBox158.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox158.Name = "PictureBox158"
        Me.PictureBox158.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox158.TabIndex = 28
        Me.PictureBox158.TabStop = False
        Me.GroupBox60.Controls.Add(Me.PictureBox159)
        Me.GroupBox60.Controls.Add(Me.PictureBox160)
        Me.GroupBox60.Controls.Add(Me.Label265)
        Me.GroupBox60.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox60.TabIndex = 28
        Me.GroupBox60.TabStop = False
        Me.PictureBox159.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox159.Image = CType(resources.GetObject("PictureBox159.Image"), System.Drawing.Image)
        Me.PictureBox159.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox159.Name = "PictureBox159"
        Me.PictureBox159.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox159.TabIndex = 27
        Me.PictureBox159.TabStop = False
        Me.PictureBox160.BackColor = System.Drawing.Color.Red
        Me.PictureBox160.Image = CType(resources.GetObject("PictureBox160.Image"), System.Drawing.Image)
        Me.PictureBox160.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox160.Name = "PictureBox160"
        Me.PictureBox160.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox160.TabIndex = 28
        Me.PictureBox160.TabStop = False
        Me.Label265.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label265.Location = New System.Drawing.Point(2, 10)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(39, 14)
        Me.Label265.TabIndex = 5
        Me.Label265.Text = "Buh.V"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox161.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox161.Image = CType(resources.GetObject("PictureBox161.Image"), System.Drawing.Image)
        Me.PictureBox161.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox161.Name = "PictureBox161"
        Me.PictureBox161.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox161.TabIndex = 24
        Me.PictureBox161.TabStop = False
        Me.PictureBox162.Image = CType(resources.GetObject("PictureBox162.Image"), System.Drawing.Image)
        Me.PictureBox162.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox162.Name = "PictureBox162"
        Me.PictureBox162.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox162.TabIndex = 30
        Me.PictureBox162.TabStop = False
        Me.Label266.BackColor = System.Drawing.Color.Tan
        Me.Label266.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label266.ForeColor = System.Drawing.Color.Red
        Me.Label266.Location = New System.Drawing.Point(156, 19)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(21, 12)
        Me.Label266.TabIndex = 34
        Me.Label266.Text = "00"
        Me.Label266.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label267.BackColor = System.Drawing.Color.Tan
        Me.Label267.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label267.ForeColor = System.Drawing.Color.Blue
        Me.Label267.Location = New System.Drawing.Point(48, 37)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(34, 12)
        Me.Label267.TabIndex = 34
        Me.Label267.Text = "0000"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label268.BackColor = System.Drawing.Color.Tan
        Me.Label268.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label268.ForeColor = System.Drawing.Color.Blue
        Me.Label268.Location = New System.Drawing.Point(157, 37)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(34, 12)
        Me.Label268.TabIndex = 35
        Me.Label268.Text = "0000"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox61.BackColor = System.Drawing.Color.Tan
        Me.GroupBox61.Controls.Add(Me.PictureBox277)
        Me.GroupBox61.Controls.Add(Me.Label269)
        Me.GroupBox61.Controls.Add(Me.Label270)
        Me.GroupBox61.Controls.Add(Me.Label271)
        Me.GroupBox61.Controls.Add(Me.PictureBox163)
        Me.GroupBox61.Controls.Add(Me.PictureBox164)
        Me.GroupBox61.Controls.Add(Me.Label272)
        Me.GroupBox61.Controls.Add(Me.Label273)
        Me.GroupBox61.Controls.Add(Me.Label274)
        Me.GroupBox61.Controls.Add(Me.Label275)
        Me.GroupBox61.Controls.Add(Me.Label276)
        Me.GroupBox61.Controls.Add(Me.Label277)
        Me.GroupBox61.Controls.Add(Me.Label278)
        Me.GroupBox61.Controls.Add(Me.Label279)
        Me.GroupBox61.Controls.Add(Me.Label280)
        Me.GroupBox61.Controls.Add(Me.GroupBox62)
        Me.GroupBox61.Controls.Add(Me.GroupBox63)
        Me.GroupBox61.Controls.Add(Me.GroupBox64)
        Me.GroupBox61.Controls.Add(Me.PictureBox172)
        Me.GroupBox61.Controls.Add(Me.PictureBox173)
        Me.GroupBox61.Controls.Add(Me.Label284)
        Me.GroupBox61.Controls.Add(Me.Label285)
        Me.GroupBox61.Controls.Add(Me.Label286)
        Me.GroupBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox61.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox61.Location = New System.Drawing.Point(240, 345)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox61.TabIndex = 38
        Me.GroupBox61.TabStop = False
        Me.PictureBox277.Image = CType(resources.GetObject("PictureBox277.Image"), System.Drawing.Image)
        Me.PictureBox277.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox277.Name = "PictureBox277"
        Me.PictureBox277.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox277.TabIndex = 54
        Me.PictureBox277.TabStop = False
        Me.Label269.BackColor = System.Drawing.Color.Tan
        Me.Label269.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label269.ForeColor = System.Drawing.Color.Red
        Me.Label269.Location = New System.Drawing.Point(70, 19)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(34, 12)
        Me.Label269.TabIndex = 33
        Me.Label269.Text = "00,0"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label270.BackColor = System.Drawing.Color.Tan
        Me.Label270.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label270.ForeColor = System.Drawing.Color.DarkRed
        Me.Label270.Location = New System.Drawing.Point(107, 19)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(48, 12)
        Me.Label270.TabIndex = 32
        Me.Label270.Text = "İstenilen"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label271.Location = New System.Drawing.Point(1, 1)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(238, 12)
        Me.Label271.TabIndex = 31
        Me.PictureBox163.Image = CType(resources.GetObject("PictureBox163.Image"), System.Drawing.Image)
        Me.PictureBox163.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox163.Name = "PictureBox163"
        Me.PictureBox163.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox163.TabIndex = 30
        Me.PictureBox163.TabStop = False
        Me.PictureBox164.BackColor = System.Drawing.Color.Red
        Me.PictureBox164.Image = CType(resources.GetObject("PictureBox164.Image"), System.Drawing.Image)
        Me.PictureBox164.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox164.Name = "PictureBox164"
        Me.PictureBox164.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox164.TabIndex = 0
        Me.PictureBox164.TabStop = False
        Me.Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label272.ForeColor = System.Drawing.Color.Red
        Me.Label272.Location = New System.Drawing.Point(44, 97)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(158, 11)
        Me.Label272.TabIndex = 29
        Me.Label272.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label273.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label273.ForeColor = System.Drawing.Color.Lime
        Me.Label273.Location = New System.Drawing.Point(44, 80)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(160, 12)
        Me.Label273.TabIndex = 28
        Me.Label273.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label274.BackColor = System.Drawing.Color.Tan
        Me.Label274.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label274.ForeColor = System.Drawing.Color.DarkRed
        Me.Label274.Location = New System.Drawing.Point(2, 18)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(66, 12)
        Me.Label274.TabIndex = 1
        Me.Label274.Text = "Ort Sıcaklık:"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label275.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label275.Location = New System.Drawing.Point(2, 36)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(46, 12)
        Me.Label275.TabIndex = 2
        Me.Label275.Text = "Seviye:"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label276.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label276.Location = New System.Drawing.Point(86, 37)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(20, 9)
        Me.Label276.TabIndex = 3
        Me.Label276.Text = "cm"
        Me.Label276.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label277.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label277.Location = New System.Drawing.Point(107, 370)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(34, 11)
        Me.Label277.TabIndex = 4
        Me.Label277.Text = "Isıtma"
        Me.Label277.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label278.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label278.Location = New System.Drawing.Point(115, 38)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(41, 9)
        Me.Label278.TabIndex = 3
        Me.Label278.Text = " Kütle:"
        Me.Label278.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label279.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label279.Location = New System.Drawing.Point(193, 38)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(23, 9)
        Me.Label279.TabIndex = 3
        Me.Label279.Text = "ton"
        Me.Label279.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label280.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label280.Location = New System.Drawing.Point(2, 98)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(37, 11)
        Me.Label280.TabIndex = 5
        Me.Label280.Text = "Isıtma"
        Me.Label280.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox62.Controls.Add(Me.PictureBox165)
        Me.GroupBox62.Controls.Add(Me.PictureBox166)
        Me.GroupBox62.Controls.Add(Me.Label281)
        Me.GroupBox62.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox62.TabIndex = 28
        Me.GroupBox62.TabStop = False
        Me.PictureBox165.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox165.Image = CType(resources.GetObject("PictureBox165.Image"), System.Drawing.Image)
        Me.PictureBox165.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox165.Name = "PictureBox165"
        Me.PictureBox165.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox165.TabIndex = 27
        Me.PictureBox165.TabStop = False
        Me.PictureBox166.BackColor = System.Drawing.Color.Red
        Me.PictureBox166.Image = CType(resources.GetObject("PictureBox166.Image"), System.Drawing.Image)
        Me.PictureBox166.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox166.Name = "PictureBox166"
        Me.PictureBox166.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox166.TabIndex = 0
        Me.PictureBox166.TabStop = False
        Me.Label281.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label281.Location = New System.Drawing.Point(2, 12)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(51, 12)
        Me.Label281.TabIndex = 5
        Me.Label281.Text = "Hava Vn."
        Me.Label281.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox63.Controls.Add(Me.Label282)
        Me.GroupBox63.Controls.Add(Me.PictureBox167)
        Me.GroupBox63.Controls.Add(Me.PictureBox168)
        Me.GroupBox63.Controls.Add(Me.PictureBox169)
        Me.GroupBox63.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox63.TabIndex = 28
        Me.GroupBox63.TabStop = False
        Me.Label282.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label282.Location = New System.Drawing.Point(2, 10)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(33, 14)
        Me.Label282.TabIndex = 4
        Me.Label282.Text = "Dip V"
        Me.Label282.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox167.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox167.Image = CType(resources.GetObject("PictureBox167.Image"), System.Drawing.Image)
        Me.PictureBox167.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox167.Name = "PictureBox167"
        Me.PictureBox167.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox167.TabIndex = 27
        Me.PictureBox167.TabStop = False
        Me.PictureBox168.BackColor = System.Drawing.Color.Red
        Me.PictureBox168.Image = CType(resources.GetObject("PictureBox168.Image"), System.Drawing.Image)
        Me.PictureBox168.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox168.Name = "PictureBox168"
        Me.PictureBox168.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox168.TabIndex = 0
        Me.PictureBox168.TabStop = False
        Me.PictureBox169.BackColor = System.Drawing.Color.Red
        Me.PictureBox169.Image = CType(resources.GetObject("PictureBox169.Image"), System.Drawing.Image)
    End Sub

End Class
