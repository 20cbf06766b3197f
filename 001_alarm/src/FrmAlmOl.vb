''' <summary>
''' Loads alarm definitions from a semicolon-separated text file into a flex grid, one record per
''' row, writes them back to that file, colours rows by alarm type, and opens a Form3 editor either
''' filled from a selected row or set up for a new record. Every grid access first sets Row and Col
''' and then reads or writes Text, so each method leaves the grid's current cell moved. The number
''' of records is found by scanning column 0 from row 1 down to the first empty cell. Deleting a
''' record rewrites the file without that row, renumbers the rows after it, then clears the grid and
''' reloads it. All file access uses file number 1, so these file routines cannot run at the same
''' time.
''' </summary>
Public Class frmAlmOl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True when the add button opens the editor; nothing in this file sets it back to
    ''' False.
    ''' </summary>
    Friend ekle As Boolean = False

    ''' <summary>
    ''' Each line of yeni.txt is handed to flxhucredoldur in turn. If the file is missing, the grid
    ''' is left unchanged, and the Finally block closes file 1 even when parsing a line throws.
    ''' </summary>
    Friend Sub flexesatirkoy()
        Dim satir As String
        Dim Yol As String = "c:\scada\alarm"
        Dim dosyayol As String = Yol & "\yeni.txt"
        If System.IO.File.Exists(dosyayol) = True Then
            FileOpen(1, dosyayol, OpenMode.Input)
            Try
                Do Until EOF(1)
                    satir = LineInput(1)
                    flxhucredoldur(satir)
                Loop
            Finally
                FileClose(1)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Walks the line one character at a time and counts semicolons in c. At the n-th semicolon,
    ''' the text between the previous semicolon (position j) and this one goes into column n-1, so
    ''' fields after the twelfth semicolon are ignored. For example, in "3;X1;..." the first ';' at
    ''' a=2 selects row 3 and writes "3", then the ';' at a=5 writes Mid(s,3,2)="X1" into column 1.
    ''' </summary>
    Private Sub flxhucredoldur(ByVal satir As String)
        Dim a As Integer
        Dim i As String
        Dim j, c As Integer
        For a = 1 To satir.Length
            i = Mid(satir, a, 1)
            If i = ";" Then c = c + 1
            If i = ";" And c = 1 Then
                axf.Col = 0
                ' The record number in the first field picks the grid row, so rows are placed by
                ' number rather than by their order in the file.
                axf.Row = Val(Mid(satir, 1, a - 1))
                axf.Text = Mid(satir, 1, a - 1)
                j = a
            End If
            If i = ";" And c = 2 Then
                axf.Col = 1
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 3 Then
                axf.Col = 2
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 4 Then
                axf.Col = 3
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 5 Then
                axf.Col = 4
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 6 Then
                axf.Col = 5
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 7 Then
                axf.Col = 6
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 8 Then
                axf.Col = 7
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 9 Then
                axf.Col = 8
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 10 Then
                axf.Col = 9
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 11 Then
                axf.Col = 10
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
            If i = ";" And c = 12 Then
                axf.Col = 11
                axf.Text = Mid(satir, j + 1, a - j - 1)
                j = a
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes the row 0 headings and sets several column widths. The column order matches the field
    ''' order that flxhucredoldur reads and flxsatirdankayital writes.
    ''' </summary>
    Friend Sub flxbaslik()
        axf.Row = 0
        axf.Col = 0
        axf.Text = "SIRA NO"
        axf.Col = 1
        axf.Text = "INPUT"
        axf.set_ColWidth(0, 950)
        axf.set_ColWidth(1, 700)
        axf.set_ColWidth(2, 4100)
        axf.set_ColWidth(8, 600)
        axf.set_ColWidth(9, 1150)
        axf.set_ColWidth(11, 650)

        axf.Row = 0
        axf.Col = 2
        axf.Text = "AÇIKLAMA"
        axf.Row = 0
        axf.Col = 3
        axf.Text = "TİP"
        axf.Row = 0
        axf.Col = 4
        axf.Text = "DİGİTAL"
        axf.Row = 0
        axf.Col = 5
        axf.Text = "ALR TİP"
        axf.Row = 0
        axf.Col = 6
        axf.Text = "DEĞER"
        axf.Row = 0
        axf.Col = 7
        axf.Text = "DURUM"
        axf.Row = 0
        axf.Col = 8
        axf.Text = "BİRİM"
        axf.Row = 0
        axf.Col = 9
        axf.Text = "HİSTERİSİZ"
        axf.Row = 0
        axf.Col = 10
        axf.Text = "ZAMAN"
        axf.Row = 0
        axf.Col = 11
        axf.Text = "BİRİM"
    End Sub

    ''' <summary>
    ''' Rows are loaded before the headings are written and the colours applied, and the colouring
    ''' reads FALOL's grid.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(1010, 470)
        axf.RowHeightMin = 700
        flexesatirkoy()
        flxbaslik()
        falolrenklendir()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The delete button is enabled only when the clicked row has a record number in column 0.
    ''' </summary>
    Private Sub axf_MouseDownEvent(ByVal sender As System.Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_MouseDownEvent) Handles axf.MouseDownEvent
        axf.Col = 0
        axf.Row = axf.RowSel
        If axf.Text <> "" Then
            Button1.Enabled = True
        Else : Button1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Counts the rows before the first empty column 0 cell. For example, with rows 1 to 3 filled,
    ''' i stops at 4 and the function returns 3; Row is left on that empty row.
    ''' </summary>
    Public Function flxalarmsayisi() As Integer
        Dim i As Integer = 1
        axf.Col = 0
        axf.Row = i
        Do Until axf.Text = ""
            i = i + 1
            axf.Row = i
        Loop
        Return i - 1
    End Function

    ''' <summary>
    ''' Brings the editor forward if it exists and is not disposed, otherwise creates a new one
    ''' under F1. It then clears its radio buttons and fills the editor from the selected row.
    ''' </summary>
    Private Sub axf_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles axf.DblClick
        If Not IsNothing(FALM) Then
            If FALM.IsDisposed = False Then
                FALM.WindowState = FormWindowState.Normal
                FALM.BringToFront()
            Else
                FALM = New Form3
                FALM.MdiParent = F1
                FALM.WindowState = FormWindowState.Normal
                FALM.Show()
            End If
        Else
            FALM = New Form3
            FALM.MdiParent = F1
            FALM.WindowState = FormWindowState.Normal
            FALM.Show()
        End If
        If IsNothing(FALM) Then MessageBox.Show("Is Nothing")
        If FALM.IsDisposed Then MessageBox.Show("Is Disposed")

        FALM.RadioButton1.Checked = False
        FALM.RadioButton2.Checked = False
        FALM.RadioButton3.Checked = False
        FALM.RadioButton4.Checked = False
        FALM.RadioButton5.Checked = False
        FALM.RadioButton6.Checked = False
        FALM.RadioButton7.Checked = False

        ' A click below the last record targets the next free number instead. With 5 records,
        ' selecting row 9 sets Row to 6 and shows "6" in the editor.
        Dim i As Integer = axf.RowSel
        If i > flxalarmsayisi() Then
            axf.Row = (flxalarmsayisi() + 1)
            FALM.GroupBox12.Text = flxalarmsayisi() + 1
        Else
            axf.Row = i
            FALM.GroupBox12.Text = i
        End If

        axf.Col = 1
        FALM.ComboBox1.Text = axf.Text
        axf.Col = 2
        FALM.TextBox1.Text = axf.Text
        axf.Col = 3
        ' For a DIGITAL row, the analog fields are cleared, column 5 (İKAZ/ALARM) picks the alarm
        ' radio button and column 4 ("0"/"1") picks RadioButton3 or RadioButton4.
        If axf.Text = "DIGITAL" Then
            FALM.GroupBox3.Show()
            FALM.GroupBox4.Hide()

            ''''önceki bilgileri sil''''''''''
            FALM.TextBox5.Text = ""
            FALM.TextBox2.Text = ""
            FALM.TextBox3.Text = ""
            FALM.RadAnlgİkaz.Checked = False
            FALM.RadAnlgAlarm.Checked = False
            FALM.RadioButton1.Checked = True
            axf.Col = 5
            If axf.Text = "İKAZ" Then
                FALM.Radİkaz.Checked = True
                axf.Col = 4
                If axf.Text = "0" Then FALM.RadioButton3.Checked = True
                If axf.Text = "1" Then FALM.RadioButton4.Checked = True
            End If
            axf.Col = 5
            If axf.Text = "ALARM" Then
                FALM.RadAlarm.Checked = True
                axf.Col = 4
                If axf.Text = "0" Then FALM.RadioButton3.Checked = True
                If axf.Text = "1" Then FALM.RadioButton4.Checked = True
            End If
        End If
        axf.Col = 3
        ' For an ANALOG row, columns 6 to 9 fill the value, the BÜYÜK/KÜÇÜK comparison radio
        ' button, and the two text boxes under the BİRİM and HİSTERİSİZ headings.
        If axf.Text = "ANALOG" Then
            FALM.GroupBox3.Hide()
            FALM.GroupBox4.Show()
            FALM.RadioButton2.Checked = True
            axf.Col = 5
            If axf.Text = "İKAZ" Then FALM.RadAnlgİkaz.Checked = True
            If axf.Text = "ALARM" Then FALM.RadAnlgAlarm.Checked = True
            axf.Col = 6
            FALM.TextBox5.Text = axf.Text
            axf.Col = 7
            If axf.Text = "BÜYÜK" Then FALM.RadioButton8.Checked = True
            If axf.Text = "KÜÇÜK" Then FALM.RadioButton9.Checked = True
            axf.Col = 8
            FALM.TextBox2.Text = axf.Text
            axf.Col = 9
            FALM.TextBox3.Text = axf.Text
        End If
        ' The time value and its unit (mlsn, sn, dk) are loaded for either type.
        axf.Col = 10
        FALM.TextBox4.Text = axf.Text
        axf.Col = 11
        If axf.Text = "mlsn" Then FALM.RadioButton5.Checked = True
        If axf.Text = "sn" Then FALM.RadioButton6.Checked = True
        If axf.Text = "dk" Then FALM.RadioButton7.Checked = True
        FALM.flxkayitsayisi = flxalarmsayisi()
    End Sub


    ''' <summary>
    ''' Creates the folder if needed, then OpenMode.Output truncates the file and rewrites rows from
    ''' 1 until the first empty column 0.
    ''' </summary>
    Friend Sub flxkaydet()
        Dim dosyayol As String
        Dim Yol As String = "c:\scada\alarm"
        dosyayol = Yol & "\yeni.txt"
        Dim i As Integer = 1
        If (Dir(Yol, FileAttribute.Directory) = "") Then MkDir(Yol)
        FileOpen(1, dosyayol, OpenMode.Output)
        axf.Col = 0
        axf.Row = i
        Do Until axf.Text = ""
            PrintLine(1, flxsatirdankayital(i))
            i = i + 1
            axf.Row = i
            ' flxsatirdankayital leaves Col at 11, so Col must be reset to 0 before the loop's
            ' emptiness test.
            axf.Col = 0
        Loop
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Builds the line from all 12 columns, each followed by ';', giving exactly the 12 semicolons
    ''' that flxhucredoldur parses, so a saved row reads back into the same columns. The return
    ''' variable starts as Nothing, which concatenates as an empty string.
    ''' </summary>
    Friend Function flxsatirdankayital(ByVal satir As Integer) As String
        axf.Row = satir
        Dim i As Integer
        For i = 0 To 11
            axf.Col = i
            flxsatirdankayital = flxsatirdankayital & axf.Text & ";"
        Next
    End Function

    ''' <summary>
    ''' Paints all 12 cells of one row on FALOL's grid with black text on yellow.
    ''' </summary>
    Private Sub falolsatirikaz(ByVal no As Integer)
        FALOL.axf.Row = no
        Dim j As Integer
        For j = 0 To 11
            FALOL.axf.Col = j
            FALOL.axf.CellForeColor = Color.Black
            FALOL.axf.CellBackColor = Color.Yellow
        Next
    End Sub

    ''' <summary>
    ''' Paints all 12 cells of one row on FALOL's grid with white text on red.
    ''' </summary>
    Private Sub falolsatiralarm(ByVal no As Integer)
        FALOL.axf.Row = no
        Dim j As Integer
        For j = 0 To 11
            FALOL.axf.Col = j
            FALOL.axf.CellForeColor = Color.White
            FALOL.axf.CellBackColor = Color.Red

        Next
    End Sub

    ''' <summary>
    ''' Walks column 5 from row 1 until the first empty cell, colouring İKAZ rows yellow and ALARM
    ''' rows red; rows with other values keep their colours.
    ''' </summary>
    Friend Sub falolrenklendir()
        Dim i As Integer = 1
        FALOL.axf.Row = i
        FALOL.axf.Col = 5
        Do Until FALOL.axf.Text = ""
            If FALOL.axf.Text = "İKAZ" Then falolsatirikaz(i)
            If FALOL.axf.Text = "ALARM" Then falolsatiralarm(i)
            i += 1
            FALOL.axf.Row = i
            FALOL.axf.Col = 5
        Loop

    End Sub

    Private Sub axf_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles axf.Enter


    End Sub

    ''' <summary>
    ''' Closes the editor, asks for confirmation, then rewrites the file without the selected row.
    ''' For example, deleting row 2 of 4 writes row 1, skips row 2, and writes rows 3 and 4 numbered
    ''' 2 and 3.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not IsNothing(FALM) Then
            FALM.Close()
        End If
        Dim sil As Integer
        axf.Row = axf.RowSel
        axf.Col = 0
        If axf.Text = "" Then Exit Sub
        sil = MsgBox(axf.Text & "." & " KAYIT SİLİNSİN Mİ?", MsgBoxStyle.YesNo)
        If sil = vbYes Then
            Dim satir As Integer = 1
            Dim Yol As String = "c:\scada\alarm\yeni.txt"
            ' The selected row is saved before the loop, because the loop keeps moving Row.
            Dim beksatir As Integer = axf.RowSel
            FileOpen(1, Yol, OpenMode.Output)
            FALOL.axf.Col = 0
            FALOL.axf.Row = satir
            Do Until FALOL.axf.Text = ""
                If satir < beksatir Then PrintLine(1, FALOL.flxsatirdankayital(satir))
                If satir > beksatir Then
                    ' Column 0 is decremented in the grid before the row is written, so the saved
                    ' number shifts down; the grid is reloaded from the file afterwards.
                    FALOL.axf.Text = Val(FALOL.axf.Text) - 1
                    PrintLine(1, FALOL.flxsatirdankayital(satir))
                End If
                FALOL.axf.Col = 0
                satir += 1
                FALOL.axf.Row = satir
            Loop
            FileClose(1)
            ' Clear also wipes row 0, so the headings are rewritten before the rows are reloaded
            ' and recoloured.
            FALOL.axf.Clear()
            flxbaslik()
            FALOL.flexesatirkoy()
            FALOL.falolrenklendir()
            ' Refreshes FAKT's copy of the rows when that form exists.
            If Not IsNothing(FAKT) Then FAKT.kopyafalolasatirkoy()
        End If
        ' Disables delete once no records remain.
        If FALOL.flxalarmsayisi < 1 Then
            Button1.Enabled = False
        End If
    End Sub

    Private Sub frmAlmOl_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Centres GroupBox1 horizontally, 2 pixels from the top. Resize does the same.
        GroupBox1.Location = New Point(CInt(Me.Size.Width / 2 - GroupBox1.Size.Width / 2), 2)
    End Sub

    Private Sub frmAlmOl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        GroupBox1.Location = New Point(CInt(Me.Size.Width / 2 - GroupBox1.Size.Width / 2), 2)
    End Sub

    ''' <summary>
    ''' Opens the editor with the same reuse-or-create logic as the double-click, numbering the new
    ''' record as the current count plus one.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ekle = True
        If Not IsNothing(FALM) Then
            If FALM.IsDisposed = False Then
                FALM.WindowState = FormWindowState.Normal
                FALM.BringToFront()
            Else
                FALM = New Form3
                FALM.MdiParent = F1
                FALM.WindowState = FormWindowState.Normal
                FALM.Show()
            End If
        Else
            FALM = New Form3
            FALM.MdiParent = F1
            FALM.WindowState = FormWindowState.Normal
            FALM.Show()
        End If
        If IsNothing(FALM) Then MessageBox.Show("Is Nothing")
        If FALM.IsDisposed Then MessageBox.Show("Is Disposed")

        FALM.GroupBox12.Text = FALOL.flxalarmsayisi + 1
        FALM.flxkayitsayisi = flxalarmsayisi()
    End Sub

End Class
