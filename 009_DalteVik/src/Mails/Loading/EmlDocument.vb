' Loads Aspose.Email mail messages and supplies the matching load options and linked resources.
' LoadOptions turns a MIME type or LoadFormat into an Aspose.Email.LoadOptions through Convert,
' which MailMessageDocumentLoader hands to MailMessage.Load for a path or a stream. When the
' loader wraps a Mails.MailMessage and the options are MSG options, it also reads the same source
' as a MapiMessage into that wrapper. LinkedResourceFactory builds a LinkedResource from a valid
' IFile.
Imports System.IO
Imports Aspose.Email
Imports Aspose.Email.Mapi
Imports DalteVik.Mails
Imports MELVANIA.Core
Imports MELVANIA.Collections
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Loading
Imports MELVANIA.IO
Imports MELVANIA.IO.IFileExtensions
Imports MELVANIA.IO.Interfaces


#If Not TARGET_AMD64 Then

Namespace Mails.Loading
	Friend Class MailMessageDocumentLoader : Inherits DocumentLoaderBase(Of Aspose.Email.LoadOptions, Aspose.Email.MailMessage)

		''' <summary>
		''' Receives the MapiMessage; Nothing under the parameterless constructor, which turns the
		''' MAPI step off.
		''' </summary>
		Private ReadOnly _mailMessage As MailMessage

		Private Shared ReadOnly _ignoreList As IReadOnlyCollection(Of String)

		''' <summary>
		''' Runs once before the class is first used: installs the handler on Aspose's shared
		''' ExceptionManager, then fills the ignore list that handler reads.
		''' </summary>
		Shared Sub New()
			Aspose.Email.Exceptions.ExceptionManager.IgnoreExceptionsHandler = AddressOf IgnoreExceptionCallback

			_ignoreList = GetExceptionIgnoreList()
		End Sub

		Friend Sub New()
		End Sub

		Friend Sub New(mailMessage As Mails.MailMessage)
			_mailMessage = mailMessage
		End Sub

		Private Shared Function GetExceptionIgnoreList() As IReadOnlyCollection(Of String)
			Return New List(Of String)({"MailMessage\Load\DecodeTnefAttachment\64149867-679e-4645-9af0-d46566cae598"}).AsReadOnly()
		End Function


		''' <summary>
		''' Returns True only for a path on the ignore list, compared case-insensitively, after
		''' logging the exception at Debug with its path attached; any other path returns False.
		''' </summary>
		Private Shared Function IgnoreExceptionCallback(exception As Aspose.Email.AsposeException, path As String) As Boolean
			If _ignoreList.Contains(path, StringComparer.OrdinalIgnoreCase) Then

				exception?.AddOrUpdateData("path", path)
				exception?.Log(LogLevel.Debug)

				Return True
			Else
				Return False
			End If
		End Function

		''' <summary>
		''' SystemException and ApplicationException are rethrown with a "path" data entry added; a
		''' password failure becomes DalteVik's IncorrectPasswordException and anything else is
		''' wrapped in DalteVik's AsposeException.
		''' </summary>
		Public Overrides Function LoadDocument(path As String, loadOptions As Aspose.Email.LoadOptions) As Aspose.Email.MailMessage
			Try

				Dim mailmessage = Aspose.Email.MailMessage.Load(path, loadOptions)
				LoadMapiDocument(mailmessage, path, loadOptions)

				Return mailmessage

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

		Public Overrides Function LoadDocument(stream As System.IO.Stream, loadOptions As Aspose.Email.LoadOptions) As Aspose.Email.MailMessage
			Try
				' A missing or zero-length stream yields an empty MailMessage instead of an
				' exception.
				If stream Is Nothing OrElse stream.Length = 0 Then
					Return New Aspose.Email.MailMessage()
				End If

				' Rewinds so Load reads from the start wherever the caller left the position.
				MELVANIA.IO.Stream.ResetPosition(stream)

				Dim mailmessage = Aspose.Email.MailMessage.Load(stream, loadOptions)
				LoadMapiDocument(mailmessage, stream, loadOptions)

				Return mailmessage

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


		Private Sub LoadMapiDocument(mailmessage As Aspose.Email.MailMessage, path As String, loadOptions As Aspose.Email.LoadOptions)
			If IsMapiDocumentRequired(mailmessage, loadOptions) Then
				Try
					' Reads the file a second time and stores the result on the wrapper, not on
					' the returned message; errors are only logged, so the main load never fails
					' here.
					_mailMessage.MapiDocument = MapiMessage.FromFile(path)
				Catch ex As Exception
					ex.Log()
				End Try
			End If
		End Sub

		Private Sub LoadMapiDocument(mailmessage As Aspose.Email.MailMessage, stream As System.IO.Stream, loadOptions As Aspose.Email.LoadOptions)
			If IsMapiDocumentRequired(mailmessage, loadOptions) Then
				Try
					' Load has already consumed the stream, so it is rewound before MapiMessage
					' reads it.
					MELVANIA.IO.Stream.ResetPosition(stream)
					_mailMessage.MapiDocument = MapiMessage.FromStream(stream)
				Catch ex As Exception
					ex.Log()
				End Try
			End If
		End Sub

		''' <summary>
		''' True only with a wrapper, Aspose MsgLoadOptions and a message holding attachments; an
		''' EML load or an MSG without attachments skips the MAPI read.
		''' </summary>
		Private Function IsMapiDocumentRequired(mailmessage As Aspose.Email.MailMessage, loadOptions As Aspose.Email.LoadOptions) As Boolean

			If _mailMessage Is Nothing Then
				Return False
			End If

			If TypeOf loadOptions IsNot Aspose.Email.MsgLoadOptions Then
				Return False
			End If

			If mailmessage Is Nothing OrElse mailmessage.Attachments.IsNullOrEmpty() Then
				Return False
			End If

			Return True
		End Function
	End Class
End Namespace

Namespace Mails
	Public Class LinkedResourceFactory : Implements MELVANIA.Documents.Mails.ILinkedResourceFactory

#Region "Implementation of ILinkedResourceFactory"
		Function Create(file As IFile) As MELVANIA.Documents.Mails.ILinkedResource Implements MELVANIA.Documents.Mails.ILinkedResourceFactory.Create
			' Invalid files give Nothing; otherwise the stream is preferred over the path.
			If Not file.IsValid() Then
				Return Nothing
			ElseIf file.Stream IsNot Nothing Then
				Return New LinkedResource(file.Stream, file.MimeType)
			Else
				Return New LinkedResource(file.Path, file.MimeType)
			End If
		End Function
#End Region
	End Class

End Namespace


#If True Then

Namespace Mails.Loading
	Public Class LoadOptions : Inherits MELVANIA.Documents.Loading.ConvertableLoadOptions(Of Aspose.Email.LoadOptions)

#Region "LoadFormat"
		Private _LoadFormat As LoadFormat
#End Region


		Sub New(mimeType As String)
			Me.New(mimeType, LoadFormatConverter.ConvertFromMimeType(mimeType))
		End Sub

		''' <summary>
		''' Like New(mimeType), this overload derives _LoadFormat from the MIME type.
		''' </summary>
		Sub New(mimeType As String, password As Security.SecureString)
			MyBase.New(mimeType, password)
			_LoadFormat = LoadFormatConverter.ConvertFromMimeType(mimeType)
		End Sub

		''' <summary>
		''' Derives the MIME type from the format but keeps the given format instead of re-deriving
		''' it.
		''' </summary>
		Sub New(loadFormat As LoadFormat)
			Me.New(LoadFormatConverter.ConvertToMimeType(loadFormat), loadFormat)
		End Sub

		Sub New(mimeType As String, loadFormat As LoadFormat)
			MyBase.New(mimeType)
			_LoadFormat = loadFormat
		End Sub

		''' <summary>
		''' Copies the base settings and derives the format from the source's MimeType.
		''' </summary>
		Public Sub New(loadOptions As MELVANIA.Documents.Loading.ILoadOptions)
			MyBase.New(loadOptions)
			_LoadFormat = LoadFormatConverter.ConvertFromMimeType(loadOptions.MimeType)
		End Sub

		ReadOnly Property LoadFormat As LoadFormat
			Get
				Return _LoadFormat
			End Get
		End Property

#Region "Implementation of IConvertable(Of LoadOptions)"
		''' <summary>
		''' None, Unknown and EML all reach Else and get EmlLoadOptions; MSG takes its result from
		''' Convert on a new MsgLoadOptions cast to this type.
		''' </summary>
		Protected Overrides Function Convert() As Aspose.Email.LoadOptions

			Select Case LoadFormat
				Case LoadFormat.EMLX
					Return New Aspose.Email.EmlxLoadOptions()
				Case LoadFormat.MHT
					Return New Aspose.Email.MhtmlLoadOptions()
				Case LoadFormat.MSG
					Return DirectCast(New MsgLoadOptions(), LoadOptions).Convert()
				Case Else
					Return New Aspose.Email.EmlLoadOptions()
			End Select

		End Function
#End Region
	End Class
End Namespace
#End If
#End If
