''' <summary>
''' Shows past alarm records in the axfeski grid. On load, it writes the column headers and sizes
''' the grid. It then reads each semicolon-separated line of a text file into the row that the line
''' names. Finally it colors each row by the text in its last column. Closing the form creates and
''' shows a new instance as an MDI child of F1.
''' </summary>
Public Class eski_alm
    Private Sub flexbaslik()
        axfeski.Row = 0
        axfeski.Col = 0
        axfeski.Text = "SIRA NO"
        axfeski.Col = 1
        axfeski.Text = "AÇIKLAMA"
        axfeski.Col = 2
        axfeski.Text = "DEĞER"
        axfeski.Col = 3
        axfeski.Text = "GELİŞ TARİHİ"
        axfeski.Col = 4
        axfeski.Text = "GELİŞ SAATİ"
        axfeski.Col = 5
        axfeski.Text = "DEĞER"
        axfeski.Col = 6
        axfeski.Text = "GİDİŞ TARİH"
        axfeski.Col = 7
        axfeski.Text = "GİDİŞ SAAT"
        axfeski.Col = 8
        axfeski.Text = "BİRİM"
        axfeski.Col = 9
        axfeski.Text = "TİP"
    End Sub
    ''' <summary>
    ''' Splits one file line on semicolons; for example "5;X;1;" puts "5" in column 0 of row 5, "X"
    ''' in column 1 and "1" in column 2.
    ''' </summary>
    Private Sub flxhucredoldur(ByVal satir As String)

        Dim basi, sonu, i, j As Integer
        Dim alfa As String
        sonu = satir.Length

        ' A field is written only when its closing ";" is reached. Text after the tenth semicolon,
        ' or after a final unterminated field, is dropped, and an empty line writes nothing.
        For i = 1 To sonu
            alfa = Mid$(satir, i, 1)
            If alfa = ";" Then j = j + 1
            If alfa = ";" And j = 1 Then
                axfeski.Col = 0
                ' The first field chooses the row. Val gives 0 for a non-numeric field, which
                ' targets row 0, the header row.
                axfeski.Row = CInt(Val(Mid(satir, 1, i - 1)))
                axfeski.Text = Mid(satir, 1, i - 1)
                basi = i
            End If
            If alfa = ";" And j = 2 Then
                axfeski.Col = 1
                ' basi holds the position of the previous semicolon, so this Mid takes the
                ' characters strictly between the two separators.
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 3 Then
                axfeski.Col = 2
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 4 Then
                axfeski.Col = 3
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 5 Then
                axfeski.Col = 4
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 6 Then
                axfeski.Col = 5
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 7 Then
                axfeski.Col = 6
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 8 Then
                axfeski.Col = 7
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 9 Then
                axfeski.Col = 8
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
            If alfa = ";" And j = 10 Then
                axfeski.Col = 9
                axfeski.Text = Mid(satir, basi + 1, i - basi - 1)
                basi = i
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works on the grid of the form held in FESKİ, not necessarily this instance.
    ''' </summary>
    Friend Sub eskiaxfrenklendir()
        Dim satirno, kolonno As Integer
        satirno = 1

        FESKİ.axfeski.Col = 9
        FESKİ.axfeski.Row = satirno

        ' Stops at the first row whose TİP cell is empty, so rows after a gap stay uncolored.
        While FESKİ.axfeski.Text <> "" And satirno < 1000

            ' Only an exact "ALARM" gives red with white text; any other value gives yellow with
            ' black.
            If FESKİ.axfeski.Text = "ALARM" Then

                For kolonno = 0 To 9
                    FESKİ.axfeski.Col = kolonno
                    FESKİ.axfeski.CellBackColor = Color.Red
                    FESKİ.axfeski.CellForeColor = Color.White
                Next kolonno
            Else
                For kolonno = 0 To 9
                    FESKİ.axfeski.Col = kolonno
                    FESKİ.axfeski.CellBackColor = Color.Yellow
                    FESKİ.axfeski.CellForeColor = Color.Black
                Next kolonno
            End If

            satirno = satirno + 1

            ' Leaves before Row is set to 1000, so row 999 is the last one colored.
            If satirno >= 1000 Then Exit Sub

            FESKİ.axfeski.Col = 9
            FESKİ.axfeski.Row = satirno

        End While

    End Sub
    Private Sub eskiaxfdoldur()

        Dim dosyayolu, dosyaadi As String
        dosyayolu = "c:\scada\alarm"
        dosyaadi = dosyayolu & "\eski.txt"
        If System.IO.File.Exists(dosyaadi) Then
            ' File number 1 is opened and closed inside this method. If the file is missing, the
            ' grid keeps only its headers.
            FileOpen(1, dosyaadi, OpenMode.Input)
            While Not EOF(1)
                flxhucredoldur(LineInput(1))
            End While
            FileClose(1)
        End If
    End Sub
    Private Sub eski_alm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        flexbaslik()
        axfeski.Col = 1
        axfeski.ColWidth(1) = 5300
        axfeski.RowHeightMin = 600
        ' Coloring must follow filling, because it reads column 9 written by flxhucredoldur.
        eskiaxfdoldur()
        eskiaxfrenklendir()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shrinking to the header row and growing back to 1000 empties every data row.
        axfeski.Rows = 1
        axfeski.Rows = 1000
        F1.eskialmkaydet()
    End Sub

    Private Sub eski_alm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Replaces FESKİ with a fresh form, so the closed form reopens with reloaded data.
        FESKİ = New eski_alm
        FESKİ.MdiParent = F1
        FESKİ.Show()
    End Sub

    Private Sub eski_alm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Dim x As Integer
        x = Button1.Top
        ' Keeps the button's Top and centers it horizontally; for example, width 800 and button
        ' 100 gives x 350.
        Button1.Location = New Point(CInt(Size.Width / 2 - Button1.Size.Width / 2), x)
    End Sub
End Class
