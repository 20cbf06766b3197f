Partial Public Class aktif_alarmlar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Axfaktif As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents lst2 As System.Windows.Forms.ListBox
    Friend WithEvents lst3 As System.Windows.Forms.ListBox
    Friend WithEvents lst4 As System.Windows.Forms.ListBox
    Friend WithEvents axf As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents axfaktifkopya As AxMSFlexGridLib.AxMSFlexGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aktif_alarmlar))
        Me.Axfaktif = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.lst = New System.Windows.Forms.ListBox()
        Me.lst2 = New System.Windows.Forms.ListBox()
        Me.lst3 = New System.Windows.Forms.ListBox()
        Me.lst4 = New System.Windows.Forms.ListBox()
        Me.axf = New AxMSFlexGridLib.AxMSFlexGrid()
        Me.axfaktifkopya = New AxMSFlexGridLib.AxMSFlexGrid()
        CType(Me.Axfaktif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.axf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.axfaktifkopya, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Axfaktif
        '
        Me.Axfaktif.Location = New System.Drawing.Point(10, 8)
        Me.Axfaktif.Name = "Axfaktif"
        Me.Axfaktif.OcxState = CType(resources.GetObject("Axfaktif.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Axfaktif.Rows = 1001
        Me.Axfaktif.Cols = 6
        Me.Axfaktif.Size = New System.Drawing.Size(145, 65)
        Me.Axfaktif.TabIndex = 0
        '
        'lst
        '
        Me.lst.Location = New System.Drawing.Point(4, 4)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(61, 69)
        Me.lst.TabIndex = 4
        '
        'lst2
        '
        Me.lst2.Location = New System.Drawing.Point(82, 33)
        Me.lst2.Name = "lst2"
        Me.lst2.Size = New System.Drawing.Size(62, 238)
        Me.lst2.TabIndex = 5
        '
        'lst3
        '
        Me.lst3.Location = New System.Drawing.Point(157, 7)
        Me.lst3.Name = "lst3"
        Me.lst3.Size = New System.Drawing.Size(59, 69)
        Me.lst3.TabIndex = 6
        '
        'lst4
        '
        Me.lst4.Location = New System.Drawing.Point(233, 8)
        Me.lst4.Name = "lst4"
        Me.lst4.Size = New System.Drawing.Size(85, 69)
        Me.lst4.TabIndex = 7
        '
        'axf
        '
        Me.axf.Location = New System.Drawing.Point(69, 95)
        Me.axf.Name = "axf"
        Me.axf.OcxState = CType(resources.GetObject("axf.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axf.Rows = 1001
        Me.axf.Cols = 13
        Me.axf.Size = New System.Drawing.Size(559, 197)
        Me.axf.TabIndex = 8
        '
        'axfaktifkopya
        '
        Me.axfaktifkopya.Dock = System.Windows.Forms.DockStyle.Fill
        Me.axfaktifkopya.Location = New System.Drawing.Point(0, 0)
        Me.axfaktifkopya.Name = "axfaktifkopya"
        Me.axfaktifkopya.OcxState = CType(resources.GetObject("axfaktifkopya.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axfaktifkopya.Rows = 1001
        Me.axfaktifkopya.Cols = 6
        Me.axfaktifkopya.Size = New System.Drawing.Size(810, 455)
        Me.axfaktifkopya.TabIndex = 9
        '
        'aktif_alarmlar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(810, 455)
        Me.Controls.Add(Me.axfaktifkopya)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.lst3)
        Me.Controls.Add(Me.lst4)
        Me.Controls.Add(Me.Axfaktif)
        Me.Controls.Add(Me.lst2)
        Me.Controls.Add(Me.axf)
        Me.Name = "aktif_alarmlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Aktif Alarmlar"
        CType(Me.Axfaktif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.axf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.axfaktifkopya, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
