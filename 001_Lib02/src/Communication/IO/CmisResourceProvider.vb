' Implements the resource provider on top of a CMIS repository. Check-out, check-in, cancel,
' create, delete and read requests become calls on a CmisDocument, and each returns a
' ContentStream or Response result. Failures are not thrown: the repository's or document's
' LastException is cast to the return type and returned. Check-in, cancel check-out and delete set
' _onPWCRemovedPaused for their duration and clear it in Finally, so the removal listeners that
' QualifiedCheckOut attaches to the checked-out document do not delete this resource during these
' operations. Most results carry UTC dates (Date.MinValue when absent), a fresh transfer ticket
' and properties copied from the document.
Imports BS.Cmis
Imports System.IO
Imports Lib02.Extensions
Imports Lib02.Exception
Imports System.Runtime.CompilerServices
Imports Lib02.Common.IO
Imports Lib02.Cmis
Imports Lib04.Extensions
Imports Lib04.Xml
Imports PatConstants
Imports System.Net
Imports CmisObjectModel.Constants
Imports CmisObjectModel.Core
Imports CmisObjectModel.Core.Collections
Imports CmisObjectModel.Common
Imports Lib02.Common.Generic
Imports System.Linq
Imports Lib02.Common.Extensions

Namespace Communication.IO
	Partial Public Class ResourceProvider

		Partial Private Class CmisResourceProvider
			Inherits ResourceProviderImpl

			''' <summary>
			''' The repository performs server-side cancel check-out. When a document lookup returns
			''' Nothing, its LastException tells an error apart from a missing object.
			''' </summary>
			Public Sub New(info As ResourceInfo, storage As StorageInfo.StorageItem, user As String, repository As CmisRepository)
				MyBase.New(info, storage, user)

				Me._cmisRepository = repository
			End Sub

			Public Overrides Function CancelCheckOut() As ContentStream
				Try
					'' Prevent deletion of this resource when canceling checkout.
					Me._onPWCRemovedPaused = True

					' Read the local state first: if the resource is not recorded as checked out,
					' no server call is made and a "Not checked out." error is returned.
					Dim state As enumPrivateWorkingCopy = Me.IsPrivateWorkingCopy

					If state <> 0 Then
						Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.GetDocument()
						Dim createdBy As String = Nothing
						Dim creationDate As Date = Nothing
						Dim lastModificationDate As Date = Nothing
						Dim lastModifiedBy As String = Nothing
						Dim contentStreamLength As Long = Nothing

						' The server-side cancel runs only when the fetched document really is a
						' private working copy. Otherwise only the local state below is reset.
						If If(cmisDocument?.IsPrivateWorkingCopy, False) Then
							cmisDocument = Me._cmisRepository.CancelCheckOut(cmisDocument.ObjectId, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

							' A new document existed only as the working copy, so the object left
							' after cancelling is deleted with all its versions and then treated
							' as gone.
							If Me._detail.IsNewDocument AndAlso cmisDocument IsNot Nothing Then
								cmisDocument.DeleteObject(True)

								cmisDocument = Nothing
							End If

							If cmisDocument Is Nothing Then
								' The resource counts as removed if it was new, or if the cancel
								' returned Nothing without an error: dates become Date.MinValue,
								' length 0, and the detail leaves the shared collection. A cancel
								' that returned Nothing with an error returns that error instead.
								If Me._detail.IsNewDocument OrElse Me._cmisRepository.LastException Is Nothing Then
									creationDate = Date.MinValue
									lastModificationDate = Date.MinValue
									contentStreamLength = 0
									ResourceInfo.ResourceInfoCollectionImpl.Remove(Me._detail)
								Else
									Return CType(Me._cmisRepository.LastException, Lib02.Communication.IO.ContentStream)
								End If
							Else
								createdBy = cmisDocument.CreatedBy
								creationDate = If(cmisDocument.CreationDate.HasValue, cmisDocument.CreationDate.Value.UtcDateTime, Date.MinValue)
								lastModificationDate = If(cmisDocument.LastModificationDate.HasValue, cmisDocument.LastModificationDate.Value.UtcDateTime, Date.MinValue)
								lastModifiedBy = cmisDocument.LastModifiedBy
								contentStreamLength = If(cmisDocument.ContentStreamLength.HasValue, cmisDocument.ContentStreamLength.Value, 0)
							End If

							' Called with Nothing when the document was removed, so the detail is
							' refreshed to the removed state.
							Me.RefreshResourceInfo(cmisDocument, True)
						End If

						' Reset even when no server-side cancel happened, so local state matches a
						' server that no longer holds a working copy.
						Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut

						Me._detail.IsNewDocument = False

						Dim result As New ContentStream With {
							.ChunkOffset = 0,
							.ChunkPosition = enumChunkPosition.SingleChunk,
							.CreatedBy = createdBy,
							.CreationDate = creationDate,
							.Detail = Me._detail,
							.LastModificationDate = lastModificationDate,
							.LastModifiedBy = lastModifiedBy,
							.StreamLength = contentStreamLength,
							.TransferTicket = Guid.NewGuid.ToString("N")
						}

						' Skipped when the document was removed, so the result then carries only
						' the zeroed values.
						If cmisDocument IsNot Nothing Then CopyProperties(result, cmisDocument)

						Return result
					Else
						Return CType(New ContentStream.ContentStreamException("Not checked out."), Lib02.Communication.IO.ContentStream)
					End If
				Finally
					'' Reset flag to save resources.
					Me._onPWCRemovedPaused = False
				End Try
			End Function

			Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream
				Try
					'' Prevent deletion of this resource when checking in.
					Me._onPWCRemovedPaused = True

					' Unlike CancelCheckOut, this compares explicitly against notCheckedOut.
					If Me.IsPrivateWorkingCopy <> enumPrivateWorkingCopy.notCheckedOut Then
						Dim success As Boolean
						Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.GetDocument()

						If If(cmisDocument?.IsPrivateWorkingCopy, False) Then
							success = cmisDocument.CheckIn(major, Nothing, Nothing, checkinComment, Nothing, Nothing, Nothing, Nothing)

							' A check-in that failed without setting LastException still refreshes
							' the detail, but leaves the local state checked out.
							If success OrElse cmisDocument.LastException Is Nothing Then
								If success Then
									Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut

									Me._detail.IsNewDocument = False
								End If

								Me.RefreshResourceInfo(cmisDocument, True)
							Else
								Return CType(cmisDocument.LastException, Lib02.Communication.IO.ContentStream)
							End If
						Else
							' The server no longer holds a working copy, so local state is cleared
							' and a result is still returned, with Nothing or default values if
							' the document was not found.
							Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut

							Me._detail.IsNewDocument = False
						End If

						Dim result As New ContentStream With {
							.ChunkOffset = 0,
							.ChunkPosition = enumChunkPosition.SingleChunk,
							.CreatedBy = cmisDocument?.CreatedBy,
							.CreationDate = If(If(cmisDocument?.CreationDate.HasValue, False), cmisDocument.CreationDate.Value.UtcDateTime, Date.MinValue)
						}

						result.Detail = Me._detail
						result.LastModificationDate = If(If(cmisDocument?.LastModificationDate.HasValue, False), cmisDocument.LastModificationDate.Value.UtcDateTime, Date.MinValue)
						result.LastModifiedBy = cmisDocument?.LastModifiedBy
						' If(nullable, 0) yields 0 when the document is Nothing or reports no
						' length.
						result.StreamLength = If(cmisDocument?.ContentStreamLength, 0)
						result.TransferTicket = Guid.NewGuid.ToString("N")

						If cmisDocument IsNot Nothing Then CopyProperties(result, cmisDocument)

						Return result
					Else
						Return CType(New ContentStream.ContentStreamException("Not checked out."), Lib02.Communication.IO.ContentStream)
					End If
				Finally
					'' Reset flag to save resources.
					Me._onPWCRemovedPaused = False
				End Try
			End Function

			''' <summary>
			''' Returns True if the resource is already checked out. Otherwise, for a non-Default
			''' application type, it fetches the document, creates it when missing, and checks it
			''' out. The Default type, or a new document whose working copy could not be obtained,
			''' returns False.
			''' </summary>
			Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)
				Try
					If Me.IsCheckedOut Then
						If Me._lastCheckedOutDocument Is Nothing Then Me._lastCheckedOutDocument = Me.GetDocument()

						Return True

					ElseIf _applicationType <> enumApplicationType.Default Then
						Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.GetDocument()

						'' Document doesn't exist in our case.
						If cmisDocument Is Nothing AndAlso CmisObjectModel.Common.GenericRuntimeHelper.GetStatusCode(Me._cmisRepository.LastException) = HttpStatusCode.NotFound Then
							' A document is created only when the lookup failed with HTTP 404. Any
							' other failure is returned below as the repository's error.
							cmisDocument = Me.CreateCmisDocument(Nothing)
						End If

						If cmisDocument Is Nothing Then
							Return CType(Me._cmisRepository.LastException, Response(Of Boolean))
						Else
							' An existing working copy counts as success without another request.
							' Because of OrElse/AndAlso short-circuiting, CheckOut is called only
							' for a document that is not new.
							If If(cmisDocument.IsPrivateWorkingCopy, False) OrElse (Not Me._detail.IsNewDocument AndAlso cmisDocument.CheckOut()) Then
								Me.RefreshResourceInfo(cmisDocument, True)

								' The stored working-copy state is the current application type
								' value, Client or Stage.
								Me.IsPrivateWorkingCopy = _applicationType
								Me._lastCheckedOutDocument = cmisDocument

								Return True
							ElseIf Me._detail.IsNewDocument Then
								' A new document whose working copy could not be obtained is
								' deleted again, and its detail is refreshed as removed. Control
								' then falls through to return False.
								cmisDocument.DeleteObject(True)

								Me._detail.IsNewDocument = False

								Me.RefreshResourceInfo(Nothing, True)
							Else
								Return CType(cmisDocument.LastException, Response(Of Boolean))
							End If
						End If
					End If

					Me._lastCheckedOutDocument = Nothing

					Return False
				Finally
					' Runs on every exit. PWC-removal listeners are attached whenever a
					' checked-out document is recorded and the detail is not new.
					If Me._lastCheckedOutDocument IsNot Nothing AndAlso Not Me._detail.IsNewDocument Then
						Me.AddPWCRemovedListeners(Me._lastCheckedOutDocument)
					End If
				End Try
			End Function

			Protected Friend Overrides Function CreateDocumentCore(Optional content As System.IO.Stream = Nothing) As ContentStream
				' Returns the CMIS error if creation fails, and Nothing if it yields no document
				' without an error.
				Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.CreateCmisDocument(content)

				If cmisDocument IsNot Nothing Then
					Dim result As New ContentStream

					result.ChunkOffset = 0
					result.ChunkPosition = enumChunkPosition.SingleChunk
					result.CreatedBy = cmisDocument.CreatedBy
					result.CreationDate = If(cmisDocument.CreationDate.HasValue, cmisDocument.CreationDate.Value.UtcDateTime, Date.MinValue)
					result.Detail = Me._detail
					result.LastModificationDate = If(cmisDocument.LastModificationDate.HasValue, cmisDocument.LastModificationDate.Value.UtcDateTime, Date.MinValue)
					result.LastModifiedBy = cmisDocument.LastModifiedBy
					' Server length first, then the uploaded stream. For example, no server length
					' and 500 bytes of content gives 500; no server length and no content gives 0.
					result.StreamLength = If(cmisDocument.ContentStreamLength, If(content Is Nothing, 0, content.Length))
					result.TransferTicket = Guid.NewGuid.ToString("N")

					CopyProperties(result, cmisDocument)

					Return result

				ElseIf Me._cmisRepository.LastException Is Nothing Then
					Return Nothing
				Else
					Return CType(Me._cmisRepository.LastException, Lib02.Communication.IO.ContentStream)
				End If
			End Function

			Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As System.Exception
				Return Me.DeleteDocument(Me._detail, allVersions)
			End Function

			Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As System.Exception
				' The base check runs first. If it returns an exception, that is the result. Only
				' when it returns Nothing is the CMIS delete run, limited to the current version.
				Return If(MyBase.DeleteDocument(detail), Me.DeleteDocument(detail, False))
			End Function

			Private Overloads Function DeleteDocument(ByRef resourceDetail As ResourceInfo, allVersions As Boolean) As System.Exception
				Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.GetDocument(resourceDetail)
				' Captured before deleting, because the local state is cleared afterwards only
				' when the deleted object was a working copy.
				Dim wasPrivateWorkingCopy As Boolean = Me.IsPrivateWorkingCopy(resourceDetail) <> 0

				Try
					'' Prevent deletion of this resource when deleting this resource.
					Me._onPWCRemovedPaused = True

					If cmisDocument Is Nothing Then
						' With no document found, no delete is attempted and a
						' FileNotFoundException naming the object id is returned.
						Return New FileNotFoundException($"Object not found: {resourceDetail.ObjectId}", resourceDetail.ObjectId)
					ElseIf Not cmisDocument.DeleteObject(allVersions) Then
						Return cmisDocument.LastException
					Else
						If wasPrivateWorkingCopy Then
							Me.IsPrivateWorkingCopy(resourceDetail) = enumPrivateWorkingCopy.notCheckedOut
						End If

						Return Nothing
					End If
				Finally
					'' Reset flag to save resources.
					Me._onPWCRemovedPaused = False

					' Runs even when the delete failed, so the detail reflects the server after
					' any attempt on a found document.
					If cmisDocument IsNot Nothing Then Me.RefreshResourceInfo(cmisDocument, True)
				End Try
			End Function

			Public Overrides Function GetAllVersions() As ContentStream
				' Without a CMIS document, the base implementation supplies the result.
				Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.GetDocument()

				If cmisDocument Is Nothing Then
					Return MyBase.GetAllVersions()
				Else
					' The main result uses a copy of the detail, so the shared _detail is left
					' unchanged.
					Dim result As ContentStream = Me.GetObject(cmisDocument, Me._detail.Copy(Nothing))
					Dim allVersions As CmisObjectModel.Client.CmisDocument() = cmisDocument.GetAllVersions(Nothing, Nothing)

					If allVersions IsNot Nothing Then
						Dim allVersionsEnum As New List(Of ContentStream)
						Dim attributes As New Dictionary(Of String, Object)

						' One dictionary is reused for every version. Each Copy call receives the
						' values current at that iteration.
						attributes.Add("objectId", Nothing) '' will be changed in the following loop.
						attributes.Add("isVersionSeriesId", False) '' will be changed in the following loop.

						For i As Integer = 0 To allVersions.Length - 1
							cmisDocument = allVersions(i)

							If cmisDocument IsNot Nothing Then
								attributes("objectId") = cmisDocument.ObjectId
								' A version is marked as a version series id only when it is the
								' private working copy.
								attributes("isVersionSeriesId") = If(cmisDocument.IsPrivateWorkingCopy, False)

								allVersionsEnum.Add(Me.GetObject(cmisDocument, Me._detail.Copy(attributes)))
							End If
						Next

						' If every returned entry was Nothing, the list holds one copy of the main
						' result so AllVersions is never empty here.
						If allVersionsEnum.Count = 0 Then allVersionsEnum.Add(result.Copy)

						result.AllVersions = allVersionsEnum.ToArray
					End If

					Return result
				End If
			End Function

			Public Overrides Function GetContentStream(Of TStream As System.IO.Stream)(streamFactory As Func(Of TStream)) As ContentStream
				Return Me.GetContentStreamCore(streamFactory, Nothing)
			End Function

			''' <summary>
			''' Reads the content in 1048576-byte chunks into a stream from the factory, or into a
			''' MemoryStream when no factory is given. The returned result owns that stream.
			''' </summary>
			Private Function GetContentStreamCore(Of TStream As System.IO.Stream)(streamFactory As Func(Of TStream), streamId As String) As ContentStream
				Dim cmisDocument As CmisObjectModel.Client.CmisDocument = Me.GetDocument()

				If cmisDocument IsNot Nothing Then
					Dim cmisStream As CmisObjectModel.Messaging.cmisContentStreamType = cmisDocument.GetContentStream(streamId, 0, 1048576)

					If cmisDocument.LastException IsNot Nothing Then
						Return CType(cmisDocument.LastException, Lib02.Communication.IO.ContentStream)
					Else
						Dim streamLength As Long = 0
						' An empty MIME type or file name from the server falls back to the values
						' in the detail.
						Dim mimeType As String = If(String.IsNullOrEmpty(cmisStream?.MimeType), Me._detail.MimeType, cmisStream.MimeType)
						Dim name As String = If(String.IsNullOrEmpty(cmisStream?.Filename), Me._detail.Name, cmisStream.Filename)
						Dim content As System.IO.Stream

						'' Initialize stream.
						If streamFactory Is Nothing Then
							content = New System.IO.MemoryStream
						Else
							content = streamFactory.Invoke
						End If

						Dim binaryStream As System.IO.Stream = If(cmisStream Is Nothing, Nothing, cmisStream.BinaryStream)

						Do While binaryStream IsNot Nothing
							' Requires the chunk stream to report its Length, because the chunk
							' size decides whether another request follows.
							Dim chunkLength As Long = binaryStream.Length

							If chunkLength > 0 Then
								binaryStream.CopyTo(content)

								streamLength = streamLength + chunkLength
							End If

							' Each chunk is disposed after copying. Only the target stream
							' outlives the loop.
							binaryStream.Dispose()

							'' More or equal chunks to read?
							If chunkLength = 1048576 Then
								cmisStream = cmisDocument.GetContentStream(streamId, streamLength, 1048576)
								binaryStream = If(cmisStream Is Nothing, Nothing, cmisStream.BinaryStream)
							Else
								Exit Do
							End If
						Loop

						Dim result As New ContentStream

						result.ChunkOffset = 0
						' The whole content arrives in this single result, so it is marked as the
						' last chunk at offset 0.
						result.ChunkPosition = enumChunkPosition.LastChunk
						result.Content = content
						result.CreatedBy = cmisDocument.CreatedBy
						result.CreationDate = If(cmisDocument.CreationDate.HasValue, cmisDocument.CreationDate.Value.UtcDateTime, Date.MinValue)
						result.Detail = Me.UpdateDetail(cmisDocument, Me._detail)
						result.LastModificationDate = If(cmisDocument.LastModificationDate.HasValue, cmisDocument.LastModificationDate.Value.UtcDateTime, Date.MinValue)
						result.LastModifiedBy = cmisDocument.LastModifiedBy
						result.MimeType = mimeType
						result.Name = name
						result.Renditions = Me.GetRenditions(cmisDocument)
						result.StreamLength = streamLength
						result.TransferTicket = Guid.NewGuid.ToString("N")

						CopyProperties(result, cmisDocument)

						Return result
					End If

				ElseIf Me._cmisRepository.LastException Is Nothing Then
					' A lookup that found nothing without an error is reported as a missing file.
					Return CType(New FileNotFoundException($"Object not found: {Me._detail.ObjectId}", Me._detail.ObjectId), Lib02.Communication.IO.ContentStream)
				Else
					Return CType(Me._cmisRepository.LastException, Lib02.Communication.IO.ContentStream)
				End If
			End Function

			Public Overrides Function GetObject() As ContentStream
				Return Me.GetObject(Me.GetDocument(), Me._detail)
			End Function

			''' <summary>
			''' Builds metadata only, without content. The detail passed in is updated from the
			''' document, which lets GetAllVersions pass per-version copies.
			''' </summary>
			Private Overloads Function GetObject(document As CmisObjectModel.Client.CmisDocument, resourceDetail As ResourceInfo) As ContentStream
				If document Is Nothing Then
					If Me._cmisRepository.LastException Is Nothing Then
						Return CType(New FileNotFoundException($"Object not found: {Me._detail.ObjectId}", Me._detail.ObjectId), Lib02.Communication.IO.ContentStream)

					Else
						Return CType(Me._cmisRepository.LastException, Lib02.Communication.IO.ContentStream)
					End If

				Else
					Dim result As New ContentStream

					result.ChunkOffset = 0
					result.ChunkPosition = enumChunkPosition.SingleChunk
					result.CreatedBy = document.CreatedBy
					result.CreationDate = If(document.CreationDate.HasValue, document.CreationDate.Value.UtcDateTime, Date.MinValue)
					result.Detail = Me.UpdateDetail(document, resourceDetail)
					result.LastModificationDate = If(document.LastModificationDate.HasValue, document.LastModificationDate.Value.UtcDateTime, Date.MinValue)
					result.LastModifiedBy = document.LastModifiedBy
					result.Renditions = Me.GetRenditions(document)
					' Unlike GetContentStreamCore, the length here comes from the document's
					' metadata, not from bytes read.
					result.StreamLength = Me.GetContentStreamLength(document)
					result.TransferTicket = Guid.NewGuid.ToString("N")

					CopyProperties(result, document)

					Return result
				End If
			End Function

			''' <summary>
			''' Set while check-in, cancel check-out or delete runs, and cleared in their Finally
			''' blocks.
			''' </summary>
			Private _onPWCRemovedPaused As Boolean = False
			''' <summary>
			''' Listener callback that wraps OnPWCRemoved, created once per provider instance.
			''' </summary>
			Private _onPWCRemoved As New CmisObjectModel.EventBus.WeakListenerCallback(AddressOf OnPWCRemoved)

		End Class
	End Class
End Namespace
