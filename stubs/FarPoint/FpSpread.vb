' Stand-in for FarPoint Spread (commercial grid, not available here): only the members this project calls.
' FpSpread shows its active sheet in a docked virtual-mode DataGridView; the sheet holds all data.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class CellClickEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Carries only the row, the column and the row-header flag; FarPoint's arguments also give
        ''' the mouse button and a column-header flag, which handlers cannot read here.
        ''' </summary>
        Public Sub New(row As Integer, column As Integer, rowHeader As Boolean)
            Me.Row = row
            Me.Column = column
            Me.RowHeader = rowHeader
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowHeader As Boolean
    End Class

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents grid As New DataGridView
        Private initializing As Boolean

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            grid.Dock = DockStyle.Fill
            grid.VirtualMode = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.EnableHeadersVisualStyles = False
            grid.BackgroundColor = SystemColors.Window
            grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Controls.Add(grid)
        End Sub

        ''' <summary>Raised when the user double-clicks a cell or a row header (RowHeader True, Column -1).</summary>
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)

        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property HorizontalScrollBar As New ScrollBarSettings
        Public ReadOnly Property VerticalScrollBar As New ScrollBarSettings
        ''' <summary>
        ''' HorizontalScrollBarPolicy, Skin and FocusRenderer are only held and never reach the
        ''' inner grid; in FarPoint Spread they set the scroll bars, the look and the focus drawing.
        ''' </summary>
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property Skin As DefaultSpreadSkins
        Public Property FocusRenderer As Object

        ''' <summary>The sheet shown: the first one.</summary>
        Public ReadOnly Property ActiveSheet As SheetView
            Get
                ' Always the first sheet, while FarPoint's ActiveSheet follows ActiveSheetIndex; a
                ' spread with no sheets gives Nothing here.
                Return If(Sheets.Count > 0, Sheets(0), Nothing)
            End Get
        End Property

        Friend ReadOnly Property CurrentRow As Integer
            Get
                Return grid.CurrentCellAddress.Y
            End Get
        End Property

        Protected Overridable Sub OnCellDoubleClick(e As CellClickEventArgs)
            RaiseEvent CellDoubleClick(Me, e)
        End Sub

        ''' <summary>Brings the grid up to date with the sheet; only repaints unless the change is structural.</summary>
        Friend Sub ShowSheet(sheet As SheetView, structural As Boolean)
            If initializing OrElse sheet IsNot ActiveSheet Then Return
            If structural Then
                Dim n = sheet.ColumnCount
                While grid.Columns.Count > n
                    grid.Columns.RemoveAt(grid.Columns.Count - 1)
                End While
                While grid.Columns.Count < n
                    grid.Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.NotSortable})
                End While
                For i = 0 To n - 1
                    Dim col = sheet.Columns(i), gc = grid.Columns(i)
                    gc.HeaderText = col.Label
                    gc.HeaderCell.Style.ForeColor = col.HeaderCell.ForeColor
                    gc.Width = Math.Max(CInt(col.Width), 2)
                    gc.Visible = col.Visible
                    gc.ReadOnly = col.Locked OrElse TypeOf col.CellType Is ColorPickerCellType
                Next
                grid.RowHeadersVisible = sheet.RowHeader.Visible
                grid.ColumnHeadersHeight = Math.Max(CInt(sheet.ColumnHeader.Rows.Get(0).Height), 4)
                Dim rows = If(n = 0, 0, sheet.RowCount)
                If grid.RowCount <> rows Then grid.RowCount = rows
                For r = 0 To rows - 1
                    Dim h = Math.Max(CInt(sheet.Rows(r).Height), 4)
                    If grid.Rows(r).Height <> h Then grid.Rows(r).Height = h
                Next
            End If
            grid.Invalidate()
        End Sub

        Private Sub grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles grid.CellValueNeeded
            Dim cell = ActiveSheet?.FindCell(e.RowIndex, e.ColumnIndex)
            If cell IsNot Nothing AndAlso Not TypeOf cell.Value Is Color Then e.Value = Convert.ToString(cell.Value)
        End Sub

        ''' <summary>User edits go back into the sheet; an emptied cell becomes Nothing.</summary>
        Private Sub grid_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles grid.CellValuePushed
            Dim sheet = ActiveSheet
            If sheet Is Nothing OrElse e.RowIndex >= sheet.RowCount OrElse e.ColumnIndex >= sheet.ColumnCount Then Return
            sheet.Cells(e.RowIndex, e.ColumnIndex).Value = If(Convert.ToString(e.Value) = "", Nothing, e.Value)
        End Sub

        ''' <summary>Per-cell colours; a Color value paints the cell's background.</summary>
        Private Sub grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grid.CellFormatting
            Dim cell = ActiveSheet?.FindCell(e.RowIndex, e.ColumnIndex)
            If cell Is Nothing Then Return
            If Not cell.ForeColor.IsEmpty Then e.CellStyle.ForeColor = cell.ForeColor
            If Not cell.BackColor.IsEmpty Then e.CellStyle.BackColor = cell.BackColor
            If TypeOf cell.Value Is Color Then
                e.CellStyle.BackColor = CType(cell.Value, Color)
                e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
            End If
        End Sub

        ''' <summary>In an unlocked ColorPickerCellType column a ColorDialog picks the cell's Color first.</summary>
        Private Sub grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid.CellDoubleClick
            Dim sheet = ActiveSheet
            If sheet Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= sheet.RowCount OrElse e.ColumnIndex < 0 Then Return
            Dim col = sheet.Columns(e.ColumnIndex)
            Dim picker = TryCast(col.CellType, ColorPickerCellType)
            If picker IsNot Nothing AndAlso Not col.Locked Then
                Dim cell = sheet.Cells(e.RowIndex, e.ColumnIndex)
                Using dlg As New ColorDialog With {.AnyColor = picker.AnyColor, .FullOpen = picker.FullOpen, .SolidColorOnly = picker.SolidColorOnly}
                    If TypeOf cell.Value Is Color Then dlg.Color = CType(cell.Value, Color)
                    ' FarPoint's ColorPickerCellType picks from a drop-down palette in the cell;
                    ' here a modal ColorDialog is used instead.
                    If dlg.ShowDialog(FindForm()) = DialogResult.OK Then cell.Value = dlg.Color
                End Using
            End If
            OnCellDoubleClick(New CellClickEventArgs(e.RowIndex, e.ColumnIndex, False))
        End Sub

        ''' <summary>Row headers by hit test, since Mono's DataGridView raises no event for them.</summary>
        Private Sub grid_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles grid.MouseDoubleClick
            Dim hit = grid.HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.RowHeader AndAlso hit.RowIndex >= 0 Then
                OnCellDoubleClick(New CellClickEventArgs(hit.RowIndex, -1, True))
            End If
        End Sub

        Private Sub grid_KeyDown(sender As Object, e As KeyEventArgs) Handles grid.KeyDown
            OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            grid.Focus()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            grid.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            If ActiveSheet IsNot Nothing Then ShowSheet(ActiveSheet, True)
        End Sub
    End Class

    Public Class SheetViewCollection
        Private ReadOnly owner As FpSpread
        Private ReadOnly list As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            Me.owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                s.Owner = owner
                list.Add(s)
            Next
            ' Only the first sheet is ever shown, however many are added; no sheet tabs are
            ' offered to switch to the others, as FarPoint Spread does.
            If list.Count > 0 Then owner.ShowSheet(list(0), True)
        End Sub
    End Class
End Namespace
