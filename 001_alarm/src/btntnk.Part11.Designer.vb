Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports ITalroRix.DataContainers
Imports Microsoft.Win32

Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

	 <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(btntnk))
        Me.PictureBox283.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox283.Name = "PictureBox283"
        Me.PictureBox283.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox283.TabIndex = 54
        Me.PictureBox283.TabStop = False
        Me.Label361.BackColor = System.Drawing.Color.Tan
        Me.Label361.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label361.ForeColor = System.Drawing.Color.Red
        Me.Label361.Location = New System.Drawing.Point(70, 19)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(34, 12)
        Me.Label361.TabIndex = 33
        Me.Label361.Text = "00,0"
        Me.Label361.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label362.BackColor = System.Drawing.Color.Tan
        Me.Label362.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label362.ForeColor = System.Drawing.Color.DarkRed
        Me.Label362.Location = New System.Drawing.Point(107, 19)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(48, 12)
        Me.Label362.TabIndex = 32
        Me.Label362.Text = "İstenilen"
        Me.Label362.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label363.Location = New System.Drawing.Point(1, 1)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(238, 12)
        Me.Label363.TabIndex = 31
        Me.PictureBox220.Image = CType(resources.GetObject("PictureBox220.Image"), System.Drawing.Image)
        Me.PictureBox220.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox220.Name = "PictureBox220"
        Me.PictureBox220.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox220.TabIndex = 30
        Me.PictureBox220.TabStop = False
        Me.PictureBox221.BackColor = System.Drawing.Color.Red
        Me.PictureBox221.Image = CType(resources.GetObject("PictureBox221.Image"), System.Drawing.Image)
        Me.PictureBox221.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox221.Name = "PictureBox221"
        Me.PictureBox221.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox221.TabIndex = 0
        Me.PictureBox221.TabStop = False
        Me.Label364.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label364.ForeColor = System.Drawing.Color.Red
        Me.Label364.Location = New System.Drawing.Point(44, 97)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(158, 11)
        Me.Label364.TabIndex = 29
        Me.Label364.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label365.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label365.ForeColor = System.Drawing.Color.Lime
        Me.Label365.Location = New System.Drawing.Point(44, 80)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(160, 12)
        Me.Label365.TabIndex = 28
        Me.Label365.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label366.BackColor = System.Drawing.Color.Tan
        Me.Label366.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label366.ForeColor = System.Drawing.Color.DarkRed
        Me.Label366.Location = New System.Drawing.Point(2, 18)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(66, 12)
        Me.Label366.TabIndex = 1
        Me.Label366.Text = "Ort Sıcaklık:"
        Me.Label366.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label367.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label367.Location = New System.Drawing.Point(2, 36)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(46, 12)
        Me.Label367.TabIndex = 2
        Me.Label367.Text = "Seviye:"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label368.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label368.Location = New System.Drawing.Point(86, 37)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(20, 9)
        Me.Label368.TabIndex = 3
        Me.Label368.Text = "cm"
        Me.Label368.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label369.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label369.Location = New System.Drawing.Point(107, 370)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(34, 11)
        Me.Label369.TabIndex = 4
        Me.Label369.Text = "Isıtma"
        Me.Label369.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label370.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label370.Location = New System.Drawing.Point(115, 38)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(41, 9)
        Me.Label370.TabIndex = 3
        Me.Label370.Text = " Kütle:"
        Me.Label370.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label371.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label371.Location = New System.Drawing.Point(193, 38)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(23, 9)
        Me.Label371.TabIndex = 3
        Me.Label371.Text = "ton"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label372.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label372.Location = New System.Drawing.Point(2, 98)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(37, 11)
        Me.Label372.TabIndex = 5
        Me.Label372.Text = "Isıtma"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox82.Controls.Add(Me.PictureBox222)
        Me.GroupBox82.Controls.Add(Me.PictureBox223)
        Me.GroupBox82.Controls.Add(Me.Label373)
        Me.GroupBox82.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox82.TabIndex = 28
        Me.GroupBox82.TabStop = False
        Me.PictureBox222.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox222.Image = CType(resources.GetObject("PictureBox222.Image"), System.Drawing.Image)
        Me.PictureBox222.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox222.Name = "PictureBox222"
        Me.PictureBox222.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox222.TabIndex = 27
        Me.PictureBox222.TabStop = False
        Me.PictureBox223.BackColor = System.Drawing.Color.Red
        Me.PictureBox223.Image = CType(resources.GetObject("PictureBox223.Image"), System.Drawing.Image)
        Me.PictureBox223.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox223.Name = "PictureBox223"
        Me.PictureBox223.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox223.TabIndex = 0
        Me.PictureBox223.TabStop = False
        Me.Label373.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label373.Location = New System.Drawing.Point(2, 12)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(51, 12)
        Me.Label373.TabIndex = 5
        Me.Label373.Text = "Hava Vn."
        Me.Label373.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox83.Controls.Add(Me.Label374)
        Me.GroupBox83.Controls.Add(Me.PictureBox224)
        Me.GroupBox83.Controls.Add(Me.PictureBox225)
        Me.GroupBox83.Controls.Add(Me.PictureBox226)
        Me.GroupBox83.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox83.TabIndex = 28
        Me.GroupBox83.TabStop = False
        Me.Label374.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label374.Location = New System.Drawing.Point(2, 10)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(33, 14)
        Me.Label374.TabIndex = 4
        Me.Label374.Text = "Dip V"
        Me.Label374.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox224.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox224.Image = CType(resources.GetObject("PictureBox224.Image"), System.Drawing.Image)
        Me.PictureBox224.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox224.Name = "PictureBox224"
        Me.PictureBox224.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox224.TabIndex = 27
        Me.PictureBox224.TabStop = False
        Me.PictureBox225.BackColor = System.Drawing.Color.Red
        Me.PictureBox225.Image = CType(resources.GetObject("PictureBox225.Image"), System.Drawing.Image)
        Me.PictureBox225.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox225.Name = "PictureBox225"
        Me.PictureBox225.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox225.TabIndex = 0
        Me.PictureBox225.TabStop = False
        Me.PictureBox226.BackColor = System.Drawing.Color.Red
        Me.PictureBox226.Image = CType(resources.GetObject("PictureBox226.Image"), System.Drawing.Image)
        Me.PictureBox226.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox226.Name = "PictureBox226"
        Me.PictureBox226.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox226.TabIndex = 28
        Me.PictureBox226.TabStop = False
        Me.GroupBox84.Controls.Add(Me.PictureBox227)
        Me.GroupBox84.Controls.Add(Me.PictureBox228)
        Me.GroupBox84.Controls.Add(Me.Label375)
        Me.GroupBox84.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox84.TabIndex = 28
        Me.GroupBox84.TabStop = False
        Me.PictureBox227.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox227.Image = CType(resources.GetObject("PictureBox227.Image"), System.Drawing.Image)
        Me.PictureBox227.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox227.Name = "PictureBox227"
        Me.PictureBox227.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox227.TabIndex = 27
        Me.PictureBox227.TabStop = False
        Me.PictureBox228.BackColor = System.Drawing.Color.Red
        Me.PictureBox228.Image = CType(resources.GetObject("PictureBox228.Image"), System.Drawing.Image)
        Me.PictureBox228.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox228.Name = "PictureBox228"
        Me.PictureBox228.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox228.TabIndex = 28
        Me.PictureBox228.TabStop = False
        Me.Label375.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label375.Location = New System.Drawing.Point(2, 10)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(39, 14)
        Me.Label375.TabIndex = 5
        Me.Label375.Text = "Buh.V"
        Me.Label375.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox229.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox229.Image = CType(resources.GetObject("PictureBox229.Image"), System.Drawing.Image)
        Me.PictureBox229.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox229.Name = "PictureBox229"
        Me.PictureBox229.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox229.TabIndex = 24
        Me.PictureBox229.TabStop = False
        Me.PictureBox230.Image = CType(resources.GetObject("PictureBox230.Image"), System.Drawing.Image)
        Me.PictureBox230.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox230.Name = "PictureBox230"
        Me.PictureBox230.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox230.TabIndex = 30
        Me.PictureBox230.TabStop = False
        Me.Label376.BackColor = System.Drawing.Color.Tan
        Me.Label376.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label376.ForeColor = System.Drawing.Color.Red
        Me.Label376.Location = New System.Drawing.Point(156, 19)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(21, 12)
        Me.Label376.TabIndex = 34
        Me.Label376.Text = "00"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label377.BackColor = System.Drawing.Color.Tan
        Me.Label377.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label377.ForeColor = System.Drawing.Color.Blue
        Me.Label377.Location = New System.Drawing.Point(48, 37)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(34, 12)
        Me.Label377.TabIndex = 34
        Me.Label377.Text = "0000"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label378.BackColor = System.Drawing.Color.Tan
        Me.Label378.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label378.ForeColor = System.Drawing.Color.Blue
        Me.Label378.Location = New System.Drawing.Point(157, 37)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(34, 12)
        Me.Label378.TabIndex = 35
        Me.Label378.Text = "0000"
        Me.Label378.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox85.BackColor = System.Drawing.Color.Tan
        Me.GroupBox85.Controls.Add(Me.PictureBox285)
        Me.GroupBox85.Controls.Add(Me.Label379)
        Me.GroupBox85.Controls.Add(Me.Label380)
        Me.GroupBox85.Controls.Add(Me.Label381)
        Me.GroupBox85.Controls.Add(Me.PictureBox231)
        Me.GroupBox85.Controls.Add(Me.PictureBox232)
        Me.GroupBox85.Controls.Add(Me.Label382)
        Me.GroupBox85.Controls.Add(Me.Label383)
        Me.GroupBox85.Controls.Add(Me.Label384)
        Me.GroupBox85.Controls.Add(Me.Label385)
        Me.GroupBox85.Controls.Add(Me.Label386)
        Me.GroupBox85.Controls.Add(Me.Label387)
        Me.GroupBox85.Controls.Add(Me.Label388)
        Me.GroupBox85.Controls.Add(Me.Label389)
        Me.GroupBox85.Controls.Add(Me.Label390)
        Me.GroupBox85.Controls.Add(Me.GroupBox86)
        Me.GroupBox85.Controls.Add(Me.GroupBox87)
        Me.GroupBox85.Controls.Add(Me.GroupBox88)
        Me.GroupBox85.Controls.Add(Me.PictureBox240)
        Me.GroupBox85.Controls.Add(Me.PictureBox241)
        Me.GroupBox85.Controls.Add(Me.Label394)
        Me.GroupBox85.Controls.Add(Me.Label395)
        Me.GroupBox85.Controls.Add(Me.Label396)
        Me.GroupBox85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox85.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox85.Location = New System.Drawing.Point(240, 575)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox85.TabIndex = 44
        Me.GroupBox85.TabStop = False
        Me.PictureBox285.Image = CType(resources.GetObject("PictureBox285.Image"), System.Drawing.Image)
        Me.PictureBox285.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox285.Name = "PictureBox285"
        Me.PictureBox285.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox285.TabIndex = 54
        Me.PictureBox285.TabStop = False
        Me.Label379.BackColor = System.Drawing.Color.Tan
        Me.Label379.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label379.ForeColor = System.Drawing.Color.Red
        Me.Label379.Location = New System.Drawing.Point(70, 19)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(34, 12)
        Me.Label379.TabIndex = 33
        Me.Label379.Text = "00,0"
        Me.Label379.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label380.BackColor = System.Drawing.Color.Tan
        Me.Label380.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label380.ForeColor = System.Drawing.Color.DarkRed
        Me.Label380.Location = New System.Drawing.Point(107, 19)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(48, 12)
        Me.Label380.TabIndex = 32
        Me.Label380.Text = "İstenilen"
        Me.Label380.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label381.Location = New System.Drawing.Point(1, 1)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(238, 12)
        Me.Label381.TabIndex = 31
        Me.PictureBox231.Image = CType(resources.GetObject("PictureBox231.Image"), System.Drawing.Image)
        Me.PictureBox231.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox231.Name = "PictureBox231"
        Me.PictureBox231.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox231.TabIndex = 30
        Me.PictureBox231.TabStop = False
        Me.PictureBox232.BackColor = System.Drawing.Color.Red
        Me.PictureBox232.Image = CType(resources.GetObject("PictureBox232.Image"), System.Drawing.Image)
        Me.PictureBox232.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox232.Name = "PictureBox232"
        Me.PictureBox232.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox232.TabIndex = 0
        Me.PictureBox232.TabStop = False
        Me.Label382.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label382.ForeColor = System.Drawing.Color.Red
        Me.Label382.Location = New System.Drawing.Point(44, 97)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(158, 11)
        Me.Label382.TabIndex = 29
        Me.Label382.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label383.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label383.ForeColor = System.Drawing.Color.Lime
        Me.Label383.Location = New System.Drawing.Point(44, 80)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(160, 12)
        Me.Label383.TabIndex = 28
        Me.Label383.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label384.BackColor = System.Drawing.Color.Tan
        Me.Label384.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label384.ForeColor = System.Drawing.Color.DarkRed
        Me.Label384.Location = New System.Drawing.Point(2, 18)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(66, 12)
        Me.Label384.TabIndex = 1
        Me.Label384.Text = "Ort Sıcaklık:"
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label385.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label385.Location = New System.Drawing.Point(2, 36)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(46, 12)
        Me.Label385.TabIndex = 2
        Me.Label385.Text = "Seviye:"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label386.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label386.Location = New System.Drawing.Point(86, 37)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(20, 9)
        Me.Label386.TabIndex = 3
        Me.Label386.Text = "cm"
        Me.Label386.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label387.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label387.Location = New System.Drawing.Point(107, 370)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(34, 11)
        Me.Label387.TabIndex = 4
        Me.Label387.Text = "Isıtma"
        Me.Label387.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label388.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label388.Location = New System.Drawing.Point(115, 38)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(41, 9)
        Me.Label388.TabIndex = 3
        Me.Label388.Text = " Kütle:"
        Me.Label388.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label389.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label389.Location = New System.Drawing.Point(193, 38)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(23, 9)
        Me.Label389.TabIndex = 3
        Me.Label389.Text = "ton"
        Me.Label389.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label390.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label390.Location = New System.Drawing.Point(2, 98)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(37, 11)
        Me.Label390.TabIndex = 5
        Me.Label390.Text = "Isıtma"
        Me.Label390.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox86.Controls.Add(Me.PictureBox233)
        Me.GroupBox86.Controls.Add(Me.PictureBox234)
        Me.GroupBox86.Controls.Add(Me.Label391)
        Me.GroupBox86.Location = New System.Drawing.Point(31, 48)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(77, 30)
        Me.GroupBox86.TabIndex = 28
        Me.GroupBox86.TabStop = False
        Me.PictureBox233.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox233.Image = CType(resources.GetObject("PictureBox233.Image"), System.Drawing.Image)
        Me.PictureBox233.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox233.Name = "PictureBox233"
        Me.PictureBox233.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox233.TabIndex = 27
        Me.PictureBox233.TabStop = False
        Me.PictureBox234.BackColor = System.Drawing.Color.Red
        Me.PictureBox234.Image = CType(resources.GetObject("PictureBox234.Image"), System.Drawing.Image)
        Me.PictureBox234.Location = New System.Drawing.Point(49, 5)
        Me.PictureBox234.Name = "PictureBox234"
        Me.PictureBox234.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox234.TabIndex = 0
        Me.PictureBox234.TabStop = False
        Me.Label391.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label391.Location = New System.Drawing.Point(2, 12)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(51, 12)
        Me.Label391.TabIndex = 5
        Me.Label391.Text = "Hava Vn."
        Me.Label391.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox87.Controls.Add(Me.Label392)
        Me.GroupBox87.Controls.Add(Me.PictureBox235)
        Me.GroupBox87.Controls.Add(Me.PictureBox236)
        Me.GroupBox87.Controls.Add(Me.PictureBox237)
        Me.GroupBox87.Location = New System.Drawing.Point(108, 48)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(67, 30)
        Me.GroupBox87.TabIndex = 28
        Me.GroupBox87.TabStop = False
        Me.Label392.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label392.Location = New System.Drawing.Point(2, 10)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(33, 14)
        Me.Label392.TabIndex = 4
        Me.Label392.Text = "Dip V"
        Me.Label392.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox235.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox235.Image = CType(resources.GetObject("PictureBox235.Image"), System.Drawing.Image)
        Me.PictureBox235.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox235.Name = "PictureBox235"
        Me.PictureBox235.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox235.TabIndex = 27
        Me.PictureBox235.TabStop = False
        Me.PictureBox236.BackColor = System.Drawing.Color.Red
        Me.PictureBox236.Image = CType(resources.GetObject("PictureBox236.Image"), System.Drawing.Image)
        Me.PictureBox236.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox236.Name = "PictureBox236"
        Me.PictureBox236.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox236.TabIndex = 0
        Me.PictureBox236.TabStop = False
        Me.PictureBox237.BackColor = System.Drawing.Color.Red
        Me.PictureBox237.Image = CType(resources.GetObject("PictureBox237.Image"), System.Drawing.Image)
        Me.PictureBox237.Location = New System.Drawing.Point(39, 5)
        Me.PictureBox237.Name = "PictureBox237"
        Me.PictureBox237.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox237.TabIndex = 28
        Me.PictureBox237.TabStop = False
        Me.GroupBox88.Controls.Add(Me.PictureBox238)
        Me.GroupBox88.Controls.Add(Me.PictureBox239)
        Me.GroupBox88.Controls.Add(Me.Label393)
        Me.GroupBox88.Location = New System.Drawing.Point(175, 48)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(64, 30)
        Me.GroupBox88.TabIndex = 28
        Me.GroupBox88.TabStop = False
        Me.PictureBox238.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox238.Image = CType(resources.GetObject("PictureBox238.Image"), System.Drawing.Image)
        Me.PictureBox238.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox238.Name = "PictureBox238"
        Me.PictureBox238.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox238.TabIndex = 27
        Me.PictureBox238.TabStop = False
        Me.PictureBox239.BackColor = System.Drawing.Color.Red
        Me.PictureBox239.Image = CType(resources.GetObject("PictureBox239.Image"), System.Drawing.Image)
        Me.PictureBox239.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox239.Name = "PictureBox239"
        Me.PictureBox239.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox239.TabIndex = 28
        Me.PictureBox239.TabStop = False
        Me.Label393.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label393.Location = New System.Drawing.Point(2, 10)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(39, 14)
        Me.Label393.TabIndex = 5
        Me.Label393.Text = "Buh.V"
        Me.Label393.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox240.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox240.Image = CType(resources.GetObject("PictureBox240.Image"), System.Drawing.Image)
        Me.PictureBox240.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox240.Name = "PictureBox240"
        Me.PictureBox240.Size = New System.Drawing.Size(27, 44)
        Me.PictureBox240.TabIndex = 24
        Me.PictureBox240.TabStop = False
        Me.PictureBox241.Image = CType(resources.GetObject("PictureBox241.Image"), System.Drawing.Image)
        Me.PictureBox241.Location = New System.Drawing.Point(218, 14)
        Me.PictureBox241.Name = "PictureBox241"
        Me.PictureBox241.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox241.TabIndex = 30
        Me.PictureBox241.TabStop = False
        Me.Label394.BackColor = System.Drawing.Color.Tan
        Me.Label394.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label394.ForeColor = System.Drawing.Color.Red
        Me.Label394.Location = New System.Drawing.Point(156, 19)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(21, 12)
        Me.Label394.TabIndex = 34
        Me.Label394.Text = "00"
        Me.Label394.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label395.BackColor = System.Drawing.Color.Tan
        Me.Label395.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label395.ForeColor = System.Drawing.Color.Blue
        Me.Label395.Location = New System.Drawing.Point(48, 37)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(34, 12)
        Me.Label395.TabIndex = 34
        Me.Label395.Text = "0000"
        Me.Label395.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label396.BackColor = System.Drawing.Color.Tan
        Me.Label396.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label396.ForeColor = System.Drawing.Color.Blue
        Me.Label396.Location = New System.Drawing.Point(157, 37)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(34, 12)
        Me.Label396.TabIndex = 35
        Me.Label396.Text = "0000"
        Me.Label396.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox89.BackColor = System.Drawing.Color.Tan
        Me.GroupBox89.Controls.Add(Me.PictureBox286)
        Me.GroupBox89.Controls.Add(Me.Label397)
        Me.GroupBox89.Controls.Add(Me.Label398)
        Me.GroupBox89.Controls.Add(Me.Label399)
        Me.GroupBox89.Controls.Add(Me.PictureBox242)
        Me.GroupBox89.Controls.Add(Me.PictureBox243)
        Me.GroupBox89.Controls.Add(Me.Label400)
        Me.GroupBox89.Controls.Add(Me.Label401)
        Me.GroupBox89.Controls.Add(Me.Label402)
        Me.GroupBox89.Controls.Add(Me.Label403)
        Me.GroupBox89.Controls.Add(Me.Label404)
        Me.GroupBox89.Controls.Add(Me.Label405)
        Me.GroupBox89.Controls.Add(Me.Label406)
        Me.GroupBox89.Controls.Add(Me.Label407)
        Me.GroupBox89.Controls.Add(Me.Label408)
        Me.GroupBox89.Controls.Add(Me.GroupBox90)
        Me.GroupBox89.Controls.Add(Me.GroupBox91)
        Me.GroupBox89.Controls.Add(Me.GroupBox92)
        Me.GroupBox89.Controls.Add(Me.PictureBox251)
        Me.GroupBox89.Controls.Add(Me.PictureBox252)
        Me.GroupBox89.Controls.Add(Me.Label412)
        Me.GroupBox89.Controls.Add(Me.Label413)
        Me.GroupBox89.Controls.Add(Me.Label414)
        Me.GroupBox89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox89.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox89.Location = New System.Drawing.Point(480, 575)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(241, 115)
        Me.GroupBox89.TabIndex = 45
        Me.GroupBox89.TabStop = False
        Me.PictureBox286.Image = CType(resources.GetObject("PictureBox286.Image"), System.Drawing.Image)
        Me.PictureBox286.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox286.Name = "PictureBox286"
        Me.PictureBox286.Size = New System.Drawing.Size(234, 5)
        Me.PictureBox286.TabIndex = 54
        Me.PictureBox286.TabStop = False
        Me.Label397.BackColor = System.Drawing.Color.Tan
        Me.Label397.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label397.ForeColor = System.Drawing.Color.Red
        Me.Label397.Location = New System.Drawing.Point(70, 19)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(34, 12)
        Me.Label397.TabIndex = 33
        Me.Label397.Text = "00,0"
        Me.Label397.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label398.BackColor = System.Drawing.Color.Tan
        Me.Label398.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label398.ForeColor = System.Drawing.Color.DarkRed
        Me.Label398.Location = New System.Drawing.Point(107, 19)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(48, 12)
        Me.Label398.TabIndex = 32
        Me.Label398.Text = "İstenilen"
        Me.Label398.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label399.Location = New System.Drawing.Point(1, 1)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(238, 12)
        Me.Label399.TabIndex = 31
        Me.PictureBox242.Image = CType(resources.GetObject("PictureBox242.Image"), System.Drawing.Image)
        Me.PictureBox242.Location = New System.Drawing.Point(197, 14)
        Me.PictureBox242.Name = "PictureBox242"
        Me.PictureBox242.Size = New System.Drawing.Size(16, 19)
        Me.PictureBox242.TabIndex = 30
        Me.PictureBox242.TabStop = False
        Me.PictureBox243.BackColor = System.Drawing.Color.Red
        Me.PictureBox243.Image = CType(resources.GetObject("PictureBox243.Image"), System.Drawing.Image)
        Me.PictureBox243.Location = New System.Drawing.Point(3, 53)
        Me.PictureBox243.Name = "PictureBox243"
        Me.PictureBox243.Size = New System.Drawing.Size(28, 44)
        Me.PictureBox243.TabIndex = 0
        Me.PictureBox243.TabStop = False
        Me.Label400.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label400.ForeColor = System.Drawing.Color.Red
        Me.Label400.Location = New System.Drawing.Point(44, 97)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(158, 11)
        Me.Label400.TabIndex = 29
        Me.Label400.Text = "BAŞLAMA Tarih Zaman Saat"
        Me.Label401.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label401.ForeColor = System.Drawing.Color.Lime
        Me.Label401.Location = New System.Drawing.Point(44, 80)
        Me.Label401.Name = "Label401"
    End Sub
End Class
