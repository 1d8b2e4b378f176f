' Pairs who finished a comment with when, as one bindable part of a Comment. Changes to its
' reference id or index are passed down to both values. A newly assigned value is stamped with the
' current ones. CompareTo orders by finish date first, then by finisher name.
Imports System.Diagnostics
Imports System.Runtime.CompilerServices
Imports MELVANIA.Data.Mapping
Imports MELVANIA.Data.Swift

Namespace P6.DOVE.Comments
<DebuggerDisplay("FinishedBy={FinishedBy}, FinishedOn={FinishedOn}")>
Public Class Finisher
    Inherits Core.BindableBase
    Implements ICopyable(Of Finisher)
    Implements ISubItem
    Implements IIndex
    Implements IComparable(Of Finisher)

    Public Sub New()
        ' Starts with two empty values, so FinishedBy and FinishedOn are not Nothing after
        ' construction.
        Me.New(finishedBy:=New FinishedByValue, finishedOn:=New FinishedOnValue)
    End Sub

    Public Sub New(finishedBy As FinishedByValue, finishedOn As FinishedOnValue)
        ' Assigning through the setters stamps both values with the current reference id and
        ' index. These are Nothing and 0 until an owner assigns them.
        Me.FinishedBy = finishedBy
        Me.FinishedOn = finishedOn
    End Sub

    Private _index As Integer
    Public Overridable Property Index As Integer Implements IIndex.Index
        Get
            Return _index
        End Get
        Set(value As Integer)
            If Me.SetProperty(_index, value) Then
                Data.Index.SetIndex(Me.FinishedBy, value)
                Data.Index.SetIndex(Me.FinishedOn, value)
            End If
        End Set
    End Property

    Private _referenceId As String
    Public Property ReferenceId As String Implements ISubItem.ReferenceId
        Get
            Return _referenceId
        End Get
        Set(value As String)
            ' Comment passes its Id down to this object, and this setter forwards it to both
            ' values only when SetProperty returns True.
            If Me.SetProperty(_referenceId, value) Then
                SubItem.SetReferenceId(Me.FinishedBy, value)
                SubItem.SetReferenceId(Me.FinishedOn, value)
            End If
        End Set
    End Property


    Private _finishedBy As FinishedByValue
    Public Property FinishedBy As FinishedByValue
        Get
            Return _finishedBy
        End Get
        Set(value As FinishedByValue)
            If Me.SetProperty(_finishedBy, value) Then
                SubItem.SetReferenceId(value, Me.ReferenceId)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property

    Private _finishedOn As FinishedOnValue
    Public Property FinishedOn As FinishedOnValue
        Get
            Return _finishedOn
        End Get
        Set(value As FinishedOnValue)
            If Me.SetProperty(_finishedOn, value) Then
                SubItem.SetReferenceId(value, Me.ReferenceId)
                Data.Index.SetIndex(value, Me.Index)
            End If
        End Set
    End Property


    Public Function Copy() As Finisher Implements ICopyable(Of Finisher).Copy
        ' The new Finisher starts with no reference id and index 0; Comment's Finisher setter
        ' supplies both when the copy is attached.
        Return New Finisher(Me.FinishedBy.Copy, Me.FinishedOn.Copy)
    End Function

    Public Function CompareTo(other As Finisher) As Integer Implements IComparable(Of Finisher).CompareTo
        If other Is Nothing Then
            Return 1
        Else
            ' Finish date decides first, and the name is compared only on a tie.
            Dim compareResult = FinishedOn.CompareTo(other.FinishedOn)

            If compareResult <> 0 Then
                Return compareResult
            Else
                Return FinishedBy.CompareTo(other.FinishedBy)
            End If
        End If
    End Function

End Class
End Namespace
