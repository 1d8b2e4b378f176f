''' <summary>
''' Read-only position, given as a page number and X/Y coordinates on that page.
''' </summary>
Public Interface IPoint

  ReadOnly Property Page As Integer
  ReadOnly Property X As Double
  ReadOnly Property Y As Double

End Interface
