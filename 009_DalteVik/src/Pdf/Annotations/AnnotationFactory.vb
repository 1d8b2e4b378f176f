' Turns a toolkit annotation into the matching library wrapper for a page. Create tries the
' specialised types in a fixed order; each TryCreate method casts with TryCast and hands any match
' to TryCreateAnnotation. That method builds the wrapper and then links a markup reply to the
' annotation it answers. The first successful match wins, and an annotation matching none of the
' types, Nothing included, gets the generic Annotation wrapper.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Public NotInheritable Class AnnotationFactory

		Public Shared Function Create(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage) As IAnnotation

			Dim result As IAnnotation = Nothing

			' OrElse stops at the first method returning True, so result is set at most once and
			' the later types are not tried.
			If TryCreateTextAnnotation(annotation, page, result) OrElse
			   TryCreateLinkAnnotation(annotation, page, result) OrElse
			   TryCreateFreeTextAnnotation(annotation, page, result) OrElse
			   TryCreateTextMarkupAnnotation(annotation, page, result) OrElse
			   TryCreatePopupAnnotation(annotation, page, result) OrElse
			   TryCreateWidgetAnnotation(annotation, page, result) Then Return result

			Return New Annotation(annotation, page)
		End Function

		Private Shared Function TryCreateAnnotation(Of TAnnotation As Aspose.Pdf.Annotations.Annotation)(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation, annotationFactory As Func(Of TAnnotation, IAnnotation)) As Boolean
			' Nothing means the caller's TryCast found a different type, which tells Create to try
			' the next one.
			If annotation Is Nothing Then Return False

			' DirectCast cannot fail here, because the caller already cast the same object to
			' TAnnotation.
			result = annotationFactory(DirectCast(annotation, TAnnotation))
			' Reply linking needs the finished wrapper, because it looks up annotations through
			' result.Page.
			TrySetInReplyTo(annotation, result)
			Return True
		End Function

		Private Shared Sub TrySetInReplyTo(annotation As Aspose.Pdf.Annotations.Annotation, result As IAnnotation)
			Dim markupAnnotation = TryCast(annotation, Aspose.Pdf.Annotations.MarkupAnnotation)
			If markupAnnotation?.InReplyTo IsNot Nothing Then
				' The target is found by reference: it is the page's wrapper whose Adapter is the
				' very toolkit object named by InReplyTo. A reply that is wrapped before its
				' target is in the page's Annotations gets no link.
				Dim replyAnnotation = result.Page.Annotations.OfType(Of Annotation).FirstOrDefault(Function(x) x.Adapter Is markupAnnotation.InReplyTo)
				' A wrapper that does not implement IMarkupAnnotation keeps no reply link.
				Dim markupResult = TryCast(result, IMarkupAnnotation)
				If replyAnnotation IsNot Nothing AndAlso markupResult IsNot Nothing Then markupResult.SetInReplyTo(replyAnnotation)
			End If
		End Sub

		Friend Shared Function TryCreateTextAnnotation(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation) As Boolean
			' Each TryCreate method differs only in the toolkit type it casts to and the wrapper
			' its lambda builds; the page passed in becomes the wrapper's page.
			Return TryCreateAnnotation(Of Aspose.Pdf.Annotations.TextAnnotation)(TryCast(annotation, Aspose.Pdf.Annotations.TextAnnotation), page, result, Function(x) New TextAnnotation(x, page))
		End Function

		Friend Shared Function TryCreateLinkAnnotation(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation) As Boolean
			Return TryCreateAnnotation(Of Aspose.Pdf.Annotations.LinkAnnotation)(TryCast(annotation, Aspose.Pdf.Annotations.LinkAnnotation), page, result, Function(x) New LinkAnnotation(x, page))
		End Function

		Friend Shared Function TryCreateFreeTextAnnotation(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation) As Boolean
			Return TryCreateAnnotation(Of Aspose.Pdf.Annotations.FreeTextAnnotation)(TryCast(annotation, Aspose.Pdf.Annotations.FreeTextAnnotation), page, result, Function(x) New FreeTextAnnotation(x, page))
		End Function

		Friend Shared Function TryCreateTextMarkupAnnotation(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation) As Boolean
			Return TryCreateAnnotation(Of Aspose.Pdf.Annotations.TextMarkupAnnotation)(TryCast(annotation, Aspose.Pdf.Annotations.TextMarkupAnnotation), page, result, Function(x) New TextMarkupAnnotation(x, page))
		End Function

		Friend Shared Function TryCreateWidgetAnnotation(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation) As Boolean
			Return TryCreateAnnotation(Of Aspose.Pdf.Annotations.WidgetAnnotation)(TryCast(annotation, Aspose.Pdf.Annotations.WidgetAnnotation), page, result, Function(x) New WidgetAnnotation(x, page))
		End Function

		Friend Shared Function TryCreatePopupAnnotation(annotation As Aspose.Pdf.Annotations.Annotation, page As IPage, ByRef result As IAnnotation) As Boolean
			Return TryCreateAnnotation(Of Aspose.Pdf.Annotations.PopupAnnotation)(TryCast(annotation, Aspose.Pdf.Annotations.PopupAnnotation), page, result, Function(x) New PopupAnnotation(x, page))
		End Function

	End Class

End Namespace
