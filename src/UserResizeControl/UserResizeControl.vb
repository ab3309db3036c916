Namespace Global.UserResizeControl

    ''' <summary>
    ''' While UseCtrlResize is True, rescales the controls of Parent_Form (bounds and font) in
    ''' proportion to the form's client size against TopLevelSize, the size they were laid out for.
    ''' </summary>
    Public Class UserResizeControl
        Inherits Control

        Private _form As Form
        Private ReadOnly _original As New Dictionary(Of Control, Tuple(Of Rectangle, Single))

        Public Property TopLevelSize As Size
        Public Property UseCtrlResize As Boolean
        Public Property _Combobox_DropDownWidth As Boolean
        Public Property _MaxLength_Replace_ToByte As Boolean
        Public Property _SelectAllOption As Boolean
        Public Property _Spread_DropDownWidth As Boolean

        Public Property Parent_Form As Form
            Get
                Return _form
            End Get
            Set(value As Form)
                If _form IsNot Nothing Then RemoveHandler _form.Resize, AddressOf Form_Resize
                _form = value
                If _form IsNot Nothing Then AddHandler _form.Resize, AddressOf Form_Resize
            End Set
        End Property

        Private Sub Form_Resize(sender As Object, e As EventArgs)
            If Not UseCtrlResize OrElse TopLevelSize.Width <= 0 OrElse TopLevelSize.Height <= 0 Then Exit Sub
            Dim sx As Single = _form.ClientSize.Width / TopLevelSize.Width
            Dim sy As Single = _form.ClientSize.Height / TopLevelSize.Height
            If sx <= 0 OrElse sy <= 0 Then Exit Sub

            For Each c As Control In pelnodexModCommon.modCommon.AllControls(_form).ToList()
                If c Is Me Then Continue For
                ' A control is remembered as it stood when first seen, at the designed size.
                If Not _original.ContainsKey(c) Then _original(c) = Tuple.Create(c.Bounds, c.Font.Size)
                Dim r As Rectangle = _original(c).Item1
                c.Bounds = New Rectangle(CInt(r.X * sx), CInt(r.Y * sy), CInt(r.Width * sx), CInt(r.Height * sy))
                Dim size As Single = _original(c).Item2 * Math.Min(sx, sy)
                If Math.Abs(c.Font.Size - size) > 0.01 Then c.Font = New Font(c.Font.FontFamily, size, c.Font.Style, c.Font.Unit, c.Font.GdiCharSet)
            Next
        End Sub

    End Class

End Namespace
