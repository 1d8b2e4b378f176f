' Holds form flattening, optimization, text search, the load hooks and the SetDocument step that
' rebuilds every per-document wrapper. Loading goes through VerifyLoadOptions, which guarantees
' PDF LoadOptions, and then through the LoadDocument overloads into DocumentFactory. Each Aspose
' document handed to SetDocument supplies the metadata, attachments, encryption flag, pages and
' text extraction handler.
#Region " Imports "

Imports System.IO
Imports DalteVik.Exceptions
Imports DalteVik.Pdf.Handlers
Imports DalteVik.Pdf.Saving
Imports Aspose.Pdf
Imports Aspose.Pdf.Text
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Actions
Imports MELVANIA.Documents.Saving
Imports MELVANIA.IO
Imports MELVANIA.Xml

#End Region

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Public Methods "

		Public Sub Flatten()
			' System and application exceptions propagate unchanged; any other exception is
			' wrapped in AsposeException.
			Try
				If (Document IsNot Nothing) AndAlso (Document.Form IsNot Nothing) Then
					Document?.Form?.Flatten()
				Else
					Logger.Log("Operation cannot be executed due Document or its Form is Nothing!", LogLevel.Warning)
				End If
			Catch e As SystemException
				Throw
			Catch e As ApplicationException
				Throw
			Catch e As Exception
				Throw New AsposeException(e)
			End Try
		End Sub

		Public Sub Optimize()
			Try
				Document?.Optimize()
			Catch e As SystemException
				Throw
			Catch e As ApplicationException
				Throw
			Catch e As Exception
				Throw New AsposeException(e)
			End Try
		End Sub

#End Region

#Region " Text Search "

		Friend Function FindText(ByVal searchText As String) As List(Of DalteVik.Pdf.Text.TextFragment)
			Dim absorber As New TextFragmentAbsorber(searchText)
			' The True argument makes the absorber treat searchText as a regular expression, so
			' characters such as '.' or '(' must be escaped for a literal search.
			Dim textSearchOption As New TextSearchOptions(True)
			absorber.TextSearchOptions = textSearchOption
			Dim list As New List(Of DalteVik.Pdf.Text.TextFragment)
			' One absorber visits every page in order, and each Aspose fragment it reports is
			' wrapped in the DalteVik TextFragment type.
			For Each page As Aspose.Pdf.Page In Document.Pages
				page.Accept(absorber)
				For Each textFragment As Aspose.Pdf.Text.TextFragment In absorber.TextFragments
					list.Add(New DalteVik.Pdf.Text.TextFragment(textFragment))
				Next
			Next
			Return list
		End Function

#End Region

		Protected Overrides Function LoadDocument(path As String, loadOptions As LoadOptions) As Aspose.Pdf.Document
			Return DocumentFactory.Load(path, loadOptions)
		End Function

		Protected Overrides Function LoadDocument(stream As Global.System.IO.Stream, loadOptions As LoadOptions) As Aspose.Pdf.Document
			Return DocumentFactory.Load(stream, loadOptions)
		End Function

		Protected Overrides Function VerifyLoadOptions(loadOptions As ILoadOptions) As ILoadOptions
			Dim loadOptionsOk As ILoadOptions = MyBase.VerifyLoadOptions(loadOptions)
			' A Nothing result from the base becomes PDF LoadOptions (with the password of options of
			' another type), so the loaders never receive Nothing.
			If loadOptionsOk Is Nothing Then
				loadOptionsOk = If(loadOptions Is Nothing, New LoadOptions, New LoadOptions(loadOptions))
			End If
			Return loadOptionsOk
		End Function

		''' <summary>
		''' The MIME type is ignored; PDF LoadOptions are returned for every value.
		''' </summary>
		Protected Overrides Function CreateLoadOptionsByMimeType(mimeType As String) As ILoadOptions
			Return New LoadOptions
		End Function

		Protected Overrides Sub SetDocument(document As Aspose.Pdf.Document)
			Try
				MyBase.SetDocument(document)
				' A Nothing document leaves the previous metadata, attachments, pages and handler
				' in place.
				If document IsNot Nothing Then
					SetMetadata(New DocumentMetadata(document))
					' SetAttachments disposes the previous collection here because a new instance
					' is always passed.
					SetAttachments(New AttachmentCollection(document))
					SetIsEncrypted(document.IsEncrypted)
					SetPages(New PageCollection(document))
					SetTextExtractionHandler(New TextExtractionHandler(Me))
				End If
			Catch e As SystemException
				Throw
			Catch e As ApplicationException
				Throw
			Catch e As Exception
				Throw New AsposeException(e)
			End Try
		End Sub

	End Class
End Namespace
