Public Class tuslar

    ''' <summary>
    ''' Which field of the tank detail screen the keypad was opened for, 1 to 16 (see tamam).
    ''' </summary>
    Public hangitext As Integer

    Private Sub Rakam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button0.Click, Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, ButtonNokta.Click
        TextBox1.Text = TextBox1.Text & CType(sender, Button).Text
    End Sub

    Private Sub ButtonSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSil.Click
        TextBox1.Text = ""
    End Sub

    Private Sub ButtonIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIptal.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the value into the text box that hangitext names and into its column of the tank
    ''' grid, at the row of the tank shown (Label30), then saves the grid. The columns are those
    ''' tnkayargetir reads each box from. With no tank shown there is no row to write to.
    ''' </summary>
    Private Sub ButtonTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTamam.Click
        Dim tank As Integer = Val(FTNKDETAY.Label30.Text)
        Dim kutu As TextBox
        Dim kolon As Integer
        Select Case hangitext
            Case 1 : kutu = FTNKDETAY.TextBox1 : kolon = 1
            Case 2 : kutu = FTNKDETAY.TextBox2 : kolon = 2
            Case 3 : kutu = FTNKDETAY.TextBox13 : kolon = 3
            Case 4 : kutu = FTNKDETAY.TextBox14 : kolon = 4
            Case 5 : kutu = FTNKDETAY.TextBox11 : kolon = 7
            Case 6 : kutu = FTNKDETAY.TextBox3 : kolon = 12
            Case 7 : kutu = FTNKDETAY.TextBox6 : kolon = 13
            Case 8 : kutu = FTNKDETAY.TextBox7 : kolon = 14
            Case 9 : kutu = FTNKDETAY.TextBox10 : kolon = 18
            Case 10 : kutu = FTNKDETAY.TextBox9 : kolon = 19
            Case 11 : kutu = FTNKDETAY.TextBox8 : kolon = 20
            Case 12 : kutu = FTNKDETAY.TextBox15 : kolon = 28
            Case 13 : kutu = FTNKDETAY.TextBox16 : kolon = 5
            Case 14 : kutu = FTNKDETAY.TextBox17 : kolon = 29
            Case 15 : kutu = FTNKDETAY.TextBox18 : kolon = 30
            Case 16 : kutu = FTNKDETAY.TextBox19 : kolon = 36
        End Select
        If tank < 1 Then
            Me.Close()
            Exit Sub
        End If
        kutu.Text = TextBox1.Text
        FTNKDETAY.axf.Row = tank
        FTNKDETAY.axf.Col = kolon
        FTNKDETAY.axf.Text = TextBox1.Text
        ' The set-point marker moves with the temperature, as tnkayargetir places it.
        If hangitext = 5 Then FTNKDETAY.Label25.Location = New System.Drawing.Point(34, 234 - Val(TextBox1.Text) * 2)
        FTNKDETAY.flxkaydet()
        Me.Close()
    End Sub
End Class
