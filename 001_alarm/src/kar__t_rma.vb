''' <summary>
''' Records a mix start time for one of 33 tanks chosen on a toolbar and mirrors the shared tank
''' grid onto this form's grid. A click turns the button position into a tank number. kr_son turns
''' that number into a tank code and finds the tank's row in FTNKDETAY.axfkr. It stamps the current
''' time in column 7 of that row in both grids, may start a log, and then calls karıştır, which
''' copies the whole grid across and recolors it.
''' </summary>
Public Class karıştırma

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The button at index n calls kr_son(n + 1), so indexes 0 to 32 give tanks 1 to 33. Any other
    ''' index skips the call but still releases the buttons.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        Select Case ToolBar1.Buttons.IndexOf(e.Button)

            Case 0
                Call kr_son(1)
            Case 1
                Call kr_son(2)
            Case 2
                Call kr_son(3)
            Case 3
                Call kr_son(4)
            Case 4
                Call kr_son(5)
            Case 5
                Call kr_son(6)
            Case 6
                Call kr_son(7)
            Case 7
                Call kr_son(8)
            Case 8
                Call kr_son(9)
            Case 9
                Call kr_son(10)
            Case 10
                Call kr_son(11)
            Case 11
                Call kr_son(12)
            Case 12
                Call kr_son(13)
            Case 13
                Call kr_son(14)
            Case 14
                Call kr_son(15)
            Case 15
                Call kr_son(16)
            Case 16
                Call kr_son(17)
            Case 17
                Call kr_son(18)
            Case 18
                Call kr_son(19)
            Case 19
                Call kr_son(20)
            Case 20
                Call kr_son(21)
            Case 21
                Call kr_son(22)
            Case 22
                Call kr_son(23)
            Case 23
                Call kr_son(24)
            Case 24
                Call kr_son(25)
            Case 25
                Call kr_son(26)
            Case 26
                Call kr_son(27)
            Case 27
                Call kr_son(28)
            Case 28
                Call kr_son(29)
            Case 29
                Call kr_son(30)
            Case 30
                Call kr_son(31)
            Case 31
                Call kr_son(32)
            Case 32
                Call kr_son(33)


        End Select


        Dim z As Integer

        ' Releases every button so no tank stays shown as pressed. Buttons(z) needs the toolbar to
        ' hold at least 33 buttons.
        For z = 0 To 32
            ToolBar1.Buttons(z).Pushed = False
        Next

    End Sub
    ''' <summary>
    ''' Stamps the start time for tank tankno in the shared grid. When the tank has no usable row,
    ''' it first runs the log calls at kayit and searches again.
    ''' </summary>
    Friend Function kr_son(ByVal tankno As Integer)

        ' Codes run B1 to B12, B14 to B16, D1 to D9 and JB1 to JB9 for numbers 1 to 33, e.g. 13
        ' gives B14 and 16 gives D1. Any other number leaves tankkodu unset.
        Dim tankkodu As String
        If tankno = 1 Then
            tankkodu = "B1"
        End If
        If tankno = 2 Then
            tankkodu = "B2"
        End If
        If tankno = 3 Then
            tankkodu = "B3"
        End If
        If tankno = 4 Then
            tankkodu = "B4"
        End If
        If tankno = 5 Then
            tankkodu = "B5"
        End If
        If tankno = 6 Then
            tankkodu = "B6"
        End If
        If tankno = 7 Then
            tankkodu = "B7"
        End If
        If tankno = 8 Then
            tankkodu = "B8"
        End If
        If tankno = 9 Then
            tankkodu = "B9"
        End If
        If tankno = 10 Then
            tankkodu = "B10"
        End If
        If tankno = 11 Then
            tankkodu = "B11"
        End If
        If tankno = 12 Then
            tankkodu = "B12"
        End If
        If tankno = 13 Then
            tankkodu = "B14"
        End If
        If tankno = 14 Then
            tankkodu = "B15"
        End If
        If tankno = 15 Then
            tankkodu = "B16"
        End If
        If tankno = 16 Then
            tankkodu = "D1"
        End If
        If tankno = 17 Then
            tankkodu = "D2"
        End If
        If tankno = 18 Then
            tankkodu = "D3"
        End If
        If tankno = 19 Then
            tankkodu = "D4"
        End If
        If tankno = 20 Then
            tankkodu = "D5"
        End If
        If tankno = 21 Then
            tankkodu = "D6"
        End If
        If tankno = 22 Then
            tankkodu = "D7"
        End If
        If tankno = 23 Then
            tankkodu = "D8"
        End If
        If tankno = 24 Then
            tankkodu = "D9"
        End If
        If tankno = 25 Then
            tankkodu = "JB1"
        End If
        If tankno = 26 Then
            tankkodu = "JB2"
        End If
        If tankno = 27 Then
            tankkodu = "JB3"
        End If
        If tankno = 28 Then
            tankkodu = "JB4"
        End If
        If tankno = 29 Then
            tankkodu = "JB5"
        End If
        If tankno = 30 Then
            tankkodu = "JB6"
        End If
        If tankno = 31 Then
            tankkodu = "JB7"
        End If
        If tankno = 32 Then
            tankkodu = "JB8"
        End If
        If tankno = 33 Then
            tankkodu = "JB9"
        End If

        Dim i As Integer

' Scans column 0 from row 1 to 100. The first empty code cell marks the end of the filled rows.
kroto:
        For i = 1 To 100
            FTNKDETAY.axfkr.Col = 0
            FTNKDETAY.axfkr.Row = i
            ' An empty row reached before the tank's code jumps to kayit, and so does a matching
            ' row that already holds a time in column 7.
            If FTNKDETAY.axfkr.Text = "" Then GoTo kayit
            If FTNKDETAY.axfkr.Text = tankkodu Then

                FTNKDETAY.axfkr.Col = 7
                If FTNKDETAY.axfkr.Text <> "" Then GoTo kayit
                ' Writes the same short time to the shared grid and to this form's grid at row i,
                ' so both grids show one start time.
                FTNKDETAY.axfkr.Text = Date.Now.ToShortTimeString
                axfkr.Row = i
                axfkr.Col = 7
                axfkr.Text = Date.Now.ToShortTimeString
                FTNKDETAY.axf.Col = 27
                FTNKDETAY.axf.Row = tankno
                ' Column 27 of axf at row tankno holds the tank's flag, and only "on" starts a log
                ' here.
                If FTNKDETAY.axf.Text = "on" Then
                    Call FTNKDETAY.kr_start_log(tankno)
                End If
                Call karıştır()

                ' Stops after the first matching row, so each click stamps at most one row.
                Exit Function
            End If
        Next
        ' Reached when all 100 rows are filled and none holds the code, so nothing is stamped.
        Exit Function
kayit:
        ' Starts and then stops a log for the tank, then rescans from row 1 against the grid as
        ' those calls leave it.
        Call FTNKDETAY.kr_start_log(tankno)
        Call FTNKDETAY.kr_stop_log(tankno)
        GoTo kroto
    End Function
    ''' <summary>
    ''' Copies rows 1 to 100, columns 0 to 8, of the shared grid into fkarıştırma's grid cell by
    ''' cell, coloring each cell right after its text is set.
    ''' </summary>
    Private Sub karıştır()
        Dim i, sutun As Integer
        For i = 1 To 100
            FTNKDETAY.axfkr.Row = i
            fkarıştırma.axfkr.Row = i
            For sutun = 0 To 8
                FTNKDETAY.axfkr.Col = sutun
                fkarıştırma.axfkr.Col = sutun
                fkarıştırma.axfkr.Text = FTNKDETAY.axfkr.Text
                ' Column 5 turns yellow when its text starts with a minus sign, e.g. "-3" is
                ' yellow and "3" is white.
                If sutun = 5 Then
                    If Mid(fkarıştırma.axfkr.Text, 1, 1) = "-" Then
                        fkarıştırma.axfkr.CellBackColor = Color.Yellow
                    Else
                        fkarıştırma.axfkr.CellBackColor = Color.White
                    End If
                End If
                ' Column 7 is colored light green when axfkr's current text is not empty, and
                ' white otherwise.
                If sutun = 7 Then
                    If axfkr.Text <> "" Then
                        fkarıştırma.axfkr.CellBackColor = Color.LightGreen
                    Else
                        fkarıştırma.axfkr.CellBackColor = Color.White
                    End If
                End If
            Next
        Next
    End Sub
End Class
