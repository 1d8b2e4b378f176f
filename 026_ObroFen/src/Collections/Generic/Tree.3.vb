Namespace Collections.Generic
    ''' <summary>Represents a generic tree structure.</summary>
    Public Class Tree(Of TKey, TSubKey, TLeaf)
        ''' <summary>Gets the branches.</summary>
        Public ReadOnly Property Branches As New AllowNullDictionary(Of TKey, Tree(Of TKey, TSubKey, TLeaf))

        ''' <summary>
        ''' Gets the branch specified by the given keys. Creates the branch tree if the target is nothing. 
        ''' Makes available a default Leaf, if the default Key has not already been used.
        ''' </summary>
        ''' <param name="keys">The keys.</param>
        ''' <value>The branch.</value>
        Default Public ReadOnly Property [Get](keys() As TKey) As Tree(Of TKey, TSubKey, TLeaf)
            Get
                ' The indexer always creates missing branches and walks every key, so reading it
                ' can add nodes to the tree.
                Return GetAt(keys)
            End Get
        End Property

        ''' <summary>
        ''' Gets the branch specified by the given keys.
        ''' </summary>
        ''' <param name="keys">The keys.</param>
        ''' <param name="doCreate">
        ''' <c>True</c> if target branch tree should be created, if it doesn't exist; otherwise, <c>False</c>.
        ''' </param>
        ''' <param name="createDefault">
        ''' <c>True</c> if default Leaf, should be made available; otherwise, <c>False</c>.
        ''' </param>
        ''' <returns>The branch spezified by the given keys.</returns>
        ''' <remarks>The last key specifies the default subkey.</remarks>
        Public Function GetAt(keys() As TKey, Optional doCreate As Boolean = True, Optional createDefault As Boolean = True) As Tree(Of TKey, TSubKey, TLeaf)
            ' A Nothing key array yields Nothing rather than this tree; an empty array yields this
            ' tree itself.
            If keys Is Nothing Then
                Return Nothing
            End If
            If Branches Is Nothing Then
                Return Nothing
            End If
            Dim tk As Integer = keys.Length
            Dim pointer As Tree(Of TKey, TSubKey, TLeaf) = Me
            ' Without createDefault the last key is not walked, so the result is the parent of the
            ' last key's node. For example, three keys walk only keys 0 and 1.
            Dim lastKey As Integer = If(createDefault, tk - 1, tk - 2)
            For i As Integer = 0 To lastKey
                Dim key As TKey = keys(i)
                ' A key that is present but maps to a Nothing branch ends the walk with Nothing,
                ' even when doCreate is True.
                If pointer.Branches.ContainsKey(key) Then
                    pointer = pointer.Branches(key)
                    If pointer Is Nothing Then
                        Return Nothing
                    End If
                ElseIf doCreate Then
                    ' Missing nodes are created and attached on the way down, so later lookups of
                    ' the same path reuse them.
                    Dim branch As New Tree(Of TKey, TSubKey, TLeaf)
                    pointer.Branches.Add(key, branch)
                    pointer = branch
                Else
                    Return Nothing
                End If
            Next
            Return pointer
        End Function

        ''' <summary>Gets the assigned leaf value..</summary>
        ''' <value>The leaf.</value>
        ''' <remarks>When setting a value for a given subkey for the first time, a leaf is created to hand out.</remarks>
        Public Property Leaf(Optional subKey As TSubKey = Nothing) As TLeaf
            Get
                ' An unknown subkey reads as Nothing. Calling Leaf without an argument addresses
                ' the entry stored under TSubKey's default value.
                Return If(Branches Is Nothing _
                        , Nothing _
                        , If(_leaves.ContainsKey(subKey), _leaves(subKey), Nothing))
            End Get
            Set(value As TLeaf)
                If Branches Is Nothing Then
                    If value IsNot Nothing Then
                        Throw New ApplicationException(InternalErrors.GetApplicationExceptionText(enumInternalErrors.eCannotSetLeaf))
                    End If
                Else
                    ' An existing subkey is overwritten, even with Nothing. A new subkey is added
                    ' only for a non-Nothing value, so assigning Nothing never creates an entry.
                    If _leaves.ContainsKey(subKey) Then
                        _leaves(subKey) = value
                    ElseIf value IsNot Nothing Then
                        _leaves.Add(subKey, value)
                    End If
                End If
            End Set
        End Property
        Private ReadOnly _leaves As New AllowNullDictionary(Of TSubKey, TLeaf)

    End Class

End Namespace
