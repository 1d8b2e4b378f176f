' Finds the nearest enclosing container of a Windows Forms control that can actually scroll. It
' adapts a plain ScrollableControl to IScrollableControl, so callers can scroll a screen rectangle
' into view. CreateInstance walks up the Parent chain and returns the first control that already
' implements the interface. Otherwise it wraps the first ScrollableControl that has AutoScroll on
' and a scrollbar enabled. ScrollControlIntoView sets the scroll values through reflection and
' shifts the caller's rectangle. ParentScrollableControl continues the search above the wrapped
' control, so nested scroll containers can be handled one after another.
Imports Lib04.Interfaces

Namespace Common
Public Class ScrollableControlWrapper
    Implements IScrollableControl

    ''' <summary>
    ''' Private, so wrappers are only created by CreateInstance after it has checked that the
    ''' control can scroll.
    ''' </summary>
    Private Sub New(ByVal scrollableControl As System.Windows.Forms.ScrollableControl)
        _scrollableControl = scrollableControl
    End Sub

    Public Shared Function CreateInstance(ByVal parentControl As System.Windows.Forms.Control) As IScrollableControl
        ' Passing Nothing, or reaching the top of the chain without a match, returns Nothing.
        While parentControl IsNot Nothing
            ' A control that implements the interface itself is returned as is, even if it is also
            ' a ScrollableControl.
            If TypeOf parentControl Is IScrollableControl Then
                Return CType(parentControl, IScrollableControl)
            End If
            If TypeOf parentControl Is System.Windows.Forms.ScrollableControl Then
                With CType(parentControl, System.Windows.Forms.ScrollableControl)
                    ' Auto-scroll containers with both scrollbars disabled are passed over, and
                    ' the search continues upward.
                    If .AutoScroll AndAlso _
                       ((.HorizontalScroll.Enabled) OrElse (.VerticalScroll.Enabled)) Then
                        Return New ScrollableControlWrapper(CType(parentControl, System.Windows.Forms.ScrollableControl))
                    End If
                End With
            End If
            parentControl = parentControl.Parent
        End While
        Return Nothing
    End Function

    Public ReadOnly Property ParentScrollableControl() As IScrollableControl Implements IScrollableControl.ParentScrollableControl
        Get
            ' The search starts at the parent, not at the wrapped control, so each call climbs one
            ' scroll container.
            Return CreateInstance(_scrollableControl.Parent)
        End Get
    End Property

    Public Sub ScrollControlIntoView(ByRef rc As System.Drawing.Rectangle) Implements IScrollableControl.ScrollControlIntoView
        ' rc is in screen coordinates, so the client area is converted to screen coordinates
        ' before they are compared.
        Dim visibleRect As System.Drawing.Rectangle = _scrollableControl.RectangleToScreen(_scrollableControl.ClientRectangle)
        Dim deltaX As Integer = 0
        Dim deltaY As Integer = 0
        If Not visibleRect.Contains(rc) Then
            If rc.X < visibleRect.X Then
                deltaX = visibleRect.X - rc.X
            ElseIf rc.Right > visibleRect.Right Then
                ' When the rectangle sticks out on the right, it shifts left just enough to fit,
                ' but never past aligning its left edge. Example: visible 100..300 and rc 250..400
                ' give Max(-150, -100) = -100, so rc becomes 150..300. For rc 150..450 the result
                ' is Max(-50, -150) = -50, so rc becomes 100..400 and is left-aligned.
                deltaX = Math.Max(visibleRect.X - rc.X, visibleRect.Right - rc.Right)
            End If
            If rc.Y < visibleRect.Y Then
                deltaY = visibleRect.Y - rc.Y
            ElseIf rc.Bottom > visibleRect.Bottom Then
                deltaY = Math.Max(visibleRect.Y - rc.Y, visibleRect.Bottom - rc.Bottom)
            End If
            ' The properties are read from the runtime type, so FindProperty can prefer a
            ' redeclaration in a derived class; the With blocks then use its members late-bound.
            Dim pis As System.Reflection.PropertyInfo() = _scrollableControl.[GetType]().GetProperties()
            Dim pi As System.Reflection.PropertyInfo
            pi = FindProperty(pis, "HorizontalScroll")
            If pi IsNot Nothing Then
                With pi.GetValue(_scrollableControl, Nothing)
                    ' The pixel delta is turned into scroll units by treating LargeChange as one
                    ' visible width. Example: deltaX -100, LargeChange 200 and width 200 raise
                    ' Value by 100. The result is clamped to 0 through Maximum - Minimum -
                    ' LargeChange.
                    If deltaX <> 0 AndAlso .Enabled Then .Value = Math.Max(0, Math.Min(.Maximum - .Minimum - .LargeChange, .Value - deltaX * .LargeChange / visibleRect.Width))
                End With
            End If
            pi = FindProperty(pis, "VerticalScroll")
            If pi IsNot Nothing Then
                With pi.GetValue(_scrollableControl, Nothing)
                    If deltaY <> 0 AndAlso .Enabled Then .Value = Math.Max(0, Math.Min(.Maximum - .Minimum - .LargeChange, .Value - deltaY * .LargeChange / visibleRect.Height))
                End With
            End If
            ' rc is ByRef, so the caller gets the rectangle moved by the pixel deltas.
            rc.Offset(deltaX, deltaY)
            ' The control is repainted only when something moved.
            If deltaX <> 0 OrElse deltaY <> 0 Then _scrollableControl.Refresh()
        End If
    End Sub

    Private Function FindProperty(ByVal pis As Reflection.PropertyInfo(), ByVal propertyName As String) As System.Reflection.PropertyInfo
        Dim best As Reflection.PropertyInfo = Nothing
        For Each pi As Reflection.PropertyInfo In pis
            ' Names match case-insensitively, and indexed properties are ignored.
            If String.Compare(pi.Name, propertyName, True) = 0 AndAlso ((pi.GetIndexParameters() Is Nothing) OrElse (pi.GetIndexParameters().Length = 0)) Then
                ' Among matches, a property declared in a more derived type replaces one from its
                ' base, so a Shadows redeclaration wins.
                If best Is Nothing OrElse best.DeclaringType.IsAssignableFrom(pi.DeclaringType) Then
                    best = pi
                End If
            End If
        Next
        Return best
    End Function

    Private _scrollableControl As System.Windows.Forms.ScrollableControl

End Class
End Namespace
