' Wraps Aspose text search types. TextFragmentAbsorber holds the search phrase, and
' TextFragmentAbsorberFactory builds absorbers for plain text, regular expressions or whole words.
' TextFragment exposes a found fragment's text, page, position, rectangle and alignment, and
' TextFragmentCollection is a read-only view over a list of fragments. Fragment setters for text
' and alignment run through Invoker.Invoke.
Imports System.Collections.ObjectModel

Namespace Pdf.Text

  Public Class TextFragmentAbsorber
    Inherits NestedObject(Of Aspose.Pdf.Text.TextFragmentAbsorber)

    Public Sub New()
      MyBase.New(New Aspose.Pdf.Text.TextFragmentAbsorber())
    End Sub

    Friend Sub New(absorber As Aspose.Pdf.Text.TextFragmentAbsorber)
      MyBase.New(absorber)
    End Sub

    Public Shared Function [Default]() As TextFragmentAbsorber
      ' Default searches whole words: the pattern [\w]+ matches each run of word characters.
      Return TextFragmentAbsorberFactory.CreateFullWordsAbsorber()
    End Function

    Public Property Pharse As String
      Get
        Return NestedObject.Phrase
      End Get
      Set(value As String)
        NestedObject.Phrase = value
      End Set
    End Property

  End Class

  Public Class TextFragmentAbsorberFactory

    Public Shared Function CreateTextAbsorber(text As String) As TextFragmentAbsorber
      Return New TextFragmentAbsorber() With {
        .Pharse = text
      }
    End Function

    Public Shared Function CreateRegularExpressionAbsorber(regularExpression As String) As TextFragmentAbsorber
      Dim absorber As TextFragmentAbsorber = CreateTextAbsorber(regularExpression)
      ' The phrase is set first; this flag then makes the search treat it as a regular expression
      ' instead of literal text.
      absorber.NestedObject.TextSearchOptions.IsRegularExpressionUsed = True
      Return absorber
    End Function

    Public Shared Function CreateFullWordsAbsorber() As TextFragmentAbsorber
      Return CreateRegularExpressionAbsorber("[\w]+")
    End Function

  End Class

  Public Class TextFragmentCollection
    Inherits ReadOnlyCollection(Of TextFragment)

    Public Sub New(list As IList(Of TextFragment))
      MyBase.New(list)
    End Sub

  End Class

  Public Class TextFragment
    Inherits NestedObject(Of Aspose.Pdf.Text.TextFragment)

    Private _position As Position
    Private _Rectangle As Rectangle

    Friend Sub New(content As String)
      Me.New(New Aspose.Pdf.Text.TextFragment(content))
    End Sub

    Friend Sub New(textFragment As Aspose.Pdf.Text.TextFragment)
      MyBase.New(textFragment)

      ' Goes through the Position setter. Because _position is still Nothing, the setter creates a
      ' wrapper over the fragment's own position and then copies the indents from the new wrapper.
      MyClass.Position = New Position(textFragment.Position)
      ' The rectangle wrapper is built once here and is never rebuilt when the text or position
      ' changes.
      _Rectangle = New Rectangle(textFragment.Rectangle)
    End Sub

    Public ReadOnly Property PageNumber As Integer
      Get
        ' A fragment without a page gives 0.
        Return (NestedObject.Page?.Number).GetValueOrDefault()
      End Get
    End Property

    Public Property Text As String
      Get
        Return NestedObject.Text
      End Get
      Set(value As String)
        Invoker.Invoke(Sub() NestedObject.Text = value)
      End Set
    End Property

    Public Property Position As Position
      Get
        Return _position
      End Get
      Set(value As Position)
        ' Nothing clears the wrapper, and the next non-Nothing value then creates a fresh one over
        ' the fragment's position.
        If value Is Nothing Then
          _position = value
        Else
          If _position Is Nothing Then
            _position = New Position(NestedObject.Position)
          End If
          ' A different Position only has its indents copied, so the stored wrapper stays bound to
          ' this fragment; assigning the stored wrapper itself changes nothing.
          If _position IsNot value Then
            _position.XIndent = value.XIndent
            _position.YIndent = value.YIndent
          End If
        End If
      End Set
    End Property

    Public ReadOnly Property Rectangle As Rectangle
      Get
        Return _Rectangle
      End Get
    End Property

    Public Property HorizontalAlignment As HorizontalAlignment
      Get
        Return NestedObject.HorizontalAlignment
      End Get
      Set(value As HorizontalAlignment)
        Invoker.Invoke(Sub() NestedObject.HorizontalAlignment = value)
      End Set
    End Property

    Public Property VerticalAlignment As VerticalAlignment
      Get
        Return NestedObject.VerticalAlignment
      End Get
      Set(value As VerticalAlignment)
        Invoker.Invoke(Sub() NestedObject.VerticalAlignment = value)
      End Set
    End Property

  End Class

End Namespace
