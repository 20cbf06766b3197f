<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tuslar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents ButtonNokta As System.Windows.Forms.Button
    Friend WithEvents ButtonSil As System.Windows.Forms.Button
    Friend WithEvents ButtonTamam As System.Windows.Forms.Button
    Friend WithEvents ButtonIptal As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button0 = New System.Windows.Forms.Button
        Me.ButtonNokta = New System.Windows.Forms.Button
        Me.ButtonSil = New System.Windows.Forms.Button
        Me.ButtonTamam = New System.Windows.Forms.Button
        Me.ButtonIptal = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 31)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(12, 92)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(68, 48)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "7"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(86, 92)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(68, 48)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "8"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(160, 92)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(68, 48)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "9"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 146)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(68, 48)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(86, 146)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(68, 48)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(160, 146)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(68, 48)
        Me.Button6.TabIndex = 7
        Me.Button6.Text = "6"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 48)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(86, 200)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 48)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(160, 200)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(68, 48)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "3"
        '
        'Button0
        '
        Me.Button0.Location = New System.Drawing.Point(12, 254)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(68, 48)
        Me.Button0.TabIndex = 11
        Me.Button0.Text = "0"
        '
        'ButtonNokta
        '
        Me.ButtonNokta.Location = New System.Drawing.Point(86, 254)
        Me.ButtonNokta.Name = "ButtonNokta"
        Me.ButtonNokta.Size = New System.Drawing.Size(68, 48)
        Me.ButtonNokta.TabIndex = 12
        Me.ButtonNokta.Text = "."
        '
        'ButtonSil
        '
        Me.ButtonSil.Location = New System.Drawing.Point(160, 254)
        Me.ButtonSil.Name = "ButtonSil"
        Me.ButtonSil.Size = New System.Drawing.Size(68, 48)
        Me.ButtonSil.TabIndex = 13
        Me.ButtonSil.Text = "SİL"
        '
        'ButtonTamam
        '
        Me.ButtonTamam.Location = New System.Drawing.Point(12, 310)
        Me.ButtonTamam.Name = "ButtonTamam"
        Me.ButtonTamam.Size = New System.Drawing.Size(105, 40)
        Me.ButtonTamam.TabIndex = 14
        Me.ButtonTamam.Text = "TAMAM"
        '
        'ButtonIptal
        '
        Me.ButtonIptal.Location = New System.Drawing.Point(123, 310)
        Me.ButtonIptal.Name = "ButtonIptal"
        Me.ButtonIptal.Size = New System.Drawing.Size(105, 40)
        Me.ButtonIptal.TabIndex = 15
        Me.ButtonIptal.Text = "İPTAL"
        '
        'tuslar
        '
        Me.AcceptButton = Me.ButtonTamam
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.CancelButton = Me.ButtonIptal
        Me.ClientSize = New System.Drawing.Size(240, 362)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button0)
        Me.Controls.Add(Me.ButtonNokta)
        Me.Controls.Add(Me.ButtonSil)
        Me.Controls.Add(Me.ButtonTamam)
        Me.Controls.Add(Me.ButtonIptal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "tuslar"
        Me.ShowInTaskbar = False
        Me.Text = "Değer Giriniz"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
