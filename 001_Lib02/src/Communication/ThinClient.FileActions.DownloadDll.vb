' Client-side file actions for ThinClient, where each public overload only forwards to a matching
' Core method and each sealed overload without a request token passes Nothing for it. DownloadDll
' fetches a predefined-folder file into a local directory, copies the server's timestamps onto it,
' renames it to the server-reported name, and then fetches every rendition beside it, using
' IsWithinDirectory to drop any path that would land outside that directory. GenContractRequest
' runs a single provider operation with request-token bookkeeping and retries once after a
' reconnect when auto-reconnect is enabled. The generic FileActions(Of TOwner) validates
' arguments, resolves a resource provider through its owner, returns early on any failure, and
' otherwise routes the provider call through GenContractRequest.
Imports Lib02.Common.Generic
Imports Lib02.Communication
Imports Lib02.Communication.IO
Imports Lib02.Contracts

Namespace Communication
Partial Public Class ThinClient
    Implements IDisposable

  Partial Public MustInherit Class FileActions
    Inherits Global.Lib02.Communication.FileActions

    Public Overridable Overloads Function IsPrivateWorkingCopy(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String, requestToken As RequestToken) As Boolean
      Return IsPrivateWorkingCopyCore(objectTypeId, objectId, requestToken)
    End Function
    ''' <summary>
    ''' Sealing the base-class signatures means subclasses can only change the token-taking
    ''' Overridable overloads, and those overloads go straight to the Core methods, so every path
    ''' ends in one Core implementation.
    ''' </summary>
    Public NotOverridable Overrides Function RefreshIsPrivateWorkingCopy(detail As IO.ResourceInfo) As Boolean
      Return RefreshIsPrivateWorkingCopy(detail, Nothing)
    End Function
    Public Overridable Overloads Function RefreshIsPrivateWorkingCopy(detail As IO.ResourceInfo, requestToken As RequestToken) As Boolean
      Return RefreshIsPrivateWorkingCopyCore(detail, requestToken)
    End Function
    Public NotOverridable Overrides Function RefreshIsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String) As Boolean
      Return RefreshIsPrivateWorkingCopy(objectTypeId, objectId, Nothing)
    End Function
    Public Overridable Overloads Function RefreshIsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean
      Return RefreshIsPrivateWorkingCopyCore(objectTypeId, objectId, requestToken)
    End Function
    Public NotOverridable Overrides Function RenameResource(detail As IO.ResourceInfo, name As String) As Boolean
      Return RenameResource(detail, name, Nothing)
    End Function
    Public Overridable Overloads Function RenameResource(detail As IO.ResourceInfo, name As String, requestToken As RequestToken) As Boolean
      Return RenameResourceCore(detail, name, requestToken)
    End Function
    Public NotOverridable Overrides Function RenameResource(objectTypeId As ObjectTypeId, objectId As String, name As String) As Boolean
      Return RenameResource(objectTypeId, objectId, name, Nothing)
    End Function
    Public Overridable Overloads Function RenameResource(objectTypeId As ObjectTypeId, objectId As String, name As String, requestToken As RequestToken) As Boolean
      Return RenameResourceCore(objectTypeId, objectId, name, requestToken)
    End Function
    ''' <summary>
    ''' The reader and writer delegates are passed as Nothing here, so this path does no
    ''' database-object reading or writing of its own.
    ''' </summary>
    Public NotOverridable Overrides Function SetContentStream(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal content As System.IO.Stream) As Lib02.Communication.IO.ContentStream
      Return SetContentStream(detail, content, Nothing, Nothing, Nothing)
    End Function
    Public Overridable Overloads Function SetContentStream(detail As IO.ResourceInfo, content As System.IO.Stream, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional ByVal requestToken As RequestToken = Nothing) As IO.ContentStream
      Return SetContentStreamCore(detail, content, dbObjectReader, dbObjectWriter, requestToken)
    End Function
    ''' <summary>
    ''' The overload is chosen by the type of objectTypeId: the Resource form takes a key and
    ''' optional delegates, while the PredefinedFolder form below takes a file name and no
    ''' delegates.
    ''' </summary>
    Public Overridable Overloads Function SetContentStream(objectTypeId As ObjectTypeId.Resource, pKey As String, content As System.IO.Stream, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
      Return SetContentStreamCore(objectTypeId, pKey, content, dbObjectReader, dbObjectWriter, requestToken)
    End Function
    Public NotOverridable Overrides Function SetContentStream(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As System.IO.Stream) As IO.ContentStream
      Return SetContentStream(objectTypeId, fileName, content, Nothing)
    End Function
    Public Overridable Overloads Function SetContentStream(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As System.IO.Stream, requestToken As RequestToken) As IO.ContentStream
      Return SetContentStreamCore(objectTypeId, fileName, content, requestToken)
    End Function
    ''' <summary>
    ''' Returns True only when the server reply had a Content object, and only in that case are
    ''' renaming and rendition download done. GetContentStream receives the local target path, which
    ''' is the directory combined with the requested name.
    ''' </summary>
    Public Function DownloadDll(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, targetDirectoryName As String) As Boolean
      Dim targetFileName = System.IO.Path.Combine(targetDirectoryName, fileName)

      Dim contentHasLength As Boolean
      Dim creationDateValue As DateTime
      Dim lastWriteDateValue As DateTime
      Dim realFileName As String

      ' Name and dates are copied into locals before Dispose, so they stay usable for the rest of
      ' the method.
      Dim resourceStream = GetContentStream(objectTypeId, fileName, targetFileName, Nothing, Nothing, Nothing)
      ' This tests only that Content is present, not how many bytes it holds.
      contentHasLength = (resourceStream.Content IsNot Nothing)
      creationDateValue = resourceStream.CreationDate
      lastWriteDateValue = resourceStream.LastModificationDate
      realFileName = resourceStream.Name
      resourceStream.Dispose()

      If contentHasLength Then

        Dim renditions As ContentStream.Rendition()
        Dim fileInfo = New System.IO.FileInfo(targetFileName)
        ' The server dates are written as UTC times, so the local file carries the server's
        ' creation and modification times.
        fileInfo.CreationTimeUtc = creationDateValue
        fileInfo.LastWriteTimeUtc = lastWriteDateValue
        ' Example: a request for "lib.dll" that the server calls "Lib.dll" still takes this branch
        ' under the default binary comparison, and since the full paths match when case is
        ' ignored, no delete happens and MoveTo only changes the case.
        If fileName <> realFileName Then
          Dim realTargetFileName = System.IO.Path.Combine(targetDirectoryName, realFileName)
          ' A server name such as "..\x.dll" or a rooted path resolves outside the directory, so
          ' the file keeps its requested name rather than being moved.
          If IsWithinDirectory(targetDirectoryName, realTargetFileName) Then
            ' A copy left by an earlier download is replaced, unless the names differ only by case.
            If System.IO.File.Exists(realTargetFileName) AndAlso Not String.Equals(System.IO.Path.GetFullPath(realTargetFileName), fileInfo.FullName, StringComparison.OrdinalIgnoreCase) Then
              System.IO.File.Delete(realTargetFileName)
            End If
            fileInfo.MoveTo(realTargetFileName)
          End If
        End If

        fileInfo = Nothing

        ' Renditions are listed with the "*" filter under the requested name, not the real name
        ' the file may just have been renamed to.
        resourceStream = GetRenditions(objectTypeId, fileName, "*")
        renditions = resourceStream.Renditions
        resourceStream.Dispose()

        If renditions IsNot Nothing Then

          For Each rendition In renditions
            ' Each rendition is saved under its StreamId in the same directory. A StreamId that
            ' escapes the directory is skipped, and the loop moves on to the next rendition.
            targetFileName = System.IO.Path.Combine(targetDirectoryName, rendition.StreamId)
            If Not IsWithinDirectory(targetDirectoryName, targetFileName) Then
              Continue For
            End If
            ' The call is given the target path, and the object it returns is disposed at once
            ' because only the file at that path is used afterwards.
            GetRendition(objectTypeId, fileName, rendition.StreamId, targetFileName, Nothing).Dispose()
            Dim renditionFileInfo = New System.IO.FileInfo(targetFileName)
            ' Setting times on a missing file throws FileNotFoundException, so stamping happens
            ' only when the rendition file exists. Renditions receive the main file's server
            ' dates.
            If renditionFileInfo.Exists Then
              renditionFileInfo.CreationTimeUtc = creationDateValue
              renditionFileInfo.LastWriteTimeUtc = lastWriteDateValue
            End If
            renditionFileInfo = Nothing
          Next

        End If

      End If

      Return contentHasLength

    End Function
    ''' <summary>
    ''' Both paths are made absolute and compared ignoring case. A Nothing or empty directory means
    ''' the current directory. The trailing separator stops "C:\dl" from matching "C:\dl2\x.dll",
    ''' and "C:\dl\..\evil.dll" normalizes to "C:\evil.dll", which fails the prefix test.
    ''' </summary>
    Private Shared Function IsWithinDirectory(directoryName As String, path As String) As Boolean
      Dim basePath = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(directoryName), ".", directoryName))
      If Not basePath.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
        basePath &= System.IO.Path.DirectorySeparatorChar
      End If
      Dim fullPath = System.IO.Path.GetFullPath(path)
      Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' retryCount counts the attempts left: 2 with auto-reconnect and 1 without. A normal return or
    ''' any exception other than CommunicationException sets it to 0, which ends the loop. A
    ''' CommunicationException stores the exception as the result, spends one attempt and
    ''' reconnects, and the loop repeats only while attempts remain and the result is Nothing or
    ''' reports a Failure.
    ''' </summary>
    Protected Function GenContractRequest(providerResponse As Response(Of IO.ResourceProvider), fnContract As Func(Of ContentStream), requestToken As RequestToken) As ContentStream

      Dim cOwner = Me.Owner

      Dim retryCount As Integer = If(cOwner._enableAutoReconnect, 1, 0) + 1
      Dim workingContext As Boolean
      Dim fnResult As ContentStream = Nothing
      Dim abortRequestMode = enumAbortRequestMode.normal

      Dim provider = providerResponse?.Success
      ' Only a resolved provider whose Protocol is not "svrFile" switches the token to the
      ' abortThread mode, so a missing provider keeps the normal mode.
      If provider IsNot Nothing AndAlso provider.Protocol <> "svrFile" Then
        abortRequestMode = enumAbortRequestMode.abortThread
      End If

      Do
        Try
          ' BeginRequest is called on every attempt, and the Finally block pairs each begun
          ' request with EndRequest, passing the result and the attempts left, even when the call
          ' threw.
          workingContext = requestToken IsNot Nothing AndAlso requestToken.BeginRequest(cOwner, abortRequestMode)

          fnResult = fnContract.Invoke()

          retryCount = 0

        Catch ex As System.ServiceModel.CommunicationException

          fnResult = ex

          retryCount -= 1

          ' Reconnect also runs after the last allowed attempt, when retryCount has just reached
          ' 0.
          cOwner.Reconnect()

        Catch ex As Exception

          fnResult = ex
          retryCount = 0

        Finally

          If workingContext Then
            requestToken.EndRequest(fnResult, retryCount)
          End If

        End Try

      Loop While retryCount > 0 AndAlso (fnResult Is Nothing OrElse fnResult.Failure IsNot Nothing)

      Return fnResult

    End Function

  End Class ' FileActions

  Private Partial Class FileActions(Of TOwner As ThinClient)
    Inherits ThinClient.FileActions

    ''' <summary>
    ''' Set once by the constructor and used by every Core method to resolve the resource provider.
    ''' </summary>
    Protected _owner As TOwner

    Friend Sub New(owner As TOwner)
      _owner = owner
    End Sub

    ''' <summary>
    ''' Argument checks are reported under the public method's name, and a validation or
    ''' provider-lookup failure is returned as the result with no request made. The lambda captures
    ''' providerResponse, so a retry calls the same provider object again after reconnecting.
    ''' </summary>
    Protected NotOverridable Overrides Function CancelCheckOutCore(detail As IO.ResourceInfo, requestToken As RequestToken) As IO.ContentStream
      Dim nullableException = VerifyArguments(NameOf(CancelCheckOut), CParam("detail", detail))
      If nullableException.HasFailure Then
        Return nullableException.Failure
      Else
        nullableException = Nothing
      End If
      Dim providerResponse = _owner.GetResourceProvider(detail, Nothing, Nothing)
      If providerResponse.Failure IsNot Nothing Then
        Return providerResponse.Failure
      End If
      Return GenContractRequest(providerResponse, Function() providerResponse.Success.CancelCheckOut(), requestToken)
    End Function
    ''' <summary>
    ''' This matches the ResourceInfo form, except that both identifiers are validated and the
    ''' provider is looked up by type and id.
    ''' </summary>
    Protected NotOverridable Overrides Function CancelCheckOutCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As IO.ContentStream
      Dim nullableException = VerifyArguments(NameOf(CancelCheckOut), CParam("objectTypeId", objectTypeId), CParam("objectId", objectId))
      If nullableException.HasFailure Then
        Return nullableException.Failure
      Else
        nullableException = Nothing
      End If
      Dim providerResponse = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
      If providerResponse.Failure IsNot Nothing Then
        Return providerResponse.Failure
      End If
      Return GenContractRequest(providerResponse, Function() providerResponse.Success.CancelCheckOut(), requestToken)
    End Function

    ''' <summary>
    ''' major and checkInComment reach the provider unchanged. Any retry resends the same values.
    ''' </summary>
    Protected NotOverridable Overrides Function CheckInCore(detail As IO.ResourceInfo, major As Boolean, checkInComment As String, requestToken As RequestToken) As IO.ContentStream
      Dim nullableException = VerifyArguments(NameOf(CheckIn), CParam("detail", detail))
      If nullableException.HasFailure Then
        Return nullableException.Failure
      Else
        nullableException = Nothing
      End If
      Dim providerResponse = _owner.GetResourceProvider(detail, Nothing, Nothing)
      If providerResponse.Failure IsNot Nothing Then
        Return providerResponse.Failure
      End If
      Return GenContractRequest(providerResponse, Function() providerResponse.Success.CheckIn(major, checkInComment), requestToken)
    End Function
    Protected NotOverridable Overrides Function CheckInCore(objectTypeId As ObjectTypeId, objectId As String, major As Boolean, checkInComment As String, requestToken As RequestToken) As IO.ContentStream
      Dim nullableException = VerifyArguments(NameOf(CheckIn), CParam("objectTypeId", objectTypeId), CParam("objectId", objectId))
      If nullableException.HasFailure Then
        Return nullableException.Failure
      Else
        nullableException = Nothing
      End If
      Dim providerResponse = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
      If providerResponse.Failure IsNot Nothing Then
        Return providerResponse.Failure
      End If
      Return GenContractRequest(providerResponse, Function() providerResponse.Success.CheckIn(major, checkInComment), requestToken)
    End Function

    ''' <summary>
    ''' The provider response goes to the overload that takes a response without its Failure being
    ''' checked here, unlike the check-in and cancel paths.
    ''' </summary>
    Protected NotOverridable Overrides Function CheckOutCore(detail As IO.ResourceInfo, requestToken As RequestToken) As Response(Of Boolean)
      Dim nullableException = VerifyArguments(NameOf(CheckOut), CParam("detail", detail))
      If nullableException.HasFailure Then
        Return nullableException.Failure
      Else
        nullableException = Nothing
      End If
      Return CheckOutCore(_owner.GetResourceProvider(detail, Nothing, Nothing), requestToken)
    End Function
    ''' <summary>
    ''' This mirrors the ResourceInfo form above, except that it validates and resolves the provider
    ''' by type and id.
    ''' </summary>
    Protected NotOverridable Overrides Function CheckOutCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Response(Of Boolean)
      Dim nullableException = VerifyArguments(NameOf(CheckOut), CParam("objectTypeId", objectTypeId), CParam("objectId", objectId))
      If nullableException.HasFailure Then
        Return nullableException.Failure
      Else
        nullableException = Nothing
      End If
      Return CheckOutCore(_owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing), requestToken)
    End Function

  End Class ' FileActions

End Class
End Namespace
