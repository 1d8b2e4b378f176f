' Wraps an Aspose text position. XIndent and YIndent read and write straight through to the
' wrapped object, so changes apply to that object itself.
Namespace Pdf.Text

  Public NotInheritable Class Position
    Inherits NestedObject(Of Aspose.Pdf.Text.Position)

    Public Sub New(x As Double, y As Double)
      Me.New(New Aspose.Pdf.Text.Position(x, y))
    End Sub

    Friend Sub New(position As Aspose.Pdf.Text.Position)
      MyBase.New(position)
    End Sub

    Public Property XIndent As Double
      Get
        Return NestedObject.XIndent
      End Get
      Set(value As Double)
        NestedObject.XIndent = value
      End Set
    End Property

    Public Property YIndent As Double
      Get
        Return NestedObject.YIndent
      End Get
      Set(value As Double)
        NestedObject.YIndent = value
      End Set
    End Property

  End Class

End Namespace
