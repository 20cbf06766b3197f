Public Class Form4

    ''' <summary>
    ''' Set when the access code is typed ("alarm aç"). Form1 opens the alarm editor on it and
    ''' resets it.
    ''' </summary>
    Public alrmac As Boolean = False

    ''' <summary>
    ''' The typed code stays in TextBox1 after the dialog closes: Form1's timers read it there to
    ''' unlock the engineering fields and clear it to lock them again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "041971" Then alrmac = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
