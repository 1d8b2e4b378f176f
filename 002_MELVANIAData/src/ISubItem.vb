''' <summary>
''' Exposes a settable string id that refers to another item.
''' </summary>
Public Interface ISubItem
  Property ReferenceId As String
End Interface
