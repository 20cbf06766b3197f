' Runs the main MDI window: toolbar buttons, numbered in steps of five, open or recreate child
' forms held in the fields FAKT, FESKİ, FALOL, FTNKDETAY, FBTNTANK and FJBLER, or write bulk
' values into FTNKDETAY.axf and then call its flxkaydet and tnkayargetir. Form1_Load must run
' first: it sets F1 to this form, creates FAKT before tanimlivarlarial reads FAKT.axf into three
' index-aligned lists, and creates FESKİ and FTNKDETAY, which most handlers then reference
' directly. Timer2 counts ticks in zaman, saves the FESKİ.axfeski grid every 600 ticks and enables
' FTNKDETAY's settings controls only while form4 holds the access code. satirdigitaltarama checks
' one FAKT.axf row against a signal, waits out that row's delay in zaman ticks, then puts a new
' entry at the top of FAKT's lists and Axfaktif. Grid rows are written to semicolon-separated text
' files under c:\scada.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Every click clears the flag first, so it stays 1 only while button 0 was the last one
        ' pressed.
        aktif_alarm_sayfası_açık = 0
        ' Only the indexes 0, 5, 10 … 55 do anything; any other index just leaves the flag at 0.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                ' Once this runs, a runtime error anywhere later in the handler moves on to the
                ' next statement, so a failing flxkopyala call or a form that is Nothing does not
                ' stop the window logic below.
                On Error Resume Next
                aktif_alarm_sayfası_açık = 1

                FAKT.flxkopyala()
                ' The two large child forms are minimized so the chosen one is shown alone.
                FTNKDETAY.WindowState = FormWindowState.Minimized
                FBTNTANK.WindowState = FormWindowState.Minimized
                ' A live form is reused and brought forward; a disposed or never-created one is
                ' replaced by a new instance parented to this window. The other cases repeat this
                ' pattern.
                If Not IsNothing(FAKT) Then
                    If Not FAKT.IsDisposed Then
                        FAKT.WindowState = FormWindowState.Maximized
                        FAKT.BringToFront()
                    Else
                        FAKT = New aktif_alarmlar
                        FAKT.MdiParent = Me
                        FAKT.WindowState = FormWindowState.Maximized
                        FAKT.Show()
                    End If
                Else
                    FAKT = New aktif_alarmlar
                    FAKT.MdiParent = Me
                    FAKT.WindowState = FormWindowState.Maximized
                    FAKT.Show()
                End If
                If IsNothing(FAKT) Then MessageBox.Show("Is Nothing")
                If FAKT.IsDisposed Then MessageBox.Show("Is Disposed")

            Case 5

                On Error Resume Next
                FTNKDETAY.WindowState = FormWindowState.Minimized
                FBTNTANK.WindowState = FormWindowState.Minimized
                ' An existing, undisposed FESKİ keeps its current window state and is only raised
                ' at the end of the case. New instances use F1, which Form1_Load sets to this
                ' form.
                If Not IsNothing(FESKİ) Then
                    If Not FESKİ.IsDisposed Then
                    Else
                        FESKİ = New eski_alm
                        FESKİ.MdiParent = F1
                        FESKİ.WindowState = FormWindowState.Maximized
                        FESKİ.Show()
                    End If
                Else
                    FESKİ = New eski_alm
                    FESKİ.MdiParent = F1
                    FESKİ.WindowState = FormWindowState.Maximized
                    FESKİ.Show()
                End If
                If IsNothing(FESKİ) Then MessageBox.Show("Is Nothing")
                If FESKİ.IsDisposed Then MessageBox.Show("Is Disposed")

                FESKİ.BringToFront()
            Case 10
                ' form4 is shown modally and blocks until it closes; the alarm form opens directly
                ' only when form4.TextBox1 already matches erisimkodu.
                If Not String.Equals(form4.TextBox1.Text, form4.erisimkodu) Then
                    form4.ShowDialog()
                Else

                    On Error Resume Next
                    FTNKDETAY.WindowState = FormWindowState.Minimized
                    FBTNTANK.WindowState = FormWindowState.Minimized
                    If Not IsNothing(FALOL) Then
                        If Not FALOL.IsDisposed Then
                            FALOL.WindowState = FormWindowState.Maximized
                            FALOL.BringToFront()
                        Else
                            FALOL = New frmAlmOl
                            FALOL.MdiParent = Me
                            FALOL.WindowState = FormWindowState.Maximized
                            FALOL.Show()
                        End If
                    Else
                        FALOL = New frmAlmOl
                        FALOL.MdiParent = Me
                        FALOL.WindowState = FormWindowState.Maximized
                        FALOL.Show()
                    End If
                    If IsNothing(FALOL) Then MessageBox.Show("Is Nothing")
                    If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")
                End If
                ' These lines run whichever branch was taken, but the error handler is only in
                ' force if the Else branch ran.
                If IsNothing(form4) Then MessageBox.Show("Is Nothing")
                If form4.IsDisposed Then MessageBox.Show("Is Disposed")

                ' After the dialog, alrmac True starts Timer1 and opens FALOL; resetting it to
                ' False at the end means the next click needs the dialog to set it again.
                If form4.alrmac = True Then
                    Timer1.Enabled = True
                    If Not IsNothing(FALOL) Then
                        If Not FALOL.IsDisposed Then
                            FALOL.WindowState = FormWindowState.Maximized
                            FALOL.BringToFront()
                        Else
                            FALOL = New frmAlmOl
                            FALOL.MdiParent = Me
                            FALOL.WindowState = FormWindowState.Maximized
                            FALOL.Show()
                        End If
                    Else
                        FALOL = New frmAlmOl
                        FALOL.MdiParent = Me
                        FALOL.WindowState = FormWindowState.Maximized
                        FALOL.Show()
                    End If
                    If IsNothing(FALOL) Then MessageBox.Show("Is Nothing")
                    If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")
                End If
                form4.alrmac = False
            Case 15

                On Error Resume Next
                ' Only FBTNTANK is minimized here; the refresh, raise and maximize at the end also
                ' apply when the existing FTNKDETAY is reused.
                FBTNTANK.WindowState = FormWindowState.Minimized
                If Not IsNothing(FTNKDETAY) Then
                    If Not FTNKDETAY.IsDisposed Then
                    Else
                        FTNKDETAY = New frmtank_detay
                        FTNKDETAY.MdiParent = F1
                        FTNKDETAY.WindowState = FormWindowState.Maximized
                        FTNKDETAY.Show()
                    End If
                Else
                    FTNKDETAY = New frmtank_detay
                    FTNKDETAY.MdiParent = F1
                    FTNKDETAY.WindowState = FormWindowState.Maximized
                    FTNKDETAY.Show()
                End If
                If IsNothing(FTNKDETAY) Then MessageBox.Show("Is Nothing")
                If FTNKDETAY.IsDisposed Then MessageBox.Show("Is Disposed")

                F1.Refresh()
                FTNKDETAY.Refresh()
                FTNKDETAY.BringToFront()
                FTNKDETAY.WindowState = FormWindowState.Maximized
            Case 20

                ' This case sets no error handler, so an error here is raised out of the event
                ' handler.
                FTNKDETAY.WindowState = FormWindowState.Minimized
                If Not IsNothing(FBTNTANK) Then
                    If Not FBTNTANK.IsDisposed Then
                    Else
                        FBTNTANK = New btntnk
                        FBTNTANK.MdiParent = F1
                        FBTNTANK.WindowState = FormWindowState.Maximized
                        FBTNTANK.Show()
                    End If
                Else
                    FBTNTANK = New btntnk
                    FBTNTANK.MdiParent = F1
                    FBTNTANK.WindowState = FormWindowState.Maximized
                    FBTNTANK.Show()
                End If
                If IsNothing(FBTNTANK) Then MessageBox.Show("Is Nothing")
                If FBTNTANK.IsDisposed Then MessageBox.Show("Is Disposed")

                F1.Refresh()
                FBTNTANK.Refresh()
                FBTNTANK.BringToFront()
                FBTNTANK.WindowState = FormWindowState.Maximized

            Case 25

                ' The form is created only while jb_form_acik is False; when it is True the
                ' current FJBLER is reused. This handler never changes the flag.
                If jb_form_acik = False Then
                    FJBLER = New jb_tanklari
                    FJBLER.MdiParent = F1
                    FJBLER.WindowState = FormWindowState.Maximized
                    FJBLER.Show()

                End If
                FJBLER.Refresh()
                FJBLER.BringToFront()

                FJBLER.WindowState = FormWindowState.Maximized
            Case 30
                yaz()

            Case 35
                Dim isıtıcı As Integer

                Dim sonuc As MsgBoxResult


                ' Two separate questions: the first covers grid rows 1–33, the second rows 34–43.
                ' No to the first still asks the second; No to the second leaves the Sub.
                sonuc = MsgBox("Katık tankları harici Isıtıcılar Manuele Alınsın mı? ", MsgBoxStyle.YesNo)


                If sonuc = MsgBoxResult.No Then
                Else
                    ' Column 8 of each row receives "man"; flxkaydet then runs before tnkayargetir
                    ' reloads using Label30's number (Val gives 0 for non-numeric text, "12" gives
                    ' 12).
                    FTNKDETAY.axf.Col = 8
                    For isıtıcı = 1 To 33
                        FTNKDETAY.axf.Row = isıtıcı
                        FTNKDETAY.axf.Text = "man"
                    Next
                    FTNKDETAY.flxkaydet()
                    FTNKDETAY.tnkayargetir(Val(FTNKDETAY.Label30.Text))
                End If
                sonuc = MsgBox("Tüm Katık Tank Isıtıcıları Manuele Alınsın mı?", MsgBoxStyle.YesNo)


                If sonuc = MsgBoxResult.No Then
                    Exit Sub
                Else
                    FTNKDETAY.axf.Col = 8
                    For isıtıcı = 34 To 43
                        FTNKDETAY.axf.Row = isıtıcı
                        FTNKDETAY.axf.Text = "man"

                    Next
                    FTNKDETAY.flxkaydet()
                    FTNKDETAY.tnkayargetir(Val(FTNKDETAY.Label30.Text))
                End If
            Case 40
                Dim isıtıcı As Integer

                Dim sonuc As MsgBoxResult


                ' Same two-step question as the case above, but it writes "off" into column 21.
                sonuc = MsgBox("Katık tankları harici Isıtıcılar Kapansın mı?", MsgBoxStyle.YesNo)


                If sonuc = MsgBoxResult.No Then
                Else
                    FTNKDETAY.axf.Col = 21
                    For isıtıcı = 1 To 33
                        FTNKDETAY.axf.Row = isıtıcı
                        FTNKDETAY.axf.Text = "off"
                    Next
                    FTNKDETAY.flxkaydet()
                    FTNKDETAY.tnkayargetir(Val(FTNKDETAY.Label30.Text))
                End If
                sonuc = MsgBox("Tüm Katık Tank Isıtıcıları Kapansın mı?", MsgBoxStyle.YesNo)


                If sonuc = MsgBoxResult.No Then
                    Exit Sub
                Else
                    FTNKDETAY.axf.Col = 21
                    For isıtıcı = 34 To 43
                        FTNKDETAY.axf.Row = isıtıcı
                        FTNKDETAY.axf.Text = "off"

                    Next
                    FTNKDETAY.flxkaydet()
                    FTNKDETAY.tnkayargetir(Val(FTNKDETAY.Label30.Text))
                End If
            Case 45
                Dim sonuc As MsgBoxResult
                Dim vana As Integer
                sonuc = MsgBox("Tüm Dip Vanaları Kapansın mı?", MsgBoxStyle.YesNo)


                If sonuc = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' One question covers all rows 1–43 and writes "off" into column 26.
                    FTNKDETAY.axf.Col = 26
                    For vana = 1 To 43
                        FTNKDETAY.axf.Row = vana
                        FTNKDETAY.axf.Text = "off"

                    Next
                    FTNKDETAY.flxkaydet()
                    FTNKDETAY.tnkayargetir(Val(FTNKDETAY.Label30.Text))
                End If
            Case 50
                Dim sonuc As MsgBoxResult
                Dim kar As Integer
                sonuc = MsgBox("Tüm Karıştırıcılar Kapansın mı?", MsgBoxStyle.YesNo)


                If sonuc = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Column 27 gets "off" for rows 1–43, and kr_stop_log is called with each row
                    ' number as it goes.
                    FTNKDETAY.axf.Col = 27
                    For kar = 1 To 43
                        FTNKDETAY.axf.Row = kar
                        FTNKDETAY.axf.Text = "off"
                        FTNKDETAY.kr_stop_log(kar)
                    Next
                    FTNKDETAY.flxkaydet()
                    FTNKDETAY.tnkayargetir(Val(FTNKDETAY.Label30.Text))
                End If
            Case 55
                karıştır()
        End Select

    End Sub

    ''' <summary>
    ''' Linear scan from index 0; returns True at the first item equal to var and False for an empty
    ''' list or no match.
    ''' </summary>
    Private Function tanimlivarlsttemi(ByVal var As String) As Boolean
        Dim r As Integer
        For r = 0 To lstvar.Items.Count - 1
            If var = lstvar.Items(r) Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Refills the three lists from FAKT.axf so that index i in each matches grid row i+1: column 1
    ''' goes to lstvar, column 3 to lstaxd and "0" to lstvardeger. Rows 1–3 filled and row 4's
    ''' column 1 empty give three items in each list.
    ''' </summary>
    Friend Sub tanimlivarlarial()
        Dim sira As Integer = 1
        lstvar.Items.Clear()
        lstaxd.Items.Clear()
        lstvardeger.Items.Clear()
        FAKT.axf.Row = sira
        FAKT.axf.Col = 1


        ' The scan has no upper bound; it stops only at the first row whose column 1 is empty.
        Do While FAKT.axf.Text <> ""
            lstvar.Items.Add(FAKT.axf.Text)
            FAKT.axf.Col = 3
            lstaxd.Items.Add(FAKT.axf.Text)

            lstvardeger.Items.Add("0")
            sira = sira + 1
            ' Column 1 is reselected before the row advances because the loop test reads column 1
            ' and the body left column 3 selected.
            FAKT.axf.Col = 1
            FAKT.axf.Row = sira
        Loop


    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' F1 must be set before any child uses it as MdiParent, and FAKT must exist before
        ' tanimlivarlarial reads its grid.
        F1 = Me

        FAKT = New aktif_alarmlar
        FAKT.MdiParent = F1
        FAKT.WindowState = FormWindowState.Normal
        FAKT.Show()

        tanimlivarlarial()


        FESKİ = New eski_alm
        FESKİ.MdiParent = F1
        FESKİ.WindowState = FormWindowState.Minimized
        FESKİ.Show()


        F1.WindowState = FormWindowState.Maximized
        ' FTNKDETAY is created last and maximized, so it is the child in front at startup.
        FTNKDETAY = New frmtank_detay
        FTNKDETAY.MdiParent = F1
        FTNKDETAY.WindowState = FormWindowState.Maximized
        FTNKDETAY.Show()

    End Sub

    ''' <summary>
    ''' Joins columns 0–9 of the row with a ";" after each, giving ten fields and a trailing
    ''' separator: "a", "b" and eight empty cells give "a;b;;;;;;;;;". It leaves column 9 selected.
    ''' </summary>
    Private Function axfeskisatiral(ByVal satir As Integer) As String
        Dim st As String
        Dim sutun As Integer
        FESKİ.axfeski.Row = satir
        sutun = 0
        Do While sutun <= 9
            FESKİ.axfeski.Col = sutun
            st = st & FESKİ.axfeski.Text & ";"
            sutun = sutun + 1
        Loop
        Return st
    End Function

    ''' <summary>
    ''' Appends rows of FTNKDETAY.axfkr to one file per day, named day_month_year with no zero
    ''' padding (day 5, month 3 gives 5_3_ and the year), so repeated calls add the same rows again.
    ''' </summary>
    Friend Sub karışkaydet()
        Dim dosyaadi As String
        Dim dosyaha As String
        Dim dosyayolu As String
        Dim dsy As Integer
        dosyayolu = "c:\scada\veri"
        dosyaha = "\" & DateTime.Now.Day & "_" & DateTime.Now.Month() & "_" & DateTime.Now.Year & ".txt"
        dosyaadi = dosyayolu & dosyaha

        dsy = 1
        If Dir(dosyayolu, FileAttribute.Directory) = "" Then
            MkDir(dosyayolu)
        End If

        ' File number 1 is also used by eskialmkaydet; the two calls must not overlap.
        FileOpen(1, dosyaadi, OpenMode.Append)

        FTNKDETAY.axfkr.Col = 0
        FTNKDETAY.axfkr.Row = dsy
        ' Writes from row 1 until column 0 is empty or 100 rows are written.
        Do While FTNKDETAY.axfkr.Text <> ""

            PrintLine(1, karışsatiral(dsy))
            dsy = dsy + 1
            If dsy > 100 Then
                Exit Do
            End If
            ' karışsatiral leaves column 8 selected, so row and column 0 are set again before the
            ' loop test.
            FTNKDETAY.axfkr.Row = dsy
            FTNKDETAY.axfkr.Col = 0
        Loop
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Same join as axfeskisatiral but over columns 0–8, giving nine fields per line.
    ''' </summary>
    Private Function karışsatiral(ByVal satir As Integer) As String
        Dim st As String
        Dim sutun As Integer
        FTNKDETAY.axfkr.Row = satir
        sutun = 0
        Do While sutun <= 8
            FTNKDETAY.axfkr.Col = sutun
            st = st & FTNKDETAY.axfkr.Text & ";"
            sutun = sutun + 1
        Loop
        Return st
    End Function
    ''' <summary>
    ''' Rewrites eski.txt with FESKİ.axfeski rows 1 to 999 as they stand at call time, stopping at
    ''' the first empty column 0: the file is the grid's copy.
    ''' </summary>
    Friend Sub eskialmkaydet()
        Dim dosyaadi As String
        Dim dosyayolu As String
        Dim dsy As Integer
        dosyayolu = "c:\scada\alarm"
        dosyaadi = dosyayolu & "\eski.txt"

        dsy = 1
        If Dir(dosyayolu, FileAttribute.Directory) = "" Then
            MkDir(dosyayolu)
        End If

        FileOpen(1, dosyaadi, OpenMode.Output)

        FESKİ.axfeski.Col = 0
        FESKİ.axfeski.Row = dsy
        Do While FESKİ.axfeski.Text <> ""

            PrintLine(1, axfeskisatiral(dsy))
            dsy = dsy + 1
            If dsy > 999 Then
                Exit Do
            End If
            ' axfeskisatiral leaves column 9 selected, so column 0 must be reselected before the
            ' loop test reads it.
            FESKİ.axfeski.Row = dsy
            FESKİ.axfeski.Col = 0
        Loop
        FileClose(1)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' These three menu handlers only rearrange the MDI children.
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' With zaman counting up from 0, the save runs on ticks 600, 1200 and so on; the > 599
        ' test keeps zaman = 0 from matching.
        zaman = zaman + 1
        If zaman Mod 600 = 0 And zaman > 599 Then
            eskileryoksagoruntule()
            eskialmkaydet()

        End If
        ' The same access code opens the alarm settings in ToolBar1_ButtonClick case 10.
        If String.Equals(form4.TextBox1.Text, form4.erisimkodu) Then
            ' Applied on every tick, so typing or clearing the code in form4 changes these
            ' controls within one tick.
            FTNKDETAY.GroupBox11.Show()
            FTNKDETAY.TextBox1.Enabled = True
            FTNKDETAY.TextBox2.Enabled = True
            FTNKDETAY.TextBox15.Enabled = True
            FTNKDETAY.TextBox16.Enabled = True
        Else
            FTNKDETAY.TextBox1.Enabled = False
            FTNKDETAY.TextBox2.Enabled = False
            FTNKDETAY.TextBox15.Enabled = False
            FTNKDETAY.TextBox16.Enabled = False

            FTNKDETAY.GroupBox11.Hide()
        End If


    End Sub

    ''' <summary>
    ''' Same create-or-reuse pattern as toolbar case 5, but it leaves the window state and the other
    ''' children unchanged.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click

        If Not IsNothing(FESKİ) Then
            If Not FESKİ.IsDisposed Then
            Else
                FESKİ = New eski_alm
                FESKİ.MdiParent = F1
                FESKİ.Show()
            End If
        Else
            FESKİ = New eski_alm
            FESKİ.MdiParent = F1
            FESKİ.Show()
        End If
        If IsNothing(FESKİ) Then MessageBox.Show("Is Nothing")
        If FESKİ.IsDisposed Then MessageBox.Show("Is Disposed")

        FESKİ.BringToFront()
    End Sub


    ''' <summary>
    ''' Acts only when column 4 of the row equals digitalsinyal and lstvarara(var, "d") returns
    ''' False.
    ''' </summary>
    Private Sub satirdigitaltarama(ByVal var As String, ByVal satir As Integer, ByVal digitalsinyal As String)

        FAKT.axf.Row = satir
        FAKT.axf.Col = 4
        If FAKT.axf.Text = digitalsinyal Then
            If lstvarara(var, "d") Then Exit Sub
            FAKT.axf.Col = 12

            ' Column 12 stores the zaman value at the first matching scan and is not cleared in
            ' this method, so the delay counts from that first match.
            If FAKT.axf.Text = "" Then FAKT.axf.Text = F1.zaman
            Dim beklemedakikasi As Double
            FAKT.axf.Col = 10
            beklemedakikasi = Val(FAKT.axf.Text)
            FAKT.axf.Col = 12
            ' Column 10 gives the wait in zaman ticks: a stamp of 1200, zaman 1250 and a wait of
            ' 60 give 50 < 60 and return; at zaman 1260 the row goes on to be raised.
            If Val(F1.zaman) - Val(FAKT.axf.Text) < beklemedakikasi Then Exit Sub
            hepsiniasagikaydir()

            ' Column 5 selects the handler: "İKAZ" calls satirikazyap(1) and "ALARM" calls
            ' satirialarmyap(1); any other text calls neither.
            FAKT.axf.Col = 5
            If FAKT.axf.Text = "İKAZ" Then
                satirikazyap(1)
            End If
            If FAKT.axf.Text = "ALARM" Then
                satirialarmyap(1)
            End If
            FTNKDETAY.TextBox21.Text = 1

            ' lstkaydir runs before index 0 is overwritten, so the new var, type and signal go on
            ' top of the three lists.
            FAKT.lstkaydir()

            FAKT.lst.Items(0) = var
            FAKT.axf.Col = 5
            FAKT.lst2.Items(0) = FAKT.axf.Text
            FAKT.axf.Col = 4
            FAKT.lst3.Items(0) = FAKT.axf.Text
            ' Row 1 of Axfaktif gets "1", the text from axf column 2, two blank cells, today's
            ' date and the current time.
            FAKT.Axfaktif.Row = 1

            FAKT.Axfaktif.Col = 0
            FAKT.Axfaktif.Text = "1"
            FAKT.Axfaktif.Col = 1
            FAKT.axf.Col = 2
            FAKT.Axfaktif.Text = FAKT.axf.Text
            FAKT.Axfaktif.Col = 2
            FAKT.Axfaktif.Text = ""
            FAKT.Axfaktif.Col = 3
            FAKT.Axfaktif.Text = ""
            FAKT.Axfaktif.Col = 4
            FAKT.Axfaktif.Text = Today
            FAKT.Axfaktif.Col = 5
            FAKT.Axfaktif.Text = TimeString


        End If

    End Sub


    Private Function varindegeri(ByVal var) As String
        'varin degeri listten alinir
        Dim sira As Integer
        ' The text from the fifth character on is converted to an integer and used as a 1-based
        ' row: "12" there reads index 11. A shorter or non-numeric value makes the conversion
        ' fail.
        sira = Mid(var, 5)
        Return lstvardeger.Items(sira - 1)
    End Function


End Class
