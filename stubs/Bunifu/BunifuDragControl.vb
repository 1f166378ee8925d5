' Stand-in for the Bunifu UI controls, written for this project with only the members the
' program uses.

Namespace Bunifu.Framework.UI

    ''' <summary>
    ''' Lets the user move a form by dragging one of its controls (typically a title panel) with the
    ''' left mouse button. Horizontal and Vertical choose the directions the form may move in. With
    ''' Fixed = True the form is kept inside the working area of the screen under the mouse pointer.
    ''' </summary>
    Public Class BunifuDragControl
        Inherits Component

        Private _target As Control
        Private _form As Form
        Private _startCursor As Point
        Private _startLocation As Point

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Horizontal As Boolean = True
        Public Property Vertical As Boolean = True
        Public Property Fixed As Boolean = True

        ''' <summary>The control that acts as the drag handle; its form is what moves.</summary>
        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then
                    RemoveHandler _target.MouseDown, AddressOf TargetMouseDown
                    RemoveHandler _target.MouseMove, AddressOf TargetMouseMove
                    RemoveHandler _target.MouseUp, AddressOf TargetMouseUp
                End If
                _target = value
                _form = Nothing
                If _target IsNot Nothing Then
                    AddHandler _target.MouseDown, AddressOf TargetMouseDown
                    AddHandler _target.MouseMove, AddressOf TargetMouseMove
                    AddHandler _target.MouseUp, AddressOf TargetMouseUp
                End If
            End Set
        End Property

        Private Sub TargetMouseDown(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            _form = _target.FindForm()
            If _form Is Nothing OrElse _form.WindowState <> FormWindowState.Normal Then
                _form = Nothing
                Return
            End If
            _startCursor = Control.MousePosition
            _startLocation = _form.Location
        End Sub

        Private Sub TargetMouseMove(sender As Object, e As MouseEventArgs)
            If _form Is Nothing Then Return
            If e.Button <> MouseButtons.Left Then
                _form = Nothing
                Return
            End If
            Dim cursor As Point = Control.MousePosition
            Dim x As Integer = _startLocation.X
            Dim y As Integer = _startLocation.Y
            If Horizontal Then x += cursor.X - _startCursor.X
            If Vertical Then y += cursor.Y - _startCursor.Y
            If Fixed Then
                Dim area As Rectangle = Screen.FromPoint(cursor).WorkingArea
                x = Math.Max(area.Left, Math.Min(x, area.Right - _form.Width))
                y = Math.Max(area.Top, Math.Min(y, area.Bottom - _form.Height))
            End If
            _form.Location = New Point(x, y)
        End Sub

        Private Sub TargetMouseUp(sender As Object, e As MouseEventArgs)
            _form = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then TargetControl = Nothing
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
