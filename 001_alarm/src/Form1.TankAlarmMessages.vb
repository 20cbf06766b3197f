' Scans the first column of the FAKT.Axfaktif grid, maps each code to a number by its prefix, and
' shows a message box for each code whose number equals FTNKDETAY.Label30 and whose cell has a
' given background colour. Both methods repeat the same mapping and differ only in the colour, so
' a change to the mapping must be made in both.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports matching codes in cells coloured Red; each message box blocks the scan until it is
    ''' closed.
    ''' </summary>
    Private Sub alarmları_getir()

        Dim sayfano As String
        Dim i As Integer
        i = 1
        ' Scanning starts at row 1 and stops at the first empty cell in column 1, or after row
        ' 1000.
        Do While i <= 1000
            ' Setting Col and Row picks the cell that Text and CellBackColor read, so the grid's
            ' current cell is left on the last row visited.
            FAKT.Axfaktif.Col = 1
            FAKT.Axfaktif.Row = i
            If FAKT.Axfaktif.Text = "" Then Exit Do
            sayfano = ""
            If Mid$(FAKT.Axfaktif.Text, 1, 1) = "B" Then
                ' B numbers shift down by one when Label30 is above 12, so B05 gives 5 when
                ' Label30 is 12 but 4 when it is 14.
                If Val(FTNKDETAY.Label30.Text) > 12 Then
                    sayfano = Val(Mid$(FAKT.Axfaktif.Text, 2, 2)) - 1
                Else
                    sayfano = Val(Mid$(FAKT.Axfaktif.Text, 2, 2))
                End If

            End If
            If Mid$(FAKT.Axfaktif.Text, 1, 1) = "D" Then
                ' Adding a number to the string converts the string to a number, so D03 gives 18
                ' and JB02 gives 26; the characters after the prefix must be numeric.
                sayfano = 15 + (Mid$(FAKT.Axfaktif.Text, 2, 2))
            End If
            If Mid$(FAKT.Axfaktif.Text, 1, 2) = "JB" Then
                sayfano = 16 + 8 + (Mid$(FAKT.Axfaktif.Text, 3, 2))
            End If
            If Mid$(FAKT.Axfaktif.Text, 1, 2) = "KT" Then
                ' The three characters after KT are compared as a number against a fixed table
                ' giving 34 to 43.
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 419 Then sayfano = 34
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 422 Then sayfano = 35
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 435 Then sayfano = 36
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 436 Then sayfano = 37
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 437 Then sayfano = 38
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 407 Then sayfano = 39
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 408 Then sayfano = 40
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 418 Then sayfano = 41
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 423 Then sayfano = 42
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 431 Then sayfano = 43
            End If
            ' sayfano stores its number as text, so Val converts it back for this comparison.
            If Val(sayfano) = Val(FTNKDETAY.Label30.Text) Then
                ' Matches only a colour set as the named known colour; an equal colour built from
                ' ARGB values has no known name.
                If FAKT.Axfaktif.CellBackColor.ToKnownColor.ToString = "Red" Then
                    MsgBox(FAKT.Axfaktif.Text)
                End If
            End If
            i = i + 1
        Loop

    End Sub
    ''' <summary>
    ''' Same scan as the method above, but it reports codes in cells coloured Yellow.
    ''' </summary>
    Private Sub ikazları_getir()

        Dim sayfano As String
        Dim i As Integer
        i = 1
        Do While i <= 1000
            FAKT.Axfaktif.Col = 1
            FAKT.Axfaktif.Row = i
            If FAKT.Axfaktif.Text = "" Then Exit Do
            sayfano = ""
            If Mid$(FAKT.Axfaktif.Text, 1, 1) = "B" Then
                If Val(FTNKDETAY.Label30.Text) > 12 Then
                    sayfano = Val(Mid$(FAKT.Axfaktif.Text, 2, 2)) - 1
                Else
                    sayfano = Val(Mid$(FAKT.Axfaktif.Text, 2, 2))
                End If

            End If
            If Mid$(FAKT.Axfaktif.Text, 1, 1) = "D" Then
                sayfano = 15 + (Mid$(FAKT.Axfaktif.Text, 2, 2))
            End If
            If Mid$(FAKT.Axfaktif.Text, 1, 2) = "JB" Then
                sayfano = 16 + 8 + (Mid$(FAKT.Axfaktif.Text, 3, 2))
            End If
            If Mid$(FAKT.Axfaktif.Text, 1, 2) = "KT" Then
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 419 Then sayfano = 34
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 422 Then sayfano = 35
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 435 Then sayfano = 36
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 436 Then sayfano = 37
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 437 Then sayfano = 38
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 407 Then sayfano = 39
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 408 Then sayfano = 40
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 418 Then sayfano = 41
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 423 Then sayfano = 42
                If Mid$(FAKT.Axfaktif.Text, 3, 3) = 431 Then sayfano = 43
            End If
            If Val(sayfano) = Val(FTNKDETAY.Label30.Text) Then
                If FAKT.Axfaktif.CellBackColor.ToKnownColor.ToString = "Yellow" Then
                    MsgBox(FAKT.Axfaktif.Text)
                End If
            End If
            i = i + 1
        Loop

    End Sub

End Class
