' Shows or hides tank and sample markers, and copies the tank detail grid into a separate mixing
' window. alarm_ikaz_tespit reads the first column of FAKT's axfaktif grid, notes which tank and
' sample codes appear there, and sets the matching picture boxes on FTNKDETAY visible or hidden.
' karıştır opens or reuses the karıştırma MDI child of F1 and copies FTNKDETAY's axfkr grid into
' it cell by cell, colouring some cells. The tnkkydeden timer and the form's Closing handler both
' save FTNKDETAY through flxkaydet; Closing then makes three further calls in a fixed order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds every marker from scratch on each call. It first gathers one 0/1 flag per code from
    ''' the grid, then writes each flag to its picture box, so a code that has left the grid hides
    ''' its marker on the next call.
    ''' </summary>
    Friend Sub alarm_ikaz_tespit(ByVal tnk_no As Integer)

        Dim satirsay, tnk1, tnk2, tnk3, tnk4, tnk5, tnk6, tnk7, tnk9, tnk10, tnk11, tnk12, tnk13, tnk14 As Integer
        Dim tnk15, tnk16 As Integer
        Dim tnkd1, tnkd2, tnkd3, tnkd4, tnkd5, tnkd6, tnkd7, tnkd8, tnkd9 As Integer
        Dim tnkjb1, tnkjb2, tnkjb3, tnkjb4, tnkjb5, tnkjb6, tnkjb7, tnkjb8, tnkjb9 As Integer
        Dim numune419, numune422, numune435, numune436, numune437, numune407, numune408, numune418, numune423, numune431 As Integer
        ' All flags start at 0, so any code not found in a single row of the scan leaves its
        ' marker hidden.
        tnk1 = 0
        tnk2 = 0
        tnk3 = 0
        tnk4 = 0
        tnk5 = 0
        tnk6 = 0
        tnk7 = 0
        tnk9 = 0
        tnk10 = 0
        tnk11 = 0
        tnk12 = 0
        tnk13 = 0
        tnk14 = 0
        tnk15 = 0
        tnk16 = 0
        tnkd1 = 0
        tnkd2 = 0
        tnkd3 = 0
        tnkd4 = 0
        tnkd5 = 0
        tnkd6 = 0
        tnkd7 = 0
        tnkd8 = 0
        tnkd9 = 0
        tnkjb1 = 0
        tnkjb2 = 0
        tnkjb3 = 0
        tnkjb4 = 0
        tnkjb5 = 0
        tnkjb6 = 0
        tnkjb7 = 0
        tnkjb8 = 0
        tnkjb9 = 0
        numune419 = 0
        numune422 = 0
        numune435 = 0
        numune436 = 0
        numune437 = 0
        numune407 = 0
        numune408 = 0
        numune418 = 0
        numune423 = 0
        numune431 = 0
        ' The With block only shortens the .PictureBoxNN references further down; the scan itself
        ' reads FAKT's grid, not FTNKDETAY.
        With FTNKDETAY
            satirsay = 1
            ' Reads at most rows 1 to 1000 of column 1. Row 0 is never read.
            Do While satirsay <= 1000

                FAKT.axfaktif.Col = 1
                FAKT.axfaktif.Row = satirsay
                ' The first empty cell ends the scan, so codes listed below a blank row are not
                ' seen.
                If FAKT.axfaktif.Text = "" Then Exit Do
                ' The trailing space in "B1 " keeps longer codes apart. For "B10 ..." the first
                ' three characters are "B10", which fails this test and matches the "B10" test
                ' below instead.
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B1 " Then tnk1 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B2 " Then tnk9 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B3 " Then tnk10 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B4 " Then tnk11 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B5 " Then tnk12 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B6 " Then tnk13 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B7 " Then tnk14 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B8 " Then tnk15 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B9 " Then tnk16 = 1
                ' "B10" through "B16" set tnk2 through tnk7, not tnk10 onward, and there is no
                ' test for "B13". A row whose first three characters are "B13" sets no flag.
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B10" Then tnk2 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B11" Then tnk3 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B12" Then tnk4 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B14" Then tnk5 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B15" Then tnk6 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "B16" Then tnk7 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D1 " Then tnkd1 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D2 " Then tnkd2 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D3 " Then tnkd3 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D4 " Then tnkd4 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D5 " Then tnkd5 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D6 " Then tnkd6 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D7 " Then tnkd7 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D8 " Then tnkd8 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "D9 " Then tnkd9 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB1" Then tnkjb1 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB2" Then tnkjb2 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB3" Then tnkjb3 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB4" Then tnkjb4 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB5" Then tnkjb5 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB6" Then tnkjb6 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB7" Then tnkjb7 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB8" Then tnkjb8 = 1
                If Mid(FAKT.axfaktif.Text, 1, 3) = "JB9" Then tnkjb9 = 1
                ' Sample codes are compared on five characters, so "KT4190" still matches "KT419".
                ' A row can match at most one test, because no code here is a prefix of another
                ' once the trailing spaces are counted.
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT419" Then numune419 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT422" Then numune422 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT435" Then numune435 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT436" Then numune436 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT437" Then numune437 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT407" Then numune407 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT408" Then numune408 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT418" Then numune418 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT423" Then numune423 = 1
                If Mid(FAKT.axfaktif.Text, 1, 5) = "KT431" Then numune431 = 1
                satirsay = satirsay + 1
            Loop
            ' Flags map to picture boxes in a fixed order. B1 uses PictureBox80 and B2–B9 use
            ' 83–90, so 81 and 82 are skipped. B10–B16 use 91–96, D1–D9 use 97–105 and JB1–JB9 use
            ' 106–114.
            If tnk1 = 1 Then .PictureBox80.Visible = True Else .PictureBox80.Visible = False
            If tnk9 = 1 Then .PictureBox83.Visible = True Else .PictureBox83.Visible = False
            If tnk10 = 1 Then .PictureBox84.Visible = True Else .PictureBox84.Visible = False
            If tnk11 = 1 Then .PictureBox85.Visible = True Else .PictureBox85.Visible = False
            If tnk12 = 1 Then .PictureBox86.Visible = True Else .PictureBox86.Visible = False
            If tnk13 = 1 Then .PictureBox87.Visible = True Else .PictureBox87.Visible = False
            If tnk14 = 1 Then .PictureBox88.Visible = True Else .PictureBox88.Visible = False
            If tnk15 = 1 Then .PictureBox89.Visible = True Else .PictureBox89.Visible = False
            If tnk16 = 1 Then .PictureBox90.Visible = True Else .PictureBox90.Visible = False

            If tnk2 = 1 Then .PictureBox91.Visible = True Else .PictureBox91.Visible = False
            If tnk3 = 1 Then .PictureBox92.Visible = True Else .PictureBox92.Visible = False
            If tnk4 = 1 Then .PictureBox93.Visible = True Else .PictureBox93.Visible = False
            If tnk5 = 1 Then .PictureBox94.Visible = True Else .PictureBox94.Visible = False
            If tnk6 = 1 Then .PictureBox95.Visible = True Else .PictureBox95.Visible = False
            If tnk7 = 1 Then .PictureBox96.Visible = True Else .PictureBox96.Visible = False
            If tnkd1 = 1 Then .PictureBox97.Visible = True Else .PictureBox97.Visible = False
            If tnkd2 = 1 Then .PictureBox98.Visible = True Else .PictureBox98.Visible = False
            If tnkd3 = 1 Then .PictureBox99.Visible = True Else .PictureBox99.Visible = False
            If tnkd4 = 1 Then .PictureBox100.Visible = True Else .PictureBox100.Visible = False
            If tnkd5 = 1 Then .PictureBox101.Visible = True Else .PictureBox101.Visible = False
            If tnkd6 = 1 Then .PictureBox102.Visible = True Else .PictureBox102.Visible = False
            If tnkd7 = 1 Then .PictureBox103.Visible = True Else .PictureBox103.Visible = False
            If tnkd8 = 1 Then .PictureBox104.Visible = True Else .PictureBox104.Visible = False
            If tnkd9 = 1 Then .PictureBox105.Visible = True Else .PictureBox105.Visible = False

            If tnkjb1 = 1 Then .PictureBox106.Visible = True Else .PictureBox106.Visible = False
            If tnkjb2 = 1 Then .PictureBox107.Visible = True Else .PictureBox107.Visible = False
            If tnkjb3 = 1 Then .PictureBox108.Visible = True Else .PictureBox108.Visible = False
            If tnkjb4 = 1 Then .PictureBox109.Visible = True Else .PictureBox109.Visible = False
            If tnkjb5 = 1 Then .PictureBox110.Visible = True Else .PictureBox110.Visible = False
            If tnkjb6 = 1 Then .PictureBox111.Visible = True Else .PictureBox111.Visible = False
            If tnkjb7 = 1 Then .PictureBox112.Visible = True Else .PictureBox112.Visible = False
            If tnkjb8 = 1 Then .PictureBox113.Visible = True Else .PictureBox113.Visible = False
            If tnkjb9 = 1 Then .PictureBox114.Visible = True Else .PictureBox114.Visible = False

            ' The KT sample flags drive PictureBox133 to PictureBox142, in the order the tests are
            ' written, not in numeric code order. KT407 therefore uses PictureBox138.
            If numune419 = 1 Then .PictureBox133.Visible = True Else .PictureBox133.Visible = False
            If numune422 = 1 Then .PictureBox134.Visible = True Else .PictureBox134.Visible = False
            If numune435 = 1 Then .PictureBox135.Visible = True Else .PictureBox135.Visible = False
            If numune436 = 1 Then .PictureBox136.Visible = True Else .PictureBox136.Visible = False
            If numune437 = 1 Then .PictureBox137.Visible = True Else .PictureBox137.Visible = False
            If numune407 = 1 Then .PictureBox138.Visible = True Else .PictureBox138.Visible = False
            If numune408 = 1 Then .PictureBox139.Visible = True Else .PictureBox139.Visible = False
            If numune418 = 1 Then .PictureBox140.Visible = True Else .PictureBox140.Visible = False
            If numune423 = 1 Then .PictureBox141.Visible = True Else .PictureBox141.Visible = False
            If numune431 = 1 Then .PictureBox142.Visible = True Else .PictureBox142.Visible = False

        End With

    End Sub

    ''' <summary>
    ''' Saves once and then turns itself off. Each time the timer is enabled elsewhere, it produces
    ''' exactly one save after its interval.
    ''' </summary>
    Private Sub tnkkydeden_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tnkkydeden.Tick
        FTNKDETAY.flxkaydet()
        tnkkydeden.Enabled = False
    End Sub

    ''' <summary>
    ''' The grid save runs first, before the other three calls. Nothing here sets e.Cancel, so the
    ''' close is never stopped.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        FTNKDETAY.flxkaydet()
        eskileryoksagoruntule()
        eskialmkaydet()
        karışkaydet()
    End Sub
    ''' <summary>
    ''' Opens the karıştırma window as an MDI child of F1. It then refills its grid from
    ''' FTNKDETAY.axfkr on every call, so the copy shows the source grid as it is at the moment of
    ''' the call.
    ''' </summary>
    Private Sub karıştır()
        ' A fresh form is created when there is none yet or the previous one has been disposed. A
        ' live form is kept as it is and only brought to the front below.
        If IsNothing(fkarıştırma) = False Then
            If fkarıştırma.IsDisposed = True Then
                fkarıştırma = New karıştırma
                fkarıştırma.MdiParent = F1
                fkarıştırma.WindowState = FormWindowState.Normal
                fkarıştırma.Show()
            End If
        Else
            fkarıştırma = New karıştırma
            fkarıştırma.MdiParent = F1
            fkarıştırma.WindowState = FormWindowState.Normal
            fkarıştırma.Show()
        End If
        ' After the branches above, fkarıştırma should be a live form. These message boxes only
        ' report if it is not, and execution still goes on to BringToFront.
        If IsNothing(fkarıştırma) Then MessageBox.Show("Is Nothing")
        If fkarıştırma.IsDisposed Then MessageBox.Show("Is Disposed")
        fkarıştırma.BringToFront()
        With fkarıştırma
            ' The grid is cleared before the widths are set and the cells are copied. The inline
            ' notes give the meaning of columns 0 to 8.
            fkarıştırma.axfkr.Clear()
            fkarıştırma.axfkr.ColWidth(0) = 1000 'NUMUNE/TNK NO
            fkarıştırma.axfkr.ColWidth(1) = 5000 'MALZEME ADI
            fkarıştırma.axfkr.ColWidth(2) = 1200 'ALIŞ TARİHİ 
            fkarıştırma.axfkr.ColWidth(3) = 1100 'ALIŞ LOTU (STOK SAYISI)
            fkarıştırma.axfkr.ColWidth(4) = 1200 'ALIŞ MİKTARI (STOK MİKTARI)
            fkarıştırma.axfkr.ColWidth(5) = 1100 'KULLANIM TARİHİ 
            fkarıştırma.axfkr.ColWidth(6) = 1200 'TANK STOK MİKTARI
            fkarıştırma.axfkr.ColWidth(7) = 1500 'TANK İÇİNDEKİ SON ALIŞ LOTLARI
            fkarıştırma.axfkr.ColWidth(8) = 750 'LAB SONUCU               
        End With
        Dim satirsay, kolonsay As Integer

        satirsay = 0
        ' Copies a fixed block of rows 0 to 100 and columns 0 to 8, however much of the source is
        ' filled, so empty source cells arrive as empty text.
        Do While satirsay <= 100

            ' Both grids get the same Row here and the same Col in the inner loop. Text and
            ' CellBackColor then address the same cell in each grid.
            FTNKDETAY.axfkr.Row = satirsay
            fkarıştırma.axfkr.Row = satirsay
            kolonsay = 0

            Do While kolonsay <= 8

                FTNKDETAY.axfkr.Col = kolonsay
                fkarıştırma.axfkr.Col = kolonsay
                ' The colour checks below read the text just copied into the target, so they test
                ' the source value.
                fkarıştırma.axfkr.Text = FTNKDETAY.axfkr.Text

                ' A column-5 value whose first character is a minus sign is coloured yellow. For
                ' example, "-3" is coloured and "3" is not.
                If kolonsay = 5 And Mid(fkarıştırma.axfkr.Text, 1, 1) = "-" Then fkarıştırma.axfkr.CellBackColor = Color.Yellow
                ' In column 7, every non-empty data cell turns light green. Row 0 is left
                ' uncoloured because of the satirsay > 0 test.
                If kolonsay = 7 And satirsay > 0 And fkarıştırma.axfkr.Text <> "" Then fkarıştırma.axfkr.CellBackColor = Color.LightGreen

                kolonsay = kolonsay + 1
            Loop

            satirsay = satirsay + 1

        Loop

    End Sub

End Class
