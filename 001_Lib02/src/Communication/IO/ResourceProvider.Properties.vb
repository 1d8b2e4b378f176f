Imports System.Threading
Imports Lib02.Common.IO
Imports Lib02.Extensions
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.Devices
Imports Lib04.Xml
Imports Lib02.Common.Extensions
Imports Lib04.Extensions
Imports System.IO
Imports Lib04.Communication.PCP.Esb
Imports BS.Cmis
Imports System.Security.Cryptography
Imports Lib02.Common.Generic
Imports BinaryStream = Lib02.Common.IO.BinaryStream

Namespace Communication.IO
	''' <summary>
	''' Represents a resource provider object.
	''' </summary>
	Partial Public Class ResourceProvider
		Implements IResourceProvider

		''' <summary>
		''' Sets the application type.
		''' </summary>
		''' <remarks>Only client and stage are accepted; while initializing, the value is only set if no application type has been set yet.</remarks>
		Public Shared WriteOnly Property ApplicationType(initializing As Boolean) As PatConstants.enumApplicationType
			Set(value As PatConstants.enumApplicationType)
				SyncLock _sharedSyncObject
					' Values other than Client and Stage are ignored. During initialization an
					' already-set type is kept, so an explicit set wins whichever comes first.
					If (value = PatConstants.enumApplicationType.Client OrElse value = PatConstants.enumApplicationType.Stage) AndAlso
					 (Not initializing OrElse _applicationType = PatConstants.enumApplicationType.Default) Then _applicationType = value
				End SyncLock
			End Set
		End Property

		''' <summary>
		''' Get or set the default language for the specified firm.
		''' </summary>
		''' <param name="firm">The specified firm. This can be <c>String.Empty</c>.</param>
		''' <returns>The current default language (e.g. <c>GR</c> for Greek).</returns>
		Public Shared Property DefaultLAN(firm As String) As String
			Get
				' A Dictionary rejects a Nothing key, so Nothing maps to String.Empty.
				Dim key As String = If(firm, String.Empty)

				SyncLock _sharedSyncObject
					' With no entry, the firm argument itself is returned, which may be Nothing.
					Return If(_defaultLANs.ContainsKey(key), _defaultLANs(key), firm)
				End SyncLock
			End Get
			Set(ByVal value As String)
				Dim key As String = If(firm, String.Empty)

				SyncLock _sharedSyncObject
					' Nothing removes the entry, so later reads fall back to the firm.
					If value Is Nothing Then
						_defaultLANs.Remove(key)
					ElseIf _defaultLANs.ContainsKey(key) Then
						_defaultLANs(key) = value
					Else
						_defaultLANs.Add(key, value)
					End If
				End SyncLock
			End Set
		End Property

		''' <summary>
		''' Gets the default language for the specified firm using a callback to get the default language in 1st read request.
		''' </summary>
		''' <param name="firm">The specified firm. This can be <c>String.Empty</c>.</param>
		''' <param name="getDefaultLAN">The callback to get the default language of the specified firm (e.g. <c>GR</c> for Greek).</param>
		''' <returns>The current default language (e.g. <c>GR</c> for Greek).</returns>
		Public Shared ReadOnly Property DefaultLAN(firm As String, getDefaultLAN As GetDefaultLANCallback) As String
			Get
				Dim key As String = If(firm, String.Empty)

				SyncLock _sharedSyncObject
					' The callback runs while the shared lock is held, so every other
					' default-language and working-copy-state access waits for it. A Nothing
					' result is not cached, so the callback runs again on the next read.
					If _defaultLANs.ContainsKey(key) Then
						Return _defaultLANs(key)
					ElseIf getDefaultLAN IsNot Nothing Then
						' The callback gets the original firm, which may be Nothing, not the key.
						Dim lanValue As String = getDefaultLAN(firm)

						If lanValue IsNot Nothing Then _defaultLANs.Add(key, lanValue)

						Return lanValue
					Else
						Return firm
					End If
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Gets the resource info.
		''' </summary>
		Public Overridable ReadOnly Property Detail() As ResourceInfo Implements IResourceProvider.Detail
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.Detail
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Generates a content stream request for the specified action.
		''' </summary>
		''' <param name="action">The specified content stream action.</param>
		''' <param name="parameters">The action specific parameters.</param>
		''' <returns>The request.</returns>
		Public Overridable Function GenContentStreamRequest(action As enumContentStreamAction, ParamArray parameters() As Object) As Object Implements IResourceProvider.GenContentStreamRequest
			SyncLock _innerResourceProvider
				Return _innerResourceProvider.GenContentStreamRequest(action, parameters)
			End SyncLock
		End Function

		''' <summary>
		''' Get the user credentials.
		''' </summary>
		Public Overridable Function GetCredentials() As UserPasswordInfo.LoginCredentials Implements IResourceProvider.GetCredentials
			SyncLock _innerResourceProvider
				Return _innerResourceProvider.GetCredentials()
			End SyncLock
		End Function

		''' <summary>
		''' Get the specified service object.
		''' </summary>
		''' <returns>The service object or <c>Nothing</c> otherwise.</returns>
		Public Overridable Function GetService(Of TService As Class)() As TService Implements IResourceProvider.GetService
			SyncLock _innerResourceProvider
				Return _innerResourceProvider.GetService(Of TService)()
			End SyncLock
		End Function

		''' <summary>
		''' Returns <c>True</c> if the resource does not exist.
		''' </summary>
		Public Overridable ReadOnly Property IsNewDocument() As Boolean Implements IResourceProvider.IsNewDocument
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.IsNewDocument
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Gets or sets the private working copy state.
		''' </summary>
		Public Overridable Property IsPrivateWorkingCopy() As enumPrivateWorkingCopy
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.IsPrivateWorkingCopy
				End SyncLock
			End Get
			Set(value As enumPrivateWorkingCopy)
				SyncLock _innerResourceProvider
					_innerResourceProvider.IsPrivateWorkingCopy = value
				End SyncLock
			End Set
		End Property

		''' <summary>
		''' Gets or sets the private working copy state for the specified detail.
		''' </summary>
		Public Overridable Property IsPrivateWorkingCopy(detail As ResourceInfo) As enumPrivateWorkingCopy
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.IsPrivateWorkingCopy(detail)
				End SyncLock
			End Get
			Set(value As enumPrivateWorkingCopy)
				SyncLock _innerResourceProvider
					_innerResourceProvider.IsPrivateWorkingCopy(detail) = value
				End SyncLock
			End Set
		End Property

		Private Shared Property IsPrivateWorkingCopy(firm As String, context As String, pKey As String, logicalRepositoryId As String, lan As String, versionSeriesId As String) As enumPrivateWorkingCopy
			Get
				' Nothing parts join as empty, so Nothing and String.Empty give the same key.
				' Example: "A","B","C","D","GR","V1" gives A\bB\bC\bD\bGR\bV1, where \b is
				' ChrW(&H8).
				Dim oKey As String = String.Join(ChrW(&H8), firm, context, pKey, logicalRepositoryId, lan, versionSeriesId)
				Dim state As enumPrivateWorkingCopy

				SyncLock _sharedSyncObject
					Return If(_isPrivateWorkingCopyStates.TryGetValue(oKey, state), state, enumPrivateWorkingCopy.notCheckedOut)
				End SyncLock
			End Get
			Set(value As enumPrivateWorkingCopy)
				Dim oKey As String = String.Join(ChrW(&H8), firm, context, pKey, logicalRepositoryId, lan, versionSeriesId)

				SyncLock _sharedSyncObject
					' notCheckedOut is never stored, so the dictionary holds checked-out entries
					' only.
					If value = enumPrivateWorkingCopy.notCheckedOut Then
						_isPrivateWorkingCopyStates.Remove(oKey)
					Else
						_isPrivateWorkingCopyStates(oKey) = value
					End If
				End SyncLock
			End Set
		End Property

		''' <summary>
		''' Moves the source contentstream to the target object.
		''' </summary>
		Public Function Move(target As ResourceProvider) As ContentStream Implements IResourceProvider.Move
			' Errors are reported through the return value rather than thrown.
			If Not CanRead() Then
				Return CType(New System.Exception("Unable to read contentstream from source."), Lib02.Communication.IO.ContentStream)

			ElseIf target Is Nothing Then
				Return New System.ArgumentNullException("target", "Target MUST NOT be null.")

			ElseIf Not target.CanWrite() Then
				Return CType(New System.Exception("Unable to write contentstream to target."), Lib02.Communication.IO.ContentStream)

			ElseIf Me Is target OrElse Me._innerResourceProvider Is target._innerResourceProvider Then
				'' Target is same as source.
				Return Nothing
			Else
				'lock the resourceproviders
				Dim childrenToEnter As ResourceProvider() = If(Me._innerResourceProvider.GetHashCode() < target._innerResourceProvider.GetHashCode(),
					New ResourceProvider() {Me, target},
					New ResourceProvider() {target, Me})

				' When both providers share one inner provider, the code returns Nothing above
				' without moving anything. Otherwise both locks are taken in hash-code order, so
				' concurrent moves between the same two providers in opposite directions take them
				' in the same order.
				SyncLock childrenToEnter(0)._innerResourceProvider
					SyncLock childrenToEnter(1)._innerResourceProvider
						' Nothing is returned when the details say no move is needed.
						If Me.Detail.MoveRequired(target.Detail) Then
							Return PendingEndCheckOutActions.Move(Me, target)
						Else
							Return Nothing
						End If
					End SyncLock
				End SyncLock
			End If
		End Function

		''' <summary>
		''' Get the repository protocol.
		''' </summary>
		Public Overridable ReadOnly Property Protocol As String Implements IResourceProvider.Protocol
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.Protocol
				End SyncLock
			End Get
		End Property

		''' <summary>
		''' Refreshes the private working copy state.
		''' </summary>
		Public Overridable Function RefreshIsPrivateWorkingCopy() As enumPrivateWorkingCopy Implements IResourceProvider.RefreshIsPrivateWorkingCopy
			SyncLock _innerResourceProvider
				Return _innerResourceProvider.RefreshIsPrivateWorkingCopy()
			End SyncLock
		End Function

		''' <summary>
		''' Resets the private working copy state.
		''' </summary>
		Public Overridable Sub ResetIsPrivateWorkingCopy() Implements IResourceProvider.ResetIsPrivateWorkingCopy
			SyncLock _innerResourceProvider
				_innerResourceProvider.ResetIsPrivateWorkingCopy()
			End SyncLock
		End Sub

		Public Overridable Function ResetVersionLabels() As Boolean Implements IResourceProvider.ResetVersionLabels
			SyncLock _innerResourceProvider
				Return _innerResourceProvider.ResetVersionLabels()
			End SyncLock
		End Function

		''' <summary>
		''' Renames the resource.
		''' </summary>
		Public Overridable Function RenameResource(name As String) As Boolean Implements IResourceProvider.RenameResource
			SyncLock _innerResourceProvider
				Return _innerResourceProvider.RenameResource(name)
			End SyncLock
		End Function

		''' <summary>
		''' Gets the storage information.
		''' </summary>
		Public Overridable ReadOnly Property StorageItem() As StorageInfo.StorageItem Implements IResourceProvider.StorageItem
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.StorageItem
				End SyncLock
			End Get
		End Property

		Public Shared Sub UpdateDefaultLANs(ds As DataSet)
			If ds Is Nothing Then Return

			' The FRMO table is preferred. DEFAULTLANDOCUMENT is read only when FRMO or one of its
			' two columns is missing.
			If Not UpdateDefaultLANs(ds.Tables("FRMO"), "PKEY", "DEFAULTLANDOCUMENT") Then
				UpdateDefaultLANs(ds.Tables("DEFAULTLANDOCUMENT"), "REFPKEY", "VALUEDB")
			End If
		End Sub

		Private Shared Function UpdateDefaultLANs(dt As DataTable, firmColumnName As String, defaultLanDocumentColumnName As String) As Boolean
			' Returns False only for a missing table or column. An empty table still returns True,
			' and then the fallback table is not read.
			Dim colFirm As DataColumn = If(dt Is Nothing, Nothing, dt.Columns(firmColumnName))
			Dim colDefaultLANDocument As DataColumn = If(colFirm Is Nothing, Nothing, dt.Columns(defaultLanDocumentColumnName))

			If colDefaultLANDocument Is Nothing Then Return False

			For Each row As DataRow In dt.Rows
				Dim firm As String = CStr(DataFacade.ColValue(row, colFirm, Nothing))
				Dim defaultLANDocument As String = CStr(DataFacade.ColValue(row, colDefaultLANDocument, Nothing)) '' Can be nothing

				' The inner If never yields Nothing, so a missing value is stored as an empty
				' language instead of removing the entry.
				DefaultLAN(firm) = If(If(defaultLANDocument, String.Empty), Nothing)
			Next

			Return True
		End Function

		''' <summary>
		''' Gets the user id.
		''' </summary>
		Public Overridable ReadOnly Property UserId() As String Implements IResourceProvider.UserId
			Get
				SyncLock _innerResourceProvider
					Return _innerResourceProvider.UserId
				End SyncLock
			End Get
		End Property

	End Class
End Namespace
