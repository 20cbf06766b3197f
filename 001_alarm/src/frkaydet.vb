Public Class frkaydet

    ''' <summary>
    ''' The caller's rule count. A number from 1 to flxkayitsay + 1 is taken: the rule lists end at
    ''' the first empty row, so a rule saved past count + 1 would be lost from them.
    ''' </summary>
    Public flxkayitsay As Integer
    Public girilenkayitno As Integer
    ''' <summary>True once a number is confirmed; the caller resets it after the save.</summary>
    Public onaylandi As Boolean = False

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox1.Text) Then
            MsgBox("Lütfen Geçerli Kayıt No Giriniz")
            Exit Sub
        End If
        If Val(TextBox1.Text) < 1 Or Val(TextBox1.Text) > flxkayitsay + 1 Then
            MsgBox("Kayıt No 1 ile " & (flxkayitsay + 1) & " arasında olmalı")
            Exit Sub
        End If
        girilenkayitno = Val(TextBox1.Text)
        onaylandi = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        onaylandi = False
        Me.Close()
    End Sub
End Class
