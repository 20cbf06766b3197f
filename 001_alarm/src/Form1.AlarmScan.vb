' Sweeps the alarm rules a slice at a time and clears active alarms whose condition has passed.
' Each cleared alarm is archived into the history grid, and the active grid, its parallel lists
' lst to lst4 and aktif.txt are kept in step. FAKT.axf holds one rule row per lstvar entry, row
' i+1 for index i. FAKT.Axfaktif holds the active alarms from row 1 down, with their 0-based twins
' in lst to lst4, and FESKİ.axfeski holds history with the newest entry at row 1. alarm_sınama
' drives the work: silinecekvarmi decides a clearance and sets histerisiz, silinecekaktifno
' archives the row and returns its list index, and aktifsatirlariyukaritasi removes it. After each
' full wrap of alarm_sayacı the active grid is trimmed and recoloured, and the automatic tank
' states in FTNKDETAY are brought in line.
Imports System.Math
Imports System.data
Imports alarm.Module1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Returns True when an active entry for var matches rule row j but the live value has left the
    ''' alarm zone. Keys are compared as joined text: for analog, lst2, lst3 and lst4 against rule
    ''' columns 5, 6 and 7; for digital, lst2 and lst3 against columns 5 and 4. Column 7 serves as
    ''' both the fourth key part and the direction word.
    ''' </summary>
    Private Function silinecekvarmi(ByVal [var] As String, ByVal alm As String, ByVal j As Integer) As Boolean

        Dim vartipi As String
        Dim baslangic_deger As String
        Dim bitis_deger As String
        Dim i As Integer
        Dim k As Integer
        Dim [bool] As Boolean


        ' Row j stays selected through the loop and only the column moves; the column is put back
        ' to 0 before a False result.
        FAKT.axf.Row = j
        FAKT.axf.Col = 0


        For i = 0 To FAKT.lst.Items.Count - 1
            If FAKT.lst.Items.Item(i) = [var] Then
                FAKT.axf.Col = 7
                bitis_deger = FAKT.axf.Text
                FAKT.axf.Col = 5
                vartipi = FAKT.axf.Text
                If alm = "a" Then
                    FAKT.axf.Col = 6
                    baslangic_deger = FAKT.axf.Text
                    If FAKT.lst2.Items.Item(i) & FAKT.lst3.Items.Item(i) & FAKT.lst4.Items.Item(i) = vartipi & baslangic_deger & bitis_deger Then
                        FAKT.axf.Col = 9
                        ' The rule's own hysteresis, which silinecekaktifno uses next.
                        histerisiz = FAKT.axf.Text
                        FAKT.axf.Col = 7
                        ' BÜYÜK clears only below start minus hysteresis: with start 80 and
                        ' hysteresis 5, a value of 74.9 clears but 76 does not, so a value
                        ' hovering at the limit does not toggle the alarm.
                        If FAKT.axf.Text = "BÜYÜK" Then
                            If Val(varindegeri([var])) < Val(baslangic_deger) - Val(histerisiz) Then
                                Return True
                            End If
                        End If
                        FAKT.axf.Col = 7
                        If FAKT.axf.Text = "KÜÇÜK" Then
                            ' KÜÇÜK mirrors this: with start 20 and hysteresis 5, the alarm clears
                            ' only above 25.
                            If Val(varindegeri([var])) > Val(baslangic_deger) + Val(histerisiz) Then
                                Return True
                            End If
                        End If
                    End If
                End If

                If alm = "d" Then
                    FAKT.axf.Col = 4
                    baslangic_deger = FAKT.axf.Text
                    If FAKT.lst2.Items.Item(i) & FAKT.lst3.Items.Item(i) = vartipi & baslangic_deger Then

                        ' A digital rule keeps its trigger text in column 4, which is still
                        ' selected here; the alarm clears as soon as the live value differs from
                        ' it, with no hysteresis.
                        If FAKT.axf.Text <> varindegeri([var]) Then
                            Return True
                        End If

                    End If

                End If
            End If
        Next
        FAKT.axf.Col = 0
        Return False
    End Function
    ''' <summary>
    ''' Blanks the six visible columns 0 to 5 of active row no; cell colours are left for the
    ''' caller.
    ''' </summary>
    Private Sub axfaktifsatirbosalt(ByVal no As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim tarih As String
        FAKT.Axfaktif.Row = no
        FAKT.Axfaktif.Col = 0
        j = 0
        Do

            FAKT.Axfaktif.Col = j
            FAKT.Axfaktif.Text = ""

            j = j + 1
        Loop Until j > 5

    End Sub
    ''' <summary>
    ''' Removes active row no and its list entries, then moves each later row up one and lowers its
    ''' number in column 0 by 1. Each row takes its colours along.
    ''' </summary>
    Private Sub aktifsatirlariyukaritasi(ByVal no As Integer)
        Dim tarih As String
        Dim yazi As String
        Dim j As Integer
        Dim renk As Color
        Dim renk1 As Color

        FAKT.Axfaktif.Row = no
        FAKT.Axfaktif.Col = 0
        If FAKT.Axfaktif.Text = "" Then
            Exit Sub
        End If
        ' Grid rows start at 1 under the header, so list index no-1 is the twin of row no; the
        ' grid and the lists must shrink together or later lookups by index reach the wrong entry.
        axfaktifsatirbosalt(no)
        FAKT.lst.Items.RemoveAt(no - 1)
        FAKT.lst2.Items.RemoveAt(no - 1)
        FAKT.lst3.Items.RemoveAt(no - 1)
        FAKT.lst4.Items.RemoveAt(no - 1)
        no = no + 1

        FAKT.Axfaktif.Col = 0
        FAKT.Axfaktif.Row = no
        If FAKT.Axfaktif.Text = "" Then
            Exit Sub
        End If
        ' The first test reads column 0 of the row below. After each pass the selected cell is
        ' column 5 of the row just written, so the shift runs until a copied row had an empty last
        ' column, normally the blank row under the last alarm, which also blanks the old last row.
        Do Until FAKT.Axfaktif.Text = ""
            j = 0
            Do
                FAKT.Axfaktif.Row = no
                FAKT.Axfaktif.Col = j
                yazi = FAKT.Axfaktif.Text
                renk = FAKT.Axfaktif.CellBackColor
                renk1 = FAKT.Axfaktif.CellForeColor
                ' Renumbering example: the row moving from 3 up to 2 gets 3 - 1 = 2 in column 0;
                ' an empty number cell stays empty.
                If j = 0 And yazi <> "" Then
                    yazi = Val(yazi) - 1
                End If
                FAKT.Axfaktif.Row = no - 1
                FAKT.Axfaktif.Text = yazi
                FAKT.Axfaktif.CellBackColor = renk
                FAKT.Axfaktif.CellForeColor = renk1
                j = j + 1
            Loop Until j > 5
            no = no + 1
        Loop

        ' Row no-1 is still selected here, the vacated old last row, so its cells lose their alarm
        ' colour.
        j = 0
        Do
            FAKT.Axfaktif.Col = j
            FAKT.Axfaktif.CellBackColor = Color.White
            j = j + 1
        Loop Until j > 5
    End Sub
    ''' <summary>
    ''' Makes sure the history form exists and is not disposed, creating it minimized as an MDI
    ''' child of F1 so the archive steps have a grid to write to.
    ''' </summary>
    Private Sub eskileryoksagoruntule()
        If Not IsNothing(FESKİ) Then
            If FESKİ.IsDisposed = True Then
                FESKİ = New eski_alm
                FESKİ.MdiParent = F1
                FESKİ.WindowState = FormWindowState.Minimized
                FESKİ.Show()
            End If
        Else
            FESKİ = New eski_alm
            FESKİ.MdiParent = F1
            FESKİ.WindowState = FormWindowState.Minimized
            FESKİ.Show()

        End If

        If IsNothing(FESKİ) Then MessageBox.Show("Is Nothing")
        If FESKİ.IsDisposed = True Then MessageBox.Show("Is Disposed")
    End Sub
    ''' <summary>
    ''' Counts filled history rows by column 0 from row 1: rows 1 to 3 filled gives 3, an empty grid
    ''' gives 0, and the count stops at 999.
    ''' </summary>
    Private Function eskialmsayisi() As Integer
        Dim sayac As Integer
        sayac = 1
        FESKİ.axfeski.Col = 0
        FESKİ.axfeski.Row = sayac
        Do While FESKİ.axfeski.Text <> "" And sayac < 1000
            sayac += 1
            If sayac >= 1000 Then
                Exit Do
            End If
            FESKİ.axfeski.Row = sayac
        Loop

        Return sayac - 1
    End Function
    ''' <summary>
    ''' Moves each history row down one, bottom first so no row is overwritten before it is copied,
    ''' and adds 1 to each number in column 0; row 1 is left as a copy for eskiyeekle to overwrite.
    ''' </summary>
    Private Sub eskialmhepsiniasagikaydir()
        Dim n As Object
        Dim yazi As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        n = eskialmsayisi()

        ' Shrinking to 1000 rows drops row 1000 and anything below it, and growing back to 1001
        ' leaves row 1000 blank as room for row 999 when the grid is full.
        FESKİ.axfeski.Rows = 1000
        FESKİ.axfeski.Rows = 1001
        For k = 0 To n - 1
            ' k counts up so i counts down: with n = 3, rows move 3 to 4, then 2 to 3, then 1 to
            ' 2.
            i = n - k
            FESKİ.axfeski.Row = i
            FESKİ.axfeski.Col = 1
            For j = 0 To FESKİ.axfeski.Cols - 1
                FESKİ.axfeski.Row = i
                FESKİ.axfeski.Col = j
                If j = 0 Then
                    yazi = Val(FESKİ.axfeski.Text) + 1
                Else
                    yazi = FESKİ.axfeski.Text
                End If
                FESKİ.axfeski.Row = i + 1
                FESKİ.axfeski.Text = yazi
            Next
        Next

    End Sub
    ''' <summary>
    ''' Copies active row satir into history row 1, which the shift has just freed, with list entry
    ''' satir-1 naming the variable. Active columns 1, 2, 4 and 5 go to history columns 1, 2, 3 and
    ''' 4, active column 3 goes to history column 8, and history columns 6 and 7 take the current
    ''' date and time.
    ''' </summary>
    Private Sub eskiyeekle(ByVal satir As Integer)
        Dim renk As String
        Dim [var] As String
        [var] = FAKT.lst.Items.Item(satir - 1)

        FAKT.Axfaktif.Row = satir
        FESKİ.axfeski.Row = 1

        FAKT.Axfaktif.Col = 0
        FESKİ.axfeski.Col = 0
        FESKİ.axfeski.Text = "1"
        FAKT.Axfaktif.Col = 1
        FESKİ.axfeski.Col = 1
        FESKİ.axfeski.Text = FAKT.Axfaktif.Text
        FAKT.Axfaktif.Col = 2
        FESKİ.axfeski.Col = 2
        If FAKT.Axfaktif.Text <> "" Then FESKİ.axfeski.Text = FAKT.Axfaktif.Text
        If FAKT.Axfaktif.Text = "" Then FESKİ.axfeski.Text = ""
        If FAKT.Axfaktif.Text <> "" Then
            FAKT.Axfaktif.Col = 3
            FESKİ.axfeski.Col = 8
            FESKİ.axfeski.Text = FAKT.Axfaktif.Text
        Else
            FAKT.Axfaktif.Col = 3
            FESKİ.axfeski.Col = 8
            FESKİ.axfeski.Text = ""
        End If
        FAKT.Axfaktif.Col = 4
        FESKİ.axfeski.Col = 3
        FESKİ.axfeski.Text = FAKT.Axfaktif.Text
        FAKT.Axfaktif.Col = 5
        FESKİ.axfeski.Col = 4
        FESKİ.axfeski.Text = FAKT.Axfaktif.Text
        FAKT.Axfaktif.Col = 2
        ' The live value is recorded only when active column 2 has text; otherwise history column
        ' 5 stays empty.
        If FAKT.Axfaktif.Text <> "" Then
            FESKİ.axfeski.Col = 5
            FESKİ.axfeski.Text = varindegeri([var])
        Else
            FESKİ.axfeski.Col = 5
            FESKİ.axfeski.Text = ""
        End If
        FESKİ.axfeski.Col = 6
        FESKİ.axfeski.Text = Today
        FESKİ.axfeski.Col = 7
        FESKİ.axfeski.Text = TimeString
        FESKİ.axfeski.Col = 9
        ' Column 2 of the active row is still selected, so its back colour sets the kind: the
        ' yellow set by satirikazyap reads as İKAZ, and any other colour, such as the red from
        ' satirialarmyap, reads as ALARM.
        renk = FAKT.Axfaktif.CellBackColor.ToString
        If renk = "Color [Yellow]" Then
            FESKİ.axfeski.Text = "İKAZ"
        Else
            FESKİ.axfeski.Text = "ALARM"
        End If


    End Sub
    ''' <summary>
    ''' Finds the active entry for var whose rule has cleared, archives it into history and returns
    ''' its 0-based list index, so the matching active grid row is the result plus 1. It walks rule
    ''' rows from 1 until column 0 is empty, and each hit returns at once, so one call archives one
    ''' alarm.
    ''' </summary>
    Private Function silinecekaktifno(ByVal [var] As String, ByVal alm As String) As Integer
        Dim vartipi As String
        Dim baslangic_deger As String
        Dim bitis_deger As String
        Dim i As Integer
        Dim k As Integer
        Dim [bool] As Boolean

        Dim aktifno As Integer
        Dim alarmno As String
        Dim eskiallar As Integer
        Dim yukari As Boolean


        aktifno = 1
        FAKT.axf.Row = aktifno
        FAKT.axf.Col = 0
        Do Until FAKT.axf.Text = ""
            For i = 0 To FAKT.lst.Items.Count - 1
                If FAKT.lst.Items.Item(i) = [var] Then

                    FAKT.axf.Col = 7
                    bitis_deger = FAKT.axf.Text
                    FAKT.axf.Col = 5
                    vartipi = FAKT.axf.Text
                    If alm = "a" Then
                        FAKT.axf.Col = 6
                        baslangic_deger = FAKT.axf.Text
                        ' Unlike in silinecekvarmi, the key here includes the variable name, so
                        ' only the rule row whose values produced this entry can match.
                        If FAKT.lst.Items.Item(i) & FAKT.lst2.Items.Item(i) & FAKT.lst3.Items.Item(i) & FAKT.lst4.Items.Item(i) = [var] & vartipi & baslangic_deger & bitis_deger Then
                            FAKT.axf.Col = 7
                            If FAKT.axf.Text = "BÜYÜK" Then
                                If Val(varindegeri([var])) < Val(baslangic_deger) - Val(histerisiz) Then
                                    ' Column 12 of the matching rule row is emptied before the
                                    ' archive steps.
                                    If alarmno = "" Then
                                        alarmno = aktifno
                                        FAKT.axf.Col = 12
                                        FAKT.axf.Text = ""
                                    End If
                                    ' The history form must exist before the old rows move down,
                                    ' and shifting before the copy keeps the previous newest entry
                                    ' from being overwritten in row 1; recolouring comes last.
                                    eskileryoksagoruntule()
                                    eskialmhepsiniasagikaydir()
                                    eskiyeekle(i + 1)
                                    FESKİ.eskiaxfrenklendir()
                                    Return i

                                End If

                            End If
                            FAKT.axf.Col = 7
                            If FAKT.axf.Text = "KÜÇÜK" Then
                                If Val(varindegeri([var])) > Val(baslangic_deger) + Val(histerisiz) Then
                                    If alarmno = "" Then
                                        alarmno = aktifno
                                        FAKT.axf.Col = 12
                                        FAKT.axf.Text = ""
                                    End If
                                    eskileryoksagoruntule()
                                    eskialmhepsiniasagikaydir()
                                    eskiyeekle(i + 1)
                                    FESKİ.eskiaxfrenklendir()
                                    Return i

                                End If
                            End If
                        End If
                    End If
                    If alm = "d" Then
                        FAKT.axf.Col = 4
                        baslangic_deger = FAKT.axf.Text
                        If FAKT.lst.Items.Item(i) & FAKT.lst2.Items.Item(i) & FAKT.lst3.Items.Item(i) = [var] & vartipi & baslangic_deger Then
                            If FAKT.axf.Text <> varindegeri([var]) Then
                                If alarmno = "" Then
                                    alarmno = aktifno
                                    FAKT.axf.Col = 1
                                    FAKT.axf.Col = 12
                                    FAKT.axf.Text = ""
                                End If
                                eskileryoksagoruntule()
                                eskialmhepsiniasagikaydir()
                                eskiyeekle(i + 1)
                                FESKİ.eskiaxfrenklendir()
                                Return i

                            End If
                        End If
                    End If

                End If
            Next
            ' No hit on this rule row; column 0 is reselected so the Until test reads the next
            ' row's column 0 and not a column left over from the checks.
            aktifno = aktifno + 1
            FAKT.axf.Row = aktifno
            FAKT.axf.Col = 0
        Loop

    End Function
    ''' <summary>
    ''' Rewrites aktif.txt with the active rows, one line each as Form3.axfaktifsatiral
    ''' builds it, so that aktif_alarmlar reads them back when it is made anew.
    ''' </summary>
    Private Sub aktifkaydet()
        ' Opening file number 1 in Output mode truncates the file, so the rows written here
        ' replace all of its previous contents.
        Dim satir As Integer = 1
        FileOpen(1, "c:\scada\alarm\aktif.txt", OpenMode.Output)
        FAKT.Axfaktif.Col = 0
        FAKT.Axfaktif.Row = satir
        Do While FAKT.Axfaktif.Text <> ""
            PrintLine(1, Form3.axfaktifsatiral(satir))
            ' Column 0 is reselected so the loop test reads column 0 whatever column the line
            ' builder left current.
            FAKT.Axfaktif.Col = 0
            satir = satir + 1
            FAKT.Axfaktif.Row = satir
        Loop
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Handles one slice of lstvar per call, resuming at alarm_sayacı. For each non-empty value it
    ''' first clears each active alarm of that variable whose rule no longer holds, then passes the
    ''' value and rule row i+1 to the analog or digital scan.
    ''' </summary>
    Private Sub alarm_sınama()

        Dim i As Integer
        Dim deger As String
        Dim sayi As String
        Dim j As Integer
        Dim k As Integer
        Dim varadi As String
        Dim t2 As String
        Dim karistirmasuresi As Integer
        Dim basadonuldu As Boolean
        Dim degisti As Boolean
        ' The slice covers about one 43rd of the list: with 430 variables the bound adds 10 and
        ' the loop covers 11 indices, and reaching the end of the list stops it early.
        For i = alarm_sayacı To (alarm_sayacı + (lstvar.Items.Count / 43))
            FAKT.axf.Col = 0
            FAKT.axf.Row = 1
            varadi = lstvar.Items.Item(i)
            deger = varindegeri(varadi)
            ' Val normalises the text to a number before it is stored back as text; an empty value
            ' skips both scans.
            If deger <> "" Then deger = Val(deger)
            If deger <> "" And lstaxd.Items.Item(i) = "ANALOG" Then
                ' Repeats until no clearance is left, because one variable may hold several active
                ' entries and each pass archives and removes one, at grid row index plus 1.
                Do Until silinecekvarmi(lstvar.Items.Item(i), "a", i + 1) = False
                    aktifsatirlariyukaritasi(silinecekaktifno(lstvar.Items.Item(i), "a") + 1)
                    degisti = True
                Loop
                satiranalogtarama(lstvar.Items.Item(i), i + 1, deger)
            End If
            If deger <> "" And lstaxd.Items.Item(i) = "DIGITAL" Then
                Do Until silinecekvarmi(lstvar.Items.Item(i), "d", i + 1) = False
                    aktifsatirlariyukaritasi(silinecekaktifno(lstvar.Items.Item(i), "d") + 1)
                    degisti = True
                Loop
                satirdigitaltarama(lstvar.Items.Item(i), i + 1, deger)
            End If

            ' The next call resumes after this index.
            alarm_sayacı = i + 1
            If alarm_sayacı >= lstvar.Items.Count Then
                alarm_sayacı = 0
                basadonuldu = True
                Exit For
            End If
        Next
        ' A raised row sets TextBox21 to 1 until Timer4 answers it.
        If degisti Or FTNKDETAY.TextBox21.Text = "1" Then aktifkaydet()
        If Not basadonuldu Then
            Exit Sub
        End If
        ' This runs only after a full wrap: setting Rows to the alarm count plus the header drops
        ' every row below the last alarm, and growing back to 1001 restores blank room.
        FAKT.Axfaktif.Rows = 1 + aktifalarmsayisi()
        FAKT.Axfaktif.Rows = 1001
        FAKT.axfrenklendir()

        ' For each of the 43 tank rows in FTNKDETAY.axf marked oto in column 8, otoacikmi(i) = 1
        ' turns column 21 on and any other result turns it off. Each branch acts only on a change,
        ' so repeated sweeps do not restart or re-stop logging.
        For i = 1 To 43
            FTNKDETAY.axf.Col = 8
            FTNKDETAY.axf.Row = i
            If FTNKDETAY.axf.Text = "oto" Then
                If FTNKDETAY.otoacikmi(i) = 1 Then
                    FTNKDETAY.axf.Col = 21
                    If FTNKDETAY.axf.Text <> "on" Then
                        FTNKDETAY.axf.Text = "on"
                        FTNKDETAY.axf.Col = 34
                        FTNKDETAY.axf.Text = FTNKDETAY.Label5.Text
                        FTNKDETAY.P_on.Show()
                        FTNKDETAY.P_off.Hide()

                        FTNKDETAY.axf.Col = 27
                        If FTNKDETAY.axf.Text <> "on" Then
                            FTNKDETAY.axf.Text = "on"
                            FTNKDETAY.axf.Col = 35
                            FTNKDETAY.axf.Text = "0"
                            FTNKDETAY.axf.Col = 32
                            ' A bt_hacim result above 30 for tank i takes the time from column 38,
                            ' otherwise from column 37, and the time is written into column 36.
                            ' The value list is read at i+43 and i-1 for tank i.
                            If FTNKDETAY.bt_hacim(i, CInt(lstvardeger.Items.Item(i + 43)), lstvardeger.Items.Item(i - 1), Val(FTNKDETAY.axf.Text)) > 30 Then
                                FTNKDETAY.axf.Col = 38
                                karistirmasuresi = Val(FTNKDETAY.axf.Text)
                            Else
                                FTNKDETAY.axf.Col = 37
                                karistirmasuresi = Val(FTNKDETAY.axf.Text)
                            End If
                            FTNKDETAY.axf.Col = 36
                            FTNKDETAY.axf.Text = karistirmasuresi

                            FTNKDETAY.kr_start_log(i)
                        End If
                        FTNKDETAY.flxkaydet()
                    End If
                Else
                    FTNKDETAY.axf.Col = 21
                    If FTNKDETAY.axf.Text <> "off" Then
                        FTNKDETAY.axf.Text = "off"

                        FTNKDETAY.P_on.Hide()
                        FTNKDETAY.P_off.Show()
                        FTNKDETAY.axf.Col = 27
                        ' Switching off also sets column 27 off and zeroes column 36 before
                        ' logging the stop and saving.
                        FTNKDETAY.axf.Text = "off"

                        FTNKDETAY.axf.Col = 36
                        FTNKDETAY.axf.Text = "0"

                        FTNKDETAY.kr_stop_log(i)

                        FTNKDETAY.flxkaydet()
                    End If
                End If
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Tells whether any active entry for var matches the rule in the currently selected row of
    ''' FAKT.axf, using column 6 as the start value for analog and column 4 for digital; the caller
    ''' must select that row first.
    ''' </summary>
    Private Function lstvarara(ByVal [var] As String, ByVal alm As String) As Boolean
        Dim vartipi As String
        Dim baslangic_deger As String
        Dim i As Integer
        For i = 0 To FAKT.lst.Items.Count - 1
            If FAKT.lst.Items.Item(i) = [var] Then
                FAKT.axf.Col = 5
                vartipi = FAKT.axf.Text

                If alm = "a" Then
                    FAKT.axf.Col = 6
                End If
                If alm = "d" Then
                    FAKT.axf.Col = 4
                End If
                baslangic_deger = FAKT.axf.Text
                If FAKT.lst2.Items.Item(i) & FAKT.lst3.Items.Item(i) = vartipi & baslangic_deger Then
                    Return True
                End If
            End If

        Next
        Return False
    End Function
    ''' <summary>
    ''' Counts filled active rows by column 0 from row 1: rows 1 to 3 filled gives 3, none gives 0,
    ''' and a filled row 1000 returns 1000.
    ''' </summary>
    Private Function aktifalarmsayisi() As Integer
        Dim i As Integer
        Dim renk As Color
        Dim renk1 As Color
        Dim j As Integer
        i = 1
        FAKT.Axfaktif.Col = 0
        FAKT.Axfaktif.Row = i

        Do Until i >= 1000 Or FAKT.Axfaktif.Text = ""
            i = i + 1
            FAKT.Axfaktif.Row = i
            If i = 1000 And FAKT.Axfaktif.Text <> "" Then
                Return i
            End If
        Loop
        Return i - 1
    End Function
    ''' <summary>
    ''' Copies active row no to row no+1. Column 0 is raised by 1 in place first, so both rows carry
    ''' the new number, and the colours of column 1 of row no go onto every cell of the new row.
    ''' </summary>
    Private Sub flexiasagikaydir(ByVal no As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim l As Integer
        Dim k As Integer
        Dim yazi As String
        Dim renk As Color
        Dim renk1 As Color

        FAKT.Axfaktif.Row = no
        FAKT.Axfaktif.Col = 1
        renk = FAKT.Axfaktif.CellBackColor
        renk1 = FAKT.Axfaktif.CellForeColor
        For j = 0 To FAKT.Axfaktif.Cols - 1
            FAKT.Axfaktif.Row = no
            FAKT.Axfaktif.Col = j
            If j = 0 Then
                FAKT.Axfaktif.Text = Val(FAKT.Axfaktif.Text) + 1
            End If
            yazi = FAKT.Axfaktif.Text
            FAKT.Axfaktif.Row = no + 1
            FAKT.Axfaktif.Text = yazi

            FAKT.Axfaktif.CellForeColor = renk1
            FAKT.Axfaktif.CellBackColor = renk
        Next
    End Sub
    ''' <summary>
    ''' Moves the active rows down one, bottom first, to free row 1 for a new alarm: with 3 rows
    ''' they go 3 to 4, 2 to 3, then 1 to 2. Rows 999 and beyond are not moved, so no copy targets a
    ''' row past 999.
    ''' </summary>
    Private Sub hepsiniasagikaydir()
        Dim i, n, j, k As Integer
        Dim yazi As String
        Dim renk As Color
        n = aktifalarmsayisi()

        For i = 0 To n - 1
            If (n - i) < 999 Then

                flexiasagikaydir(n - i)

            End If
        Next i

    End Sub

    ''' <summary>
    ''' Marks active row no as a warning with a yellow back and black text on columns 0 to 5;
    ''' eskiyeekle reads the yellow as İKAZ when the row is archived.
    ''' </summary>
    Friend Sub satirikazyap(ByVal no As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim l As Integer
        Dim k As Integer

        FAKT.Axfaktif.Row = no
        j = 0
        Do

            FAKT.Axfaktif.Col = j
            FAKT.Axfaktif.CellBackColor = Color.Yellow
            FAKT.Axfaktif.CellForeColor = Color.Black
            j = j + 1
        Loop Until j > 5

    End Sub

    ''' <summary>
    ''' Marks active row no as an alarm with a red back and white text on columns 0 to 5; it is
    ''' archived as ALARM.
    ''' </summary>
    Friend Sub satirialarmyap(ByVal no As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim l As Integer
        Dim k As Integer


        FAKT.Axfaktif.Row = no
        j = 0
        Do

            FAKT.Axfaktif.Col = j
            FAKT.Axfaktif.CellBackColor = Color.Red
            FAKT.Axfaktif.CellForeColor = Color.White
            j = j + 1
        Loop Until j > 5
    End Sub

End Class
