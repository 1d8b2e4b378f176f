' A case-insensitive trie of constraint flags keyed by string paths, which also records in Keys
' the keys assigned through its indexer; UpdateKeys decides whether that recording goes on.
Option Explicit On

Imports PatConstants
Imports ObroFen.Collections.Generic

Namespace Data
Partial Public Class ModelTable
    Friend Class ConstraintsTrie
        Inherits Trie(Of String, enumConstraints)

        ' Changed in version 5.6.3.1
        ' bugfix (pat1064): Tabelrecht moet hoofdletter ongevoelig zijn

        Public Keys As HashSet(Of String)
        Public UpdateKeys As enumUpdateKeysMode

        ''' <summary>
        ''' Reading never touches Keys. In untilFirstKnownKey mode recording stops at the first
        ''' assignment of a key already recorded: setting "A", "b", then "a" records A and b, and
        ''' the third set switches UpdateKeys to none.
        ''' </summary>
        Default Public Overloads Property Value(parentTrieIndex As Integer, key As String) As enumConstraints
            Get
                Return MyBase.Value(parentTrieIndex, key)
            End Get
            Set(value As enumConstraints)
                MyBase.Value(parentTrieIndex, key) = value
                Select Case UpdateKeys
                    Case enumUpdateKeysMode.always
                        Keys.Add(key)
                    Case enumUpdateKeysMode.untilFirstKnownKey
                        If Keys.Add(key) = False Then
                            UpdateKeys = enumUpdateKeysMode.none
                        End If
                End Select
            End Set
        End Property

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
            Keys = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            UpdateKeys = enumUpdateKeysMode.untilFirstKnownKey
        End Sub

    End Class

End Class
End Namespace
