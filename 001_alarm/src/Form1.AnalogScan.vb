' Checks an incoming analog reading against a limit row kept in the FAKT.axf grid and, when it
' triggers, writes an entry at the top of FAKT's lists and the Axfaktif grid. analogara finds the
' row that matches the variable and its two codes, then passes that row to satiranalogtarama.
' satiranalogtarama applies the direction, the limit, the lstvarara check and the interval gate
' before logging. lamba later reads the background colours of Axfaktif to summarise the entries.
' Every grid access goes through the shared Row/Col cursor, so each Col assignment must come
' before the Text it reads or writes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Evaluates one limit row of FAKT.axf. Column 7 holds the direction: "BÜYÜK" triggers at or
    ''' above the limit and "KÜÇÜK" at or below it. Column 6 holds the limit, column 5 the level,
    ''' column 10 a minimum interval, and column 12 a time stamp compared against F1.zaman.
    ''' </summary>
    Private Sub satiranalogtarama(ByVal var As String, ByVal satir As Integer, ByVal gelendeger As Double)
        FAKT.axf.Row = satir
        FAKT.axf.Col = 7
        If FAKT.axf.Text = "BÜYÜK" Then
            FAKT.axf.Col = 6
            If gelendeger >= Val(FAKT.axf.Text) Then
                ' When lstvarara(var, "a") is true, the routine leaves without logging or changing
                ' anything.
                If lstvarara(var, "a") = True Then
                    Exit Sub
                End If
                FAKT.axf.Col = 12
                ' An empty column 12 is seeded with the current F1.zaman, which makes the next
                ' difference zero. With zaman 100 and interval 5, 100 - 100 = 0 < 5, so the
                ' routine exits; only an interval of 0 or less lets a freshly seeded row through.
                If FAKT.axf.Text = "" Then FAKT.axf.Text = F1.zaman
                FAKT.axf.Col = 10
                Dim araligi As Double = Val(FAKT.axf.Text)
                FAKT.axf.Col = 12
                If Val(F1.zaman) - Val(FAKT.axf.Text) < araligi Then
                    Exit Sub
                End If
                ' Row 1 of Axfaktif and item 0 of lst to lst4 are written by assignment, not
                ' insertion, after hepsiniasagikaydir and lstkaydir have run.
                hepsiniasagikaydir()
                FAKT.axf.Col = 5
                If FAKT.axf.Text = "İKAZ" Then satirikazyap(1)
                If FAKT.axf.Text = "ALARM" Then satirialarmyap(1)
                FTNKDETAY.TextBox21.Text = 1
                FAKT.lstkaydir()
                FAKT.lst.Items(0) = var
                FAKT.axf.Col = 5
                FAKT.lst2.Items(0) = FAKT.axf.Text
                FAKT.axf.Col = 6
                FAKT.lst3.Items(0) = FAKT.axf.Text
                FAKT.axf.Col = 7
                FAKT.lst4.Items(0) = FAKT.axf.Text
                ' Axfaktif row 1 receives "1" in column 0, axf column 2 in column 1, the incoming
                ' value in column 2 and axf column 8 in column 3. Today's date and the current
                ' time follow in columns 4 and 5.
                FAKT.Axfaktif.Row = 1
                FAKT.Axfaktif.Col = 0
                FAKT.Axfaktif.Text = "1"
                FAKT.Axfaktif.Col = 1
                FAKT.axf.Col = 2
                FAKT.Axfaktif.Text = FAKT.axf.Text
                FAKT.Axfaktif.Col = 2
                FAKT.Axfaktif.Text = CStr(gelendeger)
                FAKT.Axfaktif.Col = 3
                FAKT.axf.Col = 8
                FAKT.Axfaktif.Text = FAKT.axf.Text
                FAKT.Axfaktif.Col = 4
                FAKT.Axfaktif.Text = Today
                FAKT.Axfaktif.Col = 5
                FAKT.Axfaktif.Text = TimeString
            End If
        End If
        ' Column 7 is selected again because the upper-limit branch leaves the cursor on another
        ' column.
        FAKT.axf.Col = 7
        If FAKT.axf.Text = "KÜÇÜK" Then
            FAKT.axf.Col = 6
            If gelendeger <= Val(FAKT.axf.Text) Then
                If lstvarara(var, "a") = True Then
                    Exit Sub
                End If
                FAKT.axf.Col = 12
                If FAKT.axf.Text = "" Then FAKT.axf.Text = F1.zaman
                FAKT.axf.Col = 10
                Dim araligi As Double = Val(FAKT.axf.Text)
                FAKT.axf.Col = 12
                If Val(F1.zaman) - Val(FAKT.axf.Text) < araligi Then
                    Exit Sub
                End If
                hepsiniasagikaydir()
                FAKT.axf.Col = 5
                If FAKT.axf.Text = "İKAZ" Then satirikazyap(1)
                ' In this branch, as in the upper-limit branch, TextBox21 is set for every
                ' logged row.
                If FAKT.axf.Text = "ALARM" Then satirialarmyap(1)
                FTNKDETAY.TextBox21.Text = 1
                FAKT.lstkaydir()
                FAKT.lst.Items(0) = var
                FAKT.axf.Col = 5
                FAKT.lst2.Items(0) = FAKT.axf.Text
                FAKT.axf.Col = 6
                FAKT.lst3.Items(0) = FAKT.axf.Text
                FAKT.axf.Col = 7
                FAKT.lst4.Items(0) = FAKT.axf.Text
                FAKT.Axfaktif.Row = 1
                FAKT.Axfaktif.Col = 0
                FAKT.Axfaktif.Text = "1"
                FAKT.Axfaktif.Col = 1
                FAKT.axf.Col = 2
                FAKT.Axfaktif.Text = FAKT.axf.Text
                FAKT.Axfaktif.Col = 2
                FAKT.Axfaktif.Text = CStr(gelendeger)
                FAKT.Axfaktif.Col = 3
                FAKT.axf.Col = 8
                FAKT.Axfaktif.Text = FAKT.axf.Text
                FAKT.Axfaktif.Col = 4
                FAKT.Axfaktif.Text = Today
                FAKT.Axfaktif.Col = 5
                FAKT.Axfaktif.Text = TimeString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Searches rows 1 to 1000 of FAKT.axf for the first row whose column 6 equals var, column 3
    ''' equals bajkasayi and column 4 equals bajkakodu. Only that row is handed to
    ''' satiranalogtarama; if no row in that range matches, nothing happens.
    ''' </summary>
    Private Sub analogara(ByVal var As String, ByVal buyukkucuk As Integer, ByVal bajkasayi As Integer, ByVal bajkakodu As String, ByVal gelendeger As Double)
        Dim sayi As Integer = 0
        Dim t As Integer = 0
        Dim sayi1 As Integer = 0
        Dim sayi2 As Integer = 0
        Dim count As Integer = 0

        For j As Integer = 1 To 1000
            FAKT.axf.Row = j

            FAKT.axf.Col = 6
            If FAKT.axf.Text = var Then
                FAKT.axf.Col = 3
                ' The cell text is compared with an Integer, so Visual Basic compares the two as
                ' numbers; for example, a cell holding "05" matches 5.
                If FAKT.axf.Text = bajkasayi Then
                    FAKT.axf.Col = 4
                    If FAKT.axf.Text = bajkakodu Then
                        satiranalogtarama(var, j, gelendeger) : Exit Sub
                    End If
                End If
            End If


        Next j

    End Sub
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

    End Sub

#Region "menue kisayol tuslarý"
  
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        ' Reuses the tank detail form while it is alive. A new frmtank_detay is created as an MDI
        ' child of F1 only when the field is Nothing or the form has been disposed, for example
        ' after it was closed.
        If IsNothing(FTNKDETAY) = False Then
            If FTNKDETAY.IsDisposed = True Then

                FTNKDETAY = New frmtank_detay
                FTNKDETAY.MdiParent = F1

                FTNKDETAY.WindowState = FormWindowState.Normal
                FTNKDETAY.Show()
            End If
        Else
            FTNKDETAY = New frmtank_detay
            FTNKDETAY.MdiParent = F1

            FTNKDETAY.WindowState = FormWindowState.Normal
            FTNKDETAY.Show()
        End If
        If IsNothing(FTNKDETAY) = True Then MessageBox.Show("Is Nothing")
        If FTNKDETAY.IsDisposed = True Then MessageBox.Show("Is Disposed")
        ' BringToFront runs on both paths, so choosing the menu item again raises an already open
        ' window.
        FTNKDETAY.BringToFront()
    End Sub
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' Uses the same create-or-reuse pattern as the tank detail menu, here for the btntnk form,
        ' and then repaints F1 and the child.
        If IsNothing(FBTNTANK) = False Then
            If FBTNTANK.IsDisposed = True Then

                FBTNTANK = New btntnk
                FBTNTANK.MdiParent = F1

                FBTNTANK.WindowState = FormWindowState.Normal

                FBTNTANK.Show()
            End If
        Else
            FBTNTANK = New btntnk
            FBTNTANK.MdiParent = F1
            FBTNTANK.WindowState = FormWindowState.Normal

            FBTNTANK.Show()
        End If

        If IsNothing(FBTNTANK) = True Then MessageBox.Show("Is Nothing")
        If FBTNTANK.IsDisposed = True Then MessageBox.Show("Is Disposed")
        F1.Refresh()


        FBTNTANK.Refresh()

        FBTNTANK.BringToFront()
    End Sub
#End Region

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler or called directly.
    ''' Together with Button2_Click it shows and hides GroupBox1.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox1.Show()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GroupBox1.Hide()
    End Sub
    ''' <summary>
    ''' Summarises the entries in FAKT.Axfaktif by the background colour of column 1. It returns 0
    ''' when no red or yellow cell is found, 1 for red only, 2 for yellow only and 3 for both; for
    ''' example, rows coloured red, then yellow, then a blank row give 3.
    ''' </summary>
    Friend Function lamba()


        Dim i
        Dim kirmizi As Integer
        Dim sari As Integer
        Dim deger
        For i = 1 To 1000
            FAKT.Axfaktif.Col = 1
            FAKT.Axfaktif.Row = i
            ' The scan stops at the first row whose column 1 is empty, so rows after a gap are not
            ' counted. It also stops as soon as both colours have been seen.
            If FAKT.Axfaktif.Text = "" Then Exit For
            ' Matching uses the KnownColor name, so only colours that are known colours count. A
            ' red built from ARGB values without a known name gives "0" and is ignored.
            If FAKT.Axfaktif.CellBackColor.ToKnownColor.ToString = "Red" Then kirmizi = 1
            If FAKT.Axfaktif.CellBackColor.ToKnownColor.ToString = "Yellow" Then sari = 1
            If kirmizi = 1 And sari = 1 Then Exit For
        Next i
        If kirmizi = 0 And sari = 0 Then
            deger = 0

        Else
            If kirmizi = 1 And sari = 0 Then
                deger = 1
            Else
                If kirmizi = 0 And sari = 1 Then
                    deger = 2
                Else
                    If kirmizi = 1 And sari = 1 Then
                        deger = 3
                    Else
                    End If
                End If
            End If
        End If
        Return deger
    End Function


End Class
