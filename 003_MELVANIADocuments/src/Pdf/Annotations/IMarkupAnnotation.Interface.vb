' Markup annotation that is also a hierarchical item of annotations, carrying an optional creation
' time, a title and subject defaulting to empty, and the annotation it replies to.
Imports MELVANIA.Core.Collections
Imports System.ComponentModel

Namespace Pdf.Annotations

    Public Interface IMarkupAnnotation
        Inherits Annotations.IAnnotation, IHierarchicalItem(Of IAnnotation)

        Property Created As DateTimeOffset?

        <DefaultValue("")>
        Property Title As String

        <DefaultValue("")>
        Property Subject As String

        Property InReplyTo As IAnnotation

    End Interface

End Namespace
