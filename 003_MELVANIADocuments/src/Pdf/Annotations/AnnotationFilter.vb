' Filters annotations by a search text, matching without regard to case in the fields each kind of
' annotation carries. Markup annotations match on Title, Subject, Content or any matching child;
' other annotations match on Content only. Filtering is deferred through Where, so the current
' Text is read each time the result is enumerated.
Imports System.Collections.Generic
Imports System.Linq
Imports System
Imports DevExpress.Mvvm

Namespace Pdf.Annotations
    Public Class AnnotationFilter
        Inherits BindableBase
        Implements IAnnotationFilter

        Private _isExtended As Boolean?
        Private _text As String

        Public Property IsExtended As Boolean? Implements IAnnotationFilter.IsExtended
            Get
                Return _isExtended
            End Get
            Set(value As Boolean?)
                SetProperty(_isExtended, value, NameOf(IsExtended))
            End Set
        End Property

        Public Property Text As String Implements IAnnotationFilter.Text
            Get
                Return _text
            End Get
            Set(value As String)
                SetProperty(_text, value, NameOf(Me.Text))
            End Set
        End Property

        Public Overridable Function Execute(ByVal annotations As IEnumerable(Of IAnnotation)) As IEnumerable(Of IAnnotation) Implements IAnnotationFilter.Execute
            ' When the filter counts as empty, the input sequence itself is returned.
            If AnnotationFilterExtensions.IsEmpty(Me) Then
                Return annotations
            Else
                Return annotations.Where(Function(annotation) Execute(annotation))
            End If
        End Function

        Private Function Execute(ByVal annotation As IAnnotation) As Boolean
            ' An empty Text lets every annotation through; a markup annotation is judged only by
            ' the markup overload.
            Return TypeOf (annotation) Is IMarkupAnnotation AndAlso Execute(TryCast(annotation, IMarkupAnnotation)) _
                    OrElse TypeOf (annotation) IsNot IMarkupAnnotation AndAlso (String.IsNullOrEmpty(Text) OrElse IndexOfText(annotation.Content))
        End Function

        ''' <summary>
        ''' Children are searched recursively, and a missing child list counts as no match.
        ''' </summary>
        Private Function Execute(ByVal annotation As IMarkupAnnotation) As Boolean
            Return String.IsNullOrEmpty(Text) OrElse
                                IndexOfText(annotation.Title) OrElse IndexOfText(annotation.Subject) OrElse IndexOfText(annotation.Content) OrElse
                                If(annotation?.Children?.Any, annotation.Children.Any(Function(child) Execute(child)), False)
        End Function

        Private Function IndexOfText(ByVal content As String) As Boolean
            ' A Nothing content yields -1 and so no match; for Text "inv", "Invoice" gives index 0
            ' and matches.
            Return (If(content?.IndexOf(Text, StringComparison.OrdinalIgnoreCase), -1) <> -1)
        End Function
    End Class
End Namespace
