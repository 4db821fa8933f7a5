' Stand-in for the sheet model of the commercial FarPoint Spread grid control, which no registry
' serves. It holds only what the program calls: cells with a value, font and alignment, column and
' row labels and sizes, the two headers, ClearRange and GetClipValue.
Imports System.ComponentModel
Imports System.Text

Namespace FarPoint.Win.Spread

    ''' <summary>
    ''' The library also offers options for row headers only and for column headers only.
    ''' </summary>
    Public Enum ClipboardOptions
        NoHeaders
        AllHeaders
    End Enum

    ''' <summary>
    ''' The library also has Always.
    ''' </summary>
    Public Enum ScrollBarPolicy
        AsNeeded
        Never
    End Enum

    Public Enum SelectionBlockOptions
        None
    End Enum

    ''' <summary>
    ''' This stub has only two modes, and neither changes anything because it has no editing; the
    ''' library also has row and selection modes such as RowMode and SingleSelect.
    ''' </summary>
    Public Enum OperationMode
        Normal
        [ReadOnly]
    End Enum

    ''' <summary>
    ''' The library's enum also has Right and other members; this stub paints every alignment but
    ''' Center to the left.
    ''' </summary>
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
    End Enum

    Public Class Cell
        Private ReadOnly sheet As SheetView
        Private cellValue As Object

        Friend Sub New(ByVal owner As SheetView)
            sheet = owner
        End Sub

        Public Property Value As Object
            Get
                Return cellValue
            End Get
            Set(ByVal v As Object)
                cellValue = v
                sheet.Changed()
            End Set
        End Property

        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
    End Class

    ''' <summary>Cells by row and column; a cell exists from its first use, whatever the counts.</summary>
    Public Class Cells
        Private ReadOnly sheet As SheetView
        Private ReadOnly items As New Dictionary(Of Long, Cell)

        Friend Sub New(ByVal owner As SheetView)
            sheet = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        Public Function [Get](ByVal row As Integer, ByVal column As Integer) As Cell
            Dim key As Long = CLng(row) << 32 Or CUInt(column)
            Dim found As Cell = Nothing
            If Not items.TryGetValue(key, found) Then
                found = New Cell(sheet)
                items(key) = found
            End If
            Return found
        End Function

        Friend Function Find(ByVal row As Integer, ByVal column As Integer) As Cell
            Dim found As Cell = Nothing
            items.TryGetValue(CLng(row) << 32 Or CUInt(column), found)
            Return found
        End Function

        Friend Sub Remove(ByVal row As Integer, ByVal column As Integer)
            items.Remove(CLng(row) << 32 Or CUInt(column))
        End Sub

        Friend Sub Clear()
            items.Clear()
        End Sub
    End Class

    ''' <summary>A column; its label is the text of the column header's cell.</summary>
    Public Class Column
        Private ReadOnly header As Cells
        Private ReadOnly index As Integer

        Friend Sub New(ByVal labels As Cells, ByVal columnIndex As Integer)
            header = labels
            index = columnIndex
        End Sub

        Public Property Label As String
            Get
                Return CStr(header(0, index).Value)
            End Get
            Set(ByVal v As String)
                header(0, index).Value = v
            End Set
        End Property

        Public Property Width As Single = 60.0!
        Public Property Locked As Boolean
        Public Property CellType As Object
        Public Property Font As Font
        Public Property Resizable As Boolean = True
    End Class

    ''' <summary>A row; its label is the text of the row header's cell.</summary>
    Public Class Row
        Private ReadOnly header As Cells
        Private ReadOnly index As Integer

        Friend Sub New(ByVal labels As Cells, ByVal rowIndex As Integer)
            header = labels
            index = rowIndex
        End Sub

        Public Property Label As String
            Get
                Return CStr(header(index, 0).Value)
            End Get
            Set(ByVal v As String)
                header(index, 0).Value = v
            End Set
        End Property

        Public Property Height As Single = 20.0!
        Public Property HorizontalAlignment As CellHorizontalAlignment
    End Class

    ''' <summary>Columns or rows by index; each exists from its first use.</summary>
    Public Class Lines(Of T)
        Private ReadOnly create As Func(Of Integer, T)
        Private ReadOnly items As New Dictionary(Of Integer, T)

        Friend Sub New(ByVal factory As Func(Of Integer, T))
            create = factory
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return [Get](index)
            End Get
        End Property

        Public Function [Get](ByVal index As Integer) As T
            If Not items.ContainsKey(index) Then items(index) = create(index)
            Return items(index)
        End Function

        Friend Sub Clear()
            items.Clear()
        End Sub
    End Class

    Public Class Columns
        Inherits Lines(Of Column)

        Friend Sub New(ByVal labels As Cells)
            MyBase.New(Function(index) New Column(labels, index))
            ' Settings on this Default column are never applied to other columns, which keep their
            ' own width and font; in the library, default column settings apply to the columns not
            ' set one by one.
            [Default] = New Column(labels, -1)
        End Sub

        Public ReadOnly Property [Default] As Column
    End Class

    Public Class SheetHeader
        Friend Sub New(ByVal owner As SheetView)
            Cells = New Cells(owner)
            Columns = New Columns(Cells)
        End Sub

        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Columns As Columns
    End Class

    Public Class SheetView
        Implements ISupportInitialize

        Friend Owner As Control

        Public Sub New()
            Cells = New Cells(Me)
            ColumnHeader = New SheetHeader(Me)
            RowHeader = New SheetHeader(Me)
            Columns = New Columns(ColumnHeader.Cells)
            Rows = New Lines(Of Row)(Function(index) New Row(RowHeader.Cells, index))
        End Sub

        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property OperationMode As OperationMode
        Public Property RowCount As Integer
        Public Property ColumnCount As Integer
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property Rows As Lines(Of Row)
        Public ReadOnly Property ColumnHeader As SheetHeader
        Public ReadOnly Property RowHeader As SheetHeader

        ''' <summary>Empties the sheet: no cells, labels, rows or columns.</summary>
        Public Sub Reset()
            For Each part As Cells In {Cells, ColumnHeader.Cells, RowHeader.Cells}
                part.Clear()
            Next
            For Each part As Columns In {Columns, ColumnHeader.Columns, RowHeader.Columns}
                part.Clear()
            Next
            Rows.Clear()
            RowCount = 0
            ColumnCount = 0
            Changed()
        End Sub

        ''' <summary>Clears the values of the range; without dataOnly the cells lose their formatting too.</summary>
        Public Sub ClearRange(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal dataOnly As Boolean)
            For r As Integer = row To row + rowCount - 1
                For c As Integer = column To column + columnCount - 1
                    If dataOnly Then
                        Dim found As Cell = Cells.Find(r, c)
                        If found IsNot Nothing Then found.Value = Nothing
                    Else
                        Cells.Remove(r, c)
                    End If
                Next
            Next
            Changed()
        End Sub

        ''' <summary>The range as text: a tab between cells, a line break between rows; empty when no cell holds a value.</summary>
        Public Function GetClipValue(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer) As String
            Dim text As New StringBuilder
            Dim anyValue As Boolean = False
            For r As Integer = row To row + rowCount - 1
                If r > row Then text.Append(vbCrLf)
                For c As Integer = column To column + columnCount - 1
                    If c > column Then text.Append(vbTab)
                    Dim found As Cell = Cells.Find(r, c)
                    If found IsNot Nothing AndAlso found.Value IsNot Nothing Then
                        text.Append(found.Value.ToString())
                        anyValue = True
                    End If
                Next
            Next
            Return If(anyValue, text.ToString(), String.Empty)
        End Function

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Namespace Model
        Public Enum ReferenceStyle
            A1
            R1C1
        End Enum
    End Namespace

    Namespace CellType
        Public Class TextCellType
        End Class

        ''' <summary>
        ''' DecimalPlaces is only stored: this stub paints cells with the value's ToString whatever
        ''' the cell type, while the library's number cell type formats the shown value.
        ''' </summary>
        Public Class NumberCellType
            Public Property DecimalPlaces As Integer
        End Class
    End Namespace

End Namespace
