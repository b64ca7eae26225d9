' Stand-in for the iGrid.NET grid control, which no package registry serves. Written from the calls of
' WindowsApplication1's Form1: it draws the column headers and the rows, keeps the current cell, raises
' CellDoubleClick and edits a cell through its column style's drop-down list. The other properties that
' the program sets are kept, with no other effect.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace TenTec.Windows.iGridLib

    Public Class iGrid
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Every column is drawn and hit-tested here at this one fixed width, unlike iGrid.NET,
        ''' whose columns each keep their own width and can be resized by the user.
        ''' </summary>
        Private Const ColWidth As Integer = 75
        Private curRow As Integer = -1
        Private curCol As Integer = -1
        Private list As ListBox

        Public Event CellDoubleClick(ByVal sender As Object, ByVal e As iGCellDoubleClickEventArgs)

        Public ReadOnly Property Cols As New iGColCollection
        Public ReadOnly Property Rows As New iGRowCollection
        Public ReadOnly Property DefaultRow As New iGRowPattern
        Public ReadOnly Property DefaultAutoGroupRow As New iGRowPattern
        Public ReadOnly Property DefaultCol As New iGColPattern
        Public ReadOnly Property RowTextCol As New iGColPattern
        Public ReadOnly Property Header As New iGHeader
        Public ReadOnly Property GridLines As New iGGridLines
        Public ReadOnly Property GroupBox As New iGGroupBox
        Public ReadOnly Property VScrollBar As New iGScrollBar
        Public Property CurCellBackColor As Color = SystemColors.Highlight
        Public Property ImmediateColResizing As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property RowMode As Boolean
        Public Property RowTextStartColNear As Integer
        Public Property RowTextEndColFar As Integer
        Public Property SingleClickEdit As Boolean

        Public Sub New()
            BackColor = SystemColors.Window
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property Cells(ByVal rowIndex As Integer, ByVal colIndex As Integer) As iGCell
            Get
                Return Rows(rowIndex).Cells(colIndex)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Function CellBounds(ByVal rowIndex As Integer, ByVal colIndex As Integer) As Rectangle
            Dim top As Integer = Header.Height
            For i As Integer = 0 To rowIndex - 1
                top += Rows(i).Height
            Next
            Return New Rectangle(colIndex * ColWidth, top, ColWidth, Rows(rowIndex).Height)
        End Function

        Private Function HitCell(ByVal p As Point, ByRef rowIndex As Integer, ByRef colIndex As Integer) As Boolean
            colIndex = p.X \ ColWidth
            If colIndex >= Cols.Count Then Return False
            Dim top As Integer = Header.Height
            For rowIndex = 0 To Rows.Count - 1
                If p.Y >= top AndAlso p.Y < top + Rows(rowIndex).Height Then Return True
                top += Rows(rowIndex).Height
            Next
            Return False
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            For c As Integer = 0 To Cols.Count - 1
                Dim hdr As New Rectangle(c * ColWidth, 0, ColWidth, Header.Height)
                g.FillRectangle(SystemBrushes.Control, hdr)
                g.DrawRectangle(SystemPens.ControlDark, hdr.X, hdr.Y, hdr.Width - 1, hdr.Height - 1)
                TextRenderer.DrawText(g, Cols(c).Text, Font, hdr, ForeColor, TextFormatFlags.VerticalCenter)
            Next
            Dim top As Integer = Header.Height
            For r As Integer = 0 To Rows.Count - 1
                For c As Integer = 0 To Cols.Count - 1
                    Dim cell As New Rectangle(c * ColWidth, top, ColWidth, Rows(r).Height)
                    If r = curRow AndAlso RowMode Then g.FillRectangle(SystemBrushes.Highlight, cell)
                    If r = curRow AndAlso c = curCol Then
                        Using b As New SolidBrush(CurCellBackColor)
                            g.FillRectangle(b, cell)
                        End Using
                    End If
                    TextRenderer.DrawText(g, CStr(Cells(r, c).Value), Font, cell, ForeColor, TextFormatFlags.VerticalCenter)
                    g.DrawLine(SystemPens.ControlLight, cell.Left, cell.Bottom - 1, cell.Right - 1, cell.Bottom - 1)
                    If GridLines.Mode <> iGGridLinesMode.Horizontal Then g.DrawLine(SystemPens.ControlLight, cell.Right - 1, cell.Top, cell.Right - 1, cell.Bottom - 1)
                Next
                top += Rows(r).Height
            Next
            ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim r, c As Integer
            If Not HitCell(e.Location, r, c) Then Return
            curRow = r
            curCol = c
            Invalidate()
            Dim dropDown As iGDropDownList = Cols(c).CellStyle?.DropDownControl
            If dropDown IsNot Nothing AndAlso SingleClickEdit AndAlso Not [ReadOnly] Then OpenList(r, c, dropDown)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r, c As Integer
            If HitCell(e.Location, r, c) Then RaiseEvent CellDoubleClick(Me, New iGCellDoubleClickEventArgs(r, c))
        End Sub

        Private Sub OpenList(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal dropDown As iGDropDownList)
            CloseList()
            list = New ListBox()
            list.Items.AddRange(dropDown.Items.ToArray())
            Dim cell As Rectangle = CellBounds(rowIndex, colIndex)
            list.SetBounds(cell.Left, cell.Bottom, cell.Width, Math.Min(dropDown.Items.Count, dropDown.MaxVisibleRowCount) * list.ItemHeight + list.Height - list.ClientSize.Height)
            AddHandler list.Click, Sub(sender As Object, e As EventArgs)
                                       Dim picked As iGDropDownListItem = CType(CType(sender, ListBox).SelectedItem, iGDropDownListItem)
                                       If picked Is Nothing Then Return
                                       Cells(rowIndex, colIndex).Value = picked.Value
                                       CloseList()
                                   End Sub
            AddHandler list.KeyDown, Sub(sender As Object, e As KeyEventArgs)
                                         If e.KeyCode = Keys.Escape Then CloseList()
                                     End Sub
            AddHandler list.LostFocus, Sub() CloseList()
            Controls.Add(list)
            list.Focus()
        End Sub

        Private Sub CloseList()
            If list Is Nothing Then Return
            Dim closing As ListBox = list
            list = Nothing
            Controls.Remove(closing)
            closing.Dispose()
            Focus()
            Invalidate()
        End Sub
    End Class

    Public Class iGCellDoubleClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColIndex As Integer

        Public Sub New(ByVal rowIndex As Integer, ByVal colIndex As Integer)
            Me.RowIndex = rowIndex
            Me.ColIndex = colIndex
        End Sub
    End Class

    Public Class iGColCollection
        Inherits List(Of iGColPattern)

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As iGColPattern
            Get
                Return Find(Function(col) col.Key = key)
            End Get
        End Property
    End Class

    Public Class iGRowCollection
        Inherits List(Of iGRowPattern)

        ' Each row's cells come one more than the grid has columns: the last is the row-text cell.
        Public Overloads Sub AddRange(ByVal rowPatterns As iGRowPattern(), ByVal cellPatterns As iGCellPattern())
            Dim perRow As Integer = cellPatterns.Length \ rowPatterns.Length
            For Each row As iGRowPattern In rowPatterns
                For i As Integer = 1 To perRow
                    row.Cells.Add(New iGCell())
                Next
                Add(row)
            Next
        End Sub
    End Class

    Public Class iGColPattern
        Public Property Key As String
        Public Property Text As String
        Public Property CellStyle As iGCellStyle
        Public Property ColHdrStyle As iGColHdrStyle
    End Class

    Public Class iGRowPattern
        Public Property Height As Integer = 18
        Public Property NormalCellHeight As Integer = 18
        Friend ReadOnly Property Cells As New List(Of iGCell)
    End Class

    Public Class iGCellPattern
    End Class

    Public Class iGCell
        Public Property Value As Object
    End Class

    Public Class iGCellStyle
        Public Property DropDownControl As iGDropDownList

        Public Sub New(ByVal flag As Boolean)
        End Sub
    End Class

    Public Class iGColHdrStyle
        Public Sub New(ByVal flag As Boolean)
        End Sub
    End Class

    Public Class iGDropDownList
        Public ReadOnly Property Items As New iGDropDownListItemCollection
        Public Property MaxVisibleRowCount As Integer = 8
    End Class

    Public Class iGDropDownListItemCollection
        Inherits List(Of iGDropDownListItem)

        Public Overloads Sub Add(ByVal value As Object, ByVal text As String)
            Add(New iGDropDownListItem With {.Value = value, .Text = text})
        End Sub
    End Class

    Public Class iGDropDownListItem
        Public Property Value As Object
        Public Property Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class iGHeader
        Public Property Height As Integer = 19
        Public Property HotTrackFlags As iGHdrHotTrackFlags
    End Class

    Public Class iGGridLines
        Public Property Mode As iGGridLinesMode
    End Class

    Public Class iGGroupBox
        Public Property BackColor As Color
        Public Property ColHdrBorderColor As Color
        Public Property HintBackColor As Color
        Public Property HintForeColor As Color
    End Class

    Public Class iGScrollBar
        Public Property Visibility As iGScrollBarVisibility
    End Class

    Public Enum iGGridLinesMode
        Both
        Horizontal
    End Enum

    Public Enum iGHdrHotTrackFlags
        Column
    End Enum

    Public Enum iGScrollBarVisibility
        Auto
    End Enum
End Namespace
