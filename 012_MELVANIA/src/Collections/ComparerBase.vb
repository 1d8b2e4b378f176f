' Base for IComparer(Of T) that settles null cases itself and leaves real ordering to a subclass.
' Compare first asks the private TryCompare whether exactly one side fails CanCompare; that side
' sorts first. Otherwise, including when both are the same reference or both Nothing, the abstract
' Compare runs with DefaultResult, which the base passes along without using. Subclasses can chain
' the protected TryCompare overloads key by key.
Namespace Collections
Public MustInherit Class ComparerBase(Of T As Class)
    Implements IComparer(Of T)

    Private _DefaultResult As Integer

    Protected MustOverride Function Compare(x As T, y As T, defaultResult As Integer) As Integer

    Public Sub New()
        Me.New(0)
    End Sub

    Public Sub New(defaultResult As Integer)
        Me._DefaultResult = defaultResult
    End Sub

    Public ReadOnly Property DefaultResult As Integer
        Get
            Return Me._DefaultResult
        End Get
    End Property

    Public Function Compare(x As T, y As T) As Integer Implements IComparer(Of T).Compare
        Dim result As Integer
        If Me.TryCompare(x, y, result) Then
            Return result
        End If

        Return Me.Compare(x, y, Me.DefaultResult)
    End Function

    Private Function TryCompare(x As T, y As T, ByRef result As Integer) As Boolean
        Return Me.TryCompare(Of T)(x, y, AddressOf Me.CanCompare, result)
    End Function

    Protected Function TryCompare(Of TItem As {Class, IComparable(Of TItem)})(x As TItem, y As TItem, ByRef result As Integer) As Boolean
        Dim comparer As IComparer(Of TItem) = Global.System.Collections.Generic.Comparer(Of TItem).Default
        Return Me.TryCompare(Of TItem)(x, y, comparer, result)
    End Function

    ''' <summary>
    ''' Returns False on a tie so the caller moves to its next key: x = "A" with y = Nothing gives 1
    ''' and True, while "A" against "A" gives 0, hence False with result untouched.
    ''' </summary>
    Protected Function TryCompare(Of TItem As Class)(x As TItem, y As TItem, comparer As IComparer(Of TItem), ByRef result As Integer) As Boolean
        Dim value As Integer
        If Not Me.TryCompare(Of TItem)(x, y, AddressOf Me.CanCompareObject(Of TItem), value) Then
            value = comparer.Compare(x, y)
        End If

        If value = 0 Then Return False

        result = value
        Return True
    End Function

    Private Function TryCompare(Of TItem As Class)(x As TItem, y As TItem, canCompareCallback As Predicate(Of TItem), ByRef result As Integer) As Boolean
        Dim value As Integer?

        If x Is y Then Return False

        Dim xCanCompare As Boolean = canCompareCallback(x)
        Dim yCanCompare As Boolean = canCompareCallback(y)

        ' Parsed as xCanCompare <> (Not yCanCompare), so it exits when both sides can compare or
        ' both cannot; only a mixed pair is decided here.
        If xCanCompare <> Not yCanCompare Then Return False

        If Not xCanCompare Then
            value = -1
        ElseIf Not yCanCompare Then
            value = 1
        End If

        If value.HasValue Then
            result = value.Value
            Return True
        End If

        Return False
    End Function

    Protected Overridable Function CanCompare(value As T) As Boolean

        Return Me.CanCompareObject(Of T)(value)
    End Function

    Private Function CanCompareObject(Of TItem As Class)(value As TItem) As Boolean

        Return (value IsNot Nothing)
    End Function

End Class
End Namespace
