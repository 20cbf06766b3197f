' Shows alarm records read from two semicolon-separated text files in grids: aktif.txt fills
' Axfaktif columns 0-5 and appends fields 7-10 to four list boxes, and yeni.txt fills axf columns
' 0-11. Loading runs in order: headers, the aktif.txt rows, then colouring from lst2, then the
' yeni.txt rows. The lists are index-aligned with grid rows 1 onward, so row colour depends on
' file order. lstkaydir shifts all four lists down together, and closing the form opens a fresh
' instance.
Partial Public Class aktif_alarmlar
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Axfaktif and axfaktifkopya get matching row heights but slightly different column
        ' widths, set before any cell text is written.
        Axfaktif.RowHeightMin = 600
        Axfaktif.ColWidth(1) = 7120
        Axfaktif.ColWidth(2) = 1520
        Axfaktif.ColWidth(3) = 1520
        Axfaktif.ColWidth(4) = 1520
        Axfaktif.ColWidth(5) = 1520
        axfaktifkopya.RowHeightMin = 600
        axfaktifkopya.ColWidth(1) = 7300
        axfaktifkopya.ColWidth(2) = 1400
        axfaktifkopya.ColWidth(3) = 1400
        axfaktifkopya.ColWidth(4) = 1400
        axfaktifkopya.ColWidth(5) = 1400
        flexbaslik()
        axfaktifesatirkoy()
        kopyafalolasatirkoy()
        Axfaktif.Col = 0
    End Sub
    Friend Sub flxkopyala()
        Dim satir, kol As Integer
        Dim metin, renkharfi As String
        Dim renk As Color

        ' Copies cell by cell by moving the current Row and Col of both grids together, because
        ' text and colour are read and written through the current cell.
        For satir = 0 To Axfaktif.Rows - 1
            Axfaktif.Row = satir
            axfaktifkopya.Row = satir
            For kol = 0 To Axfaktif.Cols - 1
                Axfaktif.Col = kol
                axfaktifkopya.Col = kol
                metin = Axfaktif.Text
                renk = Axfaktif.CellBackColor
                ' Color.ToString gives "Color [Yellow]" for named colours, and "Color [" is seven
                ' characters, so character 8 is the first letter of the name: "Y" for Yellow, "R"
                ' for Red. Other named colours and ARGB colours give other letters and copy no
                ' colour.
                renkharfi = Mid(renk.ToString, 8, 1)
                ' The first row whose column 0 is empty ends the copy. The row count is resized
                ' there, and any rows after it are not copied.
                If kol = 0 And metin = "" Then
                    axfaktifkopya.Rows = Axfaktif.Row
                    axfaktifkopya.Rows = 0 + 1001
                    Exit Sub
                Else
                    axfaktifkopya.Text = metin
                    If renkharfi = "Y" Then
                        axfaktifkopya.CellBackColor = Color.Yellow
                        axfaktifkopya.CellForeColor = Color.Black
                    End If
                    If renkharfi = "R" Then
                        axfaktifkopya.CellBackColor = Color.Red
                        axfaktifkopya.CellForeColor = Color.White
                    End If

                End If


            Next kol
        Next satir
    End Sub
    ''' <summary>
    ''' Splits one yeni.txt line on ";" into axf columns 0-11. A field is stored only when a ";"
    ''' follows it, so text after the last ";" is dropped and at most twelve fields are used.
    ''' </summary>
    Private Sub kopyafalolhucredoldur(ByVal satir As String)
        Dim strchr As String
        Dim i, sayac, ilk As Integer
        For i = 1 To satir.Length

            strchr = Mid(satir, i, 1)
            If strchr = ";" Then
                sayac = sayac + 1
            End If
            ' The first field picks the target row through Val and is also written into column 0.
            ' For "3;A;5;" the text "3" goes to row 3 col 0, "A" to col 1 and "5" to col 2. A
            ' non-numeric first field gives Val 0, so the header row is written.
            If strchr = ";" And sayac = 1 Then
                axf.Col = 0
                axf.Row = CInt(Val(Mid(satir, 1, i - 1)))
                axf.Text = Mid(satir, 1, i - 1)
                ilk = i
            End If
            ' Each later ";" takes the text between the previous separator at ilk and this one, so
            ' "A;;B;" yields an empty field between them.
            If strchr = ";" And sayac = 2 Then
                axf.Col = 1
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 3 Then
                axf.Col = 2
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 4 Then
                axf.Col = 3
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 5 Then
                axf.Col = 4
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 6 Then
                axf.Col = 5
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 7 Then
                axf.Col = 6
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 8 Then
                axf.Col = 7
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 9 Then
                axf.Col = 8
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 10 Then
                axf.Col = 9
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 11 Then
                axf.Col = 10
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 12 Then
                axf.Col = 11
                axf.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Clears axf first, so it holds only yeni.txt. If the file is missing, axf is left as it was.
    ''' </summary>
    Friend Sub kopyafalolasatirkoy()
        Dim dosyayolu, dosya As String
        dosyayolu = "c:\scada\alarm"
        dosya = dosyayolu & "\yeni.txt"
        If IO.File.Exists(dosya) Then
            ' Both loaders use file number 1. They run one after another from Load, and Finally
            ' closes the number even if a line fails to parse.
            FileOpen(1, dosya, OpenMode.Input)
            Try
                axf.Clear()
                While Not EOF(1) 'satirlar okunuyor
                    kopyafalolhucredoldur(LineInput(1))
                End While
            Finally
                FileClose(1)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same split as for yeni.txt, but only fields 1-6 go into Axfaktif columns 0-5. Fields 7-10
    ''' are appended to lst, lst2, lst3 and lst4 in file order, not at the row given by field 1.
    ''' </summary>
    Private Sub flxhucredoldur(ByVal satir As String)
        Dim strchr As String
        Dim i, sayac, ilk As Integer
        For i = 1 To satir.Length

            strchr = Mid(satir, i, 1)
            If strchr = ";" Then
                sayac = sayac + 1
            End If
            If strchr = ";" And sayac = 1 Then
                Axfaktif.Col = 0
                Axfaktif.Row = CInt(Val(Mid(satir, 1, i - 1)))
                Axfaktif.Text = Mid(satir, 1, i - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 2 Then
                Axfaktif.Col = 1
                Axfaktif.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 3 Then
                Axfaktif.Col = 2
                Axfaktif.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 4 Then
                Axfaktif.Col = 3
                Axfaktif.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 5 Then
                Axfaktif.Col = 4
                Axfaktif.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 6 Then
                Axfaktif.Col = 5
                Axfaktif.Text = Mid(satir, ilk + 1, i - ilk - 1)
                ilk = i
            End If
            If strchr = ";" And sayac = 7 Then
                lst.Items.Add(Mid(satir, ilk + 1, i - ilk - 1))
                ilk = i
            End If
            If strchr = ";" And sayac = 8 Then
                lst2.Items.Add(Mid(satir, ilk + 1, i - ilk - 1))
                ilk = i
            End If
            If strchr = ";" And sayac = 9 Then
                lst3.Items.Add(Mid(satir, ilk + 1, i - ilk - 1))
                ilk = i
            End If
            If strchr = ";" And sayac = 10 Then
                lst4.Items.Add(Mid(satir, ilk + 1, i - ilk - 1))
                ilk = i
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Colours rows 1 to lst2.Items.Count by list position: item i colours grid row i+1. "ALARM"
    ''' gives white on red in columns 0-5, and any other value, including empty, gives black on
    ''' yellow.
    ''' </summary>
    Friend Sub axfrenklendir()
        Dim i, j As Integer
        For i = 0 To lst2.Items.Count - 1
            Axfaktif.Row = i + 1
            If lst2.Items(i) = "ALARM" Then
                For j = 0 To 5
                    Axfaktif.Col = j
                    Axfaktif.CellBackColor = Color.Red
                    Axfaktif.CellForeColor = Color.White
                Next j
            Else
                For j = 0 To 5
                    Axfaktif.Col = j
                    Axfaktif.CellBackColor = Color.Yellow
                    Axfaktif.CellForeColor = Color.Black
                Next j
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Axfaktif is not cleared here, so rows absent from aktif.txt keep earlier text. Colouring
    ''' runs even when the file does not exist.
    ''' </summary>
    Friend Sub axfaktifesatirkoy()
        Dim dosyayolu, dosya As String
        dosyayolu = "c:\scada\alarm"
        dosya = dosyayolu & "\aktif.txt"
        If IO.File.Exists(dosya) Then
            FileOpen(1, dosya, OpenMode.Input)
            Try
                While Not EOF(1) 'satirlar okunuyor
                    flxhucredoldur(LineInput(1))
                End While
            Finally
                FileClose(1)
            End Try
        End If
        axfrenklendir()
    End Sub

    ''' <summary>
    ''' Row 0 titles cover columns 0-5, matching the six fields flxhucredoldur places in the grid.
    ''' </summary>
    Private Sub flexbaslik()
        Axfaktif.Col = 0
        Axfaktif.Row = 0
        Axfaktif.Text = "SIRA NO"
        Axfaktif.Col = 1
        Axfaktif.Row = 0
        Axfaktif.Text = "AÇIKLAMA"
        Axfaktif.Col = 2
        Axfaktif.Row = 0
        Axfaktif.Text = "DEĞER"
        Axfaktif.Col = 3
        Axfaktif.Row = 0
        Axfaktif.Text = "BİRİM"
        Axfaktif.Col = 4
        Axfaktif.Row = 0
        Axfaktif.Text = "TARİH"
        Axfaktif.Col = 5
        Axfaktif.Row = 0
        Axfaktif.Text = "SAAT"
    End Sub
    Private Sub Form6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

    End Sub
    ''' <summary>
    ''' Opens an empty slot at index 0 of all four lists and moves every existing item up one index.
    ''' For lst ["a","b"] the appended "" gives ["a","b",""], the loop copies back to ["a","a","b"],
    ''' and index 0 is then blanked to ["","a","b"].
    ''' </summary>
    Friend Sub lstkaydir()
        lst.Items.Add("")
        lst2.Items.Add("")
        lst3.Items.Add("")
        lst4.Items.Add("")

        Dim i As Integer
        For i = 0 To lst.Items.Count - 2
            lst.Items(lst.Items.Count - 1 - i) = lst.Items(lst.Items.Count - 2 - i)
            lst2.Items(lst.Items.Count - 1 - i) = lst2.Items(lst2.Items.Count - 2 - i)
            lst3.Items(lst.Items.Count - 1 - i) = lst3.Items(lst3.Items.Count - 2 - i)
            lst4.Items(lst.Items.Count - 1 - i) = lst4.Items(lst3.Items.Count - 2 - i)
        Next

        lst4.Items(0) = ""
        lst3.Items(0) = ""
        lst2.Items(0) = ""
        lst.Items(0) = ""

        ' Caps each list at 999 items by dropping from the end, so the oldest entries at the
        ' highest indexes go first.
        While lst.Items.Count > 999
            lst.Items.RemoveAt(lst.Items.Count - 1)
            lst2.Items.RemoveAt(lst2.Items.Count - 1)
            lst3.Items.RemoveAt(lst3.Items.Count - 1)
            lst4.Items.RemoveAt(lst4.Items.Count - 1)
        End While
    End Sub

    ''' <summary>
    ''' Closing never leaves the window gone. A new aktif_alarmlar is built, given F1 as its
    ''' MdiParent, stored in FAKT and shown, and its Load reruns the full file read.
    ''' </summary>
    Private Sub aktif_alarmlar_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        FAKT = New aktif_alarmlar()
        FAKT.MdiParent = F1
        FAKT.Show()
    End Sub

    Private Sub Axfaktif_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Axfaktif.Enter

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
