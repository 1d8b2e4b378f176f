Namespace Mvvm
  ''' <summary>
  ''' Callbacks run by ViewModelBase.SetProperty around a real change.
  ''' </summary>
  Public Interface ISetPropertyOptions(Of TValue)
    Property BeforePropertyChangedCallback As Action(Of TValue)
    Property AfterPropertyChangedCallback As Action
  End Interface
End Namespace
