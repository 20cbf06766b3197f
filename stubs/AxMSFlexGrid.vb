' Stand-in for AxMSFlexGridLib.AxMSFlexGrid, the ActiveX FlexGrid control (MSFlexGrid) and its
' event class DMSFlexGridEvents_MouseDownEvent. Mono hosts no ActiveX control, so this is a
' managed grid with only the members the program calls: it keeps text and back/fore colour per
' cell, draws its cells, and works on the current cell (Row, Col) as the ActiveX grid does.
' Sizes are in twips (15 per pixel). Row 0 and column 0 are fixed (headers and row numbers).
' The grid sizes that the lost OcxState held are set by each form's designer code.

Namespace Global.AxMSFlexGridLib

    ''' <summary>Arguments of MouseDownEvent: button 1/2/4, shift 1/2/4, x and y in twips.</summary>
    Public Class DMSFlexGridEvents_MouseDownEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer

        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button
            Me.shift = shift
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Delegate Sub DMSFlexGridEvents_MouseDownEventHandler(ByVal sender As Object, ByVal e As DMSFlexGridEvents_MouseDownEvent)

    ''' <summary>
    ''' The grid. ColWidth is declared here and set_ColWidth in AxMSFlexGrid, because one VB class
    ''' cannot declare both (the property already defines set_ColWidth).
    ''' </summary>
    Public Class FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private Const TwipsPerPixel As Integer = 15
        Private Const DefaultColWidth As Integer = 960

        Private Class Cell
            Public Text As String = ""
            Public BackColor As Color = Color.Empty
            Public ForeColor As Color = Color.Empty
        End Class

        Private ReadOnly cells As New List(Of Cell())
        Private ReadOnly colWidths As New List(Of Integer)
        Private ReadOnly rowHeights As New List(Of Integer)
        Private columnCount As Integer
        Private currentRow, currentCol, selectedRow As Integer
        Private minRowHeight As Integer
        Private ReadOnly vScroll As New VScrollBar()
        Private ReadOnly hScroll As New HScrollBar()

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = SystemColors.Window
            vScroll.Dock = DockStyle.Right
            hScroll.Dock = DockStyle.Bottom
            AddHandler vScroll.ValueChanged, AddressOf Scrolled
            AddHandler hScroll.ValueChanged, AddressOf Scrolled
            Controls.Add(vScroll)
            Controls.Add(hScroll)
            Cols = 2
            Rows = 2
            currentRow = 1
            currentCol = 1
            selectedRow = 1
        End Sub

        Public Property Rows() As Integer
            Get
                Return cells.Count
            End Get
            Set(ByVal value As Integer)
                If value < 1 Then Throw New ArgumentOutOfRangeException("Rows")
                ' Rows dropped by shrinking lose their text and colours; rows added start empty.
                While cells.Count > value
                    cells.RemoveAt(cells.Count - 1)
                    rowHeights.RemoveAt(rowHeights.Count - 1)
                End While
                While cells.Count < value
                    cells.Add(NewRow())
                    rowHeights.Add(0)
                End While
                If currentRow >= value Then currentRow = value - 1
                If selectedRow >= value Then selectedRow = value - 1
                Changed()
            End Set
        End Property

        Public Property Cols() As Integer
            Get
                Return columnCount
            End Get
            Set(ByVal value As Integer)
                If value < 1 Then Throw New ArgumentOutOfRangeException("Cols")
                columnCount = value
                While colWidths.Count > value
                    colWidths.RemoveAt(colWidths.Count - 1)
                End While
                While colWidths.Count < value
                    colWidths.Add(DefaultColWidth)
                End While
                For r As Integer = 0 To cells.Count - 1
                    Dim old As Cell() = cells(r)
                    Dim row As Cell() = NewRow()
                    For c As Integer = 0 To Math.Min(old.Length, value) - 1
                        row(c) = old(c)
                    Next
                    cells(r) = row
                Next
                If currentCol >= value Then currentCol = value - 1
                Changed()
            End Set
        End Property

        ''' <summary>The current row. Setting it also makes it the selected row.</summary>
        Public Property Row() As Integer
            Get
                Return currentRow
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= cells.Count Then Throw New ArgumentOutOfRangeException("Row", value, "Invalid Row value")
                currentRow = value
                selectedRow = value
                Invalidate()
            End Set
        End Property

        Public Property Col() As Integer
            Get
                Return currentCol
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= columnCount Then Throw New ArgumentOutOfRangeException("Col", value, "Invalid Col value")
                currentCol = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The row the user last clicked, or the current row once code sets Row.</summary>
        Public ReadOnly Property RowSel() As Integer
            Get
                ' RowSel can only be read in this stub, while the ActiveX grid's RowSel can also
                ' be set by code to extend the selection.
                Return selectedRow
            End Get
        End Property

        ''' <summary>Text of the current cell; an empty cell gives "".</summary>
        Public Shadows Property Text() As String
            Get
                Return CurrentCell.Text
            End Get
            Set(ByVal value As String)
                CurrentCell.Text = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>Back colour of the current cell: the same Color that was set, Color.Empty if none.</summary>
        Public Property CellBackColor() As Color
            Get
                Return CurrentCell.BackColor
            End Get
            Set(ByVal value As Color)
                CurrentCell.BackColor = value
                Invalidate()
            End Set
        End Property

        Public Property CellForeColor() As Color
            Get
                Return CurrentCell.ForeColor
            End Get
            Set(ByVal value As Color)
                CurrentCell.ForeColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' ColWidth can only be set in this stub, while the ActiveX grid's ColWidth can also be
        ''' read back.
        ''' </summary>
        Public WriteOnly Property ColWidth(ByVal index As Integer) As Integer
            Set(ByVal value As Integer)
                colWidths(index) = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' RowHeight can only be set in this stub, while the ActiveX grid's RowHeight can also be
        ''' read back.
        ''' </summary>
        Public WriteOnly Property RowHeight(ByVal index As Integer) As Integer
            Set(ByVal value As Integer)
                rowHeights(index) = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' RowHeightMin can only be set in this stub, while the ActiveX grid's RowHeightMin can
        ''' also be read back.
        ''' </summary>
        Public WriteOnly Property RowHeightMin() As Integer
            Set(ByVal value As Integer)
                minRowHeight = value
                Changed()
            End Set
        End Property

        ''' <summary>The ActiveX state blob. Nothing here reads it: the forms set the sizes.</summary>
        Public WriteOnly Property OcxState() As AxHost.State
            Set(ByVal value As AxHost.State)
            End Set
        End Property

        Public Event MouseDownEvent As DMSFlexGridEvents_MouseDownEventHandler
        Public Event DblClick As EventHandler

        ''' <summary>Empties the text and colours of every cell, the fixed ones included; keeps the size.</summary>
        Public Sub Clear()
            For r As Integer = 0 To cells.Count - 1
                cells(r) = NewRow()
            Next
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
            Changed()
        End Sub

        Private ReadOnly Property CurrentCell() As Cell
            Get
                Return cells(currentRow)(currentCol)
            End Get
        End Property

        Private Function NewRow() As Cell()
            Dim row(columnCount - 1) As Cell
            For c As Integer = 0 To columnCount - 1
                row(c) = New Cell()
            Next
            Return row
        End Function

        Private Function ColPixels(ByVal c As Integer) As Integer
            Return colWidths(c) \ TwipsPerPixel
        End Function

        Private Function RowPixels(ByVal r As Integer) As Integer
            Dim h As Integer = If(rowHeights(r) > 0, rowHeights(r) \ TwipsPerPixel, Font.Height + 4)
            Return Math.Max(h, minRowHeight \ TwipsPerPixel)
        End Function

        Private Sub Scrolled(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        Private Sub Changed()
            If cells.Count = 0 OrElse columnCount = 0 Then Return
            vScroll.Maximum = Math.Max(0, cells.Count - 2)
            vScroll.LargeChange = 1
            hScroll.Maximum = Math.Max(0, columnCount - 2)
            hScroll.LargeChange = 1
            Invalidate()
        End Sub

        ''' <summary>Visible rows: the fixed row, then the scrolled rows from the scroll bar on.</summary>
        Private Iterator Function VisibleRows() As IEnumerable(Of Integer)
            Yield 0
            For r As Integer = 1 + vScroll.Value To cells.Count - 1
                Yield r
            Next
        End Function

        Private Iterator Function VisibleCols() As IEnumerable(Of Integer)
            Yield 0
            For c As Integer = 1 + hScroll.Value To columnCount - 1
                Yield c
            Next
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim area As New Rectangle(0, 0, ClientSize.Width - vScroll.Width, ClientSize.Height - hScroll.Height)
            g.Clear(SystemColors.AppWorkspace)
            Dim format As New StringFormat(StringFormatFlags.NoWrap)
            format.LineAlignment = StringAlignment.Center
            format.Trimming = StringTrimming.EllipsisCharacter
            Dim y As Integer = 0
            For Each r As Integer In VisibleRows()
                If y >= area.Height Then Exit For
                Dim h As Integer = RowPixels(r)
                Dim x As Integer = 0
                For Each c As Integer In VisibleCols()
                    If x >= area.Width Then Exit For
                    Dim w As Integer = ColPixels(c)
                    Dim box As New Rectangle(x, y, w, h)
                    Dim cell As Cell = cells(r)(c)
                    Dim fixedCell As Boolean = r = 0 OrElse c = 0
                    Dim back As Color = If(Not cell.BackColor.IsEmpty, cell.BackColor, If(fixedCell, SystemColors.Control, BackColor))
                    Dim fore As Color = If(Not cell.ForeColor.IsEmpty, cell.ForeColor, ForeColor)
                    Using b As New SolidBrush(back)
                        g.FillRectangle(b, box)
                    End Using
                    g.DrawRectangle(SystemPens.ControlDark, box)
                    Using b As New SolidBrush(fore)
                        g.DrawString(cell.Text, Font, b, New RectangleF(x + 2, y, w - 4, h), format)
                    End Using
                    If r = currentRow AndAlso c = currentCol AndAlso Focused Then
                        ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(box, -1, -1))
                    End If
                    x += w
                Next
                y += h
            Next
            format.Dispose()
        End Sub

        ''' <summary>The cell under a point, or False outside the cells.</summary>
        Private Function HitTest(ByVal px As Integer, ByVal py As Integer, ByRef hitRow As Integer, ByRef hitCol As Integer) As Boolean
            hitRow = -1
            hitCol = -1
            Dim y As Integer = 0
            For Each r As Integer In VisibleRows()
                y += RowPixels(r)
                If py < y Then hitRow = r : Exit For
            Next
            Dim x As Integer = 0
            For Each c As Integer In VisibleCols()
                x += ColPixels(c)
                If px < x Then hitCol = c : Exit For
            Next
            Return hitRow >= 0 AndAlso hitCol >= 0
        End Function

        ''' <summary>Moves Row, Col and RowSel to the clicked cell (a fixed cell selects the first data
        ''' row or column), then raises MouseDownEvent.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            Dim r, c As Integer
            If HitTest(e.X, e.Y, r, c) Then
                currentRow = Math.Min(Math.Max(r, 1), cells.Count - 1)
                currentCol = Math.Min(Math.Max(c, 1), columnCount - 1)
                selectedRow = currentRow
                Invalidate()
            End If
            MyBase.OnMouseDown(e)
            Dim button As Short = 0
            If e.Button = MouseButtons.Left Then button = 1
            If e.Button = MouseButtons.Right Then button = 2
            If e.Button = MouseButtons.Middle Then button = 4
            Dim shift As Short = 0
            If (ModifierKeys And Keys.Shift) = Keys.Shift Then shift = shift Or 1S
            If (ModifierKeys And Keys.Control) = Keys.Control Then shift = shift Or 2S
            If (ModifierKeys And Keys.Alt) = Keys.Alt Then shift = shift Or 4S
            RaiseEvent MouseDownEvent(Me, New DMSFlexGridEvents_MouseDownEvent(button, shift, e.X * TwipsPerPixel, e.Y * TwipsPerPixel))
        End Sub

        ''' <summary>The mouse-down of the second click has already moved the selection.</summary>
        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim v As Integer = vScroll.Value - Math.Sign(e.Delta) * 3
            vScroll.Value = Math.Min(Math.Max(v, vScroll.Minimum), vScroll.Maximum)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub
    End Class

    Public Class AxMSFlexGrid
        Inherits FlexGrid

        ''' <summary>The accessor form of ColWidth that some callers use.</summary>
        Public Shadows Sub set_ColWidth(ByVal index As Integer, ByVal value As Integer)
            MyBase.ColWidth(index) = value
        End Sub
    End Class

End Namespace
