' Defines keys of two to five parts, each arity inheriting from the one below and adding one
' read-only part, plus a nested container per arity that hands out key instances by their parts.
' The two-part container looks keys up directly in CompositeKeyContainer's two-level dictionaries.
' Each larger container first asks its InnerCompositeKeyContainer for the key of all but the last
' part, then uses that key instance and the last part as its own two-level lookup. The keys do not
' override Equals or GetHashCode, so equality between them is by reference.
Namespace Collections.Generic
Public Class CompositeKey(Of T1, T2)
    ''' <summary>
    ''' Both parts are set only by the constructor; derived keys copy them rather than wrap a
    ''' shorter key.
    ''' </summary>
    Public ReadOnly Part1 As T1
    Public ReadOnly Part2 As T2
    Public Sub New(part1 As T1, part2 As T2)
        Me.Part1 = part1
        Me.Part2 = part2
    End Sub
    Public Overrides Function ToString() As String
        ' Parts are joined with the backspace control character, and a Nothing part prints as
        ' empty, so parts "a" and Nothing give "a" & vbBack, the same text as parts "a" and "".
        Return If(Part1 Is Nothing, String.Empty, Part1.ToString()) & vbBack & If(Part2 Is Nothing, String.Empty, Part2.ToString())
    End Function

    ''' <summary>
    ''' Base case of the container chain: the first dictionary level is keyed by T1 and the second
    ''' by T2, with no inner container.
    ''' </summary>
    Public Class CompositeKeyContainer
        Inherits CompositeKeyContainer(Of T1, T2, CompositeKey(Of T1, T2))
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of T1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of T2))
            MyBase.New(comparer1, comparer2)
        End Sub
        ''' <summary>
        ''' Supplied to the base's second-level dictionaries as their value-creation callback for a
        ''' missing pair.
        ''' </summary>
        Protected Overrides Function CreateCompositeKey(key1 As T1, key2 As T2) As [CompositeKey](Of T1, T2)
            Return New [CompositeKey](Of T1, T2)(key1, key2)
        End Function
    End Class

End Class
Public Class CompositeKey(Of T1, T2, T3)
    Inherits CompositeKey(Of T1, T2)
    Public ReadOnly Part3 As T3
    Public Sub New(part1 As T1, part2 As T2, part3 As T3)
        MyBase.New(part1, part2)
        Me.Part3 = part3
    End Sub
    Public Overrides Function ToString() As String
        Return MyBase.ToString() & vbBack & If(Part3 Is Nothing, String.Empty, Part3.ToString())
    End Function

    Public Class CompositeKeyContainer
        Inherits CompositeKeyContainer(Of CompositeKey(Of T1, T2), T3, CompositeKey(Of T1, T2, T3))
        ''' <summary>
        ''' Produces the two-part key that serves as this container's first-level key. The
        ''' constructors taking an existing inner container let several three-part containers share
        ''' the same two-part key instances.
        ''' </summary>
        Public ReadOnly InnerCompositeKeyContainer As CompositeKey(Of T1, T2).CompositeKeyContainer
        Public Sub New()
            MyBase.New()

            InnerCompositeKeyContainer = New CompositeKey(Of T1, T2).CompositeKeyContainer
        End Sub
        Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of T1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of T2), comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of T3))
            ' The first level is keyed by instances from the inner container, so no comparer is
            ' passed for it; comparer1 and comparer2 apply inside the inner container instead.
            MyBase.New(Nothing, comparer3)

            InnerCompositeKeyContainer = New CompositeKey(Of T1, T2).CompositeKeyContainer(comparer1, comparer2)
        End Sub
        Public Sub New(innerCompositeKeyContainer As CompositeKey(Of T1, T2).CompositeKeyContainer)
            ' Default comparers at both levels here; only the supplied inner container's comparers
            ' affect T1 and T2.
            MyBase.New()

            Me.InnerCompositeKeyContainer = innerCompositeKeyContainer
        End Sub
        Public Sub New(comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of T3), innerCompositeKeyContainer As CompositeKey(Of T1, T2).CompositeKeyContainer)
            MyBase.New(Nothing, comparer3)

            Me.InnerCompositeKeyContainer = innerCompositeKeyContainer
        End Sub
        Protected Overrides Function CreateCompositeKey(key1 As [CompositeKey](Of T1, T2), key2 As T3) As [CompositeKey](Of T1, T2, T3)
            ' The new key copies Part1 and Part2 out of the inner key, so it is a separate object
            ' that holds no reference to key1.
            Return New [CompositeKey](Of T1, T2, T3)(key1.Part1, key1.Part2, key2)
        End Function
        ''' <summary>
        ''' Two sequential lookups, each under its own container's lock. For parts ("a", 1, True) it
        ''' first gets the ("a", 1) key from the inner container, then resolves that instance with
        ''' True in this container's dictionaries.
        ''' </summary>
        Public Overloads Function GetCompositeKey(ByVal part1 As T1, ByVal part2 As T2, ByVal part3 As T3) As [CompositeKey](Of T1, T2, T3)
            Return MyBase.GetCompositeKey(InnerCompositeKeyContainer.GetCompositeKey(part1, part2), part3)
        End Function
    End Class

End Class
Public Class CompositeKey(Of T1, T2, T3, T4)
    Inherits CompositeKey(Of T1, T2, T3)
    Public ReadOnly Part4 As T4
    Public Sub New(part1 As T1, part2 As T2, part3 As T3, part4 As T4)
        MyBase.New(part1, part2, part3)
        Me.Part4 = part4
    End Sub
    Public Overrides Function ToString() As String
        Return MyBase.ToString() & vbBack & If(Part4 Is Nothing, String.Empty, Part4.ToString())
    End Function

    ''' <summary>
    ''' Four-part container: the same scheme one level up. Its inner is the three-part container,
    ''' which in turn holds its own two-part inner when built by its parameterless or comparer
    ''' constructor.
    ''' </summary>
    Public Class CompositeKeyContainer
        Inherits CompositeKeyContainer(Of CompositeKey(Of T1, T2, T3), T4, CompositeKey(Of T1, T2, T3, T4))
        Public ReadOnly InnerCompositeKeyContainer As CompositeKey(Of T1, T2, T3).CompositeKeyContainer
        Public Sub New()
            MyBase.New()

            InnerCompositeKeyContainer = New CompositeKey(Of T1, T2, T3).CompositeKeyContainer
        End Sub
        Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of T1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of T2), comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of T3), comparer4 As Global.System.Collections.Generic.IEqualityComparer(Of T4))
            ' As with three parts, comparers 1 to 3 go to the newly created inner container and
            ' only comparer4 is used at this level.
            MyBase.New(Nothing, comparer4)

            InnerCompositeKeyContainer = New CompositeKey(Of T1, T2, T3).CompositeKeyContainer(comparer1, comparer2, comparer3)
        End Sub
        Public Sub New(innerCompositeKeyContainer As CompositeKey(Of T1, T2, T3).CompositeKeyContainer)
            MyBase.New()

            Me.InnerCompositeKeyContainer = innerCompositeKeyContainer
        End Sub
        Public Sub New(comparer4 As Global.System.Collections.Generic.IEqualityComparer(Of T4), innerCompositeKeyContainer As CompositeKey(Of T1, T2, T3).CompositeKeyContainer)
            MyBase.New(Nothing, comparer4)

            Me.InnerCompositeKeyContainer = innerCompositeKeyContainer
        End Sub
        Protected Overrides Function CreateCompositeKey(key1 As [CompositeKey](Of T1, T2, T3), key2 As T4) As [CompositeKey](Of T1, T2, T3, T4)
            Return New [CompositeKey](Of T1, T2, T3, T4)(key1.Part1, key1.Part2, key1.Part3, key2)
        End Function
        Public Overloads Function GetCompositeKey(ByVal part1 As T1, ByVal part2 As T2, ByVal part3 As T3, ByVal part4 As T4) As [CompositeKey](Of T1, T2, T3, T4)
            ' Resolves parts 1 to 3 through the whole inner chain before looking up part4 here.
            Return MyBase.GetCompositeKey(InnerCompositeKeyContainer.GetCompositeKey(part1, part2, part3), part4)
        End Function
    End Class

End Class
Public Class CompositeKey(Of T1, T2, T3, T4, T5)
    Inherits CompositeKey(Of T1, T2, T3, T4)
    Public ReadOnly Part5 As T5
    Public Sub New(part1 As T1, part2 As T2, part3 As T3, part4 As T4, part5 As T5)
        MyBase.New(part1, part2, part3, part4)
        Me.Part5 = part5
    End Sub
    Public Overrides Function ToString() As String
        Return MyBase.ToString() & vbBack & If(Part5 Is Nothing, String.Empty, Part5.ToString())
    End Function

    ''' <summary>
    ''' Five-part container, the top of the chain; a lookup passes through four containers, from the
    ''' two-part one outward.
    ''' </summary>
    Public Class CompositeKeyContainer
        Inherits CompositeKeyContainer(Of CompositeKey(Of T1, T2, T3, T4), T5, CompositeKey(Of T1, T2, T3, T4, T5))
        Public ReadOnly InnerCompositeKeyContainer As CompositeKey(Of T1, T2, T3, T4).CompositeKeyContainer
        Public Sub New()
            MyBase.New()

            InnerCompositeKeyContainer = New CompositeKey(Of T1, T2, T3, T4).CompositeKeyContainer
        End Sub
        Public Sub New(comparer1 As Global.System.Collections.Generic.IEqualityComparer(Of T1), comparer2 As Global.System.Collections.Generic.IEqualityComparer(Of T2), comparer3 As Global.System.Collections.Generic.IEqualityComparer(Of T3), comparer4 As Global.System.Collections.Generic.IEqualityComparer(Of T4), comparer5 As Global.System.Collections.Generic.IEqualityComparer(Of T5))
            MyBase.New(Nothing, comparer5)

            InnerCompositeKeyContainer = New CompositeKey(Of T1, T2, T3, T4).CompositeKeyContainer(comparer1, comparer2, comparer3, comparer4)
        End Sub
        Public Sub New(innerCompositeKeyContainer As CompositeKey(Of T1, T2, T3, T4).CompositeKeyContainer)
            MyBase.New()

            Me.InnerCompositeKeyContainer = innerCompositeKeyContainer
        End Sub
        Public Sub New(comparer5 As Global.System.Collections.Generic.IEqualityComparer(Of T5), innerCompositeKeyContainer As CompositeKey(Of T1, T2, T3, T4).CompositeKeyContainer)
            MyBase.New(Nothing, comparer5)

            Me.InnerCompositeKeyContainer = innerCompositeKeyContainer
        End Sub
        Protected Overrides Function CreateCompositeKey(key1 As [CompositeKey](Of T1, T2, T3, T4), key2 As T5) As [CompositeKey](Of T1, T2, T3, T4, T5)
            ' Copies all four parts out of key1 into a flat five-part key.
            Return New [CompositeKey](Of T1, T2, T3, T4, T5)(key1.Part1, key1.Part2, key1.Part3, key1.Part4, key2)
        End Function
        Public Overloads Function GetCompositeKey(ByVal part1 As T1, ByVal part2 As T2, ByVal part3 As T3, ByVal part4 As T4, ByVal part5 As T5) As [CompositeKey](Of T1, T2, T3, T4, T5)
            Return MyBase.GetCompositeKey(InnerCompositeKeyContainer.GetCompositeKey(part1, part2, part3, part4), part5)
        End Function
    End Class

End Class
End Namespace
