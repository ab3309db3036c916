' Stand-in for FarPoint Spread (commercial grid, not available here): only the members this project calls.
' Look-only types: the designers set these values; they are only held, nothing draws with them.

Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    Public Enum SelectionPolicy
        MultiRange
    End Enum

    Public Enum SelectionUnit
        Row
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
    End Enum

    Public Enum OperationMode
        ExtendedSelect
        RowMode
    End Enum

    Public Enum NonEmptyItemFlag
        Data
    End Enum

    Public Enum DefaultSpreadSkins
        Office2007
        Office2016White
    End Enum

    Public Class StyleInfo
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property NoteIndicatorColor As Color
        Public Property Parent As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Renderer As Object
        Public Property VisualStyles As Global.FarPoint.Win.VisualStyles
    End Class

    Public Class FpScrollBarButtonCollection
        ''' <summary>
        ''' The button string is only stored here and never split into buttons, whereas Spread
        ''' builds its scroll-bar button set from the comma-separated names it is given.
        ''' </summary>
        Public Sub New(buttons As String)
            Me.Buttons = buttons
        End Sub

        Public ReadOnly Property Buttons As String
    End Class

    ''' <summary>What FpSpread.HorizontalScrollBar / VerticalScrollBar hold; the hosted grid draws its own bars.</summary>
    Public Class ScrollBarSettings
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As Object
        Public Property TabIndex As Integer
    End Class

    Public Class EnhancedFocusIndicatorRenderer
    End Class

    Public Class FlatFocusIndicatorRenderer
    End Class

    Public Class EnhancedScrollBarRenderer
    End Class

    Public Class FlatScrollBarRenderer
        Public Property BackColor As Color
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Enum ColorPickerStyle
        Standard = 0
        Compact = 1
    End Enum

    Public Enum UnknownTextStyle
        Hidden = 0
        Shown = 1
    End Enum

    Public Class TextCellType
    End Class

    ''' <summary>Cells of a column with this type hold a System.Drawing.Color; FpSpread lets the user pick one.</summary>
    Public Class ColorPickerCellType
        Public Property AnyColor As Boolean
        Public Property BoxWidth As Integer
        Public Property Caption As String
        Public Property DropDown As Boolean
        Public Property FullOpen As Boolean
        Public Property SolidColorOnly As Boolean
        Public Property Style As ColorPickerStyle
        Public Property UnknownText As String
        Public Property UnknownTextStyle As UnknownTextStyle
    End Class

    Public Class EnhancedRowHeaderRenderer
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Name As String
        Public Property PictureZoomEffect As Boolean
        Public Property RightToLeft As RightToLeft
        Public Property TextRotationAngle As Double
        Public Property ZoomFactor As Single
    End Class
End Namespace
