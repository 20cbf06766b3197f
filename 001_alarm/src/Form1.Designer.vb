Option Strict On
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports ITalroRix
Imports TalroRixCommon
Imports TalroRixVI
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton36 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton38 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton32 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton34 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton35 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton37 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton39 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton40 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton41 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton43 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton42 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton44 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton45 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton46 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton47 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton48 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton49 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton50 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton51 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton52 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton53 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton54 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton55 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton56 = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lstvar = New System.Windows.Forms.ListBox
        Me.lstvardeger = New System.Windows.Forms.ListBox
        Me.lstaxd = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AxMSComm1 = New AxMSCommLib.AxMSComm
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.tnkkydeden = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem1, Me.MenuItem5, Me.MenuItem12})
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem9.Text = "&PROSES"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "BÜTÜN TANKLAR"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "TANK DETAY"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem8, Me.MenuItem2})
        Me.MenuItem1.Text = "&ALARM"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "&AKTİF ALARMLAR"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "&ESKİ ALARMLAR"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "ALA&RM OLUŞTUR"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.MdiList = True
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem6, Me.MenuItem7})
        Me.MenuItem5.Text = "PENCERE"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Yatay Döşe"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "Dikey Döşe"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "Diz"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = ""
        '
        'ToolBar1
        '
        Me.ToolBar1.AutoSize = False
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton5, Me.ToolBarButton7, Me.ToolBarButton6, Me.ToolBarButton3, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10, Me.ToolBarButton11, Me.ToolBarButton4, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton15, Me.ToolBarButton12, Me.ToolBarButton30, Me.ToolBarButton19, Me.ToolBarButton18, Me.ToolBarButton17, Me.ToolBarButton20, Me.ToolBarButton36, Me.ToolBarButton23, Me.ToolBarButton24, Me.ToolBarButton25, Me.ToolBarButton22, Me.ToolBarButton38, Me.ToolBarButton27, Me.ToolBarButton32, Me.ToolBarButton28, Me.ToolBarButton29, Me.ToolBarButton33, Me.ToolBarButton34, Me.ToolBarButton35, Me.ToolBarButton37, Me.ToolBarButton39, Me.ToolBarButton16, Me.ToolBarButton40, Me.ToolBarButton41, Me.ToolBarButton43, Me.ToolBarButton42, Me.ToolBarButton21, Me.ToolBarButton44, Me.ToolBarButton45, Me.ToolBarButton46, Me.ToolBarButton47, Me.ToolBarButton26, Me.ToolBarButton48, Me.ToolBarButton49, Me.ToolBarButton50, Me.ToolBarButton51, Me.ToolBarButton31, Me.ToolBarButton52, Me.ToolBarButton53, Me.ToolBarButton54, Me.ToolBarButton55, Me.ToolBarButton56})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(55, 55)
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(58, 720)
        Me.ToolBar1.TabIndex = 3
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.ToolTipText = "Aktif Alarmlar"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 1
        Me.ToolBarButton3.ToolTipText = "Eski Alarmlar"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 2
        Me.ToolBarButton4.ToolTipText = "Alarm Oluştur"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton30
        '
        Me.ToolBarButton30.ImageIndex = 12
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton36
        '
        Me.ToolBarButton36.ImageIndex = 11
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton25
        '
        Me.ToolBarButton25.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton38
        '
        Me.ToolBarButton38.ImageIndex = 14
        '
        'ToolBarButton27
        '
        Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton32
        '
        Me.ToolBarButton32.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton29
        '
        Me.ToolBarButton29.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton33
        '
        Me.ToolBarButton33.ImageIndex = 13
        '
        'ToolBarButton34
        '
        Me.ToolBarButton34.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton35
        '
        Me.ToolBarButton35.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton37
        '
        Me.ToolBarButton37.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton39
        '
        Me.ToolBarButton39.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.ImageIndex = 6
        '
        'ToolBarButton40
        '
        Me.ToolBarButton40.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton41
        '
        Me.ToolBarButton41.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton43
        '
        Me.ToolBarButton43.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton42
        '
        Me.ToolBarButton42.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.ImageIndex = 9
        '
        'ToolBarButton44
        '
        Me.ToolBarButton44.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton45
        '
        Me.ToolBarButton45.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton46
        '
        Me.ToolBarButton46.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton47
        '
        Me.ToolBarButton47.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton26
        '
        Me.ToolBarButton26.ImageIndex = 8
        '
        'ToolBarButton48
        '
        Me.ToolBarButton48.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton49
        '
        Me.ToolBarButton49.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton50
        '
        Me.ToolBarButton50.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton51
        '
        Me.ToolBarButton51.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton31
        '
        Me.ToolBarButton31.ImageIndex = 5
        '
        'ToolBarButton52
        '
        Me.ToolBarButton52.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton53
        '
        Me.ToolBarButton53.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton54
        '
        Me.ToolBarButton54.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton55
        '
        Me.ToolBarButton55.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton56
        '
        Me.ToolBarButton56.ImageIndex = 15
        Me.ToolBarButton56.ToolTipText = "KARIŞTIRMA"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(50, 50)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'lstvar
        '
        Me.lstvar.Location = New System.Drawing.Point(34, 69)
        Me.lstvar.Name = "lstvar"
        Me.lstvar.Size = New System.Drawing.Size(17, 173)
        Me.lstvar.TabIndex = 7
        '
        'lstvardeger
        '
        Me.lstvardeger.Location = New System.Drawing.Point(16, 270)
        Me.lstvardeger.Name = "lstvardeger"
        Me.lstvardeger.Size = New System.Drawing.Size(25, 95)
        Me.lstvardeger.TabIndex = 8
        '
        'lstaxd
        '
        Me.lstaxd.Location = New System.Drawing.Point(126, 32)
        Me.lstaxd.Name = "lstaxd"
        Me.lstaxd.Size = New System.Drawing.Size(107, 95)
        Me.lstaxd.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lstaxd)
        Me.GroupBox1.Controls.Add(Me.AxMSComm1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 235)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(36, 202)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'AxMSComm1
        '
        Me.AxMSComm1.ContainingControl = Me
        Me.AxMSComm1.Enabled = True
        Me.AxMSComm1.Location = New System.Drawing.Point(395, 107)
        Me.AxMSComm1.Name = "AxMSComm1"
        Me.AxMSComm1.OcxState = CType(resources.GetObject("AxMSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSComm1.Size = New System.Drawing.Size(38, 38)
        Me.AxMSComm1.TabIndex = 23
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 1000
        '
        'tnkkydeden
        '
        Me.tnkkydeden.Interval = 10000
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 60000
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(647, 720)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lstvardeger)
        Me.Controls.Add(Me.lstvar)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "BRALARIO HARMANLAMA OTOMASYON PRG. V 2.4"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        ' A closed MDI child is disposed, so the window is rebuilt rather than reused.
        If IsNothing(FAKT) Then
            FAKT = New aktif_alarmlar
            FAKT.MdiParent = F1
            FAKT.Show()
        Else
            If FAKT.IsDisposed Then
                FAKT = New aktif_alarmlar
                FAKT.MdiParent = F1
                FAKT.Show()
            End If
        End If

        If IsNothing(FAKT) = True Then MessageBox.Show("Is Nothing")
        If FAKT.IsDisposed Then MessageBox.Show("Is Disposed")
        FAKT.BringToFront()
    End Sub

    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        ' The entry dialog opens only while form4's box lacks the access code. The code stays
        ' there until Timer1 clears it, so repeat clicks within that time skip the dialog.
        If Not String.Equals(form4.TextBox1.Text, form4.erisimkodu) Then
            form4.ShowDialog()
        Else

            If IsNothing(FALOL) Then
                FALOL = New frmAlmOl
                FALOL.MdiParent = Me
                FALOL.WindowState = FormWindowState.Normal
                FALOL.Show()
            Else
                If FALOL.IsDisposed Then
                    FALOL = New frmAlmOl
                    FALOL.MdiParent = Me
                    FALOL.WindowState = FormWindowState.Normal
                    FALOL.Show()
                Else
                    FALOL.WindowState = FormWindowState.Normal
                    FALOL.BringToFront()
                End If
            End If

            If IsNothing(FALOL) = True Then MessageBox.Show("Is Nothing")

            If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")

        End If

        If IsNothing(form4) = True Then MessageBox.Show("Is Nothing")
        If form4.IsDisposed Then MessageBox.Show("Is Disposed")

        ' A True alrmac starts Timer1. At its 300000 ms interval (5 minutes), the entry is cleared
        ' once.
        If form4.alrmac = True Then
            Timer1.Enabled = True

            If IsNothing(FALOL) Then
                FALOL = New frmAlmOl
                FALOL.MdiParent = Me
                FALOL.WindowState = FormWindowState.Normal
                FALOL.Show()
            Else
                If FALOL.IsDisposed Then
                    FALOL = New frmAlmOl
                    FALOL.MdiParent = Me
                    FALOL.WindowState = FormWindowState.Normal
                    FALOL.Show()
                Else
                    FALOL.WindowState = FormWindowState.Normal
                    FALOL.BringToFront()
                End If
            End If

            If IsNothing(FALOL) = True Then MessageBox.Show("Is Nothing")

            If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")

        End If

        ' Resetting here means a later click opens the window again only if alrmac is set afresh.
        form4.alrmac = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        form4.TextBox1.Text = ""

        ' Disabling first makes each enable produce exactly one clear-and-save.
        Timer1.Enabled = False
        karışkaydet()

    End Sub

End Class
