Public Class Form4

    ''' <summary>
    ''' Set when the access code is typed ("alarm aç"). Form1 opens the alarm editor on it and
    ''' resets it.
    ''' </summary>
    Public alrmac As Boolean = False

    ''' <summary>The access code: the "AccessCode" entry of the program's settings (alarm.exe.config).</summary>
    Public ReadOnly erisimkodu As String = ConfigurationManager.AppSettings("AccessCode")

    ''' <summary>
    ''' An accepted code stays in TextBox1 after the dialog closes: Form1's timers read it there to
    ''' unlock the engineering fields and clear it to lock them again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If String.Equals(TextBox1.Text, erisimkodu) Then alrmac = True
        Me.Close()
    End Sub

    ''' <summary>A code that was not accepted (a wrong one, or İPTAL) is not kept.</summary>
    Private Sub Form4_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Not alrmac Then TextBox1.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
