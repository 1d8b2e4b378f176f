' Drops any item the list already contains, as judged by Contains, when adding or inserting, so
' these paths never add a duplicate and raise no error.
Namespace Collections.Generic

    Public Class UniqueList(Of T)
        Inherits List(Of T)

        Protected Overrides Sub AddCore(item As T)
            If Not Contains(item) Then
                MyBase.AddCore(item)
            End If
        End Sub

        Protected Overrides Sub InsertCore(index As Integer, item As T)
            If Not Contains(item) Then
                MyBase.InsertCore(index, item)
            End If
        End Sub

    End Class

End Namespace
