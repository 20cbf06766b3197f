' Keeps the settings and state of up to 43 tanks in the grid axf, one row per tank numbered in
' column 0, and saves them as semicolon-separated lines in c:\scada\tank\tank.txt. A toolbar
' button or tank picture goes through butongetir to tnkayargetir, which copies one row into the
' controls and puts its tank number in Label30. The edit handlers then write back into the row
' named by Label30, and the status radio buttons save the whole grid with flxkaydet. otoacikmi,
' bt_hacim, kr_start_log and kr_stop_log take a tank number and leave the controls alone; the log
' pair keeps a newest-first history in axfkr. axf's current Row and Col act as a shared cursor, so
' a read or write of Text depends on the row and column set just before it.
Option Strict Off
Option Explicit On
Partial Public Class frmtank_detay
    Inherits System.Windows.Forms.Form
#Region "update10"

    ''' <summary>
    ''' Label30 is set first, so any handler raised by the later assignments writes into this same
    ''' row. Several blank cells get a default in the grid itself (column 8 "man", columns 21 to 27
    ''' "off", column 31 "0"), so showing a tank changes its row in memory; tank.txt gets the change
    ''' only at the next flxkaydet. The current cell ends at row tnk, column 36.
    ''' </summary>
    Friend Sub tnkayargetir(ByVal tnk As Integer)
        axf.Row = tnk
        ' Column 0 holds the row's own number from Load, so Label30 becomes the row every
        ' write-back handler reads through Val.
        axf.Col = 0 : Me.Label30.Text = axf.Text

        axf.Col = 1 : TextBox1.Text = axf.Text

        axf.Col = 2 : TextBox2.Text = axf.Text
        axf.Col = 3 : TextBox13.Text = axf.Text
        axf.Col = 4 : TextBox14.Text = axf.Text
        axf.Col = 5 : TextBox16.Text = axf.Text
        axf.Col = 6 : ComboBox1.Text = axf.Text
        ' Index 0 is "Tank Boş". Changing SelectedIndex here runs comboboxdegisti only if
        ' TextBox20 already holds "click" or "çalış"; comboboxdegisti leaves it at "bekle".
        If axf.Text = "" Then ComboBox1.SelectedIndex = 0
        If axf.Text = "Tank Boş" Then ComboBox1.SelectedIndex = 0
        axf.Col = 7 : TextBox11.Text = axf.Text
        ' Label25 rises 2 pixels per unit of column 7 from a base y of 234: a value of 40 puts it
        ' at y 154, and a blank cell counts as 0 through Val and leaves it at 234.
        Me.Label25.Location = New System.Drawing.Point(34, 234 - Val(axf.Text) * 2)
        axf.Col = 8
        ' A blank mode becomes "man" in the grid; text other than "man" or "oto" leaves both radio
        ' buttons as they were.
        If axf.Text = "" Then axf.Text = "man"
        If axf.Text = "man" Then Rd_man.Checked = True
        If axf.Text = "oto" Then Rd_oto.Checked = True
        ' Val returns a Double, and with Option Strict Off it narrows into the Integer silently,
        ' rounding any fraction.
        axf.Col = 9 : Dim dtyil As Integer = Val(axf.Text)
        axf.Col = 10 : Dim dtay As Integer = Val(axf.Text)
        axf.Col = 11 : Dim dtgun As Integer = Val(axf.Text)
        axf.Col = 12 : TextBox3.Text = axf.Text ' saat
        axf.Col = 13 : TextBox6.Text = axf.Text 'dakika
        axf.Col = 14 : TextBox7.Text = axf.Text 'saniye
        axf.Col = 15 : Dim dtyil2 As Integer = Val(axf.Text)
        axf.Col = 16 : Dim dtay2 As Integer = Val(axf.Text)
        axf.Col = 17 : Dim dtgun2 As Integer = Val(axf.Text)
        axf.Col = 18 : TextBox10.Text = axf.Text 'saat
        axf.Col = 19 : TextBox9.Text = axf.Text 'dakika
        axf.Col = 20 : TextBox8.Text = axf.Text 'saniye
        ' Both years must be nonzero to show the stored window. A row with a year but a month or
        ' day of 0 makes New Date throw ArgumentOutOfRangeException.
        If dtyil <> 0 And dtyil2 <> 0 Then
            Me.D1.Value = New Date(dtyil, dtay, dtgun)
            Me.d2.Value = New Date(dtyil2, dtay2, dtgun2)
        Else
            ' Today goes in as both dates. If this raises d2_ValueChanged and D1_ValueChanged,
            ' they store it in columns 15 to 17 and 9 to 11, and otoacikmi then no longer sees a
            ' window without a year.
            Me.d2.Value = New Date(System.DateTime.Today.Year, System.DateTime.Today.Month, System.DateTime.Today.Day)
            Me.D1.Value = New Date(System.DateTime.Today.Year, System.DateTime.Today.Month, System.DateTime.Today.Day)
        End If
        axf.Col = 21
        If axf.Text = "" Then axf.Text = "off"
        ' Column 21 "on" shows P_on and hides P_off, "off" the reverse; any other text leaves both
        ' as they were.
        If axf.Text = "on" Then
            Me.P_on.Show()
            Me.P_off.Hide()
        End If
        If axf.Text = "off" Then
            Me.P_off.Show()
            Me.P_on.Hide()
        End If
        ' Columns 22 to 25 are inverted on screen: "on" clears the matching chkpt box and labels
        ' it "ON", "off" checks it and labels it "OFF".
        axf.Col = 22
        If axf.Text = "" Then axf.Text = "off"
        If axf.Text = "on" Then
            Me.chkpt1.Checked = False
            Me.Label15.Text = "ON"
        End If
        If axf.Text = "off" Then
            Me.chkpt1.Checked = True
            Me.Label15.Text = "OFF"
        End If
        axf.Col = 23
        If axf.Text = "" Then axf.Text = "off"
        If axf.Text = "on" Then
            Me.chkpt2.Checked = False
            Me.Label16.Text = "ON"
        End If
        If axf.Text = "off" Then
            Me.chkpt2.Checked = True
            Me.Label16.Text = "OFF"
        End If
        axf.Col = 24
        If axf.Text = "" Then axf.Text = "off"
        If axf.Text = "on" Then
            Me.chkpt3.Checked = False
            Me.Label28.Text = "ON"
        End If
        If axf.Text = "off" Then
            Me.chkpt3.Checked = True
            Me.Label28.Text = "OFF"
        End If
        axf.Col = 25
        If axf.Text = "" Then axf.Text = "off"
        If axf.Text = "on" Then
            Me.chkpt4.Checked = False
            Me.Label29.Text = "ON"
        End If
        If axf.Text = "off" Then
            Me.chkpt4.Checked = True
            Me.Label29.Text = "OFF"
        End If
        ' Column 26 drives the p_*3 pair and column 27 the p_*2 pair; "on" shows the p_acik
        ' picture.
        axf.Col = 26
        If axf.Text = "" Then axf.Text = "off"
        If axf.Text = "on" Then
            Me.p_kapali3.Hide()
            Me.p_acik3.Show()
        End If
        If axf.Text = "off" Then
            Me.p_kapali3.Show()
            Me.p_acik3.Hide()
        End If
        axf.Col = 27
        If axf.Text = "" Then axf.Text = "off"
        If axf.Text = "on" Then
            Me.p_kapali2.Hide()
            Me.p_acik2.Show()
        End If
        If axf.Text = "off" Then
            Me.p_kapali2.Show()
            Me.p_acik2.Hide()
        End If
        axf.Col = 28 : TextBox15.Text = axf.Text
        axf.Col = 29 : TextBox17.Text = axf.Text 'blendno
        axf.Col = 30 : TextBox18.Text = axf.Text
        ' Any value other than "0", "1" or "2", blank included, is rewritten as "0" and shows
        ' rddolum.
        axf.Col = 31
        If axf.Text = "0" Then rddolum.Checked = True
        If axf.Text = "1" Then rduretim.Checked = True
        If axf.Text = "2" Then rdbos.Checked = True
        If axf.Text <> "0" And axf.Text <> "1" And axf.Text <> "2" Then
            axf.Text = "0" : rddolum.Checked = True
        End If
        ' Columns 32 to 35 are not shown on the form.
        axf.Col = 36
        TextBox19.Text = axf.Text
    End Sub

    ''' <summary>
    ''' Loads c:\scada\tank\tank.txt into axf, line n into row n (the fields flxkaydet writes), then
    ''' gives rows 1 to 43 their own number in column 0, the row every handler writes to. The product
    ''' list follows "Tank Boş" from urunler.txt beside tank.txt, one product a line in the form
    ''' comboboxdegisti reads. The first tank is shown.
    ''' </summary>
    Private Sub frmtank_detay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading and saving both use file number 1, so each file is closed before the next
        ' FileOpen with that number.
        Dim tankklasoru As String = "c:\scada\tank"
        Dim satir, sutun As Integer
        Dim alanlar() As String
        If IO.File.Exists(tankklasoru & "\tank.txt") Then
            FileOpen(1, tankklasoru & "\tank.txt", OpenMode.Input)
            satir = 1
            ' At most 43 lines are read, one per row. Further lines are ignored, and a short file
            ' leaves the remaining rows as they were.
            While Not EOF(1) And satir <= 43
                alanlar = Split(LineInput(1), ";")
                axf.Row = satir
                ' Each saved line ends in ";", so Split gives one more part than the 39 fields
                ' tanksatiral wrote. The 40th part is empty and lands in column 39 only if the
                ' grid has more than 39 columns.
                For sutun = 0 To Math.Min(alanlar.Length, axf.Cols) - 1
                    axf.Col = sutun : axf.Text = alanlar(sutun)
                Next
                satir = satir + 1
            End While
            FileClose(1)
        End If
        ' Column 0 is renumbered 1 to 43 after reading, so Label30 and the tank lookups see the
        ' row number whatever the file held there.
        axf.Col = 0
        For satir = 1 To 43
            axf.Row = satir : axf.Text = satir
        Next
        ' "Tank Boş" must stay at index 0, because tnkayargetir, rduretim_Click and rdbos_Click
        ' select index 0 to show an empty tank.
        ComboBox1.Items.Add("Tank Boş")
        If IO.File.Exists(tankklasoru & "\urunler.txt") Then
            FileOpen(1, tankklasoru & "\urunler.txt", OpenMode.Input)
            While Not EOF(1)
                Dim urun As String = LineInput(1)
                ' Blank lines are skipped. comboboxdegisti takes values from a product only if its
                ' text contains "-".
                If urun <> "" Then ComboBox1.Items.Add(urun)
            End While
            FileClose(1)
        End If
        butongetir(0)
    End Sub

    ''' <summary>
    ''' Rewrites c:\scada\tank\tank.txt from scratch, because Output mode truncates. It writes one
    ''' line per grid row, rows 1 to 43, each built by tanksatiral. File number 1 is fixed, so
    ''' this fails if number 1 is already open elsewhere. The loop exits only after moving to row
    ''' 44, so the grid must have that row. The current cell is left at row 44, column 0.
    ''' </summary>
    Friend Sub flxkaydet()
        Dim tankklasoru As String = "c:\scada\tank"
        Dim tankdosyasi As String = tankklasoru & "\tank.txt"
        Dim ts As Integer = 1
        ' Dir with FileAttribute.Directory returns "" for a folder that does not exist, so the
        ' folder is created before FileOpen needs it.
        If Dir(tankklasoru, FileAttribute.Directory) = "" Then
            MkDir(tankklasoru)
        End If
        FileOpen(1, tankdosyasi, OpenMode.Output)
        axf.Col = 0
        axf.Row = ts
        ' tanksatiral sets the row itself and leaves the column at 38, so the column is reset each
        ' pass. Rows 1 to 43 give 43 lines, the count Load reads back.
        While axf.Row < 44
            PrintLine(1, tanksatiral(ts))
            ts = ts + 1
            axf.Row = ts
            axf.Col = 0
        End While
        FileClose(1)
    End Sub

    ''' <summary>
    ''' One line of tank.txt: columns 0 to 38 of the row, each followed by ";".
    ''' </summary>
    Private Function tanksatiral(ByVal satir As Integer) As String
        ' A row of 39 empty cells yields 39 semicolons and nothing else. The current cell is left
        ' at row satir, column 38.
        Dim st As String = ""
        Dim sutun As Integer
        axf.Row = satir
        For sutun = 0 To 38
            axf.Col = sutun
            st = st & axf.Text & ";"
        Next
        Return st
    End Function

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' The first button has index 0 and loads tank 1.
        butongetir(ToolBar1.Buttons.IndexOf(e.Button))
    End Sub

    ''' <summary>
    ''' A tank button of ToolBar1, or its icon, shows that button pushed, the others not, and loads
    ''' the tank (index + 1).
    ''' </summary>
    Friend Sub butongetir(ByVal index As Integer)
        Dim b As Integer
        For b = 0 To ToolBar1.Buttons.Count - 1
            ' b = index is true for one button only, so at most one stays pushed. An index past
            ' the last button pushes none but still loads row index + 1.
            ToolBar1.Buttons(b).Pushed = (b = index)
        Next
        tnkayargetir(index + 1)
    End Sub

    ''' <summary>
    ''' Logs a mixer start: the tank's entry goes in as row 1 of axfkr and the older rows move down
    ''' one (row 100 drops out). Columns: 0 tank code (its button text), 1 product, 2 date, 3 start
    ''' time, 4 stop time (kr_stop_log). Column 7 stays empty for karıştırma.kr_son, which looks for
    ''' the tank's first row from the top with column 7 empty. axf keeps its current cell.
    ''' </summary>
    Friend Sub kr_start_log(ByVal tankno As Integer)
        Dim satir, sutun As Integer
        Dim metin As String
        ' Rows are copied from the bottom up, so each is read before it is overwritten: row 99
        ' goes to 100, then 98 to 99, down to row 1 into row 2. A top-down loop would copy row 1
        ' into every row. Only columns 0 to 8 move.
        For satir = 100 To 2 Step -1
            For sutun = 0 To 8
                axfkr.Row = satir - 1 : axfkr.Col = sutun
                metin = axfkr.Text
                axfkr.Row = satir
                axfkr.Text = metin
            Next
        Next
        ' Only the product is read from axf, and the cursor is restored afterwards.
        Dim eskisatir As Integer = axf.Row, eskisutun As Integer = axf.Col
        axf.Row = tankno : axf.Col = 6
        Dim urun As String = axf.Text
        axf.Row = eskisatir : axf.Col = eskisutun
        ' Row 1 still holds a copy of the previous newest entry, so all nine cells are cleared
        ' before the new one is written.
        axfkr.Row = 1
        For sutun = 0 To 8
            axfkr.Col = sutun : axfkr.Text = ""
        Next
        ' tankno must run from 1 to the number of toolbar buttons. kr_stop_log finds the entry by
        ' this same button text.
        axfkr.Col = 0 : axfkr.Text = ToolBar1.Buttons(tankno - 1).Text
        axfkr.Col = 1 : axfkr.Text = urun
        ' Date and time use the current culture's short formats, so the start time has no seconds.
        axfkr.Col = 2 : axfkr.Text = Today.ToShortDateString
        axfkr.Col = 3 : axfkr.Text = Date.Now.ToShortTimeString
    End Sub

    ''' <summary>
    ''' Logs a mixer stop in column 4 of the tank's latest row, if that row has no stop yet. A tank
    ''' with no open row logs nothing.
    ''' </summary>
    Friend Sub kr_stop_log(ByVal tankno As Integer)
        Dim satir As Integer
        ' The scan starts at the newest row, and a blank column 0 ends it. Only the tank's newest
        ' row is checked: with row 1 an already stopped entry and row 2 an older open entry of the
        ' same tank, nothing is written.
        For satir = 1 To 100
            axfkr.Row = satir : axfkr.Col = 0
            If axfkr.Text = "" Then Exit For
            If axfkr.Text = ToolBar1.Buttons(tankno - 1).Text Then
                axfkr.Col = 4
                If axfkr.Text = "" Then axfkr.Text = Date.Now.ToShortTimeString
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' 1 while now lies between the tank's heater on time (date columns 9-11, time 12-14) and off
    ''' time (date 15-17, time 18-20), else 0. A window without a year is never on. axf keeps its
    ''' current cell.
    ''' </summary>
    Friend Function otoacikmi(ByVal tankno As Integer) As Integer
        ' d(0) to d(2) hold the on date (columns 9 to 11), d(3) to d(5) the on time (12 to 14),
        ' d(6) to d(8) the off date (15 to 17) and d(9) to d(11) the off time (18 to 20).
        Dim d(11) As Integer
        Dim k As Integer
        Dim eskisatir As Integer = axf.Row, eskisutun As Integer = axf.Col
        axf.Row = tankno
        For k = 0 To 11
            axf.Col = 9 + k
            d(k) = Val(axf.Text)
        Next
        axf.Row = eskisatir : axf.Col = eskisutun
        ' A zero, negative or blank year in either date returns 0 before DateSerial is called.
        If d(0) < 1 Or d(6) < 1 Then Return 0
        ' DateSerial rolls out-of-range parts forward instead of throwing, so month 13 becomes
        ' January of the next year. Only the time of day from TimeSerial is added to the date.
        Dim acma As Date = DateSerial(d(0), d(1), d(2)).Add(TimeSerial(d(3), d(4), d(5)).TimeOfDay)
        Dim kapama As Date = DateSerial(d(6), d(7), d(8)).Add(TimeSerial(d(9), d(10), d(11)).TimeOfDay)
        ' The window is half-open. With on at 08:00 and off at 17:30 on the same day, 17:29 gives
        ' 1 and 17:30 gives 0; an off time at or before the on time gives 0 at every moment.
        If Now >= acma And Now < kapama Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' The tank's content from its level reading seviyecm (cm): the level above the zero level (column 1),
    ''' at most the tank height (column 2), times the volume per cm that the calibration gives
    ''' (column 3, the volume up to the calibration height in column 4), times the product factor urunkatsayisi
    ''' (column 32, the density; 1 by default). hamdeger, the raw reading, is not needed. axf keeps its
    ''' current cell.
    ''' </summary>
    Friend Function bt_hacim(ByVal tankno As Integer, ByVal seviyecm As Integer, ByVal hamdeger As Object, ByVal urunkatsayisi As Double) As Double
        Dim eskisatir As Integer = axf.Row, eskisutun As Integer = axf.Col
        axf.Row = tankno
        axf.Col = 1 : Dim sifir As Double = Val(axf.Text)
        axf.Col = 2 : Dim boy As Double = Val(axf.Text)
        axf.Col = 3 : Dim kazanc As Double = Val(axf.Text)
        axf.Col = 4 : Dim kalboy As Double = Val(axf.Text)
        axf.Row = eskisatir : axf.Col = eskisutun
        ' A zero, negative or blank calibration height returns 0 before the division by kalboy.
        If kalboy <= 0 Then Return 0
        ' Readings below the zero level count as 0, and a blank or zero height skips the upper
        ' clamp.
        Dim seviye As Double = Math.Max(0, seviyecm - sifir)
        If boy > 0 Then seviye = Math.Min(seviye, boy)
        ' Take zero 20, height 300, volume 5000 for height 250 and factor 0.9. A 145 cm reading
        ' gives 125 × 5000 / 250 × 0.9 = 2250, and 400 cm clamps to 300 and gives 5400. Only
        ' columns 1 to 4 are read, and the factor is used as passed.
        Return seviye * kazanc / kalboy * urunkatsayisi
    End Function

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Only a user click sets "click", so SelectedIndex changes made from code leave TextBox20
        ' as it was and write nothing.
        If TextBox20.Text = "click" Then TextBox20.Text = "çalış"
        ' The flag goes from "click" to "çalış", and comboboxdegisti resets it to "bekle", so each
        ' click allows one write.
        If TextBox20.Text = "çalış" Then comboboxdegisti()
    End Sub

    ''' <summary>
    ''' Stores the product in column 6 of the shown tank's row and takes that tank's values from the
    ''' product text; tank.txt is not saved here.
    ''' </summary>
    Friend Sub comboboxdegisti()
        ' Label30 is blank or 0 until a tank has been shown, so nothing is written before then.
        If Val(Me.Label30.Text) = 0 Then
            Exit Sub
        End If
        Dim comboyaz As String = ComboBox1.Text


        axf.Row = Val(Me.Label30.Text)
        axf.Col = 6
        axf.Text = ComboBox1.Text

        ' Only the first "-" counts, and the text after it is read at fixed offsets: 2 characters
        ' from offset 1, 3 from offset 4, 3 from offset 8, and the rest from offset 12 unchanged.
        ' For "ABC-45 120 085 0.87" the dash is at 4, giving 45, 120, 85 and "0.87". The
        ' characters at offsets 3, 7 and 11 are skipped whatever they are.
        For iksay As Integer = 1 To comboyaz.Length
            Dim eleman As String
            eleman = Mid(comboyaz, iksay, 1)
            If eleman = "-" Then
                TextBox11.Text = Mid(comboyaz, iksay + 1, 2)
                axf.Col = 7 : axf.Text = Val(TextBox11.Text)
                axf.Col = 37 : axf.Text = Val(Mid(comboyaz, iksay + 4, 3))
                axf.Col = 38 : axf.Text = Val(Mid(comboyaz, iksay + 8, 3))
                axf.Col = 32 : axf.Text = Mid(ComboBox1.Text, iksay + 12)
                GoTo k
            End If
        Next
        ' A product without "-", "Tank Boş" included, resets these columns: column 7 "00", columns
        ' 37 and 38 "0", column 32 "1".
        axf.Col = 7 : axf.Text = "00"
        TextBox11.Text = 0
        axf.Col = 37 : axf.Text = "0"
        axf.Col = 38 : axf.Text = "0"
        axf.Col = 32 : axf.Text = "1"
k:
        If F1.tnkkydeden.Enabled = False Then
            F1.tnkkydeden.Enabled = True
        End If
        ' "bekle" closes the gate in ComboBox1_SelectedIndexChanged, so index changes made from
        ' code write nothing until the next click.
        TextBox20.Text = "bekle"
    End Sub

    Private Sub D1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1.ValueChanged
        ' The on date otoacikmi reads comes from here. A year of 9998 in either value stops the
        ' write, as does a Label30 below 1.
        If Val(Me.Label30.Text) < 1 Or Me.D1.Value.Year = 9998 Then Exit Sub
        If d2.Value.Year = 9998 Then Exit Sub
        axf.Row = Val(Me.Label30.Text)
        axf.Col = 9 : axf.Text = Me.D1.Value.Year
        axf.Col = 10 : axf.Text = Me.D1.Value.Month
        axf.Col = 11 : axf.Text = Me.D1.Value.Day
        ' The tank flag ends enabled, having been switched off and on once.
        If F1.tnkkydeden.Enabled = False Then F1.tnkkydeden.Enabled = True
        If F1.tnkkydeden.Enabled = True Then
            F1.tnkkydeden.Enabled = False
            F1.tnkkydeden.Enabled = True
        End If
    End Sub

    Private Sub d2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d2.ValueChanged
        ' Same guards as D1_ValueChanged; the off date otoacikmi reads comes from here.
        If Val(Me.Label30.Text) < 1 Or Me.D1.Value.Year = 9998 Then Exit Sub
        If d2.Value.Year = 9998 Then Exit Sub
        axf.Row = Val(Me.Label30.Text)
        axf.Col = 15 : axf.Text = Me.d2.Value.Year
        axf.Col = 16 : axf.Text = Me.d2.Value.Month
        axf.Col = 17 : axf.Text = Me.d2.Value.Day
        If F1.tnkkydeden.Enabled = False Then F1.tnkkydeden.Enabled = True
        If F1.tnkkydeden.Enabled = True Then
            F1.tnkkydeden.Enabled = False
            F1.tnkkydeden.Enabled = True
        End If
    End Sub

    Private Sub TextBox11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox11.MouseDown
        ' Each entry handler replaces FTUS with a new tuslar, sets its prompt and hangitext, and
        ' shows it modally, so it returns only after that dialog closes. TextBox11 shows column 7
        ' and uses code 5.
        FTUS = New tuslar
        FTUS.Label1.Text = "Sıcaklık Giriniz"
        FTUS.hangitext = 5
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDown
        ' TextBox1 shows column 1, the zero level that bt_hacim subtracts.
        FTUS = New tuslar
        FTUS.Label1.Text = "Sıfır Seviyesi Giriniz"
        FTUS.hangitext = 1
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseDown
        ' TextBox2 shows column 2, the height that bt_hacim clamps to.
        FTUS = New tuslar
        FTUS.Label1.Text = "Tank Boyu Giriniz"
        FTUS.hangitext = 2
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox13.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "Seviye Kalibrasyon Kazanç Giriniz"
        FTUS.hangitext = 3
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox14.MouseDown
        ' TextBox14 shows column 4, the divisor in bt_hacim; a 0 there makes bt_hacim return 0.
        FTUS = New tuslar
        FTUS.Label1.Text = "Seviye Kalibrasyon Tank Boyu Giriniz"
        FTUS.hangitext = 4
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox9.MouseDown
        ' The off-time boxes use codes 9 to 11: TextBox10 hour (column 18), TextBox9 minute (19),
        ' TextBox8 second (20).
        FTUS = New tuslar
        FTUS.Label1.Text = "Kapama Zamanı Dakika Giriniz"
        FTUS.hangitext = 10
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox8.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "Kapama Zamanı Saniye Giriniz"
        FTUS.hangitext = 11
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox15.MouseDown
        ' TextBox15 shows column 28 (code 12), and TextBox16 shows column 5 (code 13).
        FTUS = New tuslar
        FTUS.Label1.Text = "pt-4 Seviye Giriniz"
        FTUS.hangitext = 12
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox16.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "pt-3 Seviye Giriniz"
        FTUS.hangitext = 13
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub


    Private Sub TextBox10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox10.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "Kapama Zamanı Saat Giriniz"
        FTUS.hangitext = 9
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox7.MouseDown
        ' The on-time boxes use codes 6 to 8: TextBox3 hour (column 12), TextBox6 minute (13),
        ' TextBox7 second (14).
        FTUS = New tuslar
        FTUS.Label1.Text = "Açma Zamanı Saniye Giriniz"
        FTUS.hangitext = 8
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub


    Private Sub TextBox6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "Açma Zamanı Dakika Giriniz"
        FTUS.hangitext = 7
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox3.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "Açma Zamanı Saat Giriniz"
        FTUS.hangitext = 6
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox17.MouseDown
        ' TextBox17 shows column 29 and TextBox18 column 30. rduretim_Click checks TextBox17, and
        ' rdbos_Click sets both to "0".
        FTUS = New tuslar
        FTUS.Label1.Text = "Blend No"
        FTUS.hangitext = 14
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub TextBox18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox18.MouseDown
        FTUS = New tuslar
        FTUS.Label1.Text = "Quantity"
        FTUS.hangitext = 15
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub rduretim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rduretim.CheckedChanged

    End Sub

    Private Sub rdbos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbos.CheckedChanged

    End Sub

    Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Click
        ' Marks the next SelectedIndexChanged as a user change, so it runs comboboxdegisti once.
        TextBox20.Text = "click"
    End Sub

    Private Sub rduretim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rduretim.Click
        ' Production needs a real product and a blend number other than blank or "0". The refusal
        ' branch writes nothing to column 31 and does not save; setting rdbos.Checked from code
        ' does not raise rdbos_Click.
        If (ComboBox1.Text = "Tank Boş" Or TextBox17.Text = "" Or TextBox17.Text = "0") And rduretim.Checked = True Then
            MsgBox("Yağ ve Blend No boş olamaz")
            rduretim.Checked = False
            rdbos.Checked = True
            ComboBox1.SelectedIndex = 0
        Else
            If rduretim.Checked = True Then
                ' Only Text is written, and only after both Col and Row are set, so their order
                ' here does not matter.
                axf.Col = 31
                axf.Row = Val(Me.Label30.Text)
                axf.Text = "1"
                axf.Col = 33 : axf.Text = FTNKDETAY.TextBox4.Text
            End If
            ' tank.txt is rewritten from the whole grid, including any defaults tnkayargetir
            ' filled in.
            flxkaydet()
        End If
    End Sub

    Private Sub rddolum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rddolum.Click
        ' Status "0" gets the same column 33 copy, and the file is rewritten even if the button
        ' ends unchecked.
        If rddolum.Checked = True Then
            axf.Col = 31
            axf.Row = Val(Me.Label30.Text)
            axf.Text = "0"
            axf.Col = 33 : axf.Text = FTNKDETAY.TextBox4.Text
        End If
        flxkaydet()
    End Sub

    Private Sub rdbos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbos.Click
        ' Column 6 is set before SelectedIndex changes, so if that change runs comboboxdegisti it
        ' stores the same "Tank Boş" with the no-dash defaults.
        If rdbos.Checked = True Then
            axf.Col = 31
            axf.Row = Val(Me.Label30.Text)
            axf.Text = "2" 'rdbos.checked = true oldu.
            axf.Col = 6 : axf.Text = "Tank Boş"
            TextBox17.Text = "0"
            axf.Col = 29 : axf.Text = "0"
            TextBox18.Text = "0" : axf.Col = 30 : axf.Text = "0"
            ComboBox1.SelectedIndex = 0
        End If
        flxkaydet()
    End Sub

    Private Sub TextBox19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox19.MouseDown
        FTUS = New tuslar
        ' TextBox19 shows column 36 and uses code 16.
        FTUS.Label1.Text = "Karıştırıcı Zamanı Giriniz"
        FTUS.hangitext = 16
        FTUS.WindowState = FormWindowState.Normal
        FTUS.StartPosition = FormStartPosition.CenterScreen
        FTUS.ShowDialog()
    End Sub

    Private Sub PictureBox81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox81.Click
        ' The two icons differ only in the request word left in TextBox22.
        TextBox22.Text = "ikazları getir"
    End Sub

    Private Sub PictureBox82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox82.Click
        TextBox22.Text = "alarmları getir"
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        ' PictureBox14 to PictureBox37 map in order to indexes 0 to 23, tanks 1 to 24.
        butongetir(0)
    End Sub

    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        butongetir(1)
    End Sub

    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        butongetir(2)
    End Sub

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        butongetir(3)
    End Sub

    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        butongetir(4)
    End Sub

    Private Sub PictureBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox19.Click
        butongetir(5)
    End Sub

    Private Sub PictureBox20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox20.Click
        butongetir(6)
    End Sub

    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox21.Click
        butongetir(7)
    End Sub

    Private Sub PictureBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox22.Click
        butongetir(8)
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        butongetir(9)
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        butongetir(10)
    End Sub

    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        butongetir(11)
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        butongetir(12)
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        butongetir(13)
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        butongetir(14)
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        butongetir(15)
    End Sub

    Private Sub PictureBox30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox30.Click
        butongetir(16)
    End Sub

    Private Sub PictureBox31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox31.Click
        butongetir(17)
    End Sub

    Private Sub PictureBox32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox32.Click
        butongetir(18)
    End Sub

    Private Sub PictureBox33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox33.Click
        butongetir(19)
    End Sub

    Private Sub PictureBox34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox34.Click
        butongetir(20)
    End Sub

    Private Sub PictureBox35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox35.Click
        butongetir(21)
    End Sub

    Private Sub PictureBox36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox36.Click
        butongetir(22)
    End Sub

    Private Sub PictureBox37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox37.Click
        butongetir(23)
    End Sub

    Private Sub PictureBox38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox38.Click
        ' PictureBox38 to PictureBox59 map again to indexes 0 to 21, so no picture reaches a tank
        ' above 24.
        butongetir(0)
    End Sub

    Private Sub PictureBox39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox39.Click
        butongetir(1)
    End Sub

    Private Sub PictureBox40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox40.Click
        butongetir(2)
    End Sub

    Private Sub PictureBox41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox41.Click
        butongetir(3)
    End Sub

    Private Sub PictureBox42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox42.Click
        butongetir(4)
    End Sub

    Private Sub PictureBox43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox43.Click
        butongetir(5)
    End Sub

    Private Sub PictureBox44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox44.Click
        butongetir(6)
    End Sub

    Private Sub PictureBox45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox45.Click
        butongetir(7)
    End Sub

    Private Sub PictureBox46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox46.Click
        butongetir(8)
    End Sub

    Private Sub PictureBox47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox47.Click
        butongetir(9)
    End Sub

    Private Sub PictureBox48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox48.Click
        butongetir(10)
    End Sub

    Private Sub PictureBox49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox49.Click
        butongetir(11)
    End Sub

    Private Sub PictureBox50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox50.Click
        butongetir(12)
    End Sub

    Private Sub PictureBox51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox51.Click
        butongetir(13)
    End Sub

    Private Sub PictureBox52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox52.Click
        butongetir(14)
    End Sub

    Private Sub PictureBox53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox53.Click
        butongetir(15)
    End Sub

    Private Sub PictureBox54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox54.Click
        butongetir(16)
    End Sub

    Private Sub PictureBox55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox55.Click
        butongetir(17)
    End Sub

    Private Sub PictureBox56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox56.Click
        butongetir(18)
    End Sub

    Private Sub PictureBox57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox57.Click
        butongetir(19)
    End Sub

    Private Sub PictureBox58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox58.Click
        butongetir(20)
    End Sub

    Private Sub PictureBox59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox59.Click
        butongetir(21)
    End Sub

#End Region

End Class
