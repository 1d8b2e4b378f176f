''' <summary>
''' Gives access to the toolkit object that a wrapper of this assembly holds.
''' </summary>
Public Interface INestedObject(Of T)
    ReadOnly Property NestedObject As T
End Interface

''' <summary>
''' Base of the wrappers around one toolkit object; the wrapped object is set once, at construction.
''' </summary>
Public MustInherit Class NestedObject(Of T)
    Implements INestedObject(Of T)

    Protected Sub New(nestedObject As T)
        _NestedObject = nestedObject
    End Sub

    Private ReadOnly _NestedObject As T

    Friend ReadOnly Property NestedObject As T Implements INestedObject(Of T).NestedObject
        Get
            Return _NestedObject
        End Get
    End Property
End Class

''' <summary>
''' A wrapper whose toolkit object is a plain value holder (e.g. a rectangle).
''' </summary>
Public MustInherit Class BaseWrapper(Of T)
    Inherits NestedObject(Of T)

    Protected Sub New(nestedObject As T)
        MyBase.New(nestedObject)
    End Sub
End Class
