' Stand-in for the Bunifu UI controls, written for this project with only the members the
' program uses.

Namespace Bunifu.Framework.UI

    ''' <summary>
    ''' A borderless single-line text box over an underline. The underline is LineIdleColor,
    ''' LineMouseHoverColor while the mouse is over the control and LineFocusedColor while the text
    ''' box has the focus. While the box is empty and unfocused HintText is shown in HintForeColor
    ''' (grey if that is Empty). Text, TextChanged and the key events are those of the inner box.
    ''' </summary>
    <DefaultEvent("TextChanged")>
    Public Class BunifuMaterialTextbox
        Inherits Control

        Private ReadOnly _box As New TextBox With {.BorderStyle = BorderStyle.None}
        Private ReadOnly _hint As New Label With {.AutoSize = False, .UseMnemonic = False,
                                                  .TextAlign = ContentAlignment.MiddleLeft}
        Private _lineIdleColor As Color = Color.Gray
        Private _lineFocusedColor As Color = Color.Blue
        Private _lineHoverColor As Color = Color.Blue
        Private _lineThickness As Integer = 3
        Private _hintForeColor As Color = Color.Empty
        Private _hovered As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            ' The hint label is added first so that it lies on top of the text box.
            Controls.Add(_hint)
            Controls.Add(_box)
            AddHandler _box.TextChanged, Sub(s, e)
                                             UpdateHint()
                                             OnTextChanged(e)
                                         End Sub
            AddHandler _box.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _box.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler _box.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler _box.GotFocus, Sub(s, e) UpdateHint()
            AddHandler _box.LostFocus, Sub(s, e) UpdateHint()
            AddHandler _hint.MouseDown, Sub(s, e) _box.Focus()
            For Each child As Control In New Control() {_box, _hint}
                AddHandler child.MouseEnter, Sub(s, e) UpdateHover()
                AddHandler child.MouseLeave, Sub(s, e) UpdateHover()
            Next
            _box.ForeColor = ForeColor
            _box.BackColor = BackColor
            _hint.ForeColor = SystemColors.GrayText
            UpdateHint()
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 44)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return If(_box Is Nothing, "", _box.Text)
            End Get
            Set(value As String)
                If _box IsNot Nothing Then _box.Text = value
            End Set
        End Property

        Public Property HintText As String
            Get
                Return _hint.Text
            End Get
            Set(value As String)
                _hint.Text = value
                UpdateHint()
            End Set
        End Property

        ''' <summary>Colour of the hint; Color.Empty means the system grey text colour.</summary>
        Public Property HintForeColor As Color
            Get
                Return _hintForeColor
            End Get
            Set(value As Color)
                _hintForeColor = value
                _hint.ForeColor = If(value.IsEmpty, SystemColors.GrayText, value)
            End Set
        End Property

        ''' <summary>When True the typed characters are masked.</summary>
        Public Property isPassword As Boolean
            Get
                Return _box.UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                _box.UseSystemPasswordChar = value
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return _box.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                _box.TextAlign = value
                Select Case value
                    Case HorizontalAlignment.Center : _hint.TextAlign = ContentAlignment.MiddleCenter
                    Case HorizontalAlignment.Right : _hint.TextAlign = ContentAlignment.MiddleRight
                    Case Else : _hint.TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        Public Property LineIdleColor As Color
            Get
                Return _lineIdleColor
            End Get
            Set(value As Color)
                _lineIdleColor = value
                Invalidate()
            End Set
        End Property

        Public Property LineFocusedColor As Color
            Get
                Return _lineFocusedColor
            End Get
            Set(value As Color)
                _lineFocusedColor = value
                Invalidate()
            End Set
        End Property

        Public Property LineMouseHoverColor As Color
            Get
                Return _lineHoverColor
            End Get
            Set(value As Color)
                _lineHoverColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Height in pixels of the underline.</summary>
        Public Property LineThickness As Integer
            Get
                Return _lineThickness
            End Get
            Set(value As Integer)
                _lineThickness = Math.Max(0, value)
                PerformLayout()
                Invalidate()
            End Set
        End Property

        ''' <summary>Shows the hint only while there is a hint, no text and no focus.</summary>
        Private Sub UpdateHint()
            _hint.Visible = _hint.Text.Length > 0 AndAlso _box.TextLength = 0 AndAlso Not _box.Focused
            Invalidate()
        End Sub

        Private Sub UpdateHover()
            Dim hovered As Boolean = ClientRectangle.Contains(PointToClient(MousePosition))
            If hovered <> _hovered Then
                _hovered = hovered
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            UpdateHover()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            UpdateHover()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _box.Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _box.Focus()
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            _box.ForeColor = ForeColor
            MyBase.OnForeColorChanged(e)
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            _box.BackColor = BackColor
            MyBase.OnBackColorChanged(e)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            _box.BackColor = BackColor
            MyBase.OnParentChanged(e)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            _box.Font = Font
            _hint.Font = Font
            MyBase.OnFontChanged(e)
            PerformLayout()
        End Sub

        ''' <summary>Puts the text box (and the hint over it) just above the underline.</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim top As Integer = Math.Max(0, ClientSize.Height - _lineThickness - _box.Height - 4)
            _box.SetBounds(0, top, ClientSize.Width, _box.Height)
            _hint.Bounds = _box.Bounds
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim line As Color = If(_box.Focused, _lineFocusedColor, If(_hovered, _lineHoverColor, _lineIdleColor))
            If _lineThickness > 0 Then
                Using brush As New SolidBrush(line)
                    e.Graphics.FillRectangle(brush, 0, ClientSize.Height - _lineThickness, ClientSize.Width, _lineThickness)
                End Using
            End If
        End Sub

    End Class

End Namespace
