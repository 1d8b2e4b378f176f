' Base for annotation stores that load and save a typed annotation list. The IAnnotationProvider
' members adapt the interface calls to the typed Load and Save. Saving through the interface keeps
' only items of type TAnnotation, and subclasses apply the optional SaveFilter through
' GetFilteredAnnotations. The second class adds a Source that is fixed at construction.
Namespace Pdf.Annotations
    Public MustInherit Class AnnotationProvider(Of TAnnotation As IAnnotation)
        Implements IAnnotationProvider

        ''' <summary>
        ''' Nothing means no filtering; only the constructor sets this field.
        ''' </summary>
        Private _SaveFilter As Predicate(Of TAnnotation)

        Public Sub New()
        End Sub

        Public Sub New(ByVal saveFilter As Predicate(Of TAnnotation))
            Me.New()
            _SaveFilter = saveFilter
        End Sub

        Public MustOverride Overloads Function Load() As IEnumerable(Of TAnnotation)
        Public MustOverride Overloads Sub Save(ByVal annotations As IEnumerable(Of TAnnotation))

        Protected ReadOnly Property SaveFilter As Predicate(Of TAnnotation)
            Get
                Return _SaveFilter
            End Get
        End Property

        Protected Function GetFilteredAnnotations(ByVal annotations As IEnumerable(Of TAnnotation)) As IEnumerable(Of TAnnotation)
            ' The filter is applied lazily: the predicate runs while the result is enumerated,
            ' once per annotation.
            Return If(SaveFilter Is Nothing, annotations, annotations.Where(Function(x) SaveFilter.Invoke(x)))
        End Function

        Public Sub IAnnotationSave(ByVal annotations As IEnumerable(Of IAnnotation)) Implements IAnnotationProvider.Save
            ' OfType drops annotations of other types before the typed Save sees them.
            Save(annotations.OfType(Of TAnnotation).Cast(Of TAnnotation))
        End Sub

        Private Function IAnnotationLoad() As IEnumerable(Of IAnnotation) Implements IAnnotationProvider.Load
            Return Load()
        End Function
    End Class

    Public MustInherit Class AnnotationProvider(Of TAnnotation As IAnnotation, TSource)
        Inherits AnnotationProvider(Of TAnnotation)

        Private _Source As TSource

        Public Sub New(ByVal source As TSource)
            MyBase.New()
            _Source = source
        End Sub

        Public Sub New(ByVal source As TSource, ByVal saveFilter As Predicate(Of TAnnotation))
            MyBase.New(saveFilter)
            _Source = source
        End Sub

        Public ReadOnly Property Source As TSource
            Get
                Return _Source
            End Get
        End Property
    End Class
End Namespace
