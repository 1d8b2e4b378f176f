''' <summary>
''' Event arguments carrying one item of type T, fixed at construction.
''' </summary>
Public Class ItemEventArgs(Of T)
  Inherits EventArgs

  Private _Item As T
  Public ReadOnly Property Item As T
    Get
      Return _Item
    End Get
  End Property

  Public Sub New(item As T)
    _Item = item
  End Sub

End Class
