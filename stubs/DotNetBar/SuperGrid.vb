' Stand-in for DevComponents DotNetBar (commercial controls, not available here): only the members this project calls.
' The SuperGrid types that the GridColorCombo editor and its callers name.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid.Style

Namespace DevComponents.DotNetBar.SuperGrid.Style

    Public Class CellVisualStyle
    End Class

End Namespace

Namespace DevComponents.DotNetBar.SuperGrid

    Public Class GridRow
    End Class

    Public Class GridCell
        Public Property Bounds As Rectangle
    End Class

    ''' <summary>A combo box editor for a grid cell; the cell asks it for a size and to draw itself.</summary>
    Public Class GridComboBoxExEditControl
        Inherits ComboBoxEx

        Public Property EditorCell As New GridCell()

        Public Overridable Sub CellRender(g As Graphics)
            TextRenderer.DrawText(g, Text, Font, EditorCell.Bounds, ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
        End Sub

        Public Overridable Function GetProposedSize(g As Graphics, cell As GridCell, style As CellVisualStyle, constraintSize As Size) As Size
            Dim proposed As Size = GetPreferredSize(constraintSize)
            If constraintSize.Width > 0 Then proposed.Width = Math.Min(proposed.Width, constraintSize.Width)
            If constraintSize.Height > 0 Then proposed.Height = Math.Min(proposed.Height, constraintSize.Height)
            Return proposed
        End Function
    End Class

End Namespace
