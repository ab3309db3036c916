' Stand-in for DevComponents DotNetBar (commercial controls, not available here): only the members this project calls.
' The text box, combo box and rich text box of DevComponents.DotNetBar.Controls.
Imports System.IO
Imports DevComponents.DotNetBar

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle()
        Public Property PreventEnterBeep As Boolean

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If PreventEnterBeep AndAlso e.KeyChar = ControlChars.Cr Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ''' <summary>
    ''' A ComboBox that, when owner drawn, draws each item's text itself, unless
    ''' DisableInternalDrawing leaves the drawing to DrawItem handlers.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Private _disableInternalDrawing As Boolean
        Private _keepingNone As Boolean

        Public Property Style As eDotNetBarStyle

        ''' <summary>
        ''' Mono's ComboBox hands SelectedIndex -1 on to its binding, whose position cannot go below 0,
        ''' and then follows the binding back to item 0. DotNetBar's combo keeps -1 on .NET, so a
        ''' selection that the binding's position change makes meanwhile is refused here.
        ''' </summary>
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                If _keepingNone AndAlso value <> -1 Then Return
                MyBase.SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            _keepingNone = (SelectedIndex = -1)
            Try
                MyBase.OnSelectedIndexChanged(e)
            Finally
                _keepingNone = False
            End Try
        End Sub

        Public Property DisableInternalDrawing As Boolean
            Get
                Return _disableInternalDrawing
            End Get
            Set(value As Boolean)
                _disableInternalDrawing = value
                If value Then DrawMode = DrawMode.OwnerDrawFixed
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If Not _disableInternalDrawing Then
                e.DrawBackground()
                If e.Index >= 0 AndAlso e.Index < Items.Count Then
                    TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), If(e.Font, Font), e.Bounds, e.ForeColor,
                                          TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
                End If
                e.DrawFocusRectangle()
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        ''' <summary>
        ''' Mono's RichTextBox writes plain text as ASCII, turning other characters into "?", so
        ''' plain text is written here, as UTF-8 without a byte order mark.
        ''' </summary>
        Public Overloads Sub SaveFile(path As String, fileType As RichTextBoxStreamType)
            If fileType = RichTextBoxStreamType.PlainText Then
                File.WriteAllText(path, Text, New System.Text.UTF8Encoding(False))
            Else
                MyBase.SaveFile(path, fileType)
            End If
        End Sub
    End Class

End Namespace
