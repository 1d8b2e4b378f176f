' Loads Aspose.Words documents from a path or a stream and gives failures a uniform shape. The
' path overload reads the file into a stream and calls the stream overload. Aspose.Words password
' errors become this library's IncorrectPasswordException and other non-system, non-application
' errors become AsposeException, while the path overload also records "path" in each exception's
' data.
Imports Aspose.Words.Loading
Imports MELVANIA.Core
Imports MELVANIA.Documents.Loading
Imports System.IO

Namespace Words.Loading
	Friend NotInheritable Class WordsDocumentLoader
		Inherits OfficeDocumentLoaderBase(Of Aspose.Words.Loading.LoadOptions, Aspose.Words.Document)

		Public Overrides Function LoadDocument(path As String, loadOptions As Aspose.Words.Loading.LoadOptions) As Aspose.Words.Document
			Try

				' The stream is disposed when the stream overload returns or throws.
				Using stream As Stream = ReadFile(path)
					Return LoadDocument(stream, loadOptions)
				End Using
			Catch ex As DalteVik.Exceptions.IncorrectPasswordException
				ex.AddOrUpdateData("path", path)
				Throw
			Catch ex As SystemException
				ex.AddOrUpdateData("path", path)
				Throw
			Catch ex As ApplicationException
				ex.AddOrUpdateData("path", path)
				Throw
			Catch ex As Aspose.Words.IncorrectPasswordException
				ex.AddOrUpdateData("path", path)
				Throw New DalteVik.Exceptions.IncorrectPasswordException(ex)
			Catch ex As Exception
				ex.AddOrUpdateData("path", path)
				Throw New DalteVik.Exceptions.AsposeException(ex)
			End Try
		End Function

		Public Overrides Function LoadDocument(stream As Stream, loadOptions As Aspose.Words.Loading.LoadOptions) As Aspose.Words.Document
			Try
				' An empty stream produces a new blank document instead of a load error.
				If stream.Length = 0 Then
					Return New Aspose.Words.Document()
				End If
				MELVANIA.IO.Stream.ResetPosition(stream)

				' Without options the Aspose.Words constructor detects the format itself.
				If loadOptions Is Nothing Then
					Return New Aspose.Words.Document(stream)
				End If

				Return New Aspose.Words.Document(stream, loadOptions)
			Catch ex As SystemException
				Throw
			Catch ex As ApplicationException
				Throw
			Catch ex As Aspose.Words.IncorrectPasswordException
				Throw New DalteVik.Exceptions.IncorrectPasswordException(ex)
			Catch ex As Exception
				Throw New DalteVik.Exceptions.AsposeException(ex)
			End Try
		End Function
	End Class
End Namespace
