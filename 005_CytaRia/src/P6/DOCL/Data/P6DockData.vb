' Holds document types for training, each with a class index, two identifiers, its training
' documents and a training flag. When the flag actually changes, it raises both a property-change
' notification and a dedicated event. DocTypeList keeps a running count of flagged items by
' subscribing to that dedicated event when an item enters the list and unsubscribing when it
' leaves, so the count stays correct without rescanning. Every insert, remove, replace, clear and
' flag flip raises a change notification for the count. MinMaxInfo starts Min at the largest
' Integer and Max at the smallest.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Namespace P6.DOCL.Data
Public Class DocType
	Implements INotifyPropertyChanged
    Event IsMarkedforTrainingChanged(sender As DocType, e As EventArgs)
    Public Property ClassIndex As Integer
    Public Property ValueID As String
    Public Property K566ID As String
    Public Property TrainDocs As New ObjectModel.ObservableCollection(Of TrainDoc)

    ''' <summary>
    ''' Defaults to True, so a new DocType counts as flagged as soon as it is added to a
    ''' DocTypeList.
    ''' </summary>
    Private _isMarkedForTraining As Boolean = True
    Public Property IsMarkedforTraining As Boolean
        Get
            Return _isMarkedForTraining
        End Get
        Set
            ' Skipping equal values matters because DocTypeList moves its count by one per event,
            ' so an event for an unchanged value would make the count drift.
            If _isMarkedForTraining = value Then Return
            _isMarkedForTraining = value
            OnPropertyChanged()
            RaiseEvent IsMarkedforTrainingChanged(Me, EventArgs.Empty)
        End Set
    End Property


    Sub New()

    End Sub

    Sub New(valueID As String, classIndex As Integer, K566ID As String)
        Me.ClassIndex = classIndex
        Me.ValueID = valueID
        Me.K566ID = K566ID
    End Sub

    '----------------------------------
    Sub print()
        Console.WriteLine("Doctype ValueID und ClassIndex: " & Me.ValueID & Me.ClassIndex)
    End Sub

    '--------- OnProeprty Changed
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' CallerMemberName fills in the calling member's name, so the call from the
    ''' IsMarkedforTraining setter reports "IsMarkedforTraining".
    ''' </summary>
    Public Sub OnPropertyChanged(<CallerMemberName()> Optional propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class


Public Class DocTypeList
    Inherits ObjectModel.ObservableCollection(Of DocType)
    Public Property ID As String
    Private _isMarkedForTrainingCount As Integer = 0
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Count notifications pass the literal name "IsMarkedForTrainingCount" because the
    ''' collection's OnPropertyChanged takes ready-made event args.
    ''' </summary>
    Protected Overrides Sub InsertItem(index As Integer, item As DocType)
        MyBase.InsertItem(index, item)
        Attach(item)
        OnPropertyChanged(New PropertyChangedEventArgs("IsMarkedForTrainingCount"))
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
        ' The old item is read first because after the base removal the index no longer refers to
        ' it.
        Dim oldItem As DocType = Items(index)
        MyBase.RemoveItem(index)
        Detach(oldItem)
        OnPropertyChanged(New PropertyChangedEventArgs("IsMarkedForTrainingCount"))
    End Sub

    Protected Overrides Sub ClearItems()
        ' A copy is taken because the base clear empties Items; the count is then reset to zero
        ' directly instead of being decremented per item.
        Dim oldItems As New List(Of DocType)(Items)
        MyBase.ClearItems()
        For Each dt As DocType In oldItems
            RemoveHandler dt.IsMarkedforTrainingChanged, AddressOf IsMarkedforTrainingChangedHandler
        Next
        _isMarkedForTrainingCount = 0
        OnPropertyChanged(New PropertyChangedEventArgs("IsMarkedForTrainingCount"))
    End Sub

    Protected Overrides Sub SetItem(index As Integer, item As DocType)
        Dim oldItem As DocType = Items(index)
        MyBase.SetItem(index, item)
        ' Detaching before attaching keeps the count right even when the same item is set back at
        ' its own index, since it is subtracted and added again for a net change of zero.
        Detach(oldItem)
        Attach(item)
        OnPropertyChanged(New PropertyChangedEventArgs("IsMarkedForTrainingCount"))
    End Sub

    ''' <summary>Counts a new item and follows its mark.</summary>
    Private Sub Attach(item As DocType)
        AddHandler item.IsMarkedforTrainingChanged, AddressOf IsMarkedforTrainingChangedHandler
        If item.IsMarkedforTraining Then
            _isMarkedForTrainingCount += 1
        End If
    End Sub

    ''' <summary>Stops counting an item that left the list.</summary>
    Private Sub Detach(item As DocType)
        RemoveHandler item.IsMarkedforTrainingChanged, AddressOf IsMarkedforTrainingChangedHandler
        If item.IsMarkedforTraining Then
            _isMarkedForTrainingCount -= 1
        End If
    End Sub


    ''' <summary>
    ''' The setter stores the new value before raising the event, so the sender already shows the
    ''' new state. Example: with three flagged items, unflagging one arrives here as False and the
    ''' count goes from 3 to 2.
    ''' </summary>
    Private Sub IsMarkedforTrainingChangedHandler(sender As DocType, e As EventArgs)
        If sender.IsMarkedforTraining Then
            _isMarkedForTrainingCount += 1
        Else
            _isMarkedForTrainingCount -= 1
        End If
        OnPropertyChanged(New PropertyChangedEventArgs("IsMarkedForTrainingCount"))
    End Sub

    Public ReadOnly Property IsMarkedForTrainingCount As Integer
        Get
            Return _isMarkedForTrainingCount
        End Get
    End Property

    Public Function GetMaxClassIndex() As Double
        ' Starting from 0 means an empty list, or one whose class indices are all negative, yields
        ' 0.
        Dim maxClassIndex As Double = 0.0
        For Each dt As DocType In Me
            maxClassIndex = Math.Max(maxClassIndex, dt.ClassIndex)
        Next
        Return maxClassIndex
    End Function


End Class


Public Class MinMaxInfo
    Public Property Min As Integer = Integer.MaxValue
    Public Property Max As Integer = Integer.MinValue
End Class
End Namespace
