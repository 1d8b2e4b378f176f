Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports DevExpress.Mvvm
Imports MELVANIA.Mvvm
Imports MELVANIA.Mvvm.Handlers


Namespace Mvvm

  ''' <summary>
  ''' ViewModelBase
  ''' </summary>
  Public Class ViewModelBase
    Inherits DevExpress.Mvvm.ViewModelBase

    Public Sub New()
      ' CreateErrorHandler is overridable and runs here, so an override executes before a derived
      ' class's field initializers and constructor body.
      Me.ErrorHandler = Me.CreateErrorHandler()
    End Sub


#Region "ErrorHandler"

    Private _ErrorHandler As IErrorHandler

    Public Property ErrorHandler As IErrorHandler
      Get
        Return Me._ErrorHandler
      End Get
      Set(value As IErrorHandler)
        Me._ErrorHandler = value
      End Set
    End Property

#End Region

#Region "CreateErrorHandler"

    Protected Overridable Function CreateErrorHandler() As IErrorHandler
      Return New Handlers.DefaultErrorHandler(MyBase.ServiceContainer)
    End Function

#End Region

#Region "ParentViewModel"

#Region "GetParentViewModel"

    ''' <summary>
    ''' Returns the parent ViewModel.
    ''' </summary>
    Public Function GetParentViewModel() As Object
      ' Only the direct parent is returned; the generic overload searches further up.
      Dim viewModel As ISupportParentViewModel = Me
      Return viewModel?.ParentViewModel
    End Function

#End Region

#Region "GetParentViewModel(Of TViewModel)"

    ''' <summary>
    ''' Returns the first parent ViewModel that can be converted in TViewModel.
    ''' </summary>
    Public Function GetParentViewModel(Of TViewModel As {Class, INotifyPropertyChanged})() As TViewModel
      ' The search starts from this view model's parent, so Me is never returned. It climbs while
      ' each step implements ISupportParentViewModel, and gives Nothing when the chain ends
      ' without a TViewModel.
      Dim viewModel As ISupportParentViewModel = Me
      Dim result As TViewModel

      Do
        result = TryCast(viewModel.ParentViewModel, TViewModel)
        If IsNothing(result) Then viewModel = TryCast(viewModel.ParentViewModel, ISupportParentViewModel)
      Loop While IsNothing(result) AndAlso Not IsNothing(viewModel)

      Return result
    End Function

#End Region


#Region "SetParentViewModel"

    ''' <summary>
    ''' Sets the ParentViewModel to the ParentViewModel parameter
    ''' </summary>
    Public Sub SetParentViewModel(parentViewModel As Object)
      Dim viewModel As Object = Me
      ViewModelBase.SetParentViewModel(viewModel, parentViewModel)
    End Sub

    ''' <summary>
    ''' Sets the ParentViewModel to the ParentViewModel parameter
    ''' </summary>
    Public Shared Sub SetParentViewModel(viewModel As Object, parentViewModel As Object)
      ' Objects that do not implement ISupportParentViewModel are ignored without error.
      Dim supportParentViewModel As ISupportParentViewModel = TryCast(viewModel, ISupportParentViewModel)
      If IsNothing(supportParentViewModel) Then Return

      supportParentViewModel.ParentViewModel = parentViewModel
    End Sub

#End Region

#End Region

#Region "SetProperty"

    ''' <summary>
    ''' Sets the property and calls the Action parameter changingCallback before the "old" value is replaced by the "new" one. Additionally the Action parameter changedCallback is called after the "old" value was replaced by the "new" one.
    ''' </summary>
    Public Function SetProperty(Of TValue)(ByRef storage As TValue, value As TValue, changingCallback As Action(Of TValue, TValue), changedCallback As Action(Of TValue), <CallerMemberName> Optional memberName As String = Nothing) As Boolean
      ' A ByRef parameter cannot be used inside a lambda, so the old value is copied here for the
      ' changing callback.
      Dim oldValue As TValue = storage
      ' Both callbacks are invoked directly, so neither may be Nothing here. The changed callback
      ' receives the new value.
      Dim options As ISetPropertyOptions(Of TValue) = New SetPropertyOptions(Of TValue)(
        Sub(x) changingCallback.Invoke(oldValue, x),
        Sub() changedCallback.Invoke(value)
      )

      Return Me.SetProperty(Of TValue)(storage, value, options, memberName)
    End Function

    ''' <summary>
    ''' Sets the property and calls the Action parameter BeforePropertyChangedCallback before the "old" value is replaced by the "new" one. Additionally the Action parameter setPropertyOptions.AfterPropertyChangedCallback is called after the "old" value was replaced by the "new" one.
    ''' </summary>
    Public Function SetProperty(Of TValue)(ByRef storage As TValue, value As TValue, setPropertyOptions As ISetPropertyOptions(Of TValue), <CallerMemberName> Optional memberName As String = Nothing) As Boolean
      ' When the values are equal by the default comparer, this returns False before any callback
      ' runs, so callbacks fire only on a real change.
      If EqualityComparer(Of TValue).Default.Equals(storage, value) Then Return False

      ' setPropertyOptions itself must not be Nothing; only its callbacks may be.
      If Not IsNothing(setPropertyOptions.BeforePropertyChangedCallback) Then
        setPropertyOptions.BeforePropertyChangedCallback.Invoke(value)
      End If

      ' The base call assigns storage, raises the change notification for memberName and then runs
      ' the after callback.
      Return MyBase.SetProperty(Of TValue)(storage, value, memberName, setPropertyOptions.AfterPropertyChangedCallback)
    End Function

#End Region

  End Class

End Namespace
