' Saves the document to a stream or a path through the base Save pipeline, which runs a callback
' with options x. The callback writes the Aspose document with the converted options and then runs
' the post-save step. VerifySaveOptions makes the options DalteVik Saving types. The SaveFormat
' overloads create short-lived SaveOptions that are disposed once the save, or the awaited async
' save, finishes.
Imports System.IO
Imports DalteVik.Exceptions
Imports DalteVik.Pdf.Saving
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Saving
Imports MELVANIA.IO
Imports MELVANIA.Xml

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Save "

		Public Overrides Sub Save(ByVal [out] As Global.System.IO.Stream, ByVal saveOptions As ISaveOptions)
			Try
				MyBase.Save(saveOptions,
					  Sub(x)
						  Document.Save([out], x.ConvertSaveOptions)
						  ' The type test is on the caller's saveOptions, not on the callback's
						  ' options. Saving.SaveOptions get the output plus a Document built from
						  ' the current Aspose document; anything else falls back to the PostSave
						  ' of the callback options.
						  Dim s = TryCast(saveOptions, Saving.SaveOptions)
						  If s IsNot Nothing Then
							  s.PostSave([out], New Document(Me.Document))
						  Else
							  x.PostSave([out])
						  End If
					  End Sub)
			Catch e As SystemException
				Throw
			Catch e As ApplicationException
				Throw
			Catch e As AsposeException
				Throw
			Catch e As Exception
				Throw New AsposeException(e)
			End Try
		End Sub

		Public Overrides Sub Save(ByVal path As String, ByVal saveOptions As ISaveOptions)
			Try
				MyBase.Save(saveOptions,
					  Sub(x)
						  Document.Save(path, x.ConvertSaveOptions)
						  Dim s = TryCast(saveOptions, Saving.SaveOptions)
						  If s IsNot Nothing Then
							  s.PostSave(path, New Document(Me.Document))
						  Else
							  x.PostSave(path)
						  End If
					  End Sub)
			Catch e As SystemException
				Throw
			Catch e As ApplicationException
				Throw
			Catch e As AsposeException
				Throw
			Catch e As Exception
				Throw New AsposeException(e)
			End Try
		End Sub

		Friend Shared Overloads Sub Save(ByVal doc As Aspose.Pdf.Document, ByVal destination As IFile)
			' A destination stream takes precedence; the path is used only when Stream is Nothing.
			If destination.Stream IsNot Nothing Then
				doc.Save(destination.Stream)
			Else
				doc.Save(destination.Path)
			End If
		End Sub

		Protected Overrides Function VerifySaveOptions(saveOptions As ISaveOptions) As ISaveOptions
			Dim saveOptionsOk = MyBase.VerifySaveOptions(saveOptions)
			' Original format with options of another type gets fresh default PdfSaveOptions, and
			' the verified ones are discarded. Other formats convert foreign options through
			' SaveOptionsConverter, and Saving.SaveOptions pass through unchanged.
			If saveOptionsOk.SaveFormat = SaveFormat.Original Then
				If Not TypeOf saveOptionsOk Is Saving.SaveOptions Then
					saveOptionsOk = New Saving.PdfSaveOptions
				End If
			ElseIf Not TypeOf saveOptionsOk Is Saving.SaveOptions Then
				saveOptionsOk = Saving.SaveOptionsConverter.ToPdfSaveOptions(saveOptionsOk)
			End If
			Return saveOptionsOk
		End Function

		Protected Overrides Function CreateSaveOptionsByMimeType(mimeType As String) As ISaveOptions
			' The factory is consulted only when the base returns Nothing for the MIME type.
			Return If(MyBase.CreateSaveOptionsByMimeType(mimeType),
					  Saving.SaveOptionsFactory.CreateByMimeType(mimeType))
		End Function

		Public Overloads Sub Save(ByVal [out] As Global.System.IO.Stream, ByVal saveFormat As MELVANIA.Documents.Saving.SaveFormat)
			Using saveOptions As ISaveOptions = New Saving.SaveOptions(saveFormat)
				Me.Save([out], saveOptions)
			End Using
		End Sub

		Public Overloads Function SaveAsync(ByVal [out] As Global.System.IO.Stream, ByVal saveFormat As SaveFormat) As Task
			Return SaveAsync([out], saveFormat, Threading.CancellationToken.None)
		End Function

		Public Overloads Async Function SaveAsync(ByVal [out] As Global.System.IO.Stream, ByVal saveFormat As SaveFormat, ByVal cancellationToken As Threading.CancellationToken) As Task
			' Await inside Using keeps the options alive until the asynchronous save completes,
			' then disposes them.
			Using saveOptions As ISaveOptions = New Saving.SaveOptions(saveFormat)
				Await SaveCopyAsync([out], saveOptions, cancellationToken)
			End Using
		End Function

		Public Overloads Sub Save(path As String, saveFormat As SaveFormat)
			Using saveOptions As ISaveOptions = New Saving.SaveOptions(saveFormat)
				Me.Save(path, saveOptions)
			End Using
		End Sub

		Public Overloads Function SaveAsync(path As String, saveFormat As SaveFormat) As Task
			Return SaveAsync(path, saveFormat, Threading.CancellationToken.None)
		End Function

		Public Overloads Async Function SaveAsync(path As String, saveFormat As SaveFormat, cancellationToken As Threading.CancellationToken) As Task
			Using saveOptions As ISaveOptions = New Saving.SaveOptions(saveFormat)
				Await MyBase.SaveAsync(path, saveOptions, cancellationToken)
			End Using
		End Function

		Private Function SaveCopyAsync(ByVal [out] As Global.System.IO.Stream, ByVal saveOptions As ISaveOptions, ByVal cancellationToken As Threading.CancellationToken) As Task
			Return MyBase.SaveAsync([out], saveOptions, cancellationToken)
		End Function

#End Region

	End Class
End Namespace
