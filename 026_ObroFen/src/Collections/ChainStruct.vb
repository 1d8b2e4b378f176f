' Holds two integer indices, one for the previous sibling and one for the next, which the
' constructor sets together.
Namespace Collections
    Public Structure ChainStruct
        Public NextSiblingIndex As Integer
        Public PreviousSiblingIndex As Integer

        Public Sub New(ByVal previousSiblingIndex As Integer, ByVal nextSiblingIndex As Integer)
            Me.PreviousSiblingIndex = previousSiblingIndex
            Me.NextSiblingIndex = nextSiblingIndex
        End Sub
    End Structure
End Namespace
