''' <summary>
''' A WinForms editor for rows of the alarm grid `FALOL.axf` and for the matching active-list grid
''' `FAKT.Axfaktif`. Button1 and Button3 check the input the same way, then write columns 0–11 of
''' one grid row, call `FALOL.flxkaydet` to save it, and copy it to `FAKT` when that form has text.
''' Button1 writes to the row number shown in GroupBox12. Button3 asks for the row number through
''' the reused `frkaydet` dialog. Button4 deletes that row by rewriting `yeni.txt` with later rows
''' renumbered, then loads the row now at that position back into the controls. After a save, if a
''' variable name is no longer used, its `FAKT` rows are removed the same way through `aktif.txt`.
''' Each path ends with `falolrenklendir` and `F1.tanimlivarlarial`.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' `flxkayitsayisi` is refreshed from `FALOL.flxalarmsayisi` after each save or delete and is
    ''' handed to the `frkaydet` dialog by Button3; it is 0 until the first of those runs.
    ''' `girilenkayitno` holds the row number confirmed in that dialog.
    ''' </summary>
    Public flxkayitsayisi, girilenkayitno As Integer
    Friend programyolu As String = "c:\scada\alarm"
    ''' <summary>
    ''' Field initializers run once when the form is created, so changing `programyolu` later does
    ''' not change `dosyayolu`.
    ''' </summary>
    Friend dosyayolu As String = programyolu & "\yeni.txt"

    ''' <summary>
    ''' One dialog instance serves every Button3 press for the life of this form, so its `onaylandi`
    ''' flag keeps its last value between presses and is reset to False explicitly.
    ''' </summary>
    Dim frkaydet As New frkaydet

    ''' <summary>
    ''' Only the caption of GroupBox3 changes here; the 0/1 choice itself is read from RadioButton3
    ''' when a row is saved.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

        GroupBox3.Text = RadioButton4.Text & " İSE MESAJ"


    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged

        GroupBox3.Text = RadioButton3.Text & " İSE MESAJ"

    End Sub

    ''' <summary>
    ''' RadioButton1 and RadioButton2 toggle each other, so both handlers run the same logic: show
    ''' both panels, then hide the one whose button is unchecked, leaving only the panel of the
    ''' selected signal type visible.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        GroupBox3.Show()
        '=========================AYNI SATIRDA İKİ RADIOBUTTON===========================
        GroupBox4.Show()
        If RadioButton1.Checked = False Then
            GroupBox3.Hide()
        End If
        If RadioButton2.Checked = False Then
            GroupBox4.Hide()

        End If
    End Sub


    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FALM.WindowState = FormWindowState.Normal
        F1.Refresh()
        FALOL.Refresh()
        FALM.Refresh()
        Dim i As Integer = 1
        ' Fills the variable picker with `var_1` through `var_1000`, in that order, so index 0 is
        ' `var_1`.
        Do Until i > 1000
            ComboBox1.Items.Add("var_" & i)
            i += 1
        Loop
        ' When nothing was preset, `var_1` is selected so column 1 of a saved row is not left
        ' empty.
        If ComboBox1.Text = "" Then ComboBox1.SelectedIndex = 0
        ' Both type panels start hidden, and the If blocks below show again only those whose
        ' designer state is checked, matching what the CheckedChanged handlers would do.
        GroupBox3.Hide()
        GroupBox4.Hide()
        If Radİkaz.Checked = True Then
        End If


        If RadAlarm.Checked = True Then
            GroupBox15.Show()
            GroupBox15.BringToFront()
        End If

        If RadioButton1.Checked = True Then
            GroupBox3.Show()
            GroupBox3.BringToFront()
        End If

        If RadioButton2.Checked = True Then
            GroupBox4.Show()
            GroupBox4.BringToFront()
        End If


    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        GroupBox3.Show()
        GroupBox4.Show()
        If RadioButton1.Checked = False Then
            GroupBox3.Hide()
        End If
        If RadioButton2.Checked = False Then
            GroupBox4.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Saves the form into the grid row numbered in GroupBox12. It validates first and leaves on
    ''' the first failed rule with a message, then writes the row and saves. It then advances to a
    ''' new row when `FALOL.ekle` is set, and finally removes `FAKT` entries for a variable name
    ''' that this edit has stopped using.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The five text fields are joined only to look for a ';' in any of them; `axfaktifsatiral`
        ' uses ';' as the field separator of each line it builds, so such a character would break
        ' a row apart.
        Dim icerik As String = TextBox1.Text & TextBox2.Text & TextBox3.Text & TextBox4.Text & TextBox5.Text
        ';kullanilmis mi
        Dim i2 As Integer
        For i2 = 1 To icerik.Length
            If Mid(icerik, i2, 1) = ";" Then
                MsgBox("';' kullanmayiniz")
                Exit Sub
            End If
        Next
        ' The checks run from the broadest choice to the narrowest: signal type, then İKAZ/ALARM,
        ' then the 0/1 level for digital or the limits for analog, then the time fields.
        If RadioButton1.Checked <> True And RadioButton2.Checked <> True Then
            MsgBox("DIGITAL/ANALOG seçiniz")
            Exit Sub
        End If
        ' ==============================================================================
        If RadioButton1.Checked = True Then
            If Radİkaz.Checked <> True And RadAlarm.Checked <> True Then
                MsgBox("İKAZ-ALARM seçiniz")
                Exit Sub
            End If
        End If
        '=========================================================================================================DIGITAL SİNYAL SEÇİMİ
        If RadioButton1.Checked = True And Radİkaz.Checked = True Then
            If RadioButton3.Checked <> True And RadioButton4.Checked <> True Then
                MsgBox("İkaz için 0-1 belirleyiniz")
                Exit Sub
            End If
        End If
        If RadioButton1.Checked = True And RadAlarm.Checked = True Then
            If RadioButton3.Checked <> True And RadioButton4.Checked <> True Then
                MsgBox("Alarm için 0-1 belirleyiniz")
                Exit Sub
            End If
        End If
        ''===========================ANALOG SİNYAL SEÇİMİ DOĞRUMU?=====================================================================================================================================
        If RadioButton2.Checked = True Then
            If RadAnlgİkaz.Checked <> True And RadAnlgAlarm.Checked <> True Then
                MsgBox("Lütfen İKAZ-ALARM seçiniz")
                Exit Sub
            End If
        End If
        If RadioButton2.Checked = True Then
            ' Analog rows need TextBox2, TextBox3 and TextBox5. Only TextBox3 and TextBox5 are
            ' then tested with IsNumeric; TextBox2 is written to column 8 as typed.
            If TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox5.Text = "" Then
                MsgBox("ANALOG değerleri ve birimi giriniz")
                Exit Sub
            End If

        End If

        '=========================================================================================================
        If RadioButton2.Checked = True Then
            If Not IsNumeric(TextBox3.Text) Or Not IsNumeric(TextBox5.Text) Then
                MsgBox("Lütfen Geçerli Değerler Giriniz")
                Exit Sub
            End If
        End If
        '=================================================================================================================
        If RadioButton2.Checked = True Then
            If Not RadioButton8.Checked And Not RadioButton9.Checked Then
                MsgBox("ANALOG değer için BÜYÜK - KÜÇÜK seçiniz")
                Exit Sub
            End If
        End If
        ' =================================================================================================================================
        ' zaman sayisalmi       
        If TextBox4.Text <> "" Then
            ' The time field may be empty; when it has text, that text must pass IsNumeric.
            If Not IsNumeric(TextBox4.Text) Then
                MsgBox("Lütfen Geçerli Zaman Değeri Giriniz")
                Exit Sub
            End If
        End If


        ' A time value needs one of the three unit buttons; typing in TextBox4 checks RadioButton6
        ' automatically, so this fires only if that choice was cleared afterwards.
        If TextBox4.Text <> "" And (Not RadioButton5.Checked) And (Not RadioButton6.Checked) And (Not RadioButton7.Checked) Then
            MsgBox("Zaman değeri için birim seçiniz")
            Exit Sub
        End If
        ' Label5 holds `Val(TextBox4.Text)`, and Val stops at the first character it cannot read
        ' as part of a number. For "1,5" it gives 1, so Label5 shows "1" (length 1) against "1,5"
        ' (length 3) and the save is refused. An empty field gives "" against "", which passes.
        If Not Label5.Text.Length = TextBox4.Text.Length Then
            MsgBox("Lütfen 'ZAMAN' degerinin ondalık ayracını değistirin")
            Exit Sub
        End If
        ' The same length comparison for TextBox3, mirrored into Label6 by `TextBox3_TextChanged`.
        If Not Label6.Text.Length = TextBox3.Text.Length Then
            MsgBox("Lütfen 'HİSTERİSİZ' degerinin ondalık ayracını değistirin")
            Exit Sub
        End If

        ' =====================================================

        If Not IsNothing(FALOL) Then
            ' `FALOL` is reused when it exists and is not disposed. Otherwise a new `frmAlmOl` is
            ' created with F1 as its MdiParent and shown, so the grid writes below have a form to
            ' target.
            If Not FALOL.IsDisposed Then
                FALOL.WindowState = FormWindowState.Normal
            Else
                FALOL = New frmAlmOl
                FALOL.MdiParent = F1
                FALOL.WindowState = FormWindowState.Normal
                FALOL.Show()
            End If
        Else
            FALOL = New frmAlmOl
            FALOL.MdiParent = F1
            FALOL.WindowState = FormWindowState.Normal
            FALOL.Show()
        End If
        If IsNothing(FALOL) Then MessageBox.Show("Is Nothing")
        If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")


        Dim eskivar, eskitip, yenivar, yenitip As String
        ' Before the row is overwritten, its old variable name (column 1) and type (column 5) are
        ' kept, provided column 0 shows the row is in use, so the name change can be detected
        ' after saving.
        FALOL.axf.Col = 0
        FALOL.axf.Row = Val(GroupBox12.Text)
        If FALOL.axf.Text <> "" Then
            FALOL.axf.Col = 1
            eskivar = FALOL.axf.Text
            FALOL.axf.Col = 5
            eskitip = FALOL.axf.Text
        End If

        ' Column 0 receives the row number itself, the same text the later loops read as the row's
        ' sequence number.
        FALOL.axf.Col = 0
        FALOL.axf.Row = Val(GroupBox12.Text)
        FALOL.axf.Text = GroupBox12.Text

        FALOL.axf.Col = 1
        FALOL.axf.Text = ComboBox1.Text
        FALOL.axf.Col = 2

        FALOL.axf.Text = TextBox1.Text

        ' Digital rows fill columns 3–5 and blank the analog columns 6–9, so a row switched from
        ' analog keeps no stale limits.
        If RadioButton1.Checked = True And Radİkaz.Checked = True Then
            FALOL.axf.Col = 3
            FALOL.axf.Text = "DIGITAL"

            FALOL.axf.Col = 4
            If RadioButton3.Checked = True Then
                FALOL.axf.Text = "0"
            Else
                FALOL.axf.Text = "1"
            End If
            FALOL.axf.Col = 5
            FALOL.axf.Text = "İKAZ"

            FALOL.axf.Col = 6
            FALOL.axf.Text = ""
            FALOL.axf.Col = 7
            FALOL.axf.Text = ""
            FALOL.axf.Col = 8
            FALOL.axf.Text = ""
            FALOL.axf.Col = 9
            FALOL.axf.Text = ""


        End If
        If RadioButton1.Checked = True And RadAlarm.Checked = True Then
            FALOL.axf.Col = 3
            FALOL.axf.Text = "DIGITAL"
            FALOL.axf.Col = 4

            If RadioButton3.Checked = True Then
                FALOL.axf.Text = "0"
            Else
                FALOL.axf.Text = "1"
            End If

            FALOL.axf.Col = 5
            FALOL.axf.Text = "ALARM"
            FALOL.axf.Col = 6
            FALOL.axf.Text = ""
            FALOL.axf.Col = 7
            FALOL.axf.Text = ""
            FALOL.axf.Col = 8
            FALOL.axf.Text = ""
            FALOL.axf.Col = 9
            FALOL.axf.Text = ""
        End If

        ' Analog rows blank column 4 (the digital level) and store the TextBox5 value in 6, the
        ' BÜYÜK/KÜÇÜK choice in 7, TextBox2 in 8 and TextBox3 in 9.
        If RadioButton2.Checked = True Then
            FALOL.axf.Col = 3
            FALOL.axf.Text = "ANALOG"
            FALOL.axf.Col = 4
            FALOL.axf.Text = ""


            FALOL.axf.Col = 5
            If RadAnlgİkaz.Checked = True Then
                FALOL.axf.Text = "İKAZ"
            Else
                FALOL.axf.Text = "ALARM"
            End If

            FALOL.axf.Col = 6
            FALOL.axf.Text = TextBox5.Text

            FALOL.axf.Col = 7
            If RadioButton8.Checked = True Then
                FALOL.axf.Text = "BÜYÜK"
            End If
            If RadioButton9.Checked = True Then
                FALOL.axf.Text = "KÜÇÜK"

            End If
            FALOL.axf.Col = 8
            FALOL.axf.Text = TextBox2.Text
            FALOL.axf.Col = 9

            FALOL.axf.Text = TextBox3.Text
        End If


        ' Column 10 holds the time text and column 11 its unit; column 11 is blanked first so an
        ' empty unit choice does not keep the previous row's unit.
        FALOL.axf.Col = 10

        FALOL.axf.Text = TextBox4.Text
        FALOL.axf.Col = 11
        FALOL.axf.Text = ""
        If RadioButton5.Checked = True Then FALOL.axf.Text = "mlsn"
        If RadioButton6.Checked = True Then FALOL.axf.Text = "sn"
        If RadioButton7.Checked = True Then FALOL.axf.Text = "dk"


        ' The count is taken before `flxkaydet` runs and is passed to the `frkaydet` dialog on the
        ' next Button3 press.
        flxkayitsayisi = FALOL.flxalarmsayisi
        FALOL.flxkaydet()
        If FAKT.Text <> "" Then
            FAKT.kopyafalolasatirkoy()
        End If

        ' When `FALOL.ekle` is set, the form moves on to the slot after the last record; with 5
        ' records, GroupBox12 becomes 6.
        If FALOL.ekle = True Then GroupBox12.Text = FALOL.flxalarmsayisi + 1

        FALOL.falolrenklendir()

        ' In VB string comparison Nothing equals "", so when the edited row was empty beforehand
        ' `eskivar` stays Nothing, this block is skipped and the cleanup below does not run.
        If eskivar <> "" Then
            FALOL.axf.Col = 0
            FALOL.axf.Row = Val(GroupBox12.Text)
            If FALOL.axf.Text <> "" Then
                FALOL.axf.Col = 1
                yenivar = FALOL.axf.Text
                FALOL.axf.Col = 5
                yenitip = FALOL.axf.Text
            End If
        End If
        ' If the name changed and no alarm row still uses the old name, each `FAKT.lst` entry with
        ' that name is deleted. The While loop repeats only as long as each deletion removes one
        ' match from `FAKT.lst` after the reload.
        If eskivar <> yenivar Then
            If Not eskivarvarmi(eskivar, yenivar, eskitip, yenitip) Then
                While aktifteeskivarvarmi(eskivar) = True
                    eskivarsil(eskivar)
                End While
            End If
        End If

        ' Runs after every successful save so that `F1` works from the updated grid.
        F1.tanimlivarlarial()
    End Sub

    ''' <summary>
    ''' Returns True only when `eskivar` still appears in column 1 of some alarm row from 1 to
    ''' `FALOL.flxalarmsayisi`. Equal names leave through Exit Function with the default False.
    ''' `eskitip` and `yenitip` are not read.
    ''' </summary>
    Private Function eskivarvarmi(ByVal eskivar As String, ByVal yenivar As String, ByVal eskitip As String, ByVal yenitip As String) As Boolean
        ' esyi yeniyle karsilastir
        If eskivar = yenivar Then Exit Function
        FALOL.axf.Col = 1
        Dim i As Integer
        For i = 1 To FALOL.flxalarmsayisi
            FALOL.axf.Col = 1
            FALOL.axf.Row = i
            If eskivar = FALOL.axf.Text Then
                Return True
            End If

        Next
    End Function

    ''' <summary>
    ''' Linear scan of `FAKT.lst`; True on the first item equal to `eskivar`, otherwise the default
    ''' False.
    ''' </summary>
    Private Function aktifteeskivarvarmi(ByVal eskivar As String) As Boolean
        Dim i As Integer
        For i = 0 To FAKT.lst.Items.Count - 1
            If eskivar = FAKT.lst.Items(i) Then Return True

        Next
    End Function

    ''' <summary>
    ''' Only the first match is removed per call. List index i maps to grid row i + 1 because row 0
    ''' of `Axfaktif` holds the headings.
    ''' </summary>
    Private Sub eskivarsil(ByVal eskivar As String)
        Dim i As Integer
        For i = 0 To FAKT.lst.Items.Count - 1
            If eskivar = FAKT.lst.Items(i) Then
                axfaktifsatirsil(i + 1)
                Exit For
            End If
        Next
    End Sub
#Region " AXFAKTIF SATIR SIL "
    ''' <summary>
    ''' Deletes one data row of `FAKT.Axfaktif` by rewriting `aktif.txt` without it and reloading. A
    ''' row whose column 0 is empty counts as absent and nothing happens. Rows are scanned from 1
    ''' until the first empty column 0, so the data must be contiguous.
    ''' </summary>
    Friend Sub axfaktifsatirsil(ByVal satir As Integer)

        FAKT.Axfaktif.Row = satir
        FAKT.Axfaktif.Col = 0
        If FAKT.Axfaktif.Text = "" Then Exit Sub
        Dim i As Integer = 1
        Dim dosyayol As String = "c:\scada\alarm\aktif.txt"
        Dim silinecek As Integer = satir

        ' OpenMode.Output truncates the file, so it holds only the lines written in this loop.
        FileOpen(1, dosyayol, OpenMode.Output)
        FAKT.Axfaktif.Col = 0
        FAKT.Axfaktif.Row = i
        ' Rows before the deleted one are written unchanged. Rows after it have their number in
        ' column 0 lowered by one before being written. The deleted row is skipped. Deleting row 2
        ' of 4 writes old row 1 as 1, old row 3 as 2 and old row 4 as 3.
        Do While FAKT.Axfaktif.Text <> ""

            If i < silinecek Then
                PrintLine(1, axfaktifsatiral(i))
            End If
            If i > silinecek Then
                FAKT.Axfaktif.Text = Val(FAKT.Axfaktif.Text) - 1

                PrintLine(1, axfaktifsatiral(i))
            End If


            ' `axfaktifsatiral` leaves the grid on column 5, so column 0 is selected again before
            ' the loop condition reads the next row's number.
            FAKT.Axfaktif.Col = 0
            i = i + 1
            FAKT.Axfaktif.Row = i
        Loop

        FileClose(1)
        ' The grid and the four parallel lists are emptied together. The headings are rewritten
        ' because Clear also removes row 0, and `axfaktifesatirkoy` then refills from the
        ' rewritten file.
        FAKT.Axfaktif.Clear()
        FAKT.lst.Items.Clear()
        FAKT.lst2.Items.Clear()
        FAKT.lst3.Items.Clear()
        FAKT.lst4.Items.Clear()
        Me.flexbaslik()
        FAKT.axfaktifesatirkoy()

    End Sub

    ''' <summary>
    ''' Builds one ';'-terminated line from a grid row: columns 0–5, then item `satir - 1` of `lst`,
    ''' `lst2`, `lst3` and `lst4`, ten fields in all. The result starts as Nothing, and `&amp;`
    ''' treats Nothing as "", so no initial value is needed. Any ';' inside a cell would add a
    ''' field.
    ''' </summary>
    Friend Shared Function axfaktifsatiral(ByVal satir As Integer) As String

        Dim i As Integer
        FAKT.Axfaktif.Row = satir
        For i = 0 To 5
            FAKT.Axfaktif.Col = i
            axfaktifsatiral = axfaktifsatiral & FAKT.Axfaktif.Text & ";"
        Next
        ' The lists are indexed one lower than the grid row because grid row 1 corresponds to list
        ' item 0.
        axfaktifsatiral = axfaktifsatiral & FAKT.lst.Items(satir - 1) & ";" & FAKT.lst2.Items(satir - 1) & ";" & FAKT.lst3.Items(satir - 1) & ";" & FAKT.lst4.Items(satir - 1) & ";"


    End Function
    ''' <summary>
    ''' Sets the six column captions in row 0 of `FAKT.Axfaktif`, which `axfaktifsatirsil` needs
    ''' after `Clear`.
    ''' </summary>
    Private Sub flexbaslik()
        FAKT.Axfaktif.Col = 0
        FAKT.Axfaktif.Row = 0
        FAKT.Axfaktif.Text = "SIRA NO"
        FAKT.Axfaktif.Col = 1
        FAKT.Axfaktif.Row = 0
        FAKT.Axfaktif.Text = "AÇIKLAMA"
        FAKT.Axfaktif.Col = 2
        FAKT.Axfaktif.Row = 0
        FAKT.Axfaktif.Text = "DEĞER"
        FAKT.Axfaktif.Col = 3
        FAKT.Axfaktif.Row = 0
        FAKT.Axfaktif.Text = "BİRİM"
        FAKT.Axfaktif.Col = 4
        FAKT.Axfaktif.Row = 0
        FAKT.Axfaktif.Text = "TARİH"
        FAKT.Axfaktif.Col = 5
        FAKT.Axfaktif.Row = 0
        FAKT.Axfaktif.Text = "SAAT"
    End Sub

#End Region


    ''' <summary>
    ''' Keeps Label5 as the `Val` reading of TextBox4 for the length check on save; a non-numeric
    ''' entry shows "gecersiz", and an empty one empties the label.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' zamanin sayisallığı

        If IsNumeric(TextBox4.Text) Then
            Label5.Text = Val(TextBox4.Text)
        Else
            Label5.Text = "gecersiz"
        End If
        If TextBox4.Text = "" Then Label5.Text = TextBox4.Text
        ' Each change of the time text checks RadioButton6, which the save maps to "sn", so a
        ' typed value starts with that unit.
        RadioButton6.Checked = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same mirror for TextBox3 into Label6, without changing any unit button.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        If IsNumeric(TextBox3.Text) Then
            Label6.Text = Val(TextBox3.Text)
        Else
            Label6.Text = "gecersiz"
        End If
        If TextBox3.Text = "" Then Label6.Text = TextBox3.Text

    End Sub

    Private Sub Radİkaz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radİkaz.CheckedChanged
        If Radİkaz.Checked = True Then
        End If
    End Sub
  
    ''================================================================================================================================================================================
    ''================================================================================================================================================================================
    Private Sub RadAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadAlarm.CheckedChanged
        ' GroupBox15 is shown when RadAlarm becomes checked; unchecking it does not hide it here.
        If RadAlarm.Checked = True Then
            GroupBox15.Show()
        End If
    End Sub


    ''' <summary>
    ''' Saves the form into a row number chosen in the `frkaydet` dialog instead of GroupBox12. It
    ''' runs the same checks as Button1, asks before overwriting an occupied row and writes the same
    ''' columns. Unlike Button1, it neither advances GroupBox12 nor removes `FAKT` entries for a
    ''' replaced variable name.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim icerik As String = TextBox1.Text & TextBox2.Text & TextBox3.Text & TextBox4.Text & TextBox5.Text
        ';kullanilmis mi
        Dim i As Integer
        For i = 1 To icerik.Length
            If Mid(icerik, i, 1) = ";" Then
                MsgBox("';' kullanmayiniz")
                Exit Sub
            End If
        Next

        ' ===================================================================================================================
        If RadioButton1.Checked <> True And RadioButton2.Checked <> True Then
            MsgBox("DIGITAL/ANALOG seçiniz")
            Exit Sub
        End If
        ' ==============================================================================
        If RadioButton1.Checked = True Then
            If Radİkaz.Checked <> True And RadAlarm.Checked <> True Then
                MsgBox("İKAZ-ALARM seçiniz")
                Exit Sub
            End If
        End If
        '=========================================================================================================DIGITAL SİNYAL SEÇİMİ
        If RadioButton1.Checked = True And Radİkaz.Checked = True Then
            If RadioButton3.Checked <> True And RadioButton4.Checked <> True Then
                MsgBox("İkaz için 0-1 belirleyiniz")
                Exit Sub
            End If
        End If
        If RadioButton1.Checked = True And RadAlarm.Checked = True Then
            If RadioButton3.Checked <> True And RadioButton4.Checked <> True Then
                MsgBox("Alarm için 0-1 belirleyiniz")
                Exit Sub
            End If
        End If
        ''===========================ANALOG SİNYAL SEÇİMİ DOĞRUMU?=====================================================================================================================================
        If RadioButton2.Checked = True Then
            If RadAnlgİkaz.Checked <> True And RadAnlgAlarm.Checked <> True Then
                MsgBox("Lütfen İKAZ-ALARM seçiniz")
                Exit Sub
            End If
        End If

        If RadioButton2.Checked = True Then
            If TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox5.Text = "" Then
                MsgBox("ANALOG değerleri ve birimi giriniz")
                Exit Sub
            End If

        End If

        '=========================================================================================================
        If RadioButton2.Checked = True Then
            If Not IsNumeric(TextBox3.Text) Or Not IsNumeric(TextBox5.Text) Then
                MsgBox("Lütfen Geçerli Değerler Giriniz")
                Exit Sub
            End If
        End If
        ''=====================================================================================================================
        If RadioButton2.Checked = True Then
            If Not RadioButton8.Checked And Not RadioButton9.Checked Then
                MsgBox("ANALOG değer için BÜYÜK - KÜÇÜK seçiniz")
                Exit Sub
            End If
        End If
        ''==============================ZAMANİLE İLGİLİ İSLER ==========================================================================================================================
        ''   ZAMAN=======================================================================

        If TextBox4.Text <> "" Then
            If Not IsNumeric(TextBox4.Text) Then
                MsgBox("Lütfen Geçerli Zaman Değeri Giriniz")
                Exit Sub
            End If
        End If

        If TextBox4.Text <> "" And (Not RadioButton5.Checked) And (Not RadioButton6.Checked) And (Not RadioButton7.Checked) Then
            MsgBox("Zaman değeri için birim seçiniz")
            Exit Sub
        End If
        If Not Label5.Text.Length = TextBox4.Text.Length Then
            MsgBox("Lütfen 'ZAMAN' degerinin ondalık ayracını değistirin")
            Exit Sub
        End If
        If Not Label6.Text.Length = TextBox3.Text.Length Then
            MsgBox("Lütfen 'HİSTERİSİZ' degerinin ondalık ayracını değistirin")
            Exit Sub
        End If


        '==============================================================================================================

        If Not IsNothing(FALOL) Then
            If Not FALOL.IsDisposed Then
                FALOL.WindowState = FormWindowState.Normal
            Else
                FALOL = New frmAlmOl
                FALOL.MdiParent = F1
                FALOL.WindowState = FormWindowState.Normal
                FALOL.Show()
            End If
        Else
            FALOL = New frmAlmOl
            FALOL.MdiParent = F1
            FALOL.WindowState = FormWindowState.Normal
            FALOL.Show()
        End If
        If IsNothing(FALOL) Then MessageBox.Show("Is Nothing")
        If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")

        Me.Focus()
        '==============================================================================================================================================================================
        frkaydet.flxkayitsay = (flxkayitsayisi)
        frkaydet.ShowDialog()
        ' frkaydet.onaylandi stays False when the number dialog is cancelled.
        If frkaydet.onaylandi = False Then
            Exit Sub
        End If
        girilenkayitno = frkaydet.girilenkayitno
        Me.GroupBox12.Text = (girilenkayitno)
        ' Column 0 of the chosen row is tested because a non-empty sequence number means the row
        ' is in use.
        FALOL.axf.Row = (girilenkayitno)
        FALOL.axf.Col = 0


        ' Declining the overwrite also clears `onaylandi`, so the next dialog run starts
        ' unconfirmed.
        If FALOL.axf.Text <> "" Then
            If MsgBox((girilenkayitno) & " no lu kayıt degiştirilsin mi?", vbYesNo) = vbNo Then
                frkaydet.onaylandi = False
                Exit Sub
            End If
        End If
        '==============
        FALOL.axf.Text = GroupBox12.Text
        ' Column 0 was written on the previous line while Col was still 0 from the occupancy test;
        ' the remaining columns follow the same layout as Button1.
        FALOL.axf.Col = 1
        FALOL.axf.Text = Me.ComboBox1.Text
        FALOL.axf.Col = 2
        FALOL.axf.Text = TextBox1.Text
        If RadioButton1.Checked = True And Radİkaz.Checked = True Then
            FALOL.axf.Col = 3
            FALOL.axf.Text = "DIGITAL"
            FALOL.axf.Col = 4
            If RadioButton3.Checked = True Then
                FALOL.axf.Text = "0"
            Else : FALOL.axf.Text = "1"
            End If
            FALOL.axf.Col = 5
            FALOL.axf.Text = "İKAZ"
            FALOL.axf.Col = 6
            FALOL.axf.Text = ""
            FALOL.axf.Col = 7
            FALOL.axf.Text = ""
            FALOL.axf.Col = 8
            FALOL.axf.Text = ""
            FALOL.axf.Col = 9
            FALOL.axf.Text = ""
        End If
        If RadioButton1.Checked = True And RadAlarm.Checked = True Then
            FALOL.axf.Col = 3
            FALOL.axf.Text = "DIGITAL"
            FALOL.axf.Col = 4
            If RadioButton3.Checked = True Then
                FALOL.axf.Text = "0"
            Else : FALOL.axf.Text = "1"
            End If
            FALOL.axf.Col = 5
            FALOL.axf.Text = "ALARM"
            FALOL.axf.Col = 6
            FALOL.axf.Text = ""
            FALOL.axf.Col = 7
            FALOL.axf.Text = ""
            FALOL.axf.Col = 8
            FALOL.axf.Text = ""
            FALOL.axf.Col = 9
            FALOL.axf.Text = ""
        End If

        If RadioButton2.Checked = True Then
            FALOL.axf.Col = 3
            FALOL.axf.Text = "ANALOG"
            FALOL.axf.Col = 4
            FALOL.axf.Text = ""
            FALOL.axf.Col = 5
            If RadAnlgİkaz.Checked = True Then
                FALOL.axf.Text = "İKAZ"
            Else : FALOL.axf.Text = "ALARM"
            End If
            FALOL.axf.Col = 6
            FALOL.axf.Text = TextBox5.Text
            FALOL.axf.Col = 7
            If RadioButton8.Checked = True Then
                FALOL.axf.Text = "BÜYÜK"
            End If
            If RadioButton9.Checked = True Then
                FALOL.axf.Text = "KÜÇÜK"

            End If
            FALOL.axf.Col = 8
            FALOL.axf.Text = TextBox2.Text
            FALOL.axf.Col = 9

            FALOL.axf.Text = TextBox3.Text
        End If

        FALOL.axf.Col = 10
        FALOL.axf.Text = TextBox4.Text
        FALOL.axf.Col = 11
        FALOL.axf.Text = ""
        If RadioButton5.Checked = True Then FALOL.axf.Text = "mlsn"
        If RadioButton6.Checked = True Then FALOL.axf.Text = "sn"
        If RadioButton7.Checked = True Then FALOL.axf.Text = "dk"
        ' Same save and copy sequence as Button1, after which the dialog flag is reset for the
        ' next use of the shared instance.
        flxkayitsayisi = FALOL.flxalarmsayisi()
        FALOL.flxkaydet()
        If FAKT.Text <> "" Then
            FAKT.kopyafalolasatirkoy()
        End If

        frkaydet.onaylandi = False
        FALOL.falolrenklendir()
        F1.tanimlivarlarial()
    End Sub

    Private Sub Form3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Centres GroupBox12 horizontally at y = 5. For a form 800 wide and a box 200 wide, the
        ' left edge is 800/2 − 200/2 = 300. Both Resize and SizeChanged repeat this.
        GroupBox12.Location = New Point((Me.Size.Width / 2) - (GroupBox12.Size.Width / 2), 5)
    End Sub

    Private Sub Form3_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        GroupBox12.Location = New Point((Me.Size.Width / 2) - (GroupBox12.Size.Width / 2), 5)
    End Sub

    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing this editor clears `FALOL.ekle`, so a later save does not move GroupBox12 to a
        ' new slot until something sets the flag again.
        FALOL.ekle = False

    End Sub


    ''' <summary>
    ''' Deletes the alarm row numbered in GroupBox12 after confirmation, then reloads the row that
    ''' now holds that position, or the first empty slot, into the controls. An empty row leaves
    ''' immediately. Declining the confirmation skips the delete but still reloads the same row.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If Not IsNothing(FALOL) Then
            If Not FALOL.IsDisposed Then
                FALOL.WindowState = FormWindowState.Normal
            Else
                FALOL = New frmAlmOl
                FALOL.MdiParent = F1
                FALOL.WindowState = FormWindowState.Normal
                FALOL.Show()
            End If
        Else
            FALOL = New frmAlmOl
            FALOL.MdiParent = F1
            FALOL.WindowState = FormWindowState.Normal
            FALOL.Show()
        End If
        If IsNothing(FALOL) Then MessageBox.Show("Is Nothing")
        If FALOL.IsDisposed Then MessageBox.Show("Is Disposed")

        '   SİLİNECEK SATIR ====================================================================
        FALOL.axf.Row = Val(GroupBox12.Text)
        FALOL.axf.Col = 0
        If FALOL.axf.Text = "" Then

            Exit Sub
        Else
            'evettise 
            If MsgBox(FALOL.axf.Text & ". KAYIT SİLİNSİN Mİ?", vbYesNo) = vbYes Then
                Dim i As Integer = 1
                Dim dosyayol As String = "c:\scada\alarm\yeni.txt"
                Dim silinecek As Integer = Val(GroupBox12.Text)
                ' Same rewrite-and-renumber scheme as `axfaktifsatirsil`, applied to `yeni.txt`
                ' and `FALOL.axf`. Rows are read until the first empty column 0, rows after the
                ' deleted one are renumbered down by one, and the deleted row is skipped.
                FileOpen(1, dosyayol, OpenMode.Output)
                FALOL.axf.Col = 0
                FALOL.axf.Row = i
                Do While FALOL.axf.Text <> ""

                    If i < silinecek Then
                        PrintLine(1, FALOL.flxsatirdankayital(i))
                    End If
                    If i > silinecek Then

                        FALOL.axf.Text = Val(FALOL.axf.Text) - 1
                        PrintLine(1, FALOL.flxsatirdankayital(i))
                    End If


                    ' `flxsatirdankayital` may move the current column, so column 0 is selected
                    ' again before the loop condition reads the next row.
                    FALOL.axf.Col = 0
                    i = i + 1
                    FALOL.axf.Row = i
                Loop


                FileClose(1)
                ' Clearing removes the headings too, so `flxbaslik` restores them before
                ' `flexesatirkoy` refills the grid from the rewritten file; `FAKT` is then
                ' refreshed from it.
                FALOL.axf.Clear()
                FALOL.flxbaslik()
                FALOL.flexesatirkoy()
                'KOPYALA  .. ALARMOL-FALOTEKRAR
                If FAKT.Text <> "" Then
                    FAKT.kopyafalolasatirkoy()
                End If

                'SİL
            End If
        End If

        ''===============================================================================
        RadioButton1.Checked = False
        ' The signal-type, level and unit buttons are cleared so the values loaded below are the
        ' only ones checked. RadioButton8/9 and the analog İKAZ/ALARM buttons are left as they
        ' were.
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        RadioButton7.Checked = False

        '=======================SİLİNİRSE SON KAYIT GORUNDURULMELİ YADA ID'Yİ BİR AZALTMALI===========================
        Dim gozukecekkayit As Integer = Val(GroupBox12.Text)
        ' A number past the record count is pulled back to the first free slot: with GroupBox12 at
        ' 7 and 5 records, row 6 is shown. Otherwise the same number is kept, which after a delete
        ' now holds the next record.
        If gozukecekkayit > FALOL.flxalarmsayisi Then
            FALOL.axf.Row = FALOL.flxalarmsayisi + 1
            GroupBox12.Text = FALOL.flxalarmsayisi + 1
        Else
            FALOL.axf.Row = gozukecekkayit
            GroupBox12.Text = gozukecekkayit
        End If
        FALOL.axf.Col = 1
        ComboBox1.Text = FALOL.axf.Text
        FALOL.axf.Col = 2
        TextBox1.Text = FALOL.axf.Text
        FALOL.axf.Col = 3

        ' For a digital row the analog inputs are emptied and the İKAZ/ALARM and 0/1 buttons are
        ' set from columns 5 and 4.
        If FALOL.axf.Text = "DIGITAL" Then
            GroupBox3.Show()
            GroupBox4.Hide()
            TextBox5.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            RadAnlgİkaz.Checked = False
            RadAnlgAlarm.Checked = False


            RadioButton1.Checked = True

            FALOL.axf.Col = 5
            If FALOL.axf.Text = "İKAZ" Then
                Radİkaz.Checked = True
                FALOL.axf.Col = 4

                If FALOL.axf.Text = "0" Then RadioButton3.Checked = True
                If FALOL.axf.Text = "1" Then RadioButton4.Checked = True


            End If
            FALOL.axf.Col = 5
            If FALOL.axf.Text = "ALARM" Then
                RadAlarm.Checked = True


                FALOL.axf.Col = 4
                If FALOL.axf.Text = "0" Then RadioButton3.Checked = True
                If FALOL.axf.Text = "1" Then RadioButton4.Checked = True


            End If
        End If

        FALOL.axf.Col = 3

        ' For an analog row columns 5–9 are loaded back into the analog buttons and text boxes,
        ' the reverse of the layout written on save.
        If FALOL.axf.Text = "ANALOG" Then
            GroupBox3.Hide()
            GroupBox4.Show()
            RadioButton2.Checked = True
            FALOL.axf.Col = 5
            If FALOL.axf.Text = "İKAZ" Then RadAnlgİkaz.Checked = True

            If FALOL.axf.Text = "ALARM" Then RadAnlgAlarm.Checked = True
            FALOL.axf.Col = 6

            TextBox5.Text = FALOL.axf.Text
            FALOL.axf.Col = 7
            If FALOL.axf.Text = "BÜYÜK" Then RadioButton8.Checked = True
            If FALOL.axf.Text = "KÜÇÜK" Then RadioButton9.Checked = True

            FALOL.axf.Col = 8
            TextBox2.Text = FALOL.axf.Text


            FALOL.axf.Col = 9
            TextBox3.Text = FALOL.axf.Text

        End If

        FALOL.axf.Col = 10
        ' TextBox4 is loaded before the unit buttons because a changed text triggers
        ' `TextBox4_TextChanged`, which checks RadioButton6. The unit from column 11 is applied
        ' afterwards so it wins.
        TextBox4.Text = FALOL.axf.Text

        FALOL.axf.Col = 11
        If FALOL.axf.Text = "mlsn" Then RadioButton5.Checked = True

        If FALOL.axf.Text = "sn" Then RadioButton6.Checked = True
        If FALOL.axf.Text = "dk" Then RadioButton7.Checked = True
        '================================================================


        flxkayitsayisi = FALOL.flxalarmsayisi

        ' Both panels are hidden and then shown again according to the loaded buttons, the same
        ' rule `Form3_Load` applies, because the CheckedChanged handlers fired above may have left
        ' either panel visible.
        GroupBox3.Hide()

        GroupBox4.Hide()


        If Radİkaz.Checked = True Then
        End If


        If RadAlarm.Checked = True Then
            GroupBox15.Show()
            GroupBox15.BringToFront()
        End If
        If RadioButton1.Checked = True Then
            GroupBox3.Show()
            GroupBox3.BringToFront()
        End If
        If RadioButton2.Checked = True Then
            GroupBox4.Show()
            GroupBox4.BringToFront()
        End If

        ' As after a save, the grid colours and `F1` are refreshed once the grid has changed.
        FALOL.falolrenklendir()
        F1.tanimlivarlarial()

    End Sub

    Private Sub GroupBox12_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox12.Enter

    End Sub

    Private Sub GroupBox11_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox11.Enter

    End Sub
End Class
