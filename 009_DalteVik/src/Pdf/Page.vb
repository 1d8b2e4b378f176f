' Wraps an Aspose PDF page behind the IPage interface, exposing its number, its page boxes,
' annotations, images and text fragments. The constructor reads the page's annotations into a
' wrapper collection straight away. Box getters return a new Rectangle wrapper on every read, and
' setters write back through a shared helper. Text extraction runs through Invoker, with an
' absorber that the caller can supply.
Imports MELVANIA.Core.Collections
Imports MELVANIA.Diagnostics.Logging
Imports DalteVik.Pdf.Annotations

Namespace Pdf
  Public Class Page
    Inherits NestedObject(Of Aspose.Pdf.Page)
    Implements IDisposable
    Implements MELVANIA.Documents.Pdf.IPage

#Region "IDisposable Support"
    ''' <summary>
    ''' Disposal only drops the annotation collection reference; the wrapped Aspose page is not
    ''' touched. Calls after the first one do nothing further.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        Me.Annotations = Nothing
      End If

      Me.disposedValue = True
    End Sub

    ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
      ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(disposing As Boolean) ein.
      Dispose(True)
    End Sub
#End Region

#Region " Constructors "

    Private disposedValue As Boolean ' To detect redundant calls

    ''' <summary>
    ''' Only code in the same assembly can create pages. Annotations are read once here, when the
    ''' wrapper is built.
    ''' </summary>
    Friend Sub New(page As Aspose.Pdf.Page)
      MyBase.New(page)

      Me.Annotations = New DalteVik.Pdf.Annotations.AnnotationCollection(Me)
      Me.Annotations.ReadAnnotations
    End Sub

#End Region

#Region " Properties "

    <Obsolete("20.05.2020 xyz: Use PageNumber.")>
    Public ReadOnly Property Number As Integer
      Get
        Return PageNumber
      End Get
    End Property

    Public ReadOnly Property PageNumber As Integer Implements MELVANIA.Documents.Pdf.IPage.PageNumber
      Get
        Return Me.NestedObject.Number
      End Get
    End Property

#Region " Annotations "

    ''' <summary>
    ''' Can be replaced wholesale, for example by Override, which makes this page share another
    ''' page's collection instance.
    ''' </summary>
    Private _Annotations As AnnotationCollection

    Public Property Annotations As AnnotationCollection
      Get
        Return _Annotations
      End Get
      Set
        _Annotations = Value
      End Set
    End Property

    Private ReadOnly Property IPage_Annotations As ICollection(Of MELVANIA.Documents.Pdf.Annotations.IAnnotation) Implements MELVANIA.Documents.Pdf.IPage.Annotations
      Get
        Return Me.Annotations
      End Get
    End Property

#End Region

#End Region

#Region " Methods "

#Region " Rectangle "

    Public Property Rectangle As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.IPage.Rectangle
      Get
        Return New Rectangle(Me.NestedObject.Rect)
      End Get
      Set(value As MELVANIA.Documents.Pdf.IRectangle)
        TrySetRectangle(Me.NestedObject.Rect, value)
      End Set
    End Property

    Public Property MediaBox As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.IPage.MediaBox
      Get
        Return New Rectangle(Me.NestedObject.MediaBox)
      End Get
      Set(value As MELVANIA.Documents.Pdf.IRectangle)
        TrySetRectangle(Me.NestedObject.MediaBox, value)
      End Set
    End Property

    Public Property BleedBox As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.IPage.BleedBox
      Get
        Return New Rectangle(Me.NestedObject.BleedBox)
      End Get
      Set(value As MELVANIA.Documents.Pdf.IRectangle)
        TrySetRectangle(Me.NestedObject.BleedBox, value)
      End Set
    End Property

    Public Property CropBox As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.IPage.CropBox
      Get
        Return New Rectangle(Me.NestedObject.CropBox)
      End Get
      Set(value As MELVANIA.Documents.Pdf.IRectangle)
        TrySetRectangle(Me.NestedObject.CropBox, value)
      End Set
    End Property

    Public Property ArtBox As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.IPage.ArtBox
      Get
        Return New Rectangle(Me.NestedObject.ArtBox)
      End Get
      Set(value As MELVANIA.Documents.Pdf.IRectangle)
        TrySetRectangle(Me.NestedObject.ArtBox, value)
      End Set
    End Property

    ''' <summary>
    ''' target is ByRef, so passing a property such as Me.NestedObject.Rect makes Visual Basic copy
    ''' the assigned value back through that property's setter. A value that already wraps an Aspose
    ''' rectangle is used directly; any other value is converted by Rectangle.Create.
    ''' </summary>
    Private Sub TrySetRectangle(ByRef target As Aspose.Pdf.Rectangle, value As MELVANIA.Documents.Pdf.IRectangle)
      target = TryCast(value, INestedObject(Of Aspose.Pdf.Rectangle))?.NestedObject
      If target Is Nothing Then target = Pdf.Rectangle.Create(value)
    End Sub

    ''' <summary>
    ''' Adopts the other page's annotation collection object rather than copying its entries.
    ''' </summary>
    Friend Sub Override(page As MELVANIA.Documents.Pdf.IPage)
      Me.Annotations = page.Annotations
    End Sub

#End Region

    ''' <summary>
    ''' Runs the Aspose resize through Invoker, as the text extraction methods do.
    ''' </summary>
    Public Sub SetPageSize(width As Double, height As Double)
      Invoker.Invoke(Sub() Me.NestedObject.SetPageSize(width, height))
    End Sub

    Public Function GetRectangle(considerRotation As Boolean) As MELVANIA.Documents.Pdf.IRectangle Implements MELVANIA.Documents.Pdf.IPage.GetRectangle
      Return New Rectangle(Me.NestedObject.GetPageRect(considerRotation))
    End Function

#Region " GetResourceImages "

    ''' <summary>
    ''' System and application exceptions are rethrown unchanged, while any other exception from
    ''' reading the page images is wrapped in an AsposeException.
    ''' </summary>
    Public Function GetResourceImages() As ResourceImageCollection
      Try
        Dim images As New System.Collections.ObjectModel.Collection(Of ResourceImage)

        For Each img In Me.NestedObject.Resources.Images
          images.Add(New ResourceImage(img))
        Next

        Return New ResourceImageCollection(images)
      Catch ex As SystemException
        Throw
      Catch ex As ApplicationException
        Throw
      Catch ex As Exception
        Throw New DalteVik.Exceptions.AsposeException(ex)
      End Try
    End Function

#End Region

#Region " GetTextFragments "

    ''' <summary>
    ''' Uses the shared default absorber defined on Text.TextFragmentAbsorber.
    ''' </summary>
    Public Function GetTextFragments() As Text.TextFragmentCollection
      Return Invoker.Invoke(Function() GetTextFragmentsCore(Text.TextFragmentAbsorber.Default))
    End Function

    Public Function GetTextFragments(absorber As Text.TextFragmentAbsorber) As Text.TextFragmentCollection
      Return Invoker.Invoke(Function() GetTextFragmentsCore(absorber))
    End Function

    ''' <summary>
    ''' The page visits the absorber, and then each fragment the absorber found is wrapped into a
    ''' new collection that is returned to the caller.
    ''' </summary>
    Friend Function GetTextFragmentsCore(absorber As Text.TextFragmentAbsorber) As Text.TextFragmentCollection
      Dim fragments As New System.Collections.ObjectModel.Collection(Of Text.TextFragment)

      Me.NestedObject.Accept(absorber.NestedObject)

      For Each fragment In absorber.NestedObject.TextFragments
        fragments.Add(New Text.TextFragment(fragment))
      Next

      Return New Text.TextFragmentCollection(fragments)
    End Function

#End Region

#End Region
  End Class
End Namespace
