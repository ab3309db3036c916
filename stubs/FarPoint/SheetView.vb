' Stand-in for FarPoint Spread (commercial grid, not available here): only the members this project calls.
' The sheet model: rows own their cells, so removing rows moves later values, colours and tags up.
Imports System.ComponentModel

Namespace FarPoint.Win.Spread

    Public Class SheetView
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly rowList As New List(Of Row)
        Private ReadOnly columnList As New List(Of Column)
        Private initializing As Boolean
        Friend Owner As FpSpread

        Public Sub New()
            Cells = New CellCollection(AddressOf GetCell)
            Columns = New ColumnCollection(columnList, Me)
            Rows = New RowCollection(rowList)
            Reset()
        End Sub

        Public ReadOnly Property Cells As CellCollection
        Public ReadOnly Property Columns As ColumnCollection
        Public ReadOnly Property Rows As RowCollection
        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As Model.SelectionPolicy
        Public Property SelectionUnit As Model.SelectionUnit
        Public Property DefaultStyle As StyleInfo
        Public Property SheetCornerStyle As StyleInfo
        Public Property ColumnFooterSheetCornerStyle As StyleInfo
        Public Property FilterBarHeaderStyle As StyleInfo
        Public Property ColumnHeader As ColumnHeader
        Public Property RowHeader As RowHeader
        Public Property ColumnFooter As HeaderPart
        Public Property FilterBar As HeaderPart

        ''' <summary>Back to a blank sheet of 500 rows and 26 columns.</summary>
        Public Sub Reset()
            rowList.Clear()
            columnList.Clear()
            SheetName = "Sheet1"
            DefaultStyle = New StyleInfo : SheetCornerStyle = New StyleInfo
            ColumnFooterSheetCornerStyle = New StyleInfo : FilterBarHeaderStyle = New StyleInfo
            ColumnHeader = New ColumnHeader(Me) : RowHeader = New RowHeader(Me)
            ColumnFooter = New HeaderPart : FilterBar = New HeaderPart
            RowCount = 500
            ColumnCount = 26
        End Sub

        Public Property RowCount As Integer
            Get
                Return rowList.Count
            End Get
            Set(value As Integer)
                If value < rowList.Count Then rowList.RemoveRange(value, rowList.Count - value)
                While rowList.Count < value
                    rowList.Add(New Row(Me))
                End While
                Changed(True)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return columnList.Count
            End Get
            Set(value As Integer)
                If value < columnList.Count Then
                    columnList.RemoveRange(value, columnList.Count - value)
                    For Each r In rowList
                        For Each c In New List(Of Integer)(r.CellMap.Keys)
                            If c >= value Then r.CellMap.Remove(c)
                        Next
                    Next
                End If
                While columnList.Count < value
                    columnList.Add(New Column(Me))
                End While
                Changed(True)
            End Set
        End Property

        ''' <summary>The row of the grid's current cell.</summary>
        Public ReadOnly Property ActiveRowIndex As Integer
            Get
                ' The active row is read from the showing FpSpread rather than kept on the sheet,
                ' so a sheet shown nowhere reports row 0 and the value cannot be set, whereas
                ' Spread keeps a settable active row on the SheetView itself.
                Return If(Owner Is Nothing, 0, Math.Max(Owner.CurrentRow, 0))
            End Get
        End Property

        ''' <summary>Index of the last row holding a value other than Nothing or "", -1 when none.</summary>
        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            ' The flag argument is ignored and only cell values count, whereas Spread uses
            ' NonEmptyItemFlag to choose what makes a row non-empty.
            For r = rowList.Count - 1 To 0 Step -1
                For Each c In rowList(r).CellMap.Values
                    If Not c.IsEmpty Then Return r
                Next
            Next
            Return -1
        End Function

        ''' <summary>Clears values in the range; with dataOnly False the cells' colours go too.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For r = Math.Max(row, 0) To Math.Min(row + rowCount, rowList.Count) - 1
                For c = column To column + columnCount - 1
                    Dim cell As Cell = Nothing
                    If Not rowList(r).CellMap.TryGetValue(c, cell) Then Continue For
                    If dataOnly Then cell.SetValue(Nothing) Else rowList(r).CellMap.Remove(c)
                Next
            Next
            Changed(False)
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            rowList.RemoveRange(row, count)
            Changed(True)
        End Sub

        Friend Function GetCell(row As Integer, column As Integer) As Cell
            If row < 0 OrElse row >= rowList.Count Then Throw New ArgumentOutOfRangeException(NameOf(row))
            If column < 0 OrElse column >= columnList.Count Then Throw New ArgumentOutOfRangeException(NameOf(column))
            Dim cell As Cell = Nothing
            If Not rowList(row).CellMap.TryGetValue(column, cell) Then
                cell = New Cell(Me, False)
                rowList(row).CellMap.Add(column, cell)
            End If
            Return cell
        End Function

        ''' <summary>The cell if it was ever touched, else Nothing; used by the view so drawing creates no cells.</summary>
        Friend Function FindCell(row As Integer, column As Integer) As Cell
            Dim cell As Cell = Nothing
            If row >= 0 AndAlso row < rowList.Count Then rowList(row).CellMap.TryGetValue(column, cell)
            Return cell
        End Function

        ''' <summary>Tells the showing FpSpread; structural changes rebuild its columns and rows.</summary>
        Friend Sub Changed(structural As Boolean)
            If Not initializing AndAlso Owner IsNot Nothing Then Owner.ShowSheet(Me, structural)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Changed(True)
        End Sub
    End Class

    Public Class Cell
        Private ReadOnly sheet As SheetView
        Private ReadOnly header As Boolean
        Private _value As Object
        Private _foreColor As Color
        Private _backColor As Color

        Friend Sub New(sheet As SheetView, header As Boolean)
            Me.sheet = sheet
            Me.header = header
        End Sub

        ''' <summary>Kept exactly as set (a Long stays a Long, a Color a Color); Nothing when empty.</summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetValue(value)
                sheet.Changed(header)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                sheet.Changed(header)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                sheet.Changed(header)
            End Set
        End Property

        Friend Sub SetValue(value As Object)
            _value = value
        End Sub

        Friend ReadOnly Property IsEmpty As Boolean
            Get
                Return _value Is Nothing OrElse (TypeOf _value Is String AndAlso CStr(_value) = "")
            End Get
        End Property
    End Class

    Public Class Row
        Private ReadOnly sheet As SheetView
        Private _height As Single = 20
        Friend ReadOnly CellMap As New Dictionary(Of Integer, Cell)

        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
        End Sub

        Public Property Tag As Object

        Public Property Height As Single
            Get
                Return _height
            End Get
            Set(value As Single)
                _height = value
                sheet.Changed(True)
            End Set
        End Property
    End Class

    Public Class Column
        Private ReadOnly sheet As SheetView
        Private _width As Single = 60
        Private _visible As Boolean = True
        Private _locked As Boolean
        Private _cellType As Object
        Friend ReadOnly HeaderCell As Cell

        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
            HeaderCell = New Cell(sheet, True)
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return sheet.Columns.IndexOf(Me)
            End Get
        End Property

        Public Property Tag As Object
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Resizable As Boolean = True

        ''' <summary>The column header text; the same value as ColumnHeader.Cells.Get(0, Index).Value.</summary>
        Public Property Label As String
            Get
                Return Convert.ToString(HeaderCell.Value)
            End Get
            Set(value As String)
                HeaderCell.Value = value
            End Set
        End Property

        Public Property Width As Single
            Get
                Return _width
            End Get
            Set(value As Single)
                _width = value
                sheet.Changed(True)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                sheet.Changed(True)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return _locked
            End Get
            Set(value As Boolean)
                _locked = value
                sheet.Changed(True)
            End Set
        End Property

        ''' <summary>A TextCellType or ColorPickerCellType.</summary>
        Public Property CellType As Object
            Get
                Return _cellType
            End Get
            Set(value As Object)
                _cellType = value
                sheet.Changed(True)
            End Set
        End Property
    End Class

    Public Class CellCollection
        Private ReadOnly lookup As Func(Of Integer, Integer, Cell)

        Friend Sub New(lookup As Func(Of Integer, Integer, Cell))
            Me.lookup = lookup
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return lookup(row, column)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return lookup(row, column)
        End Function
    End Class

    Public Class ColumnCollection
        Private ReadOnly list As List(Of Column)

        Friend Sub New(list As List(Of Column), sheet As SheetView)
            Me.list = list
            [Default] = New Column(sheet)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return list(index)
            End Get
        End Property

        ''' <summary>The column whose Label or Tag equals name, else Nothing.</summary>
        Default Public ReadOnly Property Item(name As String) As Column
            Get
                Return list.Find(Function(c) c.Label = name OrElse Equals(c.Tag, name))
            End Get
        End Property

        Public ReadOnly Property [Default] As Column

        Public Function [Get](index As Integer) As Column
            Return list(index)
        End Function

        Friend Function IndexOf(column As Column) As Integer
            Return list.IndexOf(column)
        End Function
    End Class

    Public Class RowCollection
        Private ReadOnly list As List(Of Row)

        Friend Sub New(list As List(Of Row))
            Me.list = list
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return list(index)
            End Get
        End Property

        Public Function [Get](index As Integer) As Row
            Return list(index)
        End Function
    End Class

    Public Class HeaderPart
        Public Property DefaultStyle As New StyleInfo
    End Class

    Public Class ColumnHeader
        Inherits HeaderPart

        Friend Sub New(sheet As SheetView)
            ' The row argument is ignored, so any row index gives the same label cell, whereas
            ' Spread keeps separate cells for each column-header row.
            Cells = New CellCollection(Function(r, c) sheet.Columns(c).HeaderCell)
            Rows = New RowCollection(New List(Of Row) From {New Row(sheet)})
        End Sub

        ''' <summary>One header row: Get(0, column) is the column's label cell.</summary>
        Public ReadOnly Property Cells As CellCollection
        Public ReadOnly Property Rows As RowCollection
    End Class

    Public Class RowHeader
        Inherits HeaderPart
        Private ReadOnly sheet As SheetView
        Private _visible As Boolean = True

        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
            ' The row header's column list starts empty here, so Columns(0) throws, whereas
            ' Spread's row header has one column by default.
            Columns = New ColumnCollection(New List(Of Column), sheet)
        End Sub

        Public ReadOnly Property Columns As ColumnCollection

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                sheet.Changed(True)
            End Set
        End Property
    End Class
End Namespace
