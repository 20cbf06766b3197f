Imports System.Data.OleDb
Imports System.Windows.Forms.Form

Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.Label159.Location = New System.Drawing.Point(70, 19)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(34, 12)
        Me.Label159.TabIndex = 33
        Me.Label159.Text = "00,0"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label160.BackColor = System.Drawing.Color.Tan
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.DarkRed
        Me.Label160.Location = New System.Drawing.Point(107, 19)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(48, 12)
        Me.Label160.TabIndex = 32
        Me.Label160.Text = "İstenilen"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label161.Location = New System.Drawing.Point(1, 1)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(238, 12)
        Me.Label161.TabIndex = 31
        Me.PictureBox97.Image = CType(resources.GetObject("PictureBox97.Image"), System.Drawing.Image)
        Me.PictureBox97.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox97.Name = "PictureBox97"
        Me.PictureBox97.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox97.TabIndex = 30
        Me.PictureBox97.TabStop = False
        Me.PictureBox98.BackColor = System.Drawing.Color.Red
        Me.PictureBox98.Image = CType(resources.GetObject("PictureBox98.Image"), System.Drawing.Image)
        Me.PictureBox98.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox98.Name = "PictureBox98"
        Me.PictureBox98.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox98.TabIndex = 0
        Me.PictureBox98.TabStop = False
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Red
        Me.Label162.Location = New System.Drawing.Point(44, 97)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(158, 11)
        Me.Label162.TabIndex = 29
        Me.Label162.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Lime
        Me.Label163.Location = New System.Drawing.Point(44, 80)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(160, 12)
        Me.Label163.TabIndex = 28
        Me.Label163.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label164.BackColor = System.Drawing.Color.Tan
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.DarkRed
        Me.Label164.Location = New System.Drawing.Point(2, 18)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(66, 12)
        Me.Label164.TabIndex = 1
        Me.Label164.Text = "Ort Sıcaklık:"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label165.Location = New System.Drawing.Point(2, 36)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(46, 12)
        Me.Label165.TabIndex = 2
        Me.Label165.Text = "Seviye:"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label166.Location = New System.Drawing.Point(86, 37)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(20, 9)
        Me.Label166.TabIndex = 3
        Me.Label166.Text = "cm"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label167.Location = New System.Drawing.Point(107, 370)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(34, 11)
        Me.Label167.TabIndex = 4
        Me.Label167.Text = "Isıtma"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label168.Location = New System.Drawing.Point(115, 38)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(41, 9)
        Me.Label168.TabIndex = 3
        Me.Label168.Text = " Kütle:"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label169.Location = New System.Drawing.Point(193, 38)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(23, 9)
        Me.Label169.TabIndex = 3
        Me.Label169.Text = "ton"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label170.Location = New System.Drawing.Point(2, 98)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(37, 11)
        Me.Label170.TabIndex = 5
        Me.Label170.Text = "Isıtma"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox38.Controls.Add(Me.PictureBox99)
        Me.GroupBox38.Controls.Add(Me.PictureBox100)
        Me.GroupBox38.Controls.Add(Me.Label171)
        Me.GroupBox38.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox38.TabIndex = 28
        Me.GroupBox38.TabStop = False
        Me.PictureBox99.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox99.Image = CType(resources.GetObject("PictureBox99.Image"), System.Drawing.Image)
        Me.PictureBox99.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox99.Name = "PictureBox99"
        Me.PictureBox99.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox99.TabIndex = 27
        Me.PictureBox99.TabStop = False
        Me.PictureBox100.BackColor = System.Drawing.Color.Red
        Me.PictureBox100.Image = CType(resources.GetObject("PictureBox100.Image"), System.Drawing.Image)
        Me.PictureBox100.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox100.Name = "PictureBox100"
        Me.PictureBox100.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox100.TabIndex = 0
        Me.PictureBox100.TabStop = False
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label171.Location = New System.Drawing.Point(2, 12)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(51, 12)
        Me.Label171.TabIndex = 5
        Me.Label171.Text = "Hava Vn."
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox39.Controls.Add(Me.Label172)
        Me.GroupBox39.Controls.Add(Me.PictureBox101)
        Me.GroupBox39.Controls.Add(Me.PictureBox102)
        Me.GroupBox39.Controls.Add(Me.PictureBox103)
        Me.GroupBox39.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox39.TabIndex = 28
        Me.GroupBox39.TabStop = False
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label172.Location = New System.Drawing.Point(2, 10)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(33, 14)
        Me.Label172.TabIndex = 4
        Me.Label172.Text = "Dip V"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox101.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox101.Image = CType(resources.GetObject("PictureBox101.Image"), System.Drawing.Image)
        Me.PictureBox101.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox101.TabIndex = 27
        Me.PictureBox101.TabStop = False
        Me.PictureBox102.BackColor = System.Drawing.Color.Red
        Me.PictureBox102.Image = CType(resources.GetObject("PictureBox102.Image"), System.Drawing.Image)
        Me.PictureBox102.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox102.Name = "PictureBox102"
        Me.PictureBox102.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox102.TabIndex = 0
        Me.PictureBox102.TabStop = False
        Me.PictureBox103.BackColor = System.Drawing.Color.Red
        Me.PictureBox103.Image = CType(resources.GetObject("PictureBox103.Image"), System.Drawing.Image)
        Me.PictureBox103.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox103.Name = "PictureBox103"
        Me.PictureBox103.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox103.TabIndex = 28
        Me.PictureBox103.TabStop = False
        Me.GroupBox40.Controls.Add(Me.PictureBox104)
        Me.GroupBox40.Controls.Add(Me.PictureBox105)
        Me.GroupBox40.Controls.Add(Me.Label173)
        Me.GroupBox40.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox40.TabIndex = 28
        Me.GroupBox40.TabStop = False
        Me.PictureBox104.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox104.Image = CType(resources.GetObject("PictureBox104.Image"), System.Drawing.Image)
        Me.PictureBox104.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox104.Name = "PictureBox104"
        Me.PictureBox104.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox104.TabIndex = 27
        Me.PictureBox104.TabStop = False
        Me.PictureBox105.BackColor = System.Drawing.Color.Red
        Me.PictureBox105.Image = CType(resources.GetObject("PictureBox105.Image"), System.Drawing.Image)
        Me.PictureBox105.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox105.Name = "PictureBox105"
        Me.PictureBox105.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox105.TabIndex = 28
        Me.PictureBox105.TabStop = False
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label173.Location = New System.Drawing.Point(2, 10)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(39, 14)
        Me.Label173.TabIndex = 5
        Me.Label173.Text = "Buh.V"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox106.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox106.Image = CType(resources.GetObject("PictureBox106.Image"), System.Drawing.Image)
        Me.PictureBox106.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox106.Name = "PictureBox106"
        Me.PictureBox106.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox106.TabIndex = 24
        Me.PictureBox106.TabStop = False
        Me.PictureBox107.Image = CType(resources.GetObject("PictureBox107.Image"), System.Drawing.Image)
        Me.PictureBox107.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox107.Name = "PictureBox107"
        Me.PictureBox107.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox107.TabIndex = 30
        Me.PictureBox107.TabStop = False
        Me.Label174.BackColor = System.Drawing.Color.Tan
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Red
        Me.Label174.Location = New System.Drawing.Point(156, 19)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(21, 12)
        Me.Label174.TabIndex = 34
        Me.Label174.Text = "00"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label175.BackColor = System.Drawing.Color.Tan
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Blue
        Me.Label175.Location = New System.Drawing.Point(48, 37)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(34, 12)
        Me.Label175.TabIndex = 34
        Me.Label175.Text = "0000"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label176.BackColor = System.Drawing.Color.Tan
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.Blue
        Me.Label176.Location = New System.Drawing.Point(157, 37)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(34, 12)
        Me.Label176.TabIndex = 35
        Me.Label176.Text = "0000"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox41.BackColor = System.Drawing.Color.Tan
        Me.GroupBox41.Controls.Add(Me.PictureBox270)
        Me.GroupBox41.Controls.Add(Me.Label177)
        Me.GroupBox41.Controls.Add(Me.Label178)
        Me.GroupBox41.Controls.Add(Me.Label179)
        Me.GroupBox41.Controls.Add(Me.PictureBox108)
        Me.GroupBox41.Controls.Add(Me.PictureBox109)
        Me.GroupBox41.Controls.Add(Me.Label180)
        Me.GroupBox41.Controls.Add(Me.Label181)
        Me.GroupBox41.Controls.Add(Me.Label182)
        Me.GroupBox41.Controls.Add(Me.Label183)
        Me.GroupBox41.Controls.Add(Me.Label184)
        Me.GroupBox41.Controls.Add(Me.Label185)
        Me.GroupBox41.Controls.Add(Me.Label186)
        Me.GroupBox41.Controls.Add(Me.Label187)
        Me.GroupBox41.Controls.Add(Me.Label188)
        Me.GroupBox41.Controls.Add(Me.GroupBox42)
        Me.GroupBox41.Controls.Add(Me.GroupBox43)
        Me.GroupBox41.Controls.Add(Me.GroupBox44)
        Me.GroupBox41.Controls.Add(Me.PictureBox117)
        Me.GroupBox41.Controls.Add(Me.PictureBox118)
        Me.GroupBox41.Controls.Add(Me.Label192)
        Me.GroupBox41.Controls.Add(Me.Label193)
        Me.GroupBox41.Controls.Add(Me.Label194)
        Me.GroupBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox41.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox41.Location = New System.Drawing.Point(480, 115)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox41.TabIndex = 33
        Me.GroupBox41.TabStop = False
        Me.PictureBox270.Image = CType(resources.GetObject("PictureBox270.Image"), System.Drawing.Image)
        Me.PictureBox270.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox270.Name = "PictureBox270"
        Me.PictureBox270.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox270.TabIndex = 54
        Me.PictureBox270.TabStop = False
        Me.Label177.BackColor = System.Drawing.Color.Tan
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Red
        Me.Label177.Location = New System.Drawing.Point(70, 19)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(34, 12)
        Me.Label177.TabIndex = 33
        Me.Label177.Text = "00,0"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label178.BackColor = System.Drawing.Color.Tan
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.DarkRed
        Me.Label178.Location = New System.Drawing.Point(107, 19)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(48, 12)
        Me.Label178.TabIndex = 32
        Me.Label178.Text = "İstenilen"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label179.Location = New System.Drawing.Point(1, 1)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(238, 12)
        Me.Label179.TabIndex = 31
        Me.PictureBox108.Image = CType(resources.GetObject("PictureBox108.Image"), System.Drawing.Image)
        Me.PictureBox108.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox108.Name = "PictureBox108"
        Me.PictureBox108.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox108.TabIndex = 30
        Me.PictureBox108.TabStop = False
        Me.PictureBox109.BackColor = System.Drawing.Color.Red
        Me.PictureBox109.Image = CType(resources.GetObject("PictureBox109.Image"), System.Drawing.Image)
        Me.PictureBox109.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox109.TabIndex = 0
        Me.PictureBox109.TabStop = False
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Red
        Me.Label180.Location = New System.Drawing.Point(44, 97)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(158, 11)
        Me.Label180.TabIndex = 29
        Me.Label180.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Lime
        Me.Label181.Location = New System.Drawing.Point(44, 80)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(160, 12)
        Me.Label181.TabIndex = 28
        Me.Label181.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label182.BackColor = System.Drawing.Color.Tan
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.DarkRed
        Me.Label182.Location = New System.Drawing.Point(2, 18)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(66, 12)
        Me.Label182.TabIndex = 1
        Me.Label182.Text = "Ort Sıcaklık:"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label183.Location = New System.Drawing.Point(2, 36)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(46, 12)
        Me.Label183.TabIndex = 2
        Me.Label183.Text = "Seviye:"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label184.Location = New System.Drawing.Point(86, 37)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(20, 9)
        Me.Label184.TabIndex = 3
        Me.Label184.Text = "cm"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label185.Location = New System.Drawing.Point(107, 370)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(34, 11)
        Me.Label185.TabIndex = 4
        Me.Label185.Text = "Isıtma"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label186.Location = New System.Drawing.Point(115, 38)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(41, 9)
        Me.Label186.TabIndex = 3
        Me.Label186.Text = " Kütle:"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label187.Location = New System.Drawing.Point(193, 38)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(23, 9)
        Me.Label187.TabIndex = 3
        Me.Label187.Text = "ton"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label188.Location = New System.Drawing.Point(2, 98)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(37, 11)
        Me.Label188.TabIndex = 5
        Me.Label188.Text = "Isıtma"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox42.Controls.Add(Me.PictureBox110)
        Me.GroupBox42.Controls.Add(Me.PictureBox111)
        Me.GroupBox42.Controls.Add(Me.Label189)
        Me.GroupBox42.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox42.TabIndex = 28
        Me.GroupBox42.TabStop = False
        Me.PictureBox110.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox110.Image = CType(resources.GetObject("PictureBox110.Image"), System.Drawing.Image)
        Me.PictureBox110.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox110.TabIndex = 27
        Me.PictureBox110.TabStop = False
        Me.PictureBox111.BackColor = System.Drawing.Color.Red
        Me.PictureBox111.Image = CType(resources.GetObject("PictureBox111.Image"), System.Drawing.Image)
        Me.PictureBox111.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox111.TabIndex = 0
        Me.PictureBox111.TabStop = False
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label189.Location = New System.Drawing.Point(2, 12)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(51, 12)
        Me.Label189.TabIndex = 5
        Me.Label189.Text = "Hava Vn."
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox43.Controls.Add(Me.Label190)
        Me.GroupBox43.Controls.Add(Me.PictureBox112)
        Me.GroupBox43.Controls.Add(Me.PictureBox113)
        Me.GroupBox43.Controls.Add(Me.PictureBox114)
        Me.GroupBox43.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox43.TabIndex = 28
        Me.GroupBox43.TabStop = False
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label190.Location = New System.Drawing.Point(2, 10)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(33, 14)
        Me.Label190.TabIndex = 4
        Me.Label190.Text = "Dip V"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox112.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox112.Image = CType(resources.GetObject("PictureBox112.Image"), System.Drawing.Image)
        Me.PictureBox112.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox112.Name = "PictureBox112"
        Me.PictureBox112.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox112.TabIndex = 27
        Me.PictureBox112.TabStop = False
        Me.PictureBox113.BackColor = System.Drawing.Color.Red
        Me.PictureBox113.Image = CType(resources.GetObject("PictureBox113.Image"), System.Drawing.Image)
        Me.PictureBox113.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox113.Name = "PictureBox113"
        Me.PictureBox113.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox113.TabIndex = 0
        Me.PictureBox113.TabStop = False
        Me.PictureBox114.BackColor = System.Drawing.Color.Red
        Me.PictureBox114.Image = CType(resources.GetObject("PictureBox114.Image"), System.Drawing.Image)
        Me.PictureBox114.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox114.Name = "PictureBox114"
        Me.PictureBox114.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox114.TabIndex = 28
        Me.PictureBox114.TabStop = False
        Me.GroupBox44.Controls.Add(Me.PictureBox115)
        Me.GroupBox44.Controls.Add(Me.PictureBox116)
        Me.GroupBox44.Controls.Add(Me.Label191)
        Me.GroupBox44.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox44.TabIndex = 28
        Me.GroupBox44.TabStop = False
        Me.PictureBox115.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox115.Image = CType(resources.GetObject("PictureBox115.Image"), System.Drawing.Image)
        Me.PictureBox115.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox115.Name = "PictureBox115"
        Me.PictureBox115.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox115.TabIndex = 27
        Me.PictureBox115.TabStop = False
        Me.PictureBox116.BackColor = System.Drawing.Color.Red
        Me.PictureBox116.Image = CType(resources.GetObject("PictureBox116.Image"), System.Drawing.Image)
        Me.PictureBox116.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox116.Name = "PictureBox116"
        Me.PictureBox116.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox116.TabIndex = 28
        Me.PictureBox116.TabStop = False
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label191.Location = New System.Drawing.Point(2, 10)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(39, 14)
        Me.Label191.TabIndex = 5
        Me.Label191.Text = "Buh.V"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox117.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox117.Image = CType(resources.GetObject("PictureBox117.Image"), System.Drawing.Image)
        Me.PictureBox117.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox117.Name = "PictureBox117"
        Me.PictureBox117.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox117.TabIndex = 24
        Me.PictureBox117.TabStop = False
        Me.PictureBox118.Image = CType(resources.GetObject("PictureBox118.Image"), System.Drawing.Image)
        Me.PictureBox118.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox118.Name = "PictureBox118"
        Me.PictureBox118.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox118.TabIndex = 30
        Me.PictureBox118.TabStop = False
        Me.Label192.BackColor = System.Drawing.Color.Tan
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Red
        Me.Label192.Location = New System.Drawing.Point(156, 19)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(21, 12)
        Me.Label192.TabIndex = 34
        Me.Label192.Text = "00"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label193.BackColor = System.Drawing.Color.Tan
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Blue
        Me.Label193.Location = New System.Drawing.Point(48, 37)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(34, 12)
        Me.Label193.TabIndex = 34
        Me.Label193.Text = "0000"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label194.BackColor = System.Drawing.Color.Tan
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Blue
        Me.Label194.Location = New System.Drawing.Point(157, 37)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(34, 12)
        Me.Label194.TabIndex = 35
        Me.Label194.Text = "0000"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupBox45.BackColor = System.Drawing.Color.Tan
        Me.GroupBox45.Controls.Add(Me.PictureBox271)
        Me.GroupBox45.Controls.Add(Me.Label195)
        Me.GroupBox45.Controls.Add(Me.Label196)
        Me.GroupBox45.Controls.Add(Me.Label197)
        Me.GroupBox45.Controls.Add(Me.PictureBox119)
        Me.GroupBox45.Controls.Add(Me.PictureBox120)
        Me.GroupBox45.Controls.Add(Me.Label198)
        Me.GroupBox45.Controls.Add(Me.Label199)
        Me.GroupBox45.Controls.Add(Me.Label200)
        Me.GroupBox45.Controls.Add(Me.Label201)
        Me.GroupBox45.Controls.Add(Me.Label202)
        Me.GroupBox45.Controls.Add(Me.Label203)
        Me.GroupBox45.Controls.Add(Me.Label204)
        Me.GroupBox45.Controls.Add(Me.Label205)
        Me.GroupBox45.Controls.Add(Me.Label206)
        Me.GroupBox45.Controls.Add(Me.GroupBox46)
        Me.GroupBox45.Controls.Add(Me.GroupBox47)
        Me.GroupBox45.Controls.Add(Me.GroupBox48)
        Me.GroupBox45.Controls.Add(Me.PictureBox128)
        Me.GroupBox45.Controls.Add(Me.PictureBox129)
        Me.GroupBox45.Controls.Add(Me.Label210)
        Me.GroupBox45.Controls.Add(Me.Label211)
        Me.GroupBox45.Controls.Add(Me.Label212)
        Me.GroupBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox45.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox45.Location = New System.Drawing.Point(720, 115)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox45.TabIndex = 34
        Me.GroupBox45.TabStop = False
        Me.PictureBox271.Image = CType(resources.GetObject("PictureBox271.Image"), System.Drawing.Image)
        Me.PictureBox271.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox271.Name = "PictureBox271"
        Me.PictureBox271.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox271.TabIndex = 54
        Me.PictureBox271.TabStop = False
        Me.Label195.BackColor = System.Drawing.Color.Tan
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Red
        Me.Label195.Location = New System.Drawing.Point(70, 19)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(34, 12)
        Me.Label195.TabIndex = 33
        Me.Label195.Text = "00,0"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label196.BackColor = System.Drawing.Color.Tan
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.DarkRed
        Me.Label196.Location = New System.Drawing.Point(107, 19)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(48, 12)
        Me.Label196.TabIndex = 32
        Me.Label196.Text = "İstenilen"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label197.Location = New System.Drawing.Point(1, 1)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(238, 12)
        Me.Label197.TabIndex = 31
        Me.PictureBox119.Image = CType(resources.GetObject("PictureBox119.Image"), System.Drawing.Image)
        Me.PictureBox119.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox119.Name = "PictureBox119"
        Me.PictureBox119.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox119.TabIndex = 30
        Me.PictureBox119.TabStop = False
        Me.PictureBox120.BackColor = System.Drawing.Color.Red
        Me.PictureBox120.Image = CType(resources.GetObject("PictureBox120.Image"), System.Drawing.Image)
        Me.PictureBox120.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox120.Name = "PictureBox120"
        Me.PictureBox120.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox120.TabIndex = 0
        Me.PictureBox120.TabStop = False
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.Red
        Me.Label198.Location = New System.Drawing.Point(44, 97)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(158, 11)
        Me.Label198.TabIndex = 29
        Me.Label198.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Lime
        Me.Label199.Location = New System.Drawing.Point(44, 80)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(160, 12)
        Me.Label199.TabIndex = 28
        Me.Label199.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label200.BackColor = System.Drawing.Color.Tan
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.DarkRed
        Me.Label200.Location = New System.Drawing.Point(2, 18)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(66, 12)
        Me.Label200.TabIndex = 1
    End Sub

#End Region

End Class
