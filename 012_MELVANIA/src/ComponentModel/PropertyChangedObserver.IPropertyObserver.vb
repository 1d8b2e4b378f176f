Namespace ComponentModel
Partial Public NotInheritable Class PropertyChangedObserver

  ''' <summary>
  ''' One watched source; disposing it detaches its handlers.
  ''' </summary>
  Private Interface IPropertyObserver
    Inherits IDisposable
    ReadOnly Property PropertyName As String
  End Interface

End Class
End Namespace
