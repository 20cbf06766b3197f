Partial Class karıştırma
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
    Friend WithEvents axfkr As AxMSFlexGridLib.AxMSFlexGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton32 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(karıştırma))
        Me.axfkr = New AxMSFlexGridLib.AxMSFlexGrid
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton32 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton
        CType(Me.axfkr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'axfkr
        '
        Me.axfkr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.axfkr.Location = New System.Drawing.Point(5, 5)
        Me.axfkr.Name = "axfkr"
        Me.axfkr.OcxState = CType(resources.GetObject("axfkr.OcxState"), System.Windows.Forms.AxHost.State)
        Me.axfkr.Rows = 101
        Me.axfkr.Cols = 9
        Me.axfkr.Size = New System.Drawing.Size(970, 587)
        Me.axfkr.TabIndex = 1
        '
        'ToolBar1
        '
        Me.ToolBar1.AutoSize = False
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10, Me.ToolBarButton11, Me.ToolBarButton12, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton15, Me.ToolBarButton16, Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton19, Me.ToolBarButton20, Me.ToolBarButton21, Me.ToolBarButton22, Me.ToolBarButton23, Me.ToolBarButton24, Me.ToolBarButton25, Me.ToolBarButton26, Me.ToolBarButton27, Me.ToolBarButton28, Me.ToolBarButton29, Me.ToolBarButton30, Me.ToolBarButton31, Me.ToolBarButton32, Me.ToolBarButton33})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(50, 50)
        Me.ToolBar1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToolBar1.Location = New System.Drawing.Point(48, 600)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(850, 107)
        Me.ToolBar1.TabIndex = 2
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton1.Text = "B1"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 22
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton2.Text = "B2"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 21
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton3.Text = "B3"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 20
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton4.Text = "B4"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 19
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton5.Text = "B5"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 18
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton6.Text = "B6"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 17
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton7.Text = "B7"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 16
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton8.Text = "B8"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.ImageIndex = 15
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton9.Text = "B9"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.ImageIndex = 14
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton10.Text = "B10"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.ImageIndex = 13
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton11.Text = "B11"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.ImageIndex = 12
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton12.Text = "B12"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.ImageIndex = 11
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton13.Text = "B14"
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.ImageIndex = 10
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton14.Text = "B15"
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.ImageIndex = 9
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton15.Text = "B16"
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.ImageIndex = 8
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton16.Text = "D1"
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.ImageIndex = 7
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton17.Text = "D2"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.ImageIndex = 6
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton18.Text = "D3"
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.ImageIndex = 5
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton19.Text = "D4"
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.ImageIndex = 4
        Me.ToolBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton20.Text = "D5"
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.ImageIndex = 3
        Me.ToolBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton21.Text = "D6"
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.ImageIndex = 0
        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton22.Text = "D7"
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.ImageIndex = 1
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton23.Text = "D8"
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.ImageIndex = 2
        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton24.Text = "D9"
        '
        'ToolBarButton25
        '
        Me.ToolBarButton25.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton25.Text = "JB1"
        '
        'ToolBarButton26
        '
        Me.ToolBarButton26.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton26.Text = "JB2"
        '
        'ToolBarButton27
        '
        Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton27.Text = "JB3"
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton28.Text = "JB4"
        '
        'ToolBarButton29
        '
        Me.ToolBarButton29.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton29.Text = "JB5"
        '
        'ToolBarButton30
        '
        Me.ToolBarButton30.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton30.Text = "JB6"
        '
        'ToolBarButton31
        '
        Me.ToolBarButton31.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton31.Text = "JB7"
        '
        'ToolBarButton32
        '
        Me.ToolBarButton32.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton32.Text = "JB8"
        '
        'ToolBarButton33
        '
        Me.ToolBarButton33.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButton33.Text = "JB9"
        '
        'karıştırma
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(970, 721)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.axfkr)
        Me.Name = "karıştırma"
        Me.Text = "karıştırma"
        CType(Me.axfkr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
