Option Strict Off
Option Explicit On
Partial Public Class btntnk
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart12()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.Label401.Size = New System.Drawing.Size(160, 12)
        Me.Label401.TabIndex = 28
        Me.Label401.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label402.BackColor = System.Drawing.Color.Tan
        Me.Label402.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label402.ForeColor = System.Drawing.Color.DarkRed
        Me.Label402.Location = New System.Drawing.Point(2, 18)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(66, 12)
        Me.Label402.TabIndex = 1
        Me.Label402.Text = "Ort Sıcaklık:"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label403.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label403.Location = New System.Drawing.Point(2, 36)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(46, 12)
        Me.Label403.TabIndex = 2
        Me.Label403.Text = "Seviye:"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label404.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label404.Location = New System.Drawing.Point(86, 37)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(20, 9)
        Me.Label404.TabIndex = 3
        Me.Label404.Text = "cm"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label405.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label405.Location = New System.Drawing.Point(107, 370)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(34, 11)
        Me.Label405.TabIndex = 4
        Me.Label405.Text = "Isıtma"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label406.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label406.Location = New System.Drawing.Point(115, 38)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(41, 9)
        Me.Label406.TabIndex = 3
        Me.Label406.Text = " Kütle:"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label407.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label407.Location = New System.Drawing.Point(193, 38)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(23, 9)
        Me.Label407.TabIndex = 3
        Me.Label407.Text = "ton"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label408.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label408.Location = New System.Drawing.Point(2, 98)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(37, 11)
        Me.Label408.TabIndex = 5
        Me.Label408.Text = "Isıtma"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox90.Controls.Add(Me.PictureBox244)
        Me.GroupBox90.Controls.Add(Me.PictureBox245)
        Me.GroupBox90.Controls.Add(Me.Label409)
        Me.GroupBox90.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox90.TabIndex = 28
        Me.GroupBox90.TabStop = False
        Me.PictureBox244.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox244.Image = CType(resources.GetObject("PictureBox244.Image"), System.Drawing.Image)
        Me.PictureBox244.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox244.Name = "PictureBox244"
        Me.PictureBox244.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox244.TabIndex = 27
        Me.PictureBox244.TabStop = False
        Me.PictureBox245.BackColor = System.Drawing.Color.Red
        Me.PictureBox245.Image = CType(resources.GetObject("PictureBox245.Image"), System.Drawing.Image)
        Me.PictureBox245.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox245.Name = "PictureBox245"
        Me.PictureBox245.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox245.TabIndex = 0
        Me.PictureBox245.TabStop = False
        Me.Label409.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label409.Location = New System.Drawing.Point(2, 12)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(51, 12)
        Me.Label409.TabIndex = 5
        Me.Label409.Text = "Hava Vn."
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox91.Controls.Add(Me.Label410)
        Me.GroupBox91.Controls.Add(Me.PictureBox246)
        Me.GroupBox91.Controls.Add(Me.PictureBox247)
        Me.GroupBox91.Controls.Add(Me.PictureBox248)
        Me.GroupBox91.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox91.TabIndex = 28
        Me.GroupBox91.TabStop = False
        Me.Label410.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label410.Location = New System.Drawing.Point(2, 10)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(33, 14)
        Me.Label410.TabIndex = 4
        Me.Label410.Text = "Dip V"
        Me.Label410.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox246.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox246.Image = CType(resources.GetObject("PictureBox246.Image"), System.Drawing.Image)
        Me.PictureBox246.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox246.Name = "PictureBox246"
        Me.PictureBox246.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox246.TabIndex = 27
        Me.PictureBox246.TabStop = False
        Me.PictureBox247.BackColor = System.Drawing.Color.Red
        Me.PictureBox247.Image = CType(resources.GetObject("PictureBox247.Image"), System.Drawing.Image)
        Me.PictureBox247.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox247.Name = "PictureBox247"
        Me.PictureBox247.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox247.TabIndex = 0
        Me.PictureBox247.TabStop = False
        Me.PictureBox248.BackColor = System.Drawing.Color.Red
        Me.PictureBox248.Image = CType(resources.GetObject("PictureBox248.Image"), System.Drawing.Image)
        Me.PictureBox248.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox248.Name = "PictureBox248"
        Me.PictureBox248.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox248.TabIndex = 28
        Me.PictureBox248.TabStop = False
        Me.GroupBox92.Controls.Add(Me.PictureBox249)
        Me.GroupBox92.Controls.Add(Me.PictureBox250)
        Me.GroupBox92.Controls.Add(Me.Label411)
        Me.GroupBox92.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox92.TabIndex = 28
        Me.GroupBox92.TabStop = False
        Me.PictureBox249.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox249.Image = CType(resources.GetObject("PictureBox249.Image"), System.Drawing.Image)
        Me.PictureBox249.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox249.Name = "PictureBox249"
        Me.PictureBox249.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox249.TabIndex = 27
        Me.PictureBox249.TabStop = False
        Me.PictureBox250.BackColor = System.Drawing.Color.Red
        Me.PictureBox250.Image = CType(resources.GetObject("PictureBox250.Image"), System.Drawing.Image)
        Me.PictureBox250.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox250.Name = "PictureBox250"
        Me.PictureBox250.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox250.TabIndex = 28
        Me.PictureBox250.TabStop = False
        Me.Label411.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label411.Location = New System.Drawing.Point(2, 10)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(39, 14)
        Me.Label411.TabIndex = 5
        Me.Label411.Text = "Buh.V"
        Me.Label411.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox251.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox251.Image = CType(resources.GetObject("PictureBox251.Image"), System.Drawing.Image)
        Me.PictureBox251.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox251.Name = "PictureBox251"
        Me.PictureBox251.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox251.TabIndex = 24
        Me.PictureBox251.TabStop = False
        Me.PictureBox252.Image = CType(resources.GetObject("PictureBox252.Image"), System.Drawing.Image)
        Me.PictureBox252.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox252.Name = "PictureBox252"
        Me.PictureBox252.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox252.TabIndex = 30
        Me.PictureBox252.TabStop = False
        Me.Label412.BackColor = System.Drawing.Color.Tan
        Me.Label412.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label412.ForeColor = System.Drawing.Color.Red
        Me.Label412.Location = New System.Drawing.Point(156, 19)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(21, 12)
        Me.Label412.TabIndex = 34
        Me.Label412.Text = "00"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label413.BackColor = System.Drawing.Color.Tan
        Me.Label413.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label413.ForeColor = System.Drawing.Color.Blue
        Me.Label413.Location = New System.Drawing.Point(48, 37)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(34, 12)
        Me.Label413.TabIndex = 34
        Me.Label413.Text = "0000"
        Me.Label413.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label414.BackColor = System.Drawing.Color.Tan
        Me.Label414.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label414.ForeColor = System.Drawing.Color.Blue
        Me.Label414.Location = New System.Drawing.Point(157, 37)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(34, 12)
        Me.Label414.TabIndex = 35
        Me.Label414.Text = "0000"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox93.BackColor = System.Drawing.Color.Tan
        Me.GroupBox93.Controls.Add(Me.PictureBox287)
        Me.GroupBox93.Controls.Add(Me.Label415)
        Me.GroupBox93.Controls.Add(Me.Label416)
        Me.GroupBox93.Controls.Add(Me.Label417)
        Me.GroupBox93.Controls.Add(Me.PictureBox253)
        Me.GroupBox93.Controls.Add(Me.PictureBox254)
        Me.GroupBox93.Controls.Add(Me.Label418)
        Me.GroupBox93.Controls.Add(Me.Label419)
        Me.GroupBox93.Controls.Add(Me.Label420)
        Me.GroupBox93.Controls.Add(Me.Label421)
        Me.GroupBox93.Controls.Add(Me.Label422)
        Me.GroupBox93.Controls.Add(Me.Label423)
        Me.GroupBox93.Controls.Add(Me.Label424)
        Me.GroupBox93.Controls.Add(Me.Label425)
        Me.GroupBox93.Controls.Add(Me.Label426)
        Me.GroupBox93.Controls.Add(Me.GroupBox94)
        Me.GroupBox93.Controls.Add(Me.GroupBox95)
        Me.GroupBox93.Controls.Add(Me.GroupBox96)
        Me.GroupBox93.Controls.Add(Me.PictureBox262)
        Me.GroupBox93.Controls.Add(Me.PictureBox263)
        Me.GroupBox93.Controls.Add(Me.Label430)
        Me.GroupBox93.Controls.Add(Me.Label431)
        Me.GroupBox93.Controls.Add(Me.Label432)
        Me.GroupBox93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox93.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox93.Location = New System.Drawing.Point(720, 575)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox93.TabIndex = 46
        Me.GroupBox93.TabStop = False
        Me.PictureBox287.Image = CType(resources.GetObject("PictureBox287.Image"), System.Drawing.Image)
        Me.PictureBox287.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox287.Name = "PictureBox287"
        Me.PictureBox287.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox287.TabIndex = 54
        Me.PictureBox287.TabStop = False
        Me.Label415.BackColor = System.Drawing.Color.Tan
        Me.Label415.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label415.ForeColor = System.Drawing.Color.Red
        Me.Label415.Location = New System.Drawing.Point(70, 19)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(34, 12)
        Me.Label415.TabIndex = 33
        Me.Label415.Text = "00,0"
        Me.Label415.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label416.BackColor = System.Drawing.Color.Tan
        Me.Label416.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label416.ForeColor = System.Drawing.Color.DarkRed
        Me.Label416.Location = New System.Drawing.Point(107, 19)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(48, 12)
        Me.Label416.TabIndex = 32
        Me.Label416.Text = "İstenilen"
        Me.Label416.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label417.Location = New System.Drawing.Point(1, 1)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(238, 12)
        Me.Label417.TabIndex = 31
        Me.PictureBox253.Image = CType(resources.GetObject("PictureBox253.Image"), System.Drawing.Image)
        Me.PictureBox253.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox253.Name = "PictureBox253"
        Me.PictureBox253.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox253.TabIndex = 30
        Me.PictureBox253.TabStop = False
        Me.PictureBox254.BackColor = System.Drawing.Color.Red
        Me.PictureBox254.Image = CType(resources.GetObject("PictureBox254.Image"), System.Drawing.Image)
        Me.PictureBox254.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox254.Name = "PictureBox254"
        Me.PictureBox254.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox254.TabIndex = 0
        Me.PictureBox254.TabStop = False
        Me.Label418.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label418.ForeColor = System.Drawing.Color.Red
        Me.Label418.Location = New System.Drawing.Point(44, 97)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(158, 11)
        Me.Label418.TabIndex = 29
        Me.Label418.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label419.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label419.ForeColor = System.Drawing.Color.Lime
        Me.Label419.Location = New System.Drawing.Point(44, 80)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(160, 12)
        Me.Label419.TabIndex = 28
        Me.Label419.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label420.BackColor = System.Drawing.Color.Tan
        Me.Label420.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label420.ForeColor = System.Drawing.Color.DarkRed
        Me.Label420.Location = New System.Drawing.Point(2, 18)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(66, 12)
        Me.Label420.TabIndex = 1
        Me.Label420.Text = "Ort Sıcaklık:"
        Me.Label420.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label421.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label421.Location = New System.Drawing.Point(2, 36)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(46, 12)
        Me.Label421.TabIndex = 2
        Me.Label421.Text = "Seviye:"
        Me.Label421.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label422.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label422.Location = New System.Drawing.Point(86, 37)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(20, 9)
        Me.Label422.TabIndex = 3
        Me.Label422.Text = "cm"
        Me.Label422.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label423.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label423.Location = New System.Drawing.Point(107, 370)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(34, 11)
        Me.Label423.TabIndex = 4
        Me.Label423.Text = "Isıtma"
        Me.Label423.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label424.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label424.Location = New System.Drawing.Point(115, 38)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(41, 9)
        Me.Label424.TabIndex = 3
        Me.Label424.Text = " Kütle:"
        Me.Label424.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label425.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label425.Location = New System.Drawing.Point(193, 38)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(23, 9)
        Me.Label425.TabIndex = 3
        Me.Label425.Text = "ton"
        Me.Label425.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label426.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label426.Location = New System.Drawing.Point(2, 98)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(37, 11)
        Me.Label426.TabIndex = 5
        Me.Label426.Text = "Isıtma"
        Me.Label426.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox94.Controls.Add(Me.PictureBox255)
        Me.GroupBox94.Controls.Add(Me.PictureBox256)
        Me.GroupBox94.Controls.Add(Me.Label427)
        Me.GroupBox94.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox94.TabIndex = 28
        Me.GroupBox94.TabStop = False
        Me.PictureBox255.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox255.Image = CType(resources.GetObject("PictureBox255.Image"), System.Drawing.Image)
        Me.PictureBox255.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox255.Name = "PictureBox255"
        Me.PictureBox255.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox255.TabIndex = 27
        Me.PictureBox255.TabStop = False
        Me.PictureBox256.BackColor = System.Drawing.Color.Red
        Me.PictureBox256.Image = CType(resources.GetObject("PictureBox256.Image"), System.Drawing.Image)
        Me.PictureBox256.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox256.Name = "PictureBox256"
        Me.PictureBox256.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox256.TabIndex = 0
        Me.PictureBox256.TabStop = False
        Me.Label427.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label427.Location = New System.Drawing.Point(2, 12)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(51, 12)
        Me.Label427.TabIndex = 5
        Me.Label427.Text = "Hava Vn."
        Me.Label427.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox95.Controls.Add(Me.Label428)
        Me.GroupBox95.Controls.Add(Me.PictureBox257)
        Me.GroupBox95.Controls.Add(Me.PictureBox258)
        Me.GroupBox95.Controls.Add(Me.PictureBox259)
        Me.GroupBox95.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox95.TabIndex = 28
        Me.GroupBox95.TabStop = False
        Me.Label428.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label428.Location = New System.Drawing.Point(2, 10)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(33, 14)
        Me.Label428.TabIndex = 4
        Me.Label428.Text = "Dip V"
        Me.Label428.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox257.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox257.Image = CType(resources.GetObject("PictureBox257.Image"), System.Drawing.Image)
        Me.PictureBox257.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox257.Name = "PictureBox257"
        Me.PictureBox257.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox257.TabIndex = 27
        Me.PictureBox257.TabStop = False
        Me.PictureBox258.BackColor = System.Drawing.Color.Red
        Me.PictureBox258.Image = CType(resources.GetObject("PictureBox258.Image"), System.Drawing.Image)
        Me.PictureBox258.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox258.Name = "PictureBox258"
        Me.PictureBox258.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox258.TabIndex = 0
        Me.PictureBox258.TabStop = False
        Me.PictureBox259.BackColor = System.Drawing.Color.Red
        Me.PictureBox259.Image = CType(resources.GetObject("PictureBox259.Image"), System.Drawing.Image)
        Me.PictureBox259.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox259.Name = "PictureBox259"
        Me.PictureBox259.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox259.TabIndex = 28
        Me.PictureBox259.TabStop = False
        Me.GroupBox96.Controls.Add(Me.PictureBox260)
        Me.GroupBox96.Controls.Add(Me.PictureBox261)
        Me.GroupBox96.Controls.Add(Me.Label429)
        Me.GroupBox96.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox96.TabIndex = 28
        Me.GroupBox96.TabStop = False
        Me.PictureBox260.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox260.Image = CType(resources.GetObject("PictureBox260.Image"), System.Drawing.Image)
        Me.PictureBox260.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox260.Name = "PictureBox260"
        Me.PictureBox260.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox260.TabIndex = 27
        Me.PictureBox260.TabStop = False
        Me.PictureBox261.BackColor = System.Drawing.Color.Red
        Me.PictureBox261.Image = CType(resources.GetObject("PictureBox261.Image"), System.Drawing.Image)
        Me.PictureBox261.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox261.Name = "PictureBox261"
        Me.PictureBox261.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox261.TabIndex = 28
        Me.PictureBox261.TabStop = False
        Me.Label429.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label429.Location = New System.Drawing.Point(2, 10)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(39, 14)
        Me.Label429.TabIndex = 5
        Me.Label429.Text = "Buh.V"
        Me.Label429.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox262.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox262.Image = CType(resources.GetObject("PictureBox262.Image"), System.Drawing.Image)
        Me.PictureBox262.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox262.Name = "PictureBox262"
        Me.PictureBox262.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox262.TabIndex = 24
        Me.PictureBox262.TabStop = False
        Me.PictureBox263.Image = CType(resources.GetObject("PictureBox263.Image"), System.Drawing.Image)
        Me.PictureBox263.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox263.Name = "PictureBox263"
        Me.PictureBox263.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox263.TabIndex = 30
        Me.PictureBox263.TabStop = False
        Me.Label430.BackColor = System.Drawing.Color.Tan
        Me.Label430.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label430.ForeColor = System.Drawing.Color.Red
        Me.Label430.Location = New System.Drawing.Point(156, 19)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(21, 12)
        Me.Label430.TabIndex = 34
        Me.Label430.Text = "00"
        Me.Label430.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label431.BackColor = System.Drawing.Color.Tan
        Me.Label431.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label431.ForeColor = System.Drawing.Color.Blue
        Me.Label431.Location = New System.Drawing.Point(48, 37)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(34, 12)
        Me.Label431.TabIndex = 34
        Me.Label431.Text = "0000"
        Me.Label431.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label432.BackColor = System.Drawing.Color.Tan
        Me.Label432.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label432.ForeColor = System.Drawing.Color.Blue
        Me.Label432.Location = New System.Drawing.Point(157, 37)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(34, 12)
        Me.Label432.TabIndex = 35
        Me.Label432.Text = "0000"
        Me.Label432.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(961, 691)
        Me.Controls.Add(Me.GroupBox93)
        Me.Controls.Add(Me.GroupBox89)
        Me.Controls.Add(Me.GroupBox85)
        Me.Controls.Add(Me.GroupBox81)
        Me.Controls.Add(Me.GroupBox77)
        Me.Controls.Add(Me.GroupBox73)
        Me.Controls.Add(Me.GroupBox69)
        Me.Controls.Add(Me.GroupBox65)
        Me.Controls.Add(Me.GroupBox61)
        Me.Controls.Add(Me.GroupBox57)
        Me.Controls.Add(Me.GroupBox53)
        Me.Controls.Add(Me.GroupBox49)
        Me.Controls.Add(Me.GroupBox45)
        Me.Controls.Add(Me.GroupBox41)
        Me.Controls.Add(Me.GroupBox37)
        Me.Controls.Add(Me.GroupBox33)
        Me.Controls.Add(Me.GroupBox29)
        Me.Controls.Add(Me.GroupBox24)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "btntnk"
        Me.Text = "Tüm Tanklar"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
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
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox48.ResumeLayout(False)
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
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox87.ResumeLayout(False)
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox94.ResumeLayout(False)
        Me.GroupBox95.ResumeLayout(False)
        Me.GroupBox96.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
