' Stand-in for the grid control of the commercial FarPoint Spread, which no registry serves. It
' keeps its sheets and paints the active one: column labels, row labels and cell values.
Imports System.ComponentModel

Namespace FarPoint.Win.Spread

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Single = 20.0!
        Private ReadOnly sheetList As New SheetViewCollection(Me)
        Private leftColumn As Integer

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return sheetList
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As SheetView
            Get
                ' This stub always returns the first sheet, and an empty sheet list throws here;
                ' in the library, ActiveSheet follows ActiveSheetIndex and can also be set.
                Return sheetList(0)
            End Get
        End Property

        Public Property AllowEditorReservedLocations As Boolean
        Public Property AllowUndo As Boolean
        Public Property AllowUserToTouchZoom As Boolean
        Public Property AutoClipboard As Boolean
        Public Property CellNoteIndicatorVisible As Boolean
        Public Property ClipboardOptions As ClipboardOptions
        ''' <summary>
        ''' Both policies are only stored: this stub draws no scroll bars, while the library shows
        ''' or hides them by these settings.
        ''' </summary>
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        Public Property MoveActiveOnFocus As Boolean
        Public Property RetainSelectionBlock As Boolean
        Public Property ScrollBarMaxAlign As Boolean
        Public Property ScrollBarShowMax As Boolean
        Public Property SelectionBlockOptions As SelectionBlockOptions

        ''' <summary>Scrolls the view so that it starts at the given column.</summary>
        Public Sub SetViewportLeftColumn(ByVal rowViewportIndex As Integer, ByVal columnViewportIndex As Integer, ByVal column As Integer)
            ' The viewport indexes are ignored and only the first painted column changes; the
            ' library can split the view into several viewports, each scrolled by its own indexes.
            leftColumn = column
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If sheetList.Count = 0 Then Return
            Dim sheet As SheetView = ActiveSheet
            Dim g As Graphics = e.Graphics
            Dim headerWidth As Single = sheet.RowHeader.Columns(0).Width
            Dim x As Single = headerWidth
            For c As Integer = leftColumn To sheet.ColumnCount - 1
                If x >= Width Then Exit For
                Dim column As Column = sheet.Columns(c)
                DrawCell(g, sheet.ColumnHeader.Cells(0, c).Value, Font, New RectangleF(x, 0, column.Width, HeaderHeight), True, CellHorizontalAlignment.Center)
                Dim y As Single = HeaderHeight
                For r As Integer = 0 To sheet.RowCount - 1
                    If y >= Height Then Exit For
                    Dim row As Row = sheet.Rows(r)
                    If c = leftColumn Then
                        DrawCell(g, sheet.RowHeader.Cells(r, 0).Value, Font, New RectangleF(0, y, headerWidth, row.Height), True, sheet.RowHeader.Cells(r, 0).HorizontalAlignment)
                    End If
                    Dim cell As Cell = If(sheet.Cells.Find(r, c), New Cell(sheet))
                    Dim cellFont As Font = If(cell.Font, If(column.Font, Font))
                    Dim align As CellHorizontalAlignment = If(cell.HorizontalAlignment <> CellHorizontalAlignment.General, cell.HorizontalAlignment, row.HorizontalAlignment)
                    DrawCell(g, cell.Value, cellFont, New RectangleF(x, y, column.Width, row.Height), False, align)
                    y += row.Height
                Next
                x += column.Width
            Next
        End Sub

        Private Shared Sub DrawCell(ByVal g As Graphics, ByVal value As Object, ByVal cellFont As Font, ByVal area As RectangleF, ByVal header As Boolean, ByVal align As CellHorizontalAlignment)
            If header Then g.FillRectangle(SystemBrushes.Control, area)
            g.DrawRectangle(Pens.Silver, area.X, area.Y, area.Width, area.Height)
            If value Is Nothing Then Return
            Using format As New StringFormat(StringFormatFlags.NoWrap)
                format.LineAlignment = StringAlignment.Center
                format.Alignment = If(align = CellHorizontalAlignment.Center, StringAlignment.Center, StringAlignment.Near)
                g.DrawString(value.ToString(), cellFont, Brushes.Black, area, format)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

    ''' <summary>The sheets of one grid; each added sheet repaints its grid when it changes.</summary>
    Public Class SheetViewCollection
        Inherits List(Of SheetView)

        Private ReadOnly grid As FpSpread

        Friend Sub New(ByVal owner As FpSpread)
            grid = owner
        End Sub

        Public Shadows Sub AddRange(ByVal added As IEnumerable(Of SheetView))
            For Each sheet As SheetView In added
                sheet.Owner = grid
                Add(sheet)
            Next
            grid.Invalidate()
        End Sub
    End Class

End Namespace
