' Defines the abstract contract for repository file operations: check-out and check-in, creation,
' deletion, renaming, and fetching content, versions and renditions. Most operations come in
' pairs, one taking a ResourceInfo and one taking an ObjectTypeId plus an object id string, and
' subclasses implement all of them. The base class adds shared helpers. CParam wraps arguments
' into Parameter values for VerifyArguments, which reports the first null or empty string argument
' as a NullableException instead of throwing. CreateFile opens a local file for writing, creating
' its folder first, and the shared Delete closes such a stream and removes its file.
Imports System.IO
Imports Lib02.Communication.IO

Namespace Communication
	Public MustInherit Class FileActions

		''' <summary>
		''' Lets a method return either an Exception or "no failure" through one value type. The
		''' widening operator turns a returned Exception into this structure. Returning Nothing
		''' gives the default instance, whose Failure is Nothing and HasFailure is False.
		''' </summary>
		Protected Structure NullableException

			Public ReadOnly Failure As Exception

			Private Sub New(failure As Exception)
				Me.Failure = failure
			End Sub

			Public Shared Widening Operator CType(value As Exception) As NullableException
				Return New NullableException(value)
			End Operator

			Public ReadOnly Property HasFailure As Boolean
				Get
					Return (Me.Failure IsNot Nothing)
				End Get
			End Property

		End Structure

		''' <summary>
		''' HasValue is True for every constructed instance and False only for the default structure
		''' value, which VerifyArguments skips.
		''' </summary>
		Protected Structure Parameter

			Public ReadOnly HasValue As Boolean
			Public ReadOnly IsString As Boolean
			Public ReadOnly ParameterName As String
			Public ReadOnly Value As Object

			''' <summary>
			''' IsString comes from the runtime type, so a Nothing passed through this overload gets
			''' IsString False and escapes the string check.
			''' </summary>
			Public Sub New(parameterName As String, value As Object)
				Me.HasValue = True
				Me.IsString = (TypeOf value Is String)
				Me.ParameterName = parameterName
				Me.Value = value
			End Sub

			''' <summary>
			''' Marks the parameter as a string even when value is Nothing, so a null string is
			''' still caught by VerifyArguments.
			''' </summary>
			Public Sub New(parameterName As String, value As String)
				Me.HasValue = True
				Me.IsString = True
				Me.ParameterName = parameterName
				Me.Value = value
			End Sub

		End Structure

		Public MustOverride Function CancelCheckOut(detail As ResourceInfo) As ContentStream

		Public MustOverride Function CancelCheckOut(objectTypeId As ObjectTypeId, objectId As String) As ContentStream

		Public MustOverride Function CheckIn(detail As ResourceInfo, major As Boolean, checkInComment As String) As ContentStream

		Public MustOverride Function CheckIn(objectTypeId As ObjectTypeId, objectId As String, major As Boolean, checkInComment As String) As ContentStream

		Public MustOverride Function CheckOut(detail As ResourceInfo) As Common.Generic.Response(Of Boolean)

		Public MustOverride Function CheckOut(objectTypeId As ObjectTypeId, objectId As String) As Common.Generic.Response(Of Boolean)

		Protected Friend MustOverride Function FinalizeMovement(detail As ResourceInfo, success As Boolean) As ContentStream

		Protected Friend MustOverride Function FinalizeMovement(detail As ResourceInfo, checkinComment As String) As ContentStream

		Public MustOverride Function Create(detail As ResourceInfo, Optional content As Stream = Nothing) As ContentStream

		Public MustOverride Function Create(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, Optional content As Stream = Nothing) As ContentStream

		Public MustOverride Function Delete(detail As ResourceInfo, Optional allVersions As Boolean = True) As Exception

		Public MustOverride Function Delete(objectTypeId As ObjectTypeId, objectId As String, Optional allVersions As Boolean = True) As Exception

		''' <summary>
		''' FileMode.Create truncates an existing file, and FileShare.None keeps other handles out
		''' until the stream is closed. The folder is created first because opening a file in a
		''' missing directory fails.
		''' </summary>
		Protected Shared Function CreateFile(path As String) As FileStream
			Dim directoryName As String = System.IO.Path.GetDirectoryName(path)
			If Not Directory.Exists(directoryName) Then
				Directory.CreateDirectory(directoryName)
			End If
			Return New FileStream(path, FileMode.Create, FileAccess.Write, FileShare.None)
		End Function

		''' <summary>
		''' Defaults the target stream to a fresh in-memory buffer. The lambda lets the
		''' implementation create the stream itself.
		''' </summary>
		Public Function GetContentStream(detail As ResourceInfo) As ContentStream
			Return GetContentStream(detail, Function() New MemoryStream)
		End Function

		Public Function GetContentStream(objectTypeId As ObjectTypeId, objectId As String) As ContentStream
			Return GetContentStream(objectTypeId, objectId, Function() New MemoryStream)
		End Function

		Public MustOverride Function GetContentStream(Of TStream As Stream)(detail As ResourceInfo, streamFactory As Func(Of TStream)) As ContentStream

		Public MustOverride Function GetContentStream(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamFactory As Func(Of TStream)) As ContentStream


		Public MustOverride Function GetAllVersions(detail As ResourceInfo) As ContentStream

		Public MustOverride Function GetAllVersions(objectTypeId As ObjectTypeId, objectId As String) As ContentStream

		Public MustOverride Function GetObject(detail As ResourceInfo) As ContentStream

		Public MustOverride Function GetObject(objectTypeId As ObjectTypeId, objectId As String) As ContentStream


		Public MustOverride Function GetRendition(Of TStream As Stream)(detail As ResourceInfo, streamId As String, streamFactory As Func(Of TStream)) As ContentStream

		Public MustOverride Function GetRendition(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamId As String, streamFactory As Func(Of TStream)) As ContentStream

		Public MustOverride Function GetRenditions(detail As ResourceInfo, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As ContentStream

		Public MustOverride Function GetRenditions(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As ContentStream

		Public MustOverride Function IsPrivateWorkingCopy(detail As ResourceInfo) As Boolean

		Public MustOverride Function IsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String) As Boolean

		Public MustOverride Function RefreshIsPrivateWorkingCopy(detail As ResourceInfo) As Boolean

		Public MustOverride Function RefreshIsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String) As Boolean

		Public MustOverride Function RenameResource(detail As ResourceInfo, name As String) As Boolean

		Public MustOverride Function RenameResource(objectTypeId As ObjectTypeId, objectId As String, name As String) As Boolean

		Public MustOverride Function SetContentStream(detail As ResourceInfo, content As Stream) As ContentStream

		Public MustOverride Function SetContentStream(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As Stream) As ContentStream


		''' <summary>
		''' The overloads below let callers pass typed values without casting. The ObjectTypeId
		''' variants box the value into the Object constructor, so they are string-checked only if
		''' the runtime value is a String.
		''' </summary>
		Protected Shared Function CParam(paramName As String, value As Object) As Parameter
			Return New Parameter(paramName, value)
		End Function

		Protected Shared Function CParam(paramName As String, value As String) As Parameter
			Return New Parameter(paramName, value)
		End Function

		Protected Shared Function CParam(paramName As String, value As ObjectTypeId) As Parameter
			Return New Parameter(paramName, CObj(value))
		End Function

		Protected Shared Function CParam(paramName As String, value As ObjectTypeId.PredefinedFolder) As Parameter
			Return New Parameter(paramName, CObj(value))
		End Function

		Protected Shared Function CParam(paramName As String, value As ObjectTypeId.Resource) As Parameter
			Return New Parameter(paramName, CObj(value))
		End Function

		''' <summary>
		''' Prefixes messages with the runtime type's full name, so a subclass reports its own name
		''' rather than FileActions.
		''' </summary>
		Protected Function VerifyArguments(methodName As String, ParamArray parameters As Parameter()) As NullableException
			Return VerifyArguments(Me.GetType.FullName, methodName, parameters)
		End Function

		''' <summary>
		''' Stops at the first failing string parameter. Non-string parameters are never inspected.
		''' For example, ("objectId", "") in method "CheckOut" yields ArgumentNullException
		''' "T.CheckOut(): objectId MUST NOT be null or empty.", where T is typeName. An empty
		''' parameter list returns no failure.
		''' </summary>
		Protected Shared Function VerifyArguments(typeName As String, methodName As String, ParamArray parameters As Parameter()) As NullableException
			For Each param As Parameter In parameters
				If param.HasValue AndAlso param.IsString Then
					If String.IsNullOrEmpty(CStr(param.Value)) Then
						Return New ArgumentNullException(param.ParameterName, String.Format("{0}.{1}(): {2} MUST NOT be null or empty.", typeName, methodName, param.ParameterName))
					ElseIf param.Value Is Nothing Then
						Return New ArgumentNullException(param.ParameterName, String.Format("{0}.{1}(): {2} MUST NOT be null.", typeName, methodName, param.ParameterName))
					End If
				End If
			Next
			' Converts to the default NullableException, so HasFailure is False.
			Return Nothing
		End Function

		''' <summary>
		''' A Nothing stream is ignored. Errors from closing and from deleting are swallowed so
		''' cleanup never throws, which means a file that cannot be removed stays on disk silently.
		''' </summary>
		Protected Shared Sub Delete(fs As FileStream)
			If Not fs Is Nothing Then
				Try

					fs.Close()
				Catch
				End Try
				fs.Dispose()
				Try
					File.Delete(fs.Name)
				Catch
				End Try
			End If
		End Sub

	End Class

End Namespace
