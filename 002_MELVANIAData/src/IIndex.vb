''' <summary>
''' Exposes a settable integer position for an item.
''' </summary>
Public Interface IIndex
  Property Index As Integer
End Interface
