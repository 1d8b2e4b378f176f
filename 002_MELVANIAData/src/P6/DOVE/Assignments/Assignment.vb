' Holds one assignment (source, context, value, description) as a bindable object. It also checks,
' through an external callback, whether its value exists. Changing the context empties the value,
' and changing the value clears the description, the extended properties and any cached check.
' UpdateAsync stores one shared check task per value. IsExistent and IsUpdateRunning read that
' task. Equality compares source, context and value without regard to case, while ordering is
' handed to AssignmentComparer.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports MELVANIA.Core
Imports System.Diagnostics.CodeAnalysis
Imports System.Threading

Namespace P6.DOVE.Assignments
  ''' <summary>
  ''' Verkörpert eine Zuordnung.
  ''' </summary>
  <SubTable("DOVE", 1)>
  <DebuggerDisplay("Context={" & NameOf(Context) & "}, Value={Value}, Description={" & NameOf(Assignment.Description) & "}")>
  Public Class Assignment
    Inherits BindableBase
    Implements Global.MELVANIA.Data.IDocument
    Implements ICopyable(Of Assignment)
    Implements IEquatable(Of Assignment)
    Implements IComparable(Of Assignment)

    Private _source As String
    ''' <summary>
    ''' Ruft die Quelle dieser Zuordnung ab oder legt diese fest.
    ''' </summary>
    Public Property Source() As String Implements Global.MELVANIA.Data.IDocument.Source
      Get
        Return _source
      End Get
      Set(ByVal value As String)
        Me.SetProperty(Of String)(_source, value, NameOf(Source))
      End Set
    End Property

    Private _context As String
    ''' <summary>
    ''' Ruft den Verwendungszweck fest.
    ''' </summary>
    Public Property Context As String Implements Global.MELVANIA.Data.IDocument.Context
      Get
        Return _context
      End Get
      Set(ByVal value As String)
        ' Context is compared without regard to case, so changing "c" to "C" keeps the value. A
        ' real change calls Reset, which empties the value and, through its setter, the
        ' description and extended properties as well.
        If MyBase.SetProperty(Of String)(_context, value, StringComparer.OrdinalIgnoreCase, NameOf(Context)) Then
          Me.Reset()
        End If
      End Set
    End Property

    Private _value As String
    ''' <summary>
    ''' Ruft die Zuornung fest.
    ''' </summary>
    <Column(Name:="VALUE"), ExtendedProperty("KEY")>
    Public Property Id As String Implements Global.MELVANIA.Data.IDocument.Id
      Get
        Return _value
      End Get
      Set(ByVal value As String)
        ' Compared ordinally, so a change of letter case counts as a new value. The change is
        ' raised as "Value" rather than "Id", which is the name the Value property and the
        ' collection's item handler listen for.
        If MyBase.SetProperty(Of String)(_value, value, StringComparer.Ordinal, "Value") Then
          ' A cached check answered for the old value, so it is dropped first.
          Me.ResetUpdateTask()
          Me.Description = String.Empty
          Me.ExtendedProperties.Reset()
          OnPropertyChanged(NameOf(ExtendedProperties))
        End If
      End Set
    End Property

    ''' <summary>
    ''' The assignment's value: the same as <see cref="Id"/>, under the name its change is raised with.
    ''' </summary>
    Public ReadOnly Property Value As String
      Get
        Return Me.Id
      End Get
    End Property

    Private _description As String
    ''' <summary>
    ''' Ruft die Zuornung fest.
    ''' </summary>
    Public Property Description As String Implements Global.MELVANIA.Data.IDocument.Description
      Get
        Return _description
      End Get
      Set(ByVal value As String)
        Me.SetProperty(Of String)(_description, value, StringComparer.OrdinalIgnoreCase, "Description")
      End Set
    End Property

    Private _ExtendedProperties As ExtendedAssignmentPropertyCollection
    ''' <summary>
    ''' Erweiterte Eigenschaften
    ''' </summary>
    Public ReadOnly Property ExtendedProperties As ExtendedAssignmentPropertyCollection
      Get
        Return Me._ExtendedProperties
      End Get
    End Property

    ''' <summary>
    ''' Supplies the lookup that UpdateAsync runs. It must be set before a non-empty value without a
    ''' cached result is checked.
    ''' </summary>
    Private _UpdateTaskCallback As IUpdateAssignmentCallback
    Public Property UpdateTaskCallback As IUpdateAssignmentCallback
      Get
        Return Me._UpdateTaskCallback
      End Get
      Set(value As IUpdateAssignmentCallback)
        Me._UpdateTaskCallback = value
      End Set
    End Property

    ''' <summary>
    ''' Holds the running or finished check for the current value. Nothing means no check has been
    ''' started, and a successfully completed task's result is the cached answer.
    ''' </summary>
    Protected UpdateTask As Task(Of Boolean)
    Protected UpdateTaskCancellationTokenSource As CancellationTokenSource
    ''' <summary>
    ''' Guards creation of UpdateTask so concurrent UpdateAsync calls share one check.
    ''' </summary>
    Private ReadOnly _isUpdatingSyncRoot As New Object
    Private Sub ResetUpdateTask()
      ' Hands the token source to TryClear and drops the task, so the next UpdateAsync starts a
      ' fresh check.
      Global.MELVANIA.Threading.CancellationTokenSource.TryClear(Me.UpdateTaskCancellationTokenSource, False)
      Me.UpdateTask = Nothing
    End Sub

    Public ReadOnly Property IsExistent As Boolean?
      Get
        ' A missing task is treated as Created. Only a successfully finished check gives True or
        ' False. Otherwise an empty value counts as existing (True) and a non-empty one is unknown
        ' (Nothing). For example, value "" with no task gives True, while value "X" still being
        ' checked gives Nothing.
        Select Case If(Me.UpdateTask?.Status, TaskStatus.Created)
          Case TaskStatus.RanToCompletion
            Return Me.UpdateTask.Result
          Case Else
            If String.IsNullOrEmpty(Me.Id) Then Return True
            Return Nothing
        End Select
      End Get
    End Property

    Public ReadOnly Property IsUpdateRunning As Boolean
      Get
        ' With no task the If yields True, so the property reads False. It is True only while a
        ' task exists and has not completed.
        Return Not If(Me.UpdateTask?.IsCompleted, True)
      End Get
    End Property

    ''' <summary>
    ''' Resets this Assignment
    ''' </summary>
    Public Sub Reset()
      Me.Id = String.Empty
      ' Needed because the Id setter clears the task only when the value actually changes. If Id
      ' was already empty, nothing else would drop a cached check.
      Me.ResetUpdateTask()
    End Sub

    Private Sub New(ByVal extendedproperties As ExtendedAssignmentPropertyCollection)
      Me._ExtendedProperties = extendedproperties
    End Sub
    Public Sub New()
      Me.New(New ExtendedAssignmentPropertyCollection())
    End Sub
    Public Sub New(ByVal context As String)
      Me.New()
      Me._context = context
    End Sub
    Public Sub New(ByVal context As String, ByVal value As String)
      Me.New(context)
      Me._value = value
    End Sub
    Public Sub New(ByVal context As String, ByVal value As String, ByVal description As String)
      Me.New(context, value)
      Me._description = description
      ' Supplying a description marks the assignment as already checked. IsExistent is True at
      ' once, and UpdateAsync returns True without calling the callback.
      Me.UpdateTask = Task.FromResult(True)
    End Sub

    Friend Sub New(assignment As Assignment)
      Me.New(New ExtendedAssignmentPropertyCollection(assignment.ExtendedProperties))
      If assignment Is Nothing Then Throw New ArgumentNullException("assignment")
      Me._source = assignment.Source
      Me._context = assignment.Context
      Me._value = assignment.Id
      Me._description = assignment.Description
      Me.UpdateTaskCallback = assignment.UpdateTaskCallback
      Me.UpdateTask = assignment.UpdateTask
    End Sub

    Public Function Copy() As Assignment Implements ICopyable(Of Assignment).Copy
      ' The initializer overwrites the constructor's completed True task with this instance's
      ' task, so the copy shares the original's result or pending check. The extended properties
      ' get a new collection built from the original's.
      Return New Assignment(Me.Context, Me.Id, Me.Description) With {
        .Source = Me.Source,
        .UpdateTaskCallback = Me.UpdateTaskCallback,
        .UpdateTask = Me.UpdateTask,
        ._ExtendedProperties = New ExtendedAssignmentPropertyCollection(Me.ExtendedProperties)
      }
    End Function

    Public Async Function UpdateAsync(cancellationToken As CancellationToken) As Task(Of Boolean)
      ' An empty value needs no lookup and counts as existing.
      If String.IsNullOrEmpty(Me.Id) Then Return True
      Select Case If(Me.UpdateTask?.Status, TaskStatus.Created)
        Case TaskStatus.RanToCompletion
          Return Me.UpdateTask.Result
      End Select

      ' Reached whenever no successful result is cached, so a missing callback throws even if a
      ' check is already pending.
      If Me.UpdateTaskCallback Is Nothing Then Throw New InvalidOperationException($"{NameOf(UpdateTaskCallback)} must be set!")
      If Me.UpdateTask Is Nothing Then
        ' Double-checked: the task is tested again inside the lock so that a caller that waited
        ' does not start a second check. If the lock is not gained within 500 ms, no task is
        ' created here and the method goes on with whatever UpdateTask holds.
        If Monitor.TryEnter(Me._isUpdatingSyncRoot, 500) Then
          Try
            If Me.UpdateTask Is Nothing Then
              ' The callback receives the token from this instance's own source via TryReset, not
              ' the caller's token, which only bounds the wait below. On cancellation the
              ' continuation clears the task so a later call retries, and it yields False. A fault
              ' yields False, and since the continuation itself completes normally, that False
              ' stays cached until the value changes. On success it raises IsExistent and
              ' IsUpdateRunning and passes the callback's result on.
              Me.UpdateTask = Me.UpdateTaskCallback.UpdateAsync(Me, Global.MELVANIA.Threading.CancellationTokenSource.TryReset(Me.UpdateTaskCancellationTokenSource, False)).ContinueWith(Function(arg) As Boolean
                                                                                                                                                                                        If arg.IsCanceled Then
                                                                                                                                                                                          Me.ResetUpdateTask()
                                                                                                                                                                                        ElseIf Not If(arg?.Status, TaskStatus.Created) = TaskStatus.RanToCompletion Then
                                                                                                                                                                                        Else
                                                                                                                                                                                          Me.OnPropertyChanged(NameOf(IsExistent))
                                                                                                                                                                                          Me.OnPropertyChanged(NameOf(IsUpdateRunning))
                                                                                                                                                                                          Return arg.Result
                                                                                                                                                                                        End If
                                                                                                                                                                                        Return False
                                                                                                                                                                                      End Function)
              ' Raised once the task is stored so bindings see the check as running.
              Me.OnPropertyChanged(NameOf(Me.IsUpdateRunning))
            End If
          Finally
            Monitor.Exit(Me._isUpdatingSyncRoot)
          End Try
        End If
      End If

      ' Read again because the shared task may already have finished.
      Select Case If(Me.UpdateTask?.Status, TaskStatus.Created)
        Case TaskStatus.RanToCompletion
          Return Me.UpdateTask.Result
      End Select

      ' Waits for the shared task under the caller's token. A failed wait gives False, and so does
      ' a task cleared in the meantime.
      If Await Global.MELVANIA.Threading.Tasks.Task.SafeWaitAsync(Me.UpdateTask, cancellationToken) Then Return If(Me.UpdateTask?.Result, False)
      Return False

    End Function

    Private Async Function ForceUpdateAsync(cancellationToken As CancellationToken) As Task(Of Boolean)
      ' Drops any cached result so UpdateAsync runs the callback again.
      Me.ResetUpdateTask()
      Return Await Me.UpdateAsync(cancellationToken)
    End Function

    Public Overloads Function Equals(other As Assignment) As Boolean Implements IEquatable(Of Assignment).Equals
      If other Is Nothing Then Return False
      With StringComparer.OrdinalIgnoreCase
        ' Description and extended properties take no part, so two assignments that differ only in
        ' description are equal.
        Return .Equals(Me.Source, other.Source) AndAlso .Equals(Me.Context, other.Context) AndAlso .Equals(Me.Id, other.Id)
      End With
    End Function

    Public Function CompareTo(other As Assignment) As Integer Implements IComparable(Of Assignment).CompareTo
      Return Global.MELVANIA.Data.P6.DOVE.Assignments.AssignmentComparer.Default.Compare(Me, other)
    End Function
  End Class

End Namespace
