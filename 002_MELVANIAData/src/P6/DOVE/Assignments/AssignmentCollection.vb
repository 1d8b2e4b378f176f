Imports MELVANIA.Core.Collections
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Threading

Namespace P6.DOVE.Assignments
  ''' <summary>
  ''' Enthält <see cref="Assignment"/>s.
  ''' </summary>
  ''' <seealso cref="SortableObservableCollection(Of Assignment)" />
  <Global.System.Data.Linq.Mapping.Table(Name:="DOVEST01")>
  Public Class AssignmentCollection
    Inherits SortableObservableCollection(Of Assignment)


    ''' <summary>
    ''' Used by the parameterless AddEmptyPlaceholderForUnsetContext. The field is shared and
    ''' writable, so reassigning it changes the placeholders for every collection.
    ''' </summary>
    Public Shared DefaultAssignmentContexts As IEnumerable(Of String) = {"C", "P", "B"}

    ''' <summary>
    ''' Entält temporär beim Optimieren gelöscht Klassifizierungen
    ''' </summary>
    Private ReadOnly _optimizationBackup As New Stack(Of Assignment)
    Private ReadOnly _optimizationSyncLock As New Object

    ''' <summary>
    ''' Initializiert eine neue Instanz der <see cref="AssignmentCollection"/>-Klasse.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Initializiert eine neue Instanz der <see cref="AssignmentCollection"/>-Klasse, die die Elemente der
    ''' angegebenen Sammlung enthält.
    ''' </summary>
    ''' <param name="collection">Die Sammlung, deren Elemente in die neue Liste kopiert werden.</param>
    Public Sub New(ByVal collection As IEnumerable(Of Assignment))
      If collection IsNot Nothing AndAlso collection.Count > 0 Then
        For Each c In collection
          Me.Add(c)
        Next
      End If
    End Sub

    ''' <summary>
    ''' Assignment.Id raises its change under the name "Value", so this filter catches Id edits.
    ''' Other item property changes are not forwarded.
    ''' </summary>
    Protected Overrides Sub ItemPropertyChangedEventHandler(sender As Object, e As PropertyChangedEventArgs)
      If String.Equals(e.PropertyName, "Context") OrElse String.Equals(e.PropertyName, "Value") Then
        Me.OnPropertyChanged(New PropertyChangedEventArgs("Assignment"))
      End If
    End Sub

    ''' <summary>
    ''' Returns Nothing instead of throwing when construction or insertion fails, so callers must
    ''' check the result.
    ''' </summary>
    Public Overloads Function Add(ByVal context As String) As Assignment
      Try
        Add = New Assignment(context)
        Me.Add(Add)
      Catch ex As Exception
        Add = Nothing
      End Try

    End Function

    Public Overloads Function Add(ByVal context As String, ByVal value As String) As Assignment
      Try
        Add = New Assignment(context, value)
        Me.Add(Add)
      Catch ex As Exception
        Add = Nothing
      End Try
    End Function

    Public Overloads Function Add(ByVal source As String, context As String, value As String) As Assignment
      Try
        Add = New Assignment(context, value) With {.Source = source}
        Me.Add(Add)
      Catch ex As Exception
        Add = Nothing
      End Try
    End Function

    Public Sub AddRange(items As IEnumerable(Of Assignment))
      If items Is Nothing Then Return
      For Each item As Assignment In items
        If item Is Nothing Then Continue For

        Me.Add(item)
      Next
    End Sub

    ''' <summary>
    ''' Entfernt leere <see cref="Assignment"/>s
    ''' </summary>
    ''' <returns>
    ''' true, wenn item erfolgreich aus der Auflistung entfernt wurde, andernfalls false. 
    ''' Diese Methode gibt auch dann False zurück, 
    ''' wenn itememder Ursprungsauflistung nicht gefunden wurde.
    ''' </returns>
    Public Function RemoveEmpty() As Boolean
      ' Whitespace-only Ids count as empty here, whereas AddSorted only replaces placeholders
      ' whose Id is Nothing or "".
      Return Collection.Remove(Me, Function(reference) String.IsNullOrWhiteSpace(reference.Id))
    End Function


    ''' <summary>
    ''' For Each default assignment context which does not exists, a new initial assignment with the default context and an empty ID is added.
    ''' </summary>
    Public Function AddEmptyPlaceholderForUnsetContext() As IEnumerable(Of Assignment)
      Return AddEmptyPlaceholderForUnsetContext(DefaultAssignmentContexts)
    End Function
    ''' <summary>
    ''' Adds a initial assignment with the context provided if this context does not exists with at least one assignment. Empty IDs are allowed.
    ''' </summary>
    Public Function AddEmptyPlaceholderForUnsetContext(context As String) As Assignment
      ' The context check ignores case, so an existing "c" satisfies a request for "C". Returns
      ' Nothing when the context is already present or when Add fails.
      If Not Me.ContainsContext(context) Then
        Return Me.Add(context)
      End If

      Return Nothing
    End Function

    ''' <summary>
    ''' Adds a initial assignment for each context provided if the context does not exists with at least one assignment. An empty ID is allowed.
    ''' </summary>
    Public Function AddEmptyPlaceholderForUnsetContext(contexts As IEnumerable(Of String)) As IEnumerable(Of Assignment)
      If contexts Is Nothing Then Return Enumerable.Empty(Of Assignment)
      Dim toReturn As New Collection(Of Assignment)
      ' Duplicate contexts yield one placeholder: once the first is added, ContainsContext finds
      ' it for the repeats.
      For Each context In contexts
        toReturn.AddIfNotNull(Me.AddEmptyPlaceholderForUnsetContext(context))
      Next
      Return toReturn
    End Function


    ''' <summary>
    ''' Adds an initial assignment with the placeholder context if not every context provided is contained in the collection. An empty ID is allowed.
    ''' </summary>
    Public Function AddEmptyPlaceholderForUnsetContext(contexts As IEnumerable(Of String), ByVal placeHolderContexts As String) As Assignment
      ' One placeholder is added if any listed context is missing. An empty list counts as fully
      ' present and adds nothing.
      If Not Me.ContainsContexts(contexts) Then Return Me.Add(placeHolderContexts)
      Return Nothing
    End Function

    ''' <summary>
    ''' Adds the specified item sorted into the collection, replacing an empty assignment with the same context.
    ''' </summary>
    ''' <param name="item"></param>
    Public Overrides Function AddSorted(ByVal item As Assignment) As Integer
      ' Prüfen ob bereits ein leerer Assignment mit richtigem Context da ist...
      Dim existingAssignment = Me.FirstOrDefault(Function(x) x IsNot Nothing AndAlso String.Equals(x.Context, item.Context) AndAlso String.IsNullOrEmpty(x.Id))
      ' An inserted item does not sit beside a stale placeholder of its context. Unlike
      ' ContainsContext, this context match is case-sensitive.
      If existingAssignment IsNot Nothing Then
        Dim i As Integer = Me.IndexOf(existingAssignment)
        If i <> -1 Then Me.RemoveAt(i)
      End If

      Return MyBase.AddSorted(item)
    End Function

    Protected Overrides Sub ClearItems()
      MyBase.ClearItems()
      ' Backups belong to the current contents, so after Clear RevokeOptimization has nothing to
      ' restore.
      Me._optimizationBackup.Clear()
    End Sub


    ''' <summary>
    ''' Merges the specified assignments.
    ''' </summary>
    ''' <param name="other"></param>
    Public Sub Merge(ByVal other As IEnumerable(Of Assignment))
      If other Is Nothing Then Return
      For Each assignment In other
        ' Contains uses Assignment.Equals (Source, Context and Id, ignoring case), so duplicates
        ' by those values are skipped, including repeats within other.
        If Not Me.Contains(assignment) Then Me.Add(assignment)
      Next assignment
    End Sub

    ''' <summary>
    ''' Gibt eine Wert zurück, ob die Auflistung einen bestimmten Context beinhaltet.
    ''' </summary>
    Public Function ContainsContext(context As String) As Boolean
      Return Me.Exists(Function(item As Assignment) String.Equals(item.Context, context, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Gibt eine Wert zurück, ob die Auflistung für jeden Kontext in der Sammlung ein <see cref="Assignment"/> besitzt.
    ''' </summary>
    Public Function ContainsContexts(contexts As IEnumerable(Of String)) As Boolean
      ' A Nothing contexts argument throws when enumerated. An empty one returns True.
      Dim availableContexts = Me.Distinct(New AssignmentContextEqualityComparer).Select(Function(x) x.Context).ToArray
      For Each item As String In contexts
        If Not availableContexts.Contains(item, StringComparer.OrdinalIgnoreCase) Then Return False
      Next
      Return True
    End Function

    ''' <summary>
    ''' Löscht allem einer Klassifizierung insofern ein Klassifizierugscode nicht 
    ''' im Klassifizierungstext enthalten ist  
    ''' und gibt sie temporär aus.
    ''' </summary>
    Public Sub Optimize()
      SyncLock Me._optimizationSyncLock
        ' Walks backwards so RemoveAt does not shift indexes still to be visited.
        For index = Me.Count - 1 To 0 Step -1
          Dim item = Me(index)
          ' Vorraussetzung: Code muss eine Klassifizierung sein
          If item.Context = "C" Then
            Dim miningText = item.ExtendedProperties.MiningResult?.MiningText
            ' This is a case-insensitive substring match. With mining text "ABC-123", Ids "abc"
            ' and "12" are kept and "XYZ" is removed. Items without mining text are always kept.
            If Not String.IsNullOrWhiteSpace(miningText) AndAlso miningText.IndexOf(item.Id, StringComparison.OrdinalIgnoreCase) = -1 Then
              ' Pushing while walking backwards means the stack enumerates in original forward
              ' order, so RevokeOptimization re-adds items in that order.
              Me._optimizationBackup.Push(item)
              Me.RemoveAt(index)
            End If
          End If
        Next
      End SyncLock
    End Sub

    ''' <summary>
    ''' Macht eine Löschung im Rahmen einer Optimierung rückgängig
    ''' </summary>
    Public Sub RevokeOptimization()
      SyncLock Me._optimizationSyncLock
        ' Repeated Optimize calls accumulate in the stack, and one revoke restores all of them.
        If Me._optimizationBackup.Count = 0 Then Exit Sub
        Me.AddRange(Me._optimizationBackup)
        Me._optimizationBackup.Clear()
      End SyncLock

    End Sub

    ''' <summary>
    ''' Aktualisiert alle Klassifizierungen
    ''' </summary>
    ''' <param name="cancellationToken">Das Token zum Abbrechen der Operation.</param>
    Public Async Function UpdateAsync(ByVal cancellationToken As CancellationToken) As Task(Of Boolean)
      If Me.Count = 0 Then Return True

      Dim tasks As New Queue(Of Task(Of Boolean))(Me.Count)
      For Each item As Assignment In Me
        tasks.Enqueue(item.UpdateAsync(cancellationToken))
        ' All checks start before any is awaited. Cancellation is tested only after each start, so
        ' checks already started keep running when this throws.
        cancellationToken.ThrowIfCancellationRequested()
      Next

      ' Returns True only if every assignment reported True.
      Return Not (Await Task.WhenAll(tasks)).Exists(Function(x) Not x)
    End Function


  End Class

End Namespace
