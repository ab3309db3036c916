' Stand-in for DevComponents DotNetBar (commercial controls, not available here): only the members this project calls.
' The form, panel, button and label, plus the look-only types the designers set.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    ''' <summary>A colour given by a scheme part; look-only, it only holds its values.</summary>
    Public Class ColorEx
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Look settings; PanelEx reads Border and Alignment, the rest are only held.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property Alignment As StringAlignment
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
        Public ReadOnly Property BackColor1 As New ColorEx()
        Public ReadOnly Property BackColor2 As New ColorEx()
        Public ReadOnly Property BorderColor As New ColorEx()
        Public ReadOnly Property ForeColor As New ColorEx()
    End Class

    Public Class ShapeDescriptor
    End Class

    Public Class RoundRectangleShapeDescriptor
        Inherits ShapeDescriptor
    End Class

    Public Class OfficeForm
        Inherits Form

        ''' <summary>
        ''' Held only; no glass frame is drawn here, unlike DotNetBar's OfficeForm.
        ''' </summary>
        Public Property EnableGlass As Boolean = True
    End Class

    ''' <summary>A Panel that draws a single-line border and its Text when they are set.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ElementStyle()

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Only a border and the text are drawn: Style's colours and gradient are ignored here,
            ' while DotNetBar's PanelEx paints them.
            If Style.Border <> eBorderType.None Then
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
            If Text <> "" Then
                Using sf As New StringFormat()
                    sf.Alignment = Style.Alignment
                    sf.LineAlignment = StringAlignment.Center
                    Using b As New SolidBrush(ForeColor)
                        e.Graphics.DrawString(Text, Font, b, ClientRectangle, sf)
                    End Using
                End Using
            End If
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
        Public Property Shape As ShapeDescriptor
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' Symbol, Shape and ColorTable are only held; no symbol or coloured shape is drawn here,
        ''' unlike DotNetBar's ButtonX.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
    End Class

    Public Class LabelX
        Inherits Label

        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        ''' <summary>
        ''' Held only; this label draws no symbol, unlike DotNetBar's LabelX.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single

        Public Property FontBold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(value As Boolean)
                Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
            End Set
        End Property
    End Class

End Namespace
