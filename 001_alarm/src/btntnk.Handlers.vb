' Every handler here (form load, Label22 click, GroupBox89 enter) has an empty body, so these
' events run no code beyond the form's default behavior.
Partial Public Class btntnk
    Inherits System.Windows.Forms.Form

    Private Sub btntnk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click

    End Sub

    Private Sub GroupBox89_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox89.Enter

    End Sub
End Class
