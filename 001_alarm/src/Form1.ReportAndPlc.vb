' Builds a printable tank summary and runs the once-a-second PLC polling for the alarm screen,
' working through shared form fields such as FYAZ, FTNKDETAY and FAKT. yaz reopens the yazdir
' window if needed, lays out a 43-row grid of fixed tank names, and copies each tank's blend,
' quantity, state and product from the same row of FTNKDETAY.Axf, so both grids must keep one row
' order. Timer4_Tick reads serial data, keeps lstvardeger at 1000 values and drives the alarm scan
' and icons. The forms pass requests through text flags on FTNKDETAY; TextBox21 and TextBox22 are
' reset here once they are handled.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub yaz()


        ' A live window is reused. A missing or disposed one is rebuilt as an MDI child of F1,
        ' because a disposed form cannot be shown again.
        If Not IsNothing(FYAZ) Then
            If FYAZ.IsDisposed = False Then

            Else
                FYAZ = New yazdir
                FYAZ.MdiParent = F1
                FYAZ.WindowState = FormWindowState.Normal
                FYAZ.Show()

            End If
        Else
            FYAZ = New yazdir
            FYAZ.MdiParent = F1
            FYAZ.WindowState = FormWindowState.Normal
            FYAZ.Show()
        End If
        If IsNothing(FYAZ) Then
            MessageBox.Show("Is Nothing")
        End If
        If FYAZ.IsDisposed Then
            MessageBox.Show("Is Disposed")
        End If
        FYAZ.BringToFront()
        ' The grid is cleared and rebuilt in full on every call.
        FYAZ.Axfyazdir.Clear()

        ' Labels row and cols

        FYAZ.Axfyazdir.ColWidth(2) = 6200
        ' Column 2 holds the product name, so it gets by far the widest column.
        FYAZ.Axfyazdir.ColWidth(1) = 1800
        FYAZ.Axfyazdir.ColWidth(3) = 1600
        FYAZ.Axfyazdir.ColWidth(4) = 1600
        FYAZ.Axfyazdir.ColWidth(5) = 1600

        FYAZ.Axfyazdir.RowHeight(0) = 300
        FYAZ.Axfyazdir.RowHeight(1) = 220
        FYAZ.Axfyazdir.RowHeight(2) = 220
        FYAZ.Axfyazdir.RowHeight(3) = 220
        FYAZ.Axfyazdir.RowHeight(4) = 220
        FYAZ.Axfyazdir.RowHeight(5) = 220
        FYAZ.Axfyazdir.RowHeight(6) = 220
        FYAZ.Axfyazdir.RowHeight(7) = 220
        FYAZ.Axfyazdir.RowHeight(8) = 220
        FYAZ.Axfyazdir.RowHeight(9) = 220
        FYAZ.Axfyazdir.RowHeight(10) = 220
        FYAZ.Axfyazdir.RowHeight(11) = 220
        FYAZ.Axfyazdir.RowHeight(12) = 220
        FYAZ.Axfyazdir.RowHeight(13) = 220
        FYAZ.Axfyazdir.RowHeight(14) = 220
        FYAZ.Axfyazdir.RowHeight(15) = 220
        FYAZ.Axfyazdir.RowHeight(16) = 220
        FYAZ.Axfyazdir.RowHeight(17) = 220
        FYAZ.Axfyazdir.RowHeight(18) = 220
        FYAZ.Axfyazdir.RowHeight(19) = 220
        FYAZ.Axfyazdir.RowHeight(20) = 220
        FYAZ.Axfyazdir.RowHeight(21) = 220
        FYAZ.Axfyazdir.RowHeight(22) = 220
        FYAZ.Axfyazdir.RowHeight(23) = 220
        FYAZ.Axfyazdir.RowHeight(24) = 220
        FYAZ.Axfyazdir.RowHeight(25) = 220
        FYAZ.Axfyazdir.RowHeight(26) = 220
        FYAZ.Axfyazdir.RowHeight(27) = 220
        FYAZ.Axfyazdir.RowHeight(28) = 220
        FYAZ.Axfyazdir.RowHeight(29) = 220
        FYAZ.Axfyazdir.RowHeight(30) = 220
        FYAZ.Axfyazdir.RowHeight(31) = 220
        FYAZ.Axfyazdir.RowHeight(32) = 220
        FYAZ.Axfyazdir.RowHeight(33) = 220
        FYAZ.Axfyazdir.RowHeight(34) = 220
        FYAZ.Axfyazdir.RowHeight(35) = 220
        FYAZ.Axfyazdir.RowHeight(36) = 220
        FYAZ.Axfyazdir.RowHeight(37) = 220
        FYAZ.Axfyazdir.RowHeight(38) = 220
        FYAZ.Axfyazdir.RowHeight(39) = 220
        FYAZ.Axfyazdir.RowHeight(40) = 220
        FYAZ.Axfyazdir.RowHeight(41) = 220
        FYAZ.Axfyazdir.RowHeight(42) = 220
        FYAZ.Axfyazdir.RowHeight(43) = 220

        ' Row 0 is the header. Each Text assignment goes to the cell last chosen by Row and Col,
        ' so the order of these settings matters.
        FYAZ.Axfyazdir.Row = 0
        FYAZ.Axfyazdir.Col = 0
        FYAZ.Axfyazdir.Text = "Tank No"
        FYAZ.Axfyazdir.Col = 1
        FYAZ.Axfyazdir.Text = "Üretim/Dolum"
        FYAZ.Axfyazdir.Col = 2
        FYAZ.Axfyazdir.Text = "Ürün Adı"
        FYAZ.Axfyazdir.Col = 3
        FYAZ.Axfyazdir.Text = "Ürün Kodu"
        FYAZ.Axfyazdir.Col = 4
        FYAZ.Axfyazdir.Text = "Quantity"
        FYAZ.Axfyazdir.Col = 5
        FYAZ.Axfyazdir.Text = "Blend No"


        ' Col stays 0 while Row steps through the fixed tank labels. Row N here must name the same
        ' tank as row N of FTNKDETAY.Axf, because the loop below copies by row number.
        FYAZ.Axfyazdir.Col = 0
        FYAZ.Axfyazdir.Row = 1
        FYAZ.Axfyazdir.Text = "B1"
        FYAZ.Axfyazdir.Row = 2
        FYAZ.Axfyazdir.Text = "B2"
        FYAZ.Axfyazdir.Row = 3
        FYAZ.Axfyazdir.Text = "B3"
        FYAZ.Axfyazdir.Row = 4
        FYAZ.Axfyazdir.Text = "B4"
        FYAZ.Axfyazdir.Row = 5
        FYAZ.Axfyazdir.Text = "B5"
        FYAZ.Axfyazdir.Row = 6
        FYAZ.Axfyazdir.Text = "B6"
        FYAZ.Axfyazdir.Row = 7
        FYAZ.Axfyazdir.Text = "B7"
        FYAZ.Axfyazdir.Row = 8
        FYAZ.Axfyazdir.Text = "B8"
        FYAZ.Axfyazdir.Row = 9
        FYAZ.Axfyazdir.Text = "B9"
        FYAZ.Axfyazdir.Row = 10
        FYAZ.Axfyazdir.Text = "B10"
        FYAZ.Axfyazdir.Row = 11
        FYAZ.Axfyazdir.Text = "B11"
        FYAZ.Axfyazdir.Row = 12
        FYAZ.Axfyazdir.Text = "B12"
        FYAZ.Axfyazdir.Row = 13
        FYAZ.Axfyazdir.Text = "B14"
        FYAZ.Axfyazdir.Row = 14
        FYAZ.Axfyazdir.Text = "B15"
        FYAZ.Axfyazdir.Row = 15
        FYAZ.Axfyazdir.Text = "B16"
        FYAZ.Axfyazdir.Row = 16
        FYAZ.Axfyazdir.Text = "D1"
        FYAZ.Axfyazdir.Row = 17
        FYAZ.Axfyazdir.Text = "D2"
        FYAZ.Axfyazdir.Row = 18
        FYAZ.Axfyazdir.Text = "D3"
        FYAZ.Axfyazdir.Row = 19
        FYAZ.Axfyazdir.Text = "D4"
        FYAZ.Axfyazdir.Row = 20
        FYAZ.Axfyazdir.Text = "D5"
        FYAZ.Axfyazdir.Row = 21
        FYAZ.Axfyazdir.Text = "D6"
        FYAZ.Axfyazdir.Row = 22
        FYAZ.Axfyazdir.Text = "D7"
        FYAZ.Axfyazdir.Row = 23
        FYAZ.Axfyazdir.Text = "D8"
        FYAZ.Axfyazdir.Row = 24
        FYAZ.Axfyazdir.Text = "D9"
        FYAZ.Axfyazdir.Row = 25
        FYAZ.Axfyazdir.Text = "JB1"
        FYAZ.Axfyazdir.Row = 26
        FYAZ.Axfyazdir.Text = "JB2"
        FYAZ.Axfyazdir.Row = 27
        FYAZ.Axfyazdir.Text = "JB3"
        FYAZ.Axfyazdir.Row = 28
        FYAZ.Axfyazdir.Text = "JB4"
        FYAZ.Axfyazdir.Row = 29
        FYAZ.Axfyazdir.Text = "JB5"
        FYAZ.Axfyazdir.Row = 30
        FYAZ.Axfyazdir.Text = "JB6"
        FYAZ.Axfyazdir.Row = 31
        FYAZ.Axfyazdir.Text = "JB7"
        FYAZ.Axfyazdir.Row = 32
        FYAZ.Axfyazdir.Text = "JB8"
        FYAZ.Axfyazdir.Row = 33
        FYAZ.Axfyazdir.Text = "JB9"
        FYAZ.Axfyazdir.Row = 34
        FYAZ.Axfyazdir.Text = "KT419 "
        FYAZ.Axfyazdir.Row = 35
        FYAZ.Axfyazdir.Text = "KT422"
        FYAZ.Axfyazdir.Row = 36
        FYAZ.Axfyazdir.Text = "KT435"
        FYAZ.Axfyazdir.Row = 37
        FYAZ.Axfyazdir.Text = "KT436"
        FYAZ.Axfyazdir.Row = 38
        FYAZ.Axfyazdir.Text = "KT437"
        FYAZ.Axfyazdir.Row = 39
        FYAZ.Axfyazdir.Text = "KT407"
        FYAZ.Axfyazdir.Row = 40
        FYAZ.Axfyazdir.Text = "KT408"
        FYAZ.Axfyazdir.Row = 41
        FYAZ.Axfyazdir.Text = "KT418"
        FYAZ.Axfyazdir.Row = 42
        FYAZ.Axfyazdir.Text = "KT423"
        FYAZ.Axfyazdir.Row = 43
        FYAZ.Axfyazdir.Text = "KT431"

        Dim urunkodu As String
        Dim urunadi As String
        Dim i As Integer
        Dim satir As Integer
        ' Both grids are set to the same row. Each value is then read from a source column and
        ' written to a report column: source 29 goes to report 5, and source 30 goes to report 4.
        For satir = 1 To 43
            FTNKDETAY.Axf.Row = satir
            FYAZ.Axfyazdir.Row = satir


            FTNKDETAY.Axf.Col = 29
            FYAZ.Axfyazdir.Col = 5
            FYAZ.Axfyazdir.Text = FTNKDETAY.Axf.Text


            FTNKDETAY.Axf.Col = 30
            FYAZ.Axfyazdir.Col = 4
            FYAZ.Axfyazdir.Text = FTNKDETAY.Axf.Text

            FTNKDETAY.Axf.Col = 31
            FYAZ.Axfyazdir.Col = 1
            ' A state code other than "0", "1" or "2" leaves column 1 unwritten for that row.
            If FTNKDETAY.Axf.Text = "0" Then
                FYAZ.Axfyazdir.Text = "Dolumda"
            End If
            If FTNKDETAY.Axf.Text = "1" Then
                FYAZ.Axfyazdir.Text = "Üretimde"
            End If
            If FTNKDETAY.Axf.Text = "2" Then
                FYAZ.Axfyazdir.Text = "Boş"
            End If

            FTNKDETAY.Axf.Col = 6
            urunkodu = FTNKDETAY.Axf.Text
            urunadi = ""
            ' The product text is cut at the first "-" and then split at the first space. "AB12
            ' Motor Oil-5" becomes code "AB12" and name "Motor Oil". With no space, the whole text
            ' is the code and the name is empty. For "Tank Boş", neither column 2 nor column 3 is
            ' written.
            If urunkodu <> "Tank Boş" Then
                For i = 1 To urunkodu.Length
                    If Mid(urunkodu, i, 1) = "-" Then
                        urunkodu = Mid(urunkodu, 1, i - 1)
                        Exit For
                    End If
                Next
                For i = 1 To urunkodu.Length
                    If Mid(urunkodu, i, 1) = " " Then
                        urunadi = Mid(urunkodu, i + 1)
                        urunkodu = Mid(urunkodu, 1, i - 1)
                        Exit For
                    End If
                Next

                FYAZ.Axfyazdir.Col = 2
                FYAZ.Axfyazdir.Text = urunadi
                FYAZ.Axfyazdir.Col = 3
                FYAZ.Axfyazdir.Text = urunkodu
            End If
        Next


    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Sets the TextBox24 flag to "1" on every tick; nothing in this class resets it.
        FTNKDETAY.TextBox24.Text = "1"

    End Sub

    ''' <summary>
    ''' Once a second: takes the process values the PLC sent over AxMSComm1, runs the alarm scan,
    ''' shows the tank markers and the alarm/warning icons, and answers the icons' requests. The
    ''' PLC sends one line per reading: the values of var_1, var_2, ... in order, each followed by
    ''' ";". The newest complete line gives the values; with none, they stay as they are, and until
    ''' the first one has come no scan runs. With no port set, or no device there, no values arrive
    ''' and the next tick tries the port again. A new alarm row (the flag TextBox21) refreshes the
    ''' visible copy of Aktif Alarmlar.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' These are Static so the unfinished tail of the serial stream carries over between ticks,
        ' and degergeldi stays True once any complete line has arrived.
        Static gelen As String = ""
        Static degergeldi As Boolean
        Dim satirlar() As String
        Dim degerler() As String
        Dim k As Integer
        Dim lmb As Integer

        ' The open is tried only when a port name is set; a failure is swallowed so that a later
        ' tick can try again.
        If Not AxMSComm1.PortOpen And AxMSComm1.CommPort <> "" Then
            Try
                AxMSComm1.PortOpen = True
            Catch ex As Exception
            End Try
        End If
        If AxMSComm1.PortOpen Then gelen = gelen & AxMSComm1.Input
        ' The last piece is the line still arriving.
        satirlar = Split(gelen, vbLf)
        ' For gelen "1;2;\n3;4;\n5", Split gives three pieces. "5" is kept for the next tick and
        ' "3;4;" becomes the newest complete line. With no vbLf there is a single piece, so no
        ' values are taken.
        gelen = satirlar(UBound(satirlar))
        ' Form3 offers var_1 to var_1000: each has a value, "0" until the PLC sends one.
        lstvardeger.BeginUpdate()
        ' Padding the list to 1000 items first means item k, which holds var_(k+1), exists before
        ' the loop below writes to it.
        Do While lstvardeger.Items.Count < 1000
            lstvardeger.Items.Add("0")
        Loop
        If UBound(satirlar) > 0 Then
            degergeldi = True
            ' Removing vbCr lets CR-LF line endings work. The trailing ";" leaves an empty last
            ' piece, which the loop skips: "3;4;" splits into "3", "4" and "" and fills items 0
            ' and 1. Items past the sent values keep their old text.
            degerler = Split(Replace(satirlar(UBound(satirlar) - 1), vbCr, ""), ";")
            For k = 0 To UBound(degerler) - 1
                lstvardeger.Items(k) = degerler(k)
            Next
        End If
        lstvardeger.EndUpdate()

        ' A rule deleted since the last call can leave the scan past the end of the list.
        If alarm_sayacı >= lstvar.Items.Count Then alarm_sayacı = 0
        ' The scan needs at least one rule in lstvar and at least one complete line of values.
        If lstvar.Items.Count > 0 And degergeldi Then alarm_sınama()
        If FTNKDETAY.TextBox21.Text = "1" Then
            FAKT.flxkopyala()
            ' The flag is cleared after the copy, so the copy runs again only when a new alarm row
            ' sets it.
            FTNKDETAY.TextBox21.Text = "0"
        End If
        alarm_ikaz_tespit(0)
        lmb = lamba()
        ' lamba returns a code: 1 shows only PictureBox82, 2 shows only PictureBox81, 3 shows
        ' both, and any other value hides both.
        FTNKDETAY.PictureBox82.Visible = (lmb = 1 Or lmb = 3)
        FTNKDETAY.PictureBox81.Visible = (lmb = 2 Or lmb = 3)

        ' The flag goes back first: the messages are modal and the timer keeps ticking.
        If FTNKDETAY.TextBox22.Text = "alarmları getir" Then
            FTNKDETAY.TextBox22.Text = "0"
            alarmları_getir()
        End If
        If FTNKDETAY.TextBox22.Text = "ikazları getir" Then
            FTNKDETAY.TextBox22.Text = "0"
            ikazları_getir()
        End If
    End Sub


End Class
