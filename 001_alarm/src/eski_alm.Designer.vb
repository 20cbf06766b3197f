<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eski_alm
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
    Friend WithEvents axfeski As AxMSFlexGridLib.AxMSFlexGrid
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(eski_alm))
        Me.axfeski = New AxMSFlexGridLib.AxMSFlexGrid
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.axfeski, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'axfeski
        '
        Me.axfeski.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.axfeski.Location = New System.Drawing.Point(0, 0)
        Me.axfeski.Name = "axfeski"
        Me.axfeski.OcxState = CType(resources.GetObject("axfeski.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axfeski.Rows = 1001
        Me.axfeski.Cols = 10
        Me.axfeski.Size = New System.Drawing.Size(746, 314)
        Me.axfeski.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(344, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 64)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "HEPSİNİ TEMİZLE"
        '
        'eski_alm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(746, 392)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.axfeski)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Name = "eski_alm"
        Me.Text = "Eski Alarmlar"
        CType(Me.axfeski, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
