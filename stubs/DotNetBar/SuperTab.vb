' Stand-in for DevComponents DotNetBar (commercial controls, not available here): only the members this project calls.
' A tab control: a strip of clickable tab headers on top, and the panel of the selected tab below.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class BaseItem
        Private _text As String = ""
        Friend Owner As Control

        Public Property Name As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _changed As Action

        Public Sub New()
        End Sub

        Friend Sub New(changed As Action)
            _changed = changed
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            If _changed IsNot Nothing Then _changed()
        End Sub
    End Class

    ''' <summary>The menu and close boxes of the tab strip; look-only, they are not drawn.</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property MenuBox As New BaseItem()
        Public ReadOnly Property CloseBox As New BaseItem()
        Public ReadOnly Property SubItems As New SubItemsCollection()
    End Class

    Public Class SuperTabItem
        Inherits BaseItem

        Public Property AttachedControl As Control
        Public Property GlobalItem As Boolean
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel

        Private _tabItem As SuperTabItem

        Public Property TabItem As SuperTabItem
            Get
                Return _tabItem
            End Get
            Set(value As SuperTabItem)
                _tabItem = value
                If value IsNot Nothing AndAlso value.AttachedControl Is Nothing Then value.AttachedControl = Me
            End Set
        End Property
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem

        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
    End Class

    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 25
        Private ReadOnly _tabs As SubItemsCollection
        Private _selectedIndex As Integer
        Private _initializing As Boolean
        Private _tabFont As Font
        Private _selectedTabFont As Font

        ''' <summary>Raised when the selected tab really changes, by a click on a tab or by setting SelectedTabIndex.</summary>
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public ReadOnly Property ControlBox As New SuperTabControlBox()
        ''' <summary>
        ''' Held only: tabs cannot be dragged into a new order in this stub, unlike DotNetBar, where
        ''' this setting allows it.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean

        Public Sub New()
            _tabs = New SubItemsCollection(AddressOf TabsChanged)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _tabs
            End Get
        End Property

        Public Property TabFont As Font
            Get
                Return If(_tabFont, Font)
            End Get
            Set(value As Font)
                _tabFont = value
                Invalidate()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return If(_selectedTabFont, TabFont)
            End Get
            Set(value As Font)
                _selectedTabFont = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' May be set before the tabs are added; it takes effect once they are. With tabs present,
        ''' an index out of range is ignored.
        ''' </summary>
        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value = _selectedIndex Then Return
                If _tabs.Count > 0 AndAlso (value < 0 OrElse value >= _tabs.Count) Then Return
                Dim oldItem As BaseItem = TabAt(_selectedIndex)
                _selectedIndex = value
                ShowSelected()
                If _tabs.Count > 0 AndAlso Not _initializing Then
                    RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldItem, TabAt(value)))
                End If
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, StripHeight, ClientSize.Width, Math.Max(0, ClientSize.Height - StripHeight))
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            ShowSelected()
        End Sub

        Private Function TabAt(index As Integer) As BaseItem
            Return If(index >= 0 AndAlso index < _tabs.Count, _tabs(index), Nothing)
        End Function

        Private Sub TabsChanged()
            For Each item As BaseItem In _tabs
                item.Owner = Me
                Dim panel As Control = TryCast(item, SuperTabItem)?.AttachedControl
                If panel IsNot Nothing AndAlso Not Controls.Contains(panel) Then Controls.Add(panel)
            Next
            ShowSelected()
        End Sub

        ''' <summary>Shows the panel of the selected tab only.</summary>
        Private Sub ShowSelected()
            For i As Integer = 0 To _tabs.Count - 1
                Dim panel As Control = TryCast(_tabs(i), SuperTabItem)?.AttachedControl
                If panel IsNot Nothing Then panel.Visible = (i = _selectedIndex)
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _tabs.Count > 0 Then ShowSelected()
        End Sub

        Private Function TabBounds() As List(Of Rectangle)
            Dim result As New List(Of Rectangle)
            Dim x As Integer = 0
            For i As Integer = 0 To _tabs.Count - 1
                Dim f As Font = If(i = _selectedIndex, SelectedTabFont, TabFont)
                ' Each tab is its text width plus 20 pixels, laid left to right with no overflow
                ' handling, so tabs past the control's width are cut off, with no menu box to
                ' reach them as DotNetBar's control box gives.
                Dim w As Integer = TextRenderer.MeasureText(_tabs(i).Text, f).Width + 20
                result.Add(New Rectangle(x, 0, w, StripHeight))
                x += w
            Next
            Return result
        End Function

        ''' <summary>
        ''' A plain flat strip in system colours; tab styles, colour tables and the control box are
        ''' not drawn here, unlike DotNetBar.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(SystemBrushes.Control, 0, 0, Width, StripHeight)
            g.DrawLine(SystemPens.ControlDark, 0, StripHeight - 1, Width, StripHeight - 1)
            Dim bounds As List(Of Rectangle) = TabBounds()
            For i As Integer = 0 To bounds.Count - 1
                Dim selected As Boolean = (i = _selectedIndex)
                Dim r As Rectangle = bounds(i)
                g.FillRectangle(If(selected, SystemBrushes.Window, SystemBrushes.ControlLight), r.X, r.Y + 2, r.Width, r.Height - 2)
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y + 2, r.Width - 1, r.Height - 3)
                TextRenderer.DrawText(g, _tabs(i).Text, If(selected, SelectedTabFont, TabFont), r, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim bounds As List(Of Rectangle) = TabBounds()
            For i As Integer = 0 To bounds.Count - 1
                If bounds(i).Contains(e.Location) Then
                    SelectedTabIndex = i
                    Return
                End If
            Next
        End Sub
    End Class

End Namespace
