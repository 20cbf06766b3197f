' Prints a one-page report of the cells held in the Axfyazdir control. The report has a header
' with today's date and time, a gray frame, and 44 rows of six columns. Button1 creates a
' PrintDocument, attaches printtext as its PrintPage handler and starts printing. Any error is
' shown in a message box. The Resize handler keeps Button1 centred across the form.
Imports System.Drawing.Printing
Partial Public Class yazdir
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Draws the whole page in one call. x is the font size: 14 for the date line and row 0, then 8
    ''' for every later row. y1 is the row's vertical position.
    ''' </summary>
    Private Sub printtext(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim l, x, y1 As Integer
        Dim grayPen As New Pen(Color.Gray)
        y1 = 110
        x = 14
        ' Picks the Turkish month name from Today.Month. The twelve cases draw the same text at
        ' (60, 76) and differ only in the month name. TimeString gives the current time.
        Select Case Today.Month
            Case 1
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Ocak " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 2
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Şubat " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 3
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Mart " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 4
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Nisan " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 5
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Mayıs " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 6
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Haziran " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 7
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Temmuz " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 8
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Ağustos " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 9
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Eylül " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 10
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Ekim " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 11
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Kasım " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)

            Case 12
                ev.Graphics.DrawString("Tarih: " + CStr(Today.Day) + " Aralık " + CStr(Today.Year) + "  Saat: " + TimeString, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, 76)
        End Select

        ' Draws the frame's top edge at y 104 and its side edges from x 55 and x 755 down to y
        ' 1088.
        ev.Graphics.DrawLine(grayPen, 55, 104, 755, 104)
        ev.Graphics.DrawLine(grayPen, 55, 104, 55, 1088)
        ev.Graphics.DrawLine(grayPen, 755, 104, 755, 1088)
        ' Row 0 keeps the initial y1 of 110 and font 14. For l from 1, y1 = 125 + l * 22, so row 1
        ' is at 147 and row 43 is at 1071.
        For l = 0 To 43
            If l <> 0 Then
                x = 8
                y1 = 125 + l * 22
            End If
            ' Row and Col together select the cell that Text then reads, so both are set before
            ' each read.
            Axfyazdir.Row = l

            ' The six columns start at x 60, 155, 295, 455, 565 and 665 inside the 55 to 755
            ' frame.
            Axfyazdir.Col = 0
            ev.Graphics.DrawString(Axfyazdir.Text, New Font("arial", x, FontStyle.Regular), Brushes.Black, 60, y1)

            Axfyazdir.Col = 1
            ev.Graphics.DrawString(Axfyazdir.Text, New Font("arial", x, FontStyle.Regular), Brushes.Black, 155, y1)

            Axfyazdir.Col = 2
            ev.Graphics.DrawString(Axfyazdir.Text, New Font("arial", x, FontStyle.Regular), Brushes.Black, 295, y1)

            Axfyazdir.Col = 3
            ev.Graphics.DrawString(Axfyazdir.Text, New Font("arial", x, FontStyle.Regular), Brushes.Black, 455, y1)

            Axfyazdir.Col = 4
            ev.Graphics.DrawString(Axfyazdir.Text, New Font("arial", x, FontStyle.Regular), Brushes.Black, 565, y1)

            Axfyazdir.Col = 5
            ev.Graphics.DrawString(Axfyazdir.Text, New Font("arial", x, FontStyle.Regular), Brushes.Black, 665, y1)

            ' The larger header row is underlined 30 units below its text, at y 140. Other rows
            ' are underlined 16 below, so the last row's line falls at 1087.
            If l = 0 Then
                ev.Graphics.DrawLine(grayPen, 55, y1 + 30, 755, y1 + 30)
            Else
                ev.Graphics.DrawLine(grayPen, 55, y1 + 16, 755, y1 + 16)
            End If
        Next
        ' Only one page is printed, so rows beyond 43 never appear.
        ev.HasMorePages = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A new PrintDocument is built on each click. The handler must be attached before Print,
        ' because Print raises PrintPage.
        Dim pr As New System.Drawing.Printing.PrintDocument
        Try
            AddHandler pr.PrintPage, AddressOf printtext
            pr.Print()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub yazdir_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Centres the button horizontally. For example, a form 800 wide and a button 100 wide give
        ' x = 400 - 50 = 350, and Y stays the same.
        Button1.Location = New Point(Size.Width / 2 - Button1.Size.Width / 2, Button1.Location.Y)
    End Sub
End Class
