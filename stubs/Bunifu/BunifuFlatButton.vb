' Stand-in for the Bunifu UI controls, written for this project with only the members the
' program uses.

Namespace Bunifu.Framework.UI

    ''' <summary>
    ''' A flat button that paints its own background, icon and text. The background is Normalcolor,
    ''' OnHovercolor while the mouse is over the button and Activecolor while it is pressed. The icon,
    ''' if any, is fitted to the button's height on the left; the text fills the rest, placed by
    ''' TextAlign. Click, keyboard activation and focus come from Button.
    ''' </summary>
    Public Class BunifuFlatButton
        Inherits Button

        Private _normalColor As Color = Color.FromArgb(46, 139, 87)
        Private _hoverColor As Color = Color.FromArgb(36, 129, 77)
        Private _activeColor As Color = Color.FromArgb(26, 109, 62)
        Private _textColor As Color = Color.White
        Private _icon As Image
        Private _iconVisible As Boolean = True
        Private _hovered As Boolean
        Private _pressed As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Normalcolor As Color
            Get
                Return _normalColor
            End Get
            Set(value As Color)
                _normalColor = value
                Invalidate()
            End Set
        End Property

        Public Property OnHovercolor As Color
            Get
                Return _hoverColor
            End Get
            Set(value As Color)
                _hoverColor = value
                Invalidate()
            End Set
        End Property

        Public Property Activecolor As Color
            Get
                Return _activeColor
            End Get
            Set(value As Color)
                _activeColor = value
                Invalidate()
            End Set
        End Property

        Public Property Textcolor As Color
            Get
                Return _textColor
            End Get
            Set(value As Color)
                _textColor = value
                Invalidate()
            End Set
        End Property

        Public Property Iconimage As Image
            Get
                Return _icon
            End Get
            Set(value As Image)
                _icon = value
                Invalidate()
            End Set
        End Property

        Public Property IconVisible As Boolean
            Get
                Return _iconVisible
            End Get
            Set(value As Boolean)
                _iconVisible = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hovered = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hovered = False
            _pressed = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                _pressed = True
                Invalidate()
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _pressed = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim back As Color = If(_pressed, _activeColor, If(_hovered, _hoverColor, _normalColor))
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, ClientRectangle)
            End Using

            Dim margin As Integer = Math.Max(2, Height \ 5)
            Dim textArea As Rectangle = Rectangle.FromLTRB(margin, 0, Width - margin, Height)
            If _iconVisible AndAlso _icon IsNot Nothing AndAlso _icon.Width > 0 AndAlso _icon.Height > 0 Then
                ' Fit the icon into a square as tall as the button less the margins, keeping its shape.
                Dim side As Integer = Math.Max(1, Height - 2 * margin)
                Dim scale As Single = Math.Min(CSng(side) / _icon.Width, CSng(side) / _icon.Height)
                Dim w As Integer = CInt(_icon.Width * scale)
                Dim h As Integer = CInt(_icon.Height * scale)
                g.DrawImage(_icon, margin + (side - w) \ 2, (Height - h) \ 2, w, h)
                textArea = Rectangle.FromLTRB(2 * margin + side, 0, Width - margin, Height)
            End If

            TextRenderer.DrawText(g, Text, Font, textArea, If(Enabled, _textColor, SystemColors.GrayText),
                                  AlignmentFlags(TextAlign))
        End Sub

        ''' <summary>Turns a ContentAlignment into the matching TextRenderer flags.</summary>
        Private Shared Function AlignmentFlags(align As ContentAlignment) As TextFormatFlags
            Dim bits As Integer = CInt(align)
            Dim flags As TextFormatFlags = TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            If (bits And &H222) <> 0 Then
                flags = flags Or TextFormatFlags.HorizontalCenter
            ElseIf (bits And &H444) <> 0 Then
                flags = flags Or TextFormatFlags.Right
            End If
            If (bits And &H70) <> 0 Then
                flags = flags Or TextFormatFlags.VerticalCenter
            ElseIf (bits And &H700) <> 0 Then
                flags = flags Or TextFormatFlags.Bottom
            End If
            Return flags
        End Function

    End Class

End Namespace
