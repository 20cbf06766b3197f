<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's screens as a user would: Form1 shown, toolbar buttons and dialogs clicked.
''' Each test runs in its own working folder. Mono does not map the program's c:\scada\... paths:
''' the data files are made in that folder under names that hold the whole path, such as
''' "c:\scada\alarm\yeni.txt".
''' </summary>
Public Class ProgramTests
    Implements IDisposable

    Private ReadOnly klasor As String
    Private socat As Process

    Public Sub New()
        klasor = Path.Combine(Path.GetTempPath(), "alarm-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(klasor)
        Environment.CurrentDirectory = klasor
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If F1 IsNot Nothing Then F1.Dispose()
        F1 = Nothing : FALOL = Nothing : FALM = Nothing : FAKT = Nothing : FESKİ = Nothing
        FTNKDETAY = Nothing : FBTNTANK = Nothing : FYAZ = Nothing : FTUS = Nothing : FJBLER = Nothing
        fkarıştırma = Nothing
        If socat IsNot Nothing Then socat.Kill() : socat.WaitForExit()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(klasor, True)
    End Sub

    Private Function Dosya(ByVal alt As String, ByVal ad As String) As String
        Return Path.Combine(klasor, "c:\scada\" & alt & "\" & ad)
    End Function

    ''' <summary>Starts the main window as the program does.</summary>
    Private Shared Function Baslat() As Form1
        Dim f As New Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Cagir(ByVal hedef As Object, ByVal yontem As String, ByVal arg As Object)
        Dim m As MethodInfo = hedef.GetType().GetMethod(yontem, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            m.Invoke(hedef, {arg})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Private Shared Sub Dugme(ByVal bar As ToolBar, ByVal i As Integer)
        Cagir(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(i)))
    End Sub

    ''' <summary>
    ''' Answers the next dialog of the given type name from inside its modal loop
    ''' ("MessageBoxForm" is Mono's MsgBox window). Disposing the timer returned withdraws the
    ''' answer.
    ''' </summary>
    Private Shared Function Cevapla(ByVal ad As String, ByVal cevap As Action(Of Form)) As Timer
        Dim t As New Timer()
        t.Interval = 20
        AddHandler t.Tick, Sub(s, e)
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = ad AndAlso f.Visible Then
                                       t.Stop()
                                       t.Dispose()
                                       cevap(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Sub Evet()
        Cevapla("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
    End Sub

    Private Shared Sub Bekle(ByVal ms As Integer)
        Dim son As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < son
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Lets the program run until the condition holds, for 10 s at most.</summary>
    Private Shared Function Bekle(ByVal kosul As Func(Of Boolean)) As Boolean
        Dim son As Date = Date.Now.AddSeconds(10)
        Do Until kosul() Or Date.Now > son
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return kosul()
    End Function

    ''' <summary>
    ''' The PLC's serial line: socat makes a pseudo-terminal pair; the program's port is one end
    ''' ("com"), and the test writes to the other ("plc") as the PLC does.
    ''' </summary>
    Private Function PlcHatti() As FileStream
        Dim plc As String = Path.Combine(klasor, "plc")
        Dim bilgi As New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & plc & " pty,raw,echo=0,link=" & Path.Combine(klasor, "com"))
        bilgi.UseShellExecute = False
        socat = Process.Start(bilgi)
        Assert.True(Bekle(Function() File.Exists(plc) And File.Exists(Path.Combine(klasor, "com"))))
        Return New FileStream(plc, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
    End Function

    Private Shared Sub Gonder(ByVal hat As FileStream, ByVal yazi As String)
        Dim bayt As Byte() = Text.Encoding.ASCII.GetBytes(yazi)
        hat.Write(bayt, 0, bayt.Length)
        hat.Flush()
    End Sub

    ''' <summary>Column 1 of rows 1 to n, sorted: the scan's timing decides their order.</summary>
    Private Shared Function Adlar(ByVal g As AxMSFlexGridLib.AxMSFlexGrid, ByVal n As Integer) As String()
        Dim ad(n - 1) As String
        For satir As Integer = 1 To n
            ad(satir - 1) = Hucre(g, satir, 1)
        Next
        Array.Sort(ad)
        Return ad
    End Function

    Private Shared Function Hucre(ByVal g As AxMSFlexGridLib.AxMSFlexGrid, ByVal satir As Integer, ByVal sutun As Integer) As String
        g.Row = satir
        g.Col = sutun
        Return g.Text
    End Function

    ''' <summary>Opens the alarm editor through "Alarm Oluştur" and the access-code dialog.</summary>
    Private Shared Sub SifreyleAc(ByVal f As Form1, ByVal kod As String)
        Cevapla("Form4", Sub(d)
                             CType(d, Form4).TextBox1.Text = kod
                             CType(d, Form4).Button1.PerformClick()
                         End Sub)
        Dugme(f.ToolBar1, 10)
    End Sub

    <Fact>
    Public Sub AcilistaAktifAlarmlarEskiAlarmlarVeTankDetayiAcilir()
        Dim f As Form1 = Baslat()
        Assert.Same(f, F1)
        Assert.Contains(FAKT, f.MdiChildren)
        Assert.Contains(FESKİ, f.MdiChildren)
        Assert.Contains(FTNKDETAY, f.MdiChildren)
        Assert.True(FAKT.Visible And FESKİ.Visible And FTNKDETAY.Visible)
        Assert.Equal(FormWindowState.Minimized, FESKİ.WindowState)
        Assert.Equal(FormWindowState.Maximized, FTNKDETAY.WindowState)
        Assert.Equal("SIRA NO", Hucre(FAKT.Axfaktif, 0, 0))
    End Sub

    <Fact>
    Public Sub AlarmOlusturYalnizcaErisimKoduylaAcilir()
        Dim f As Form1 = Baslat()
        SifreyleAc(f, "123")
        Assert.True(FALOL Is Nothing)
        ' A code not accepted is not kept: the wrong one, and the right one cancelled with İPTAL.
        Dim kutu As String = Nothing
        Cevapla("Form4", Sub(d)
                             kutu = CType(d, Form4).TextBox1.Text
                             CType(d, Form4).TextBox1.Text = "041971"
                             CType(d, Form4).Button2.PerformClick()
                         End Sub)
        Dugme(f.ToolBar1, 10)
        Assert.Equal("", kutu)
        Bekle(1300)
        Assert.False(FTNKDETAY.GroupBox11.Visible)
        SifreyleAc(f, "041971")
        Assert.Contains(FALOL, f.MdiChildren)
        ' The code stays in the dialog's box, so Timer2 unlocks the engineering fields.
        Bekle(1300)
        Assert.True(FTNKDETAY.GroupBox11.Visible)
        Assert.True(FTNKDETAY.TextBox1.Enabled)
    End Sub

    <Fact>
    Public Sub KaydetFarkliKaydetVeSilYeniTxteYazilirVeYenidenAcilistaGelir()
        Dim f As Form1 = Baslat()
        SifreyleAc(f, "041971")
        ' EKLE, then an ANALOG ALARM rule saved with KAYDET as record 1.
        FALOL.Button2.PerformClick()
        FALM.ComboBox1.SelectedIndex = 1
        FALM.TextBox1.Text = "B1 seviye yüksek"
        FALM.RadioButton2.Checked = True
        FALM.RadAnlgAlarm.Checked = True
        FALM.TextBox5.Text = "80"
        FALM.RadioButton8.Checked = True
        FALM.TextBox2.Text = "cm"
        FALM.TextBox3.Text = "2"
        FALM.Button1.PerformClick()
        ' In add mode the form moves on to record 2: a DIGITAL İKAZ rule.
        Assert.Equal("2", FALM.GroupBox12.Text)
        FALM.ComboBox1.SelectedIndex = 2
        FALM.TextBox1.Text = "B2 pompa arıza"
        FALM.RadioButton1.Checked = True
        FALM.Radİkaz.Checked = True
        FALM.RadioButton4.Checked = True
        FALM.Button1.PerformClick()
        ' FARKLI KAYDET under the number typed in frkaydet.
        FALM.ComboBox1.SelectedIndex = 3
        FALM.TextBox1.Text = "D1 kapak açık"
        Cevapla("frkaydet", Sub(d)
                                CType(d, frkaydet).TextBox1.Text = "3"
                                CType(d, frkaydet).Button1.PerformClick()
                            End Sub)
        FALM.Button3.PerformClick()
        ' FARKLI KAYDET over record 1 answered No, then one closed without a number: no question,
        ' and record 1 stays.
        Cevapla("frkaydet", Sub(d)
                                CType(d, frkaydet).TextBox1.Text = "1"
                                CType(d, frkaydet).Button1.PerformClick()
                            End Sub)
        Cevapla("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.No)
        FALM.Button3.PerformClick()
        Cevapla("frkaydet", Sub(d) d.Close())
        Dim soru As Timer = Cevapla("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
        FALM.Button3.PerformClick()
        soru.Dispose()
        Assert.StartsWith("1;var_2;B1 seviye yüksek;ANALOG;", File.ReadAllLines(Dosya("alarm", "yeni.txt"))(0))
        ' SİL of record 1: the others move up one number.
        FALM.GroupBox12.Text = "1"
        Evet()
        FALM.Button4.PerformClick()

        Dim satirlar As String() = File.ReadAllLines(Dosya("alarm", "yeni.txt"))
        Assert.Equal(2, satirlar.Length)
        Assert.StartsWith("1;var_3;B2 pompa arıza;DIGITAL;1;İKAZ;", satirlar(0))
        Assert.StartsWith("2;var_4;D1 kapak açık;DIGITAL;1;İKAZ;", satirlar(1))

        ' Restart: the rules are back in the alarm engine's copy and in the editor.
        f.Close()
        f = Baslat()
        Assert.Equal("var_3", Hucre(FAKT.axf, 1, 1))
        Assert.Equal("var_4", Hucre(FAKT.axf, 2, 1))
        Assert.Equal("", Hucre(FAKT.axf, 3, 0))
        SifreyleAc(f, "041971")
        Assert.Equal("B2 pompa arıza", Hucre(FALOL.axf, 1, 2))
        Assert.Equal("D1 kapak açık", Hucre(FALOL.axf, 2, 2))
        Assert.Equal(Color.Yellow, FALOL.axf.CellBackColor)
        ' SİL in the rules list, on the row clicked: the row that moves up keeps its colour.
        Cagir(FALOL.axf, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Evet()
        FALOL.Button1.PerformClick()
        Assert.Equal("D1 kapak açık", Hucre(FALOL.axf, 1, 2))
        Assert.Equal(Color.Yellow, FALOL.axf.CellBackColor)
    End Sub

    <Fact>
    Public Sub TusTakimiDegeriSeciliTankinSatirinaYazarVeKaydeder()
        Dim f As Form1 = Baslat()
        Cagir(FTNKDETAY.PictureBox15, "OnClick", EventArgs.Empty)
        Assert.Equal("2", FTNKDETAY.Label30.Text)
        Assert.True(FTNKDETAY.ToolBar1.Buttons(1).Pushed)
        Assert.False(FTNKDETAY.ToolBar1.Buttons(0).Pushed)

        Cevapla("tuslar", Sub(d)
                              Dim t As tuslar = CType(d, tuslar)
                              t.Button6.PerformClick()
                              t.Button5.PerformClick()
                              t.ButtonTamam.PerformClick()
                          End Sub)
        Cagir(FTNKDETAY.TextBox11, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("65", FTNKDETAY.TextBox11.Text)
        Assert.Equal("65", Hucre(FTNKDETAY.axf, 2, 7))
        Dim satir2 As String() = File.ReadAllLines(Dosya("tank", "tank.txt"))(1).Split(";"c)
        Assert.Equal(40, satir2.Length)
        Assert.Equal("2", satir2(0))
        Assert.Equal("65", satir2(7))
    End Sub

    ''' <summary>Opens the keypad on a field of the tank screen and confirms a value.</summary>
    Private Shared Sub Tusla(ByVal kutu As TextBox, ByVal deger As String)
        Cevapla("tuslar", Sub(d)
                              CType(d, tuslar).TextBox1.Text = deger
                              CType(d, tuslar).ButtonTamam.PerformClick()
                          End Sub)
        Cagir(kutu, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    <Fact>
    Public Sub UrunVeUretimdeSeciliTankaYazilirVeYenidenAcilistaGelir()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "urunler.txt"), Dosya("tank", "urunler.txt"))
        Dim f As Form1 = Baslat()
        Assert.Equal("1", FTNKDETAY.Label30.Text)
        Dugme(FTNKDETAY.ToolBar1, 1)
        ' A product picked by the operator is split into the tank's columns.
        Cagir(FTNKDETAY.ComboBox1, "OnClick", EventArgs.Empty)
        FTNKDETAY.ComboBox1.SelectedIndex = 1
        Assert.Equal("bekle", FTNKDETAY.TextBox20.Text)
        Assert.Equal("A101 Motor Yağı SAE 40-60 030 060 0.89", Hucre(FTNKDETAY.axf, 2, 6))
        Assert.Equal("60", Hucre(FTNKDETAY.axf, 2, 7))
        Assert.Equal("30", Hucre(FTNKDETAY.axf, 2, 37))
        Assert.Equal("60", Hucre(FTNKDETAY.axf, 2, 38))
        Assert.Equal("0.89", Hucre(FTNKDETAY.axf, 2, 32))
        Tusla(FTNKDETAY.TextBox17, "2417")
        FTNKDETAY.rduretim.PerformClick()

        f.Close()
        f = Baslat()
        Dugme(FTNKDETAY.ToolBar1, 1)
        Assert.Equal("2", FTNKDETAY.Label30.Text)
        Assert.Equal("60", FTNKDETAY.TextBox11.Text)
        Assert.Equal(1, FTNKDETAY.ComboBox1.SelectedIndex)
        Assert.Equal("2417", FTNKDETAY.TextBox17.Text)
        Assert.True(FTNKDETAY.rduretim.Checked)
    End Sub

    <Fact>
    Public Sub RaporTankTablosundanDoldurulur()
        Dim alanlar(38) As String
        alanlar(6) = "A101 Motor Yağı SAE 40-60 030 060 0.89"
        alanlar(29) = "2417" : alanlar(30) = "5000" : alanlar(31) = "1"
        File.WriteAllLines(Dosya("tank", "tank.txt"), {"", String.Join(";", alanlar) & ";"})
        Dim f As Form1 = Baslat()
        Dugme(f.ToolBar1, 30)
        Dim rapor As AxMSFlexGridLib.AxMSFlexGrid = FYAZ.Axfyazdir
        Assert.Equal("B2", Hucre(rapor, 2, 0))
        Assert.Equal("Üretimde", Hucre(rapor, 2, 1))
        Assert.Equal("Motor Yağı SAE 40", Hucre(rapor, 2, 2))
        Assert.Equal("A101", Hucre(rapor, 2, 3))
        Assert.Equal("5000", Hucre(rapor, 2, 4))
        Assert.Equal("2417", Hucre(rapor, 2, 5))
        ' A tank without a product lists no name, not the one of the tank above it.
        Assert.Equal("", Hucre(rapor, 3, 2))
    End Sub

    <Fact>
    Public Sub TumKaristiricilarKapaninYalnizcaCalisaninDurusuYazilir()
        Dim alanlar(38) As String
        alanlar(27) = "on"
        File.WriteAllLines(Dosya("tank", "tank.txt"), {"", String.Join(";", alanlar) & ";"})
        Dim f As Form1 = Baslat()
        ' B2's mixer runs: its button in the mixing window logs a stamped entry and an open one.
        Dugme(f.ToolBar1, 55)
        Dugme(fkarıştırma.ToolBar1, 1)
        Assert.Equal("", Hucre(FTNKDETAY.axfkr, 1, 4))
        Evet()
        Dugme(f.ToolBar1, 50)
        Assert.Equal("off", Hucre(FTNKDETAY.axf, 43, 27))
        ' The open entry gets its stop; the mixers that did not run log nothing.
        Assert.NotEqual("", Hucre(FTNKDETAY.axfkr, 1, 4))
        Assert.Equal("B2", Hucre(FTNKDETAY.axfkr, 2, 0))
        Assert.Equal("", Hucre(FTNKDETAY.axfkr, 3, 0))
        f.Close()
        Dim gun As String = Date.Now.Day & "_" & Date.Now.Month & "_" & Date.Now.Year & ".txt"
        Dim satirlar As String() = File.ReadAllLines(Dosya("veri", gun))
        Assert.Equal(2, satirlar.Length)
        Assert.StartsWith("B2;", satirlar(0))
    End Sub

    <Fact>
    Public Sub AktifAlarmlarDosyadanYuklenirVeRenkleriyleGosterilir()
        File.WriteAllLines(Dosya("alarm", "aktif.txt"), {
            "1;B1 seviye yüksek;85;cm;18.12.2026;10:00:00;var_2;ALARM;80;BÜYÜK;",
            "2;B2 pompa arıza;;;18.12.2026;10:01:00;var_3;İKAZ;1;;"})
        Dim f As Form1 = Baslat()
        Dugme(f.ToolBar1, 0)
        Dim kopya As AxMSFlexGridLib.AxMSFlexGrid = FAKT.axfaktifkopya
        Assert.Equal("B1 seviye yüksek", Hucre(kopya, 1, 1))
        Assert.Equal(Color.Red, kopya.CellBackColor)
        Assert.Equal("B2 pompa arıza", Hucre(kopya, 2, 1))
        Assert.Equal(Color.Yellow, kopya.CellBackColor)
        Assert.Equal("", Hucre(kopya, 3, 0))
        Assert.Equal(1001, kopya.Rows)
        Assert.Equal(FormWindowState.Maximized, FAKT.WindowState)
    End Sub

    <Fact>
    Public Sub KaristirmaTankDugmesiKaydinBitisSaatiniYazar()
        Dim f As Form1 = Baslat()
        Dugme(f.ToolBar1, 55)
        ' B2 has no entry yet: one is logged and stamped.
        Dugme(fkarıştırma.ToolBar1, 1)
        Assert.Equal("B2", Hucre(FTNKDETAY.axfkr, 1, 0))
        Assert.NotEqual("", Hucre(FTNKDETAY.axfkr, 1, 7))
        Assert.Equal("B2", Hucre(fkarıştırma.axfkr, 1, 0))
        ' Its entry is stamped already: a new one goes on top of it.
        Dugme(fkarıştırma.ToolBar1, 1)
        Assert.Equal("B2", Hucre(FTNKDETAY.axfkr, 2, 0))
        Assert.NotEqual("", Hucre(FTNKDETAY.axfkr, 1, 7))
        Assert.Equal("", Hucre(FTNKDETAY.axfkr, 3, 0))
    End Sub

    <Fact>
    Public Sub EskiAlarmlarHepsiniTemizleYenidenAcilistaBosKalir()
        File.WriteAllLines(Dosya("alarm", "eski.txt"), {"1;B1 seviye yüksek;85;18.12.2026;10:00:00;77;18.12.2026;10:05:00;cm;ALARM;"})
        Dim f As Form1 = Baslat()
        Assert.Equal("B1 seviye yüksek", Hucre(FESKİ.axfeski, 1, 1))
        FESKİ.Button1.PerformClick()
        f.Close()
        f = Baslat()
        Assert.Equal("", Hucre(FESKİ.axfeski, 1, 0))
    End Sub

    <Fact>
    Public Sub PlcDegerleriAlarmVeIkazAcarGeriDonunceEskiAlarmlaraTasir()
        File.WriteAllLines(Dosya("alarm", "yeni.txt"), {
            "1;var_1;B1 seviye yüksek;ANALOG;;ALARM;80;BÜYÜK;cm;2;;sn;",
            "2;var_2;B2 pompa arıza;DIGITAL;1;İKAZ;;;;;;sn;",
            "3;var_3;B3 sıcaklık yüksek;ANALOG;;ALARM;50;BÜYÜK;C;10;;sn;",
            "4;var_4;B4 basınç düşük;ANALOG;;İKAZ;10;KÜÇÜK;bar;1;;sn;"})
        Dim aktifler As String() = {"B1 seviye yüksek", "B2 pompa arıza", "B3 sıcaklık yüksek"}
        Dim f As Form1 = Baslat()
        f.Timer4.Interval = 100
        Using plc As FileStream = PlcHatti()
            f.AxMSComm1.CommPort = Path.Combine(klasor, "com")
            ' "77;0" is a line still arriving: the complete line before it gives the values.
            Gonder(plc, "85;1;60;20;" & vbLf & "77;0")
            ' Each tick scans one rule; the open Aktif Alarmlar window shows each new row.
            Dim kopya As AxMSFlexGridLib.AxMSFlexGrid = FAKT.axfaktifkopya
            Assert.True(Bekle(Function() Hucre(kopya, 3, 0) <> ""))
            Assert.Equal(aktifler, Adlar(kopya, 3))
            For satir As Integer = 1 To 3
                If Hucre(kopya, satir, 2) = "" Then
                    Assert.Equal(Color.Yellow, kopya.CellBackColor)
                    Assert.Equal("", Hucre(kopya, satir, 3))
                Else
                    Assert.Equal(Color.Red, kopya.CellBackColor)
                End If
            Next
            Assert.True(Bekle(Function() FTNKDETAY.PictureBox82.Visible And FTNKDETAY.PictureBox81.Visible))
            Assert.True(FTNKDETAY.PictureBox80.Visible And FTNKDETAY.PictureBox83.Visible And FTNKDETAY.PictureBox84.Visible)

            ' The red icon asks Form1 for the alarms of the tank shown.
            FTNKDETAY.Label30.Text = "1"
            Dim mesaj As String = Nothing
            Cevapla("MessageBoxForm", Sub(m)
                                          mesaj = m.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m)
                                          m.DialogResult = DialogResult.OK
                                      End Sub)
            Cagir(FTNKDETAY.PictureBox82, "OnClick", EventArgs.Empty)
            Assert.True(Bekle(Function() mesaj IsNot Nothing))
            Assert.Equal("B1 seviye yüksek", mesaj)
            Assert.Equal("0", FTNKDETAY.TextBox22.Text)

            ' Closed, the window is made anew with the active list.
            FAKT.Close()
            Assert.Equal(aktifler, Adlar(FAKT.Axfaktif, 3))

            ' Below 80 - 2 and back to 0: B1 and B2 go to the history. B3 stays at 45, above 50 - 10.
            Gonder(plc, ";45;" & vbLf)
            Assert.True(Bekle(Function() Hucre(FESKİ.axfeski, 2, 0) <> ""))
            Bekle(500)
            Assert.Equal({"B3 sıcaklık yüksek", ""}, {Hucre(FAKT.Axfaktif, 1, 1), Hucre(FAKT.Axfaktif, 2, 1)})
            Assert.Equal({"B1 seviye yüksek", "B2 pompa arıza"}, Adlar(FESKİ.axfeski, 2))
            For satir As Integer = 1 To 2
                If Hucre(FESKİ.axfeski, satir, 1) = "B1 seviye yüksek" Then
                    Assert.Equal({"85", "77"}, {Hucre(FESKİ.axfeski, satir, 2), Hucre(FESKİ.axfeski, satir, 5)})
                End If
            Next

            ' B2 comes back above B3. After a restart both are still active, and no scan runs
            ' before the PLC's first line.
            Gonder(plc, "0;1;45;" & vbLf)
            Assert.True(Bekle(Function() Hucre(FAKT.Axfaktif, 1, 1) = "B2 pompa arıza"))
            ' An empty value is no reading: B3 stays active.
            Gonder(plc, "0;1;;" & vbLf)
            Bekle(1000)
            Assert.Equal("B3 sıcaklık yüksek", Hucre(FAKT.Axfaktif, 2, 1))
            f.Close()
            f = Baslat()
            f.Timer4.Interval = 100
            Bekle(500)
            Assert.Equal({"B2 pompa arıza", "B3 sıcaklık yüksek", ""}, {Hucre(FAKT.Axfaktif, 1, 1), Hucre(FAKT.Axfaktif, 2, 1), Hucre(FAKT.Axfaktif, 3, 1)})
            f.AxMSComm1.CommPort = Path.Combine(klasor, "com")
            ' One pass clears B2, then B3, which has moved up onto B2's row with its own red.
            Gonder(plc, "77;0;39;20;" & vbLf)
            Assert.True(Bekle(Function() Hucre(FAKT.Axfaktif, 1, 1) = ""))
            Assert.Equal({"B3 sıcaklık yüksek", "ALARM"}, {Hucre(FESKİ.axfeski, 1, 1), Hucre(FESKİ.axfeski, 1, 9)})
            Assert.Equal({"B1 seviye yüksek", "B2 pompa arıza", "B2 pompa arıza", "B3 sıcaklık yüksek"}, Adlar(FESKİ.axfeski, 4))
            Assert.True(Bekle(Function() Not (FTNKDETAY.PictureBox80.Visible Or FTNKDETAY.PictureBox84.Visible Or FTNKDETAY.PictureBox81.Visible Or FTNKDETAY.PictureBox82.Visible)))
            ' Below a lower limit: the İKAZ row shows in the open window too.
            Gonder(plc, "77;0;39;5;" & vbLf)
            Assert.True(Bekle(Function() Hucre(FAKT.axfaktifkopya, 1, 1) = "B4 basınç düşük"))
        End Using
    End Sub

End Class
