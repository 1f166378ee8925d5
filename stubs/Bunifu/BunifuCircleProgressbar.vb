' Stand-in for the Bunifu UI controls, written for this project with only the members the
' program uses.

Namespace Bunifu.Framework.UI

    ''' <summary>
    ''' A circular progress ring: the full circle in ProgressBackColor, an arc of Value / MaxValue
    ''' in ProgressColor starting at the top and running clockwise, and Value as text in the middle
    ''' (in Font and ForeColor). Values outside 0..MaxValue are accepted and the arc is clamped.
    ''' With animated = True the arc keeps turning around the ring.
    ''' </summary>
    Public Class BunifuCircleProgressbar
        Inherits Control

        Private _value As Integer
        Private _maxValue As Integer = 100
        Private _progressColor As Color = Color.SeaGreen
        Private _progressBackColor As Color = Color.Gainsboro
        Private _lineThickness As Integer = 5
        Private _lineProgressThickness As Integer = 8
        Private _startAngle As Single = -90
        Private WithEvents _spinTimer As New Timer With {.Interval = 30}

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                     ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(110, 110)
            End Get
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                If value <> _value Then
                    _value = value
                    Invalidate()
                End If
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return _maxValue
            End Get
            Set(value As Integer)
                If value <> _maxValue Then
                    _maxValue = value
                    Invalidate()
                End If
            End Set
        End Property

        Public Property ProgressColor As Color
            Get
                Return _progressColor
            End Get
            Set(value As Color)
                If value <> _progressColor Then
                    _progressColor = value
                    Invalidate()
                End If
            End Set
        End Property

        Public Property ProgressBackColor As Color
            Get
                Return _progressBackColor
            End Get
            Set(value As Color)
                If value <> _progressBackColor Then
                    _progressBackColor = value
                    Invalidate()
                End If
            End Set
        End Property

        ''' <summary>Pen width of the background circle.</summary>
        Public Property LineThickness As Integer
            Get
                Return _lineThickness
            End Get
            Set(value As Integer)
                _lineThickness = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Pen width of the progress arc.</summary>
        Public Property LineProgressThickness As Integer
            Get
                Return _lineProgressThickness
            End Get
            Set(value As Integer)
                _lineProgressThickness = value
                Invalidate()
            End Set
        End Property

        ''' <summary>When True the arc rotates continuously around the ring.</summary>
        Public Property animated As Boolean
            Get
                Return _spinTimer.Enabled
            End Get
            Set(value As Boolean)
                _spinTimer.Enabled = value
                If Not value Then _startAngle = -90
                Invalidate()
            End Set
        End Property

        Private Sub Spin(sender As Object, e As EventArgs) Handles _spinTimer.Tick
            _startAngle = (_startAngle + 6) Mod 360
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            Dim side As Single = Math.Min(ClientSize.Width, ClientSize.Height)
            Dim inset As Single = Math.Max(_lineThickness, _lineProgressThickness) / 2.0F + 1
            Dim ring As New RectangleF((ClientSize.Width - side) / 2 + inset, (ClientSize.Height - side) / 2 + inset,
                                       side - 2 * inset, side - 2 * inset)
            If ring.Width > 0 Then
                If _lineThickness > 0 Then
                    Using pen As New Pen(_progressBackColor, _lineThickness)
                        g.DrawEllipse(pen, ring)
                    End Using
                End If
                Dim fraction As Single = 0
                If _maxValue > 0 Then fraction = CSng(Math.Max(0, Math.Min(_value, _maxValue))) / _maxValue
                If fraction > 0 AndAlso _lineProgressThickness > 0 Then
                    Using pen As New Pen(_progressColor, _lineProgressThickness)
                        g.DrawArc(pen, ring, _startAngle, 360 * fraction)
                    End Using
                End If
            End If

            TextRenderer.DrawText(g, _value.ToString(), Font, ClientRectangle, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or
                                  TextFormatFlags.SingleLine)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _spinTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
