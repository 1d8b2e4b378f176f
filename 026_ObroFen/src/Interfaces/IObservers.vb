Imports System.Collections.Specialized
Imports ObroFen.Common
Imports ObroFen.ComponentModel

Namespace Interfaces

  ''' <summary>
  ''' Told when the current value of a model property changes and when the property is disposed.
  ''' </summary>
  Public Interface IModelPropertyBaseObserver
    Sub OnCurrentChanged(mp As ModelProperty, e As PropertyChangedEventArgs)
    Sub OnDisposed(mp As ModelProperty)
  End Interface

  ''' <summary>
  ''' Also told of the other changes of a model property.
  ''' </summary>
  Public Interface IModelPropertyObserver
    Inherits IModelPropertyBaseObserver
    Sub OnConstraintChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of PatConstants.enumConstraints))
    Sub OnErrorTextChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of String))
    Sub OnOriginalChanged(mp As ModelProperty, e As PropertyChangedEventArgs)
    Sub OnSelectedChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of Boolean))
    Sub OnValidationMessageChangedChanged(mp As ModelProperty, e As PropertyChangedEventArgs(Of String))
  End Interface

  ''' <summary>
  ''' Told when a model property asks for the properties related to it.
  ''' </summary>
  Friend Interface IRelatedPropertyRequestObserver(Of TProperty)
    Inherits IModelPropertyBaseObserver
    Sub OnRelatedPropertyRequest(mp As ModelProperty, e As Global.ObroFen.Common.Generic.ModelProperty(Of TProperty).RelatedModelPropertyRequestEventArgs)
  End Interface

  ''' <summary>
  ''' Told of the changes of the properties a PropertyCollection holds, with the column of each.
  ''' </summary>
  Public Interface IPropertyCollectionObserver
    Sub OnConstraintChanged(instance As Collections.PropertyCollection, column As Data.ModelColumn, e As PropertyChangedEventArgs(Of PatConstants.enumConstraints))
    Sub OnErrorTextChanged(instance As Collections.PropertyCollection, column As Data.ModelColumn, e As PropertyChangedEventArgs(Of String))
    Sub OnPropertyChanged(instance As Collections.PropertyCollection, column As Data.ModelColumn, e As PropertyChangedEventArgs)
    Sub OnSelectedChanged(instance As Collections.PropertyCollection, column As Data.ModelColumn, e As PropertyChangedEventArgs(Of Boolean))
    Sub OnValidationMessageChangedChanged(instance As Collections.PropertyCollection, column As Data.ModelColumn, e As PropertyChangedEventArgs(Of String))
  End Interface

  ''' <summary>
  ''' Told of the changes of an ObservableKeyedCollection without an event args object.
  ''' </summary>
  Public Interface IKeyedCollectionObserver
    ''' <summary>Replace.</summary>
    Sub CollectionChanged(sender As Object, action As NotifyCollectionChangedAction, changedItems As IList, oldItems As IList, startingIndex As Integer)
    ''' <summary>Move.</summary>
    Sub CollectionChanged(sender As Object, action As NotifyCollectionChangedAction, changedItems As IList, startingIndex As Integer, oldIndex As Integer)
    ''' <summary>Add, Remove, Reset.</summary>
    Sub CollectionChanged(sender As Object, action As NotifyCollectionChangedAction, changedItems As IList, startingIndex As Integer)
  End Interface

  ''' <summary>
  ''' A container (table or view) that gives its StatusView.
  ''' </summary>
  Public Interface IStatusViewProvider
    ReadOnly Property StatusView As Data.Specialized.StatusView
  End Interface

  ''' <summary>
  ''' A row container nested under a parent container by a relation.
  ''' </summary>
  Public Interface IRowContainer
    ReadOnly Property NestedInRelation As Data.ModelRelation
    ReadOnly Property ParentContainer As Data.ModelRowContainer
  End Interface

  ''' <summary>
  ''' Data shared by tables and views: the currency manager they bind through.
  ''' </summary>
  Public Interface ICommonDataInterface
    ReadOnly Property DefaultCurrencyManager As Data.CurrencyManager
  End Interface

  ''' <summary>
  ''' A column computed from the nested rows of a relation; GetValue gives its value for a row.
  ''' </summary>
  Public Interface IBuildInNestedRelationColumn
    Function GetValue(row As Data.ModelRowBase) As Object
  End Interface

End Namespace

Namespace Interfaces.Generic

  ''' <summary>
  ''' Raises CollectionChanging before and CollectionChanged after each change of a dictionary.
  ''' </summary>
  Public Interface INotifyDictionaryChange(Of TKey, TValue)
    Event CollectionChanged As EventHandler(Of ComponentModel.Generic.DictionaryChangeEventArgs(Of TKey, TValue))
    Event CollectionChanging As EventHandler(Of ComponentModel.Generic.DictionaryChangeEventArgs(Of TKey, TValue))
  End Interface

  ''' <summary>
  ''' An observer container of this assembly that also hands out its raw observer storage.
  ''' </summary>
  Friend Interface IObserverContainerImpl(Of TObserver)
    Inherits IObserverContainer(Of TObserver), Interfaces.IObserverContainerImpl
  End Interface

  ''' <summary>
  ''' A converter whose result is the value of another column, chosen by the value converted.
  ''' </summary>
  Public Interface IEffectiveColumnProvider(Of TValue)
    Function GetColumns() As IEnumerable(Of Data.ModelColumn)
    Function GetEffectiveColumn(value As TValue) As Data.ModelColumn
  End Interface

End Namespace
