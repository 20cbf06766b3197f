Partial Public Class yazdir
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Axfyazdir As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(yazdir))
        Me.Axfyazdir = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.Axfyazdir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Axfyazdir
        '
        Me.Axfyazdir.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Axfyazdir.Location = New System.Drawing.Point(0, 44)
        Me.Axfyazdir.Name = "Axfyazdir"
        Me.Axfyazdir.OcxState = CType(resources.GetObject("Axfyazdir.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Axfyazdir.Rows = 44
        Me.Axfyazdir.Cols = 6
        Me.Axfyazdir.Size = New System.Drawing.Size(800, 591)
        Me.Axfyazdir.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(383, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 43)
        Me.Button1.TabIndex = 21
        '
        'yazdir
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 638)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Axfyazdir)
        Me.Name = "yazdir"
        Me.Text = "Yazdir"
        CType(Me.Axfyazdir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
