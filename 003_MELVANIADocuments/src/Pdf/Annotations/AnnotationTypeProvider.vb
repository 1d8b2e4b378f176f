' Stores annotations as an XML array in a file using XmlSerializer. Load returns an empty sequence
' when the file does not exist. Save writes only the annotations that pass SaveFilter and replaces
' the file's contents. The second class derives the file path from a document path, so the
' annotations sit beside the document.
Namespace Pdf.Annotations
    Public Class SerializeableTypeProvider(Of TAnnotation As IAnnotation)
        Inherits AnnotationProvider(Of TAnnotation, String)

        Public Sub New(source As String)
            MyBase.New(source)
        End Sub

        Public Sub New(source As String, ByVal saveFilter As Predicate(Of TAnnotation))
            MyBase.New(source, saveFilter)
        End Sub

        Public Overrides Function Load() As IEnumerable(Of TAnnotation)

            If Not System.IO.File.Exists(Source) Then
                Return Enumerable.Empty(Of TAnnotation)()
            End If

            ' TAnnotation must be a type XmlSerializer can handle, that is, a public class with a
            ' parameterless constructor rather than an interface.
            Dim serializer = New System.Xml.Serialization.XmlSerializer(GetType(TAnnotation()))
            Using reader = System.Xml.XmlReader.Create(Source)
                ' The deserialized array converts directly, and a Nothing result falls back to an
                ' empty sequence.
                Return If(TryCast(serializer.Deserialize(reader), IEnumerable(Of TAnnotation)), Enumerable.Empty(Of TAnnotation)())
            End Using
        End Function

        Public Overrides Sub Save(ByVal annotations As IEnumerable(Of TAnnotation))
            Dim serializer = New System.Xml.Serialization.XmlSerializer(GetType(TAnnotation()))

            Using writer = New System.IO.StreamWriter(Source)
                serializer.Serialize(writer, GetFilteredAnnotations(annotations).ToArray)
            End Using
        End Sub
    End Class

    Public Class SerializeableTypeNextToFileProvider(Of TAnnotation As IAnnotation)
        Inherits SerializeableTypeProvider(Of TAnnotation)

        Public Sub New(source As String)
            MyBase.New(CreateSource(source))
        End Sub

        Public Sub New(source As String, ByVal saveFilter As Predicate(Of TAnnotation))
            MyBase.New(CreateSource(source), saveFilter)
        End Sub

        Private Shared Function CreateSource(source As String) As String
            ' For a document bill.pdf the file is bill(Annotations).xml in the same folder;
            ' GetParent makes a relative path absolute.
            Return System.IO.Path.Combine(System.IO.Directory.GetParent(source).FullName, System.IO.Path.GetFileNameWithoutExtension(source) & "(Annotations).xml")
        End Function
    End Class
End Namespace
