' Stand-in for the grid control library's UltraGrid and its layout, column, row and cell types: only
' what Form1 calls, written from those calls and built on DataGridView. It is not the library itself.

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Unlike the library's UltraGrid, this class derives from DataGridView, so Rows, Columns,
    ''' CurrentCell, BeginEdit, EndEdit and the cell indexer used by callers are DataGridView
    ''' members.
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView

        Private table As DataTable
        Private shownColumns As List(Of UltraGridColumn)
        Private ReadOnly gridRows As New List(Of UltraGridRow)

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
        Public Event AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs)

        Public Sub New()
            Me.AutoGenerateColumns = False
            Me.AllowUserToAddRows = False
        End Sub

        ' Lays out one band from the table's columns, raises InitializeLayout, then shows the columns
        ' in their visible order and raises InitializeRow for each row.
        Public Shadows Property DataSource As Object
            Get
                Return Me.table
            End Get
            Set(ByVal value As Object)
                If Me.table IsNot Nothing Then RemoveHandler Me.table.RowChanged, AddressOf Me.TableRowChanged
                ' Unlike the library, which also binds DataSets and other lists and builds a band
                ' for each child relation, this stub takes only a DataTable (anything else fails
                ' the cast) and builds a single band.
                Me.table = CType(value, DataTable)
                Dim layout As New UltraGridLayout()
                layout.Bands.Add(New UltraGridBand())
                For Each column As DataColumn In Me.table.Columns
                    layout.Bands(0).Columns.Add(New UltraGridColumn(column.ColumnName, column.ColumnName, column.DataType, column))
                Next
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(layout))

                Me.Rows.Clear()
                Me.Columns.Clear()
                Me.shownColumns = New List(Of UltraGridColumn)(layout.Bands(0).Columns.Shown)
                For Each column As UltraGridColumn In Me.shownColumns
                    Dim shown As New DataGridViewTextBoxColumn()
                    shown.HeaderText = column.Header.Caption
                    shown.SortMode = DataGridViewColumnSortMode.NotSortable
                    shown.ReadOnly = column.BoundColumn IsNot Nothing AndAlso column.BoundColumn.ReadOnly
                    If column.CellAppearance.TextHAlign = HAlign.Right Then shown.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Me.Columns.Add(shown)
                Next
                Me.gridRows.Clear()
                For Each row As DataRow In Me.table.Rows
                    Me.gridRows.Add(New UltraGridRow(Me.gridRows.Count, row, layout.Bands(0).Columns))
                    Me.Rows.Add()
                Next
                For Each row As UltraGridRow In Me.gridRows
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(row))
                    Me.ShowRow(row)
                Next
                AddHandler Me.table.RowChanged, AddressOf Me.TableRowChanged
            End Set
        End Property

        Private Sub TableRowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
            Dim row As UltraGridRow = Me.gridRows.Find(Function(r) r.DataRow Is e.Row)
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(row))
            Me.ShowRow(row)
        End Sub

        Private Sub ShowRow(ByVal row As UltraGridRow)
            For index As Integer = 0 To Me.shownColumns.Count - 1
                Dim cell As UltraGridCell = row.Cells(Me.shownColumns(index).Key)
                Me(index, row.Index).Value = EditorOf(cell).ToDisplay(cell)
            Next
        End Sub

        Private Shared Function EditorOf(ByVal cell As UltraGridCell) As EditorWithText
            Return If(cell.Column.Editor, New EditorWithText())
        End Function

        ' Typed text goes through the column's editor into the cell, then AfterCellUpdate is raised.
        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            Dim row As UltraGridRow = Me.gridRows(e.RowIndex)
            Dim cell As UltraGridCell = row.Cells(Me.shownColumns(e.ColumnIndex).Key)
            Try
                cell.Value = EditorOf(cell).FromDisplay(cell, System.Convert.ToString(Me(e.ColumnIndex, e.RowIndex).Value))
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                ' Refused: the cell keeps its value and shows it again.
                Me.ShowRow(row)
                Return
            End Try
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
            Me.ShowRow(row)
        End Sub

    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Public ReadOnly Property Layout As UltraGridLayout

        Friend Sub New(ByVal layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs

        Public ReadOnly Property Row As UltraGridRow

        Friend Sub New(ByVal row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class CellEventArgs
        Inherits EventArgs

        Public ReadOnly Property Cell As UltraGridCell

        Friend Sub New(ByVal cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class UltraGridLayout
        Public ReadOnly Property Bands As New List(Of UltraGridBand)
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Columns As New ColumnsCollection()
    End Class

    ' Columns by key, ignoring case; Shown holds them in the order in which they are shown.
    Public Class ColumnsCollection
        Inherits KeyedCollection(Of String, UltraGridColumn)

        Friend ReadOnly Shown As New List(Of UltraGridColumn)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Public Function Exists(ByVal key As String) As Boolean
            Return Me.Contains(key)
        End Function

        ' Adds an unbound column, shown last, whose header is the caption.
        Public Overloads Function Add(ByVal key As String, ByVal caption As String) As UltraGridColumn
            Dim column As New UltraGridColumn(key, caption, GetType(String), Nothing)
            Me.Add(column)
            Return column
        End Function

        Protected Overrides Function GetKeyForItem(ByVal item As UltraGridColumn) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraGridColumn)
            MyBase.InsertItem(index, item)
            item.Header.Shown = Me.Shown
            Me.Shown.Add(item)
        End Sub
    End Class

    Public Class ColumnHeader

        Friend ReadOnly Column As UltraGridColumn
        Friend ReadOnly Caption As String
        Friend Shown As List(Of UltraGridColumn)

        Friend Sub New(ByVal column As UltraGridColumn, ByVal caption As String)
            Me.Column = column
            Me.Caption = caption
        End Sub

        ' The column's place among the shown columns; setting it moves the column there.
        Public Property VisiblePosition As Integer
            Get
                Return Me.Shown.IndexOf(Me.Column)
            End Get
            Set(ByVal value As Integer)
                Me.Shown.Remove(Me.Column)
                Me.Shown.Insert(Math.Min(value, Me.Shown.Count), Me.Column)
            End Set
        End Property
    End Class

    Public Class UltraGridColumn

        Friend ReadOnly BoundColumn As DataColumn

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As ColumnHeader
        Public ReadOnly Property CellAppearance As New Appearance()
        Public Property DataType As Type
        Public Property MaskInput As String
        Public Property MaskDataMode As MaskMode
        Public Property MaskClipMode As MaskMode
        Public Property MaskDisplayMode As MaskMode
        Public Property PadChar As Char
        Public Property PromptChar As Char
        Public Property Editor As EditorWithText

        Friend Sub New(ByVal key As String, ByVal caption As String, ByVal dataType As Type, ByVal boundColumn As DataColumn)
            Me.Key = key
            Me.Header = New ColumnHeader(Me, caption)
            Me.DataType = dataType
            Me.BoundColumn = boundColumn
        End Sub
    End Class

    Public Class UltraGridRow

        Friend ReadOnly DataRow As DataRow

        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Cells As New CellsCollection()

        Friend Sub New(ByVal index As Integer, ByVal dataRow As DataRow, ByVal columns As ColumnsCollection)
            Me.Index = index
            Me.DataRow = dataRow
            For Each column As UltraGridColumn In columns
                Me.Cells.Add(New UltraGridCell(Me, column))
            Next
        End Sub
    End Class

    ' Cells by their column's key, ignoring case.
    Public Class CellsCollection
        Inherits KeyedCollection(Of String, UltraGridCell)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Protected Overrides Function GetKeyForItem(ByVal item As UltraGridCell) As String
            Return item.Column.Key
        End Function
    End Class

    ' A bound cell reads and writes its row's field; an unbound cell keeps what was set, Nothing at first.
    Public Class UltraGridCell

        Private unboundValue As Object

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        Friend Sub New(ByVal row As UltraGridRow, ByVal column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public Property Value As Object
            Get
                If Me.Column.BoundColumn Is Nothing Then Return Me.unboundValue
                Return Me.Row.DataRow(Me.Column.BoundColumn)
            End Get
            Set(ByVal value As Object)
                If Me.Column.BoundColumn Is Nothing Then
                    Me.unboundValue = value
                Else
                    Me.Row.DataRow(Me.Column.BoundColumn) = value
                End If
            End Set
        End Property
    End Class

End Namespace
