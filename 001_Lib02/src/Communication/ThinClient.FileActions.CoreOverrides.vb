' Implements the thin client's file operations, compiled only when DISABLE_CMIS is not defined.
' Each public-facing Core override first validates its arguments with VerifyArguments. It then
' either obtains a resource provider from the owning client and calls the matching provider
' method, or, for object type ids that are not ObjectTypeId.Resource, opens the owner's server
' connection on demand and calls its File member directly. Every call goes through
' GenContractRequest together with the request token. Stream-returning methods hand a failure back
' in place of a result, the delete methods return the failure itself, and the Boolean methods turn
' any failure into False.
#If Not DISABLE_CMIS Then

Imports System.IO
Imports Lib02.Communication
Imports Lib02.Common.Generic
Imports ContentStream = Lib02.Communication.IO.ContentStream
Imports Lib02.Communication.IO

Namespace Communication
Partial Public Class ThinClient

   Partial Private Class FileActions(Of TOwner As ThinClient)
      Inherits ThinClient.FileActions

      ''' <summary>
      ''' Returns a Response rather than a plain Boolean, so a failed provider lookup or failed
      ''' request can be told apart from a checkout that did not happen.
      ''' </summary>
      Private Overloads Function CheckOutCore(provider As Response(Of ResourceProvider), requestToken As RequestToken) As Response(Of Boolean)
         ' A provider that could not be obtained stops the call before any request is made, and
         ' its failure becomes the response.
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         ' The lambda turns the provider's Boolean into a stream: True yields an empty
         ' ContentStream and False yields Nothing. This lets the stream-based GenContractRequest
         ' carry a yes/no answer.
         Dim content As ContentStream = GenContractRequest(provider,
            Function()
               Return If(provider.Value.CheckOut(), New ContentStream(), Nothing)
            End Function, requestToken)
         ' A Nothing result is read as a refused checkout, so the answer is False without a
         ' failure.
         If content Is Nothing Then
            Return False
         End If
         ' A stream carrying a failure means the request itself failed, which is passed on as a
         ' failure rather than as False.
         If content.Failure IsNot Nothing Then
            Return content.Failure
         End If
         Return True
      End Function

      ''' <summary>
      ''' Ends a checkout. A successful movement checks the document in with the given comment, and
      ''' any other outcome cancels the checkout instead.
      ''' </summary>
      Protected Overrides Function FinalizeMovementCore(detail As ResourceInfo, success As Boolean, checkinComment As String, requestToken As RequestToken) As ContentStream
         ' The failure is reported under the public FinalizeMovement name. Only detail is
         ' verified, so checkinComment reaches CheckIn exactly as given.
         Dim verification = VerifyArguments(NameOf(FinalizeMovement), CParam(NameOf(detail), detail))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         ' Finishing a movement passes no database reader or writer, so both are Nothing here.
         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, Nothing, Nothing)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If
         If success Then
            Return GenContractRequest(provider, Function() provider.Value.CheckIn(checkinComment), requestToken)
         End If
         ' Reached whenever success is False, so a failed movement always issues CancelCheckOut
         ' and never a check-in.
         Return GenContractRequest(provider, Function() provider.Value.CancelCheckOut(), requestToken)
      End Function

      ''' <summary>
      ''' Shared by both public RefreshIsPrivateWorkingCopyCore overloads. A failed provider lookup,
      ''' a failed request and a status of notCheckedOut all give False, and every other status
      ''' gives True. Example: if the refreshed status is notCheckedOut, the lambda returns Nothing,
      ''' content is Nothing, and the result is False.
      ''' </summary>
      Private Overloads Function RefreshIsPrivateWorkingCopyCore(provider As Response(Of ResourceProvider), requestToken As RequestToken) As Boolean
         If provider.Failure IsNot Nothing Then
            Return False
         End If
         Dim content As ContentStream = GenContractRequest(provider,
            Function()
               ' Only the comparison with notCheckedOut matters, so any other
               ' enumPrivateWorkingCopy value counts as a private working copy.
               Return If(provider.Value.RefreshIsPrivateWorkingCopy() <> enumPrivateWorkingCopy.notCheckedOut, New ContentStream(), Nothing)
            End Function, requestToken)
         If content Is Nothing Then
            Return False
         End If
         ' A returned stream counts only when it carries no failure. A failed request therefore
         ' also yields False, just like a document that is not checked out.
         If content.Failure Is Nothing Then
            Return True
         End If
         Return False
      End Function

      ''' <summary>
      ''' Same shape as the refresh variant but reads the status through the provider's
      ''' IsPrivateWorkingCopy. Callers cannot tell a failed lookup from a document that is not
      ''' checked out, because both return False.
      ''' </summary>
      Private Overloads Function IsPrivateWorkingCopyCore(provider As Response(Of ResourceProvider), requestToken As RequestToken) As Boolean
         If provider.Failure IsNot Nothing Then
            Return False
         End If
         Dim content As ContentStream = GenContractRequest(provider,
            Function()
               Return If(provider.Value.IsPrivateWorkingCopy() <> enumPrivateWorkingCopy.notCheckedOut, New ContentStream(), Nothing)
            End Function, requestToken)
         If content Is Nothing Then
            Return False
         End If
         If content.Failure Is Nothing Then
            Return True
         End If
         Return False
      End Function

      ''' <summary>
      ''' Creates a document for the resource described by detail. The database reader and writer go
      ''' to GetResourceProvider unchanged, and content is handed to CreateDocument without being
      ''' verified.
      ''' </summary>
      Protected NotOverridable Overrides Function CreateCore(detail As ResourceInfo, content As Stream, dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
         Dim verification = VerifyArguments(NameOf(Create), CParam(NameOf(detail), detail))

         If verification.HasFailure Then
            Return verification.Failure
         End If

         Dim provider As Response(Of ResourceProvider) = Owner.GetResourceProvider(detail, dbObjectReader, dbObjectWriter)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         Return GenContractRequest(provider, Function() provider.Value.CreateDocument(content), requestToken)
      End Function

      ''' <summary>
      ''' Creates a file in a predefined folder. No resource provider is involved, so the request
      ''' goes straight to the owner's server connection.
      ''' </summary>
      Protected NotOverridable Overloads Overrides Function CreateCore(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As Stream, requestToken As RequestToken) As ContentStream
         Dim verification = Me.VerifyArguments(NameOf(Create), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(fileName), fileName))
         If verification.HasFailure Then
            Return verification.Failure
         End If
         ' The lambda reads ownerClient._serverConnection only when it runs, so it uses the
         ' connection that the check below may have just opened.
         Dim ownerClient As ThinClient = Me.Owner
         ' The connection is opened lazily. OpenConnectionCore runs only when no connection
         ' exists, and a Nothing result from it is reported as _notConnectedException.
         If ownerClient._serverConnection Is Nothing AndAlso ownerClient.OpenConnectionCore() Is Nothing Then
            Return _notConnectedException
         End If
         ' Nothing takes the provider's place because this path has no resource provider.
         Return GenContractRequest(Nothing, Function()
                                               Return ownerClient._serverConnection.File.Create(objectTypeId, fileName, content)
                                            End Function, requestToken)
      End Function

      ''' <summary>
      ''' Deletes through the provider built from detail. The private overload does the failure
      ''' check and the request. Nothing is returned on success, otherwise the failure.
      ''' </summary>
      Protected NotOverridable Overrides Function DeleteCore(detail As ResourceInfo, allVersions As Boolean, requestToken As RequestToken) As Exception

         Dim verification = VerifyArguments(NameOf(Delete), CParam(NameOf(detail), detail))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         ' The provider is passed without checking its failure here, because the private overload
         ' checks it first.
         Return DeleteCore(_owner.GetResourceProvider(detail, Nothing, Nothing), allVersions, requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function DeleteCore(objectTypeId As ObjectTypeId, objectId As String,
                                               allVersions As Boolean, requestToken As RequestToken) As Exception

         Dim verification = VerifyArguments(NameOf(Delete), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         ' Resource ids are resolved to a provider and deleted as documents. Every other object
         ' type is deleted directly through the server connection with the same allVersions flag.
         If TypeOf objectTypeId Is ObjectTypeId.Resource Then
            Dim resourceProvider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
            Return DeleteCore(resourceProvider, allVersions, requestToken)
         Else
            If _owner._serverConnection Is Nothing AndAlso _owner.OpenConnectionCore() Is Nothing Then
               Return _notConnectedException
            End If
            Dim content As ContentStream = GenContractRequest(Nothing, Function() _owner._serverConnection.File.Delete(objectTypeId, objectId, allVersions), requestToken)

            ' A Nothing stream carries no failure, so it counts as success just like a stream
            ' whose Failure is Nothing.
            Return If(content IsNot Nothing, content.Failure, Nothing)
         End If
      End Function

      ''' <summary>
      ''' Common delete path for the provider-based overloads. A provider that could not be obtained
      ''' returns its failure without issuing a request.
      ''' </summary>
      Private Overloads Function DeleteCore(provider As Response(Of ResourceProvider), allVersions As Boolean, requestToken As RequestToken) As Exception

         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         ' DeleteDocument receives allVersions unchanged, so whether earlier versions go too is
         ' decided by the caller's flag.
         Dim content As ContentStream = GenContractRequest(provider, Function() provider.Value.DeleteDocument(allVersions), requestToken)

         Return If(content IsNot Nothing, content.Failure, Nothing)
      End Function

      Protected NotOverridable Overrides Function GetAllVersionsCore(detail As ResourceInfo, requestToken As RequestToken) As ContentStream

         Dim verification = VerifyArguments(NameOf(GetAllVersions), CParam(NameOf(detail), detail))

         If verification.HasFailure Then
            Return verification.Failure
         End If

         ' Reading versions needs no database callbacks, so the provider is built with both set to
         ' Nothing.
         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, Nothing, Nothing)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         Return GenContractRequest(provider, Function() provider.Value.GetAllVersions(), requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function GetAllVersionsCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream

         Dim verification = VerifyArguments(NameOf(GetAllVersions), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         If TypeOf objectTypeId Is ObjectTypeId.Resource Then
            Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
            If provider.Failure IsNot Nothing Then
               Return provider.Failure
            End If
            Return GenContractRequest(provider, Function() provider.Value.GetAllVersions(), requestToken)
         Else
            If _owner._serverConnection Is Nothing AndAlso _owner.OpenConnectionCore() Is Nothing Then
               Return _notConnectedException
            End If

            ' objectTypeId and objectId are passed through unchanged, and the server connection
            ' resolves them without a provider.
            Return GenContractRequest(Nothing, Function() _owner._serverConnection.File.GetAllVersions(objectTypeId, objectId), requestToken)
         End If
      End Function

      ''' <summary>
      ''' Reads the resource's content into a stream made by streamFactory. The database reader and
      ''' writer are given to the provider that serves the read.
      ''' </summary>
      Protected NotOverridable Overrides Function GetContentStreamCore(Of TStream As Stream)(detail As ResourceInfo, streamFactory As Func(Of TStream),
                                                                            dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream

         ' When TStream is MemoryStream, a default Parameter takes the factory's place. The
         ' factory is therefore verified only for other stream types.
         Dim verification = VerifyArguments(NameOf(GetContentStream), CParam(NameOf(detail), detail), If(GetType(TStream) Is GetType(MemoryStream), New Parameter, CParam(NameOf(streamFactory), streamFactory)))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, dbObjectReader, dbObjectWriter)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If
         ' The factory goes to the provider as given, and the provider's stream becomes the
         ' result.
         Return GenContractRequest(provider, Function() provider.Value.GetContentStream(streamFactory), requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function GetContentStreamCore(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamFactory As Func(Of TStream), dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
         Dim verification = VerifyArguments(NameOf(GetContentStream), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId), If(GetType(TStream) Is GetType(MemoryStream), New Parameter, CParam(NameOf(streamFactory), streamFactory)))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         If TypeOf objectTypeId Is ObjectTypeId.Resource Then
            ' Only this Resource branch hands the database reader and writer to a provider. The
            ' server-connection branch below does not use them.
            Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, dbObjectReader, dbObjectWriter)
            If provider.Failure IsNot Nothing Then
               Return provider.Failure
            End If
            Return GenContractRequest(provider, Function() provider.Value.GetContentStream(streamFactory), requestToken)
         Else
            If _owner._serverConnection Is Nothing AndAlso _owner.OpenConnectionCore() Is Nothing Then
               Return _notConnectedException
            End If

            ' streamFactory is passed through unchanged, so the same MemoryStream exception from
            ' verification applies on this path.
            Return GenContractRequest(Nothing, Function() _owner._serverConnection.File.GetContentStream(objectTypeId, objectId, streamFactory), requestToken)
         End If
      End Function

      Protected NotOverridable Overrides Function GetObjectCore(detail As ResourceInfo, requestToken As RequestToken) As ContentStream

         Dim verification = VerifyArguments(NameOf(GetObject), CParam(NameOf(detail), detail))

         If verification.HasFailure Then
            Return verification.Failure
         End If

         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, Nothing, Nothing)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         ' GetObject on the provider takes no arguments, so all identification comes from detail
         ' when the provider is built.
         Return GenContractRequest(provider, Function() provider.Value.GetObject(), requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function GetObjectCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream

         Dim verification = VerifyArguments(NameOf(GetObject), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         If TypeOf objectTypeId Is ObjectTypeId.Resource Then
            Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
            If provider.Failure IsNot Nothing Then
               Return provider.Failure
            End If
            Return GenContractRequest(provider, Function() provider.Value.GetObject(), requestToken)
         Else
            If _owner._serverConnection Is Nothing AndAlso _owner.OpenConnectionCore() Is Nothing Then
               Return _notConnectedException
            End If

            Return GenContractRequest(Nothing, Function() _owner._serverConnection.File.GetObject(objectTypeId, objectId), requestToken)
         End If
      End Function

      Protected NotOverridable Overrides Function GetRenditionCore(Of TStream As Stream)(detail As ResourceInfo, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As ContentStream

         ' streamId is verified like detail, and the factory check follows the same MemoryStream
         ' exception as GetContentStreamCore.
         Dim verification = VerifyArguments(NameOf(GetRendition), CParam(NameOf(detail), detail), CParam(NameOf(streamId), streamId), If(GetType(TStream) Is GetType(MemoryStream), New Parameter, CParam(NameOf(streamFactory), streamFactory)))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, Nothing, Nothing)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         ' streamId selects the rendition read by the provider, and streamFactory supplies the
         ' target stream.
         Return GenContractRequest(provider, Function() provider.Value.GetRendition(streamId, streamFactory), requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function GetRenditionCore(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As ContentStream
         Dim verification = VerifyArguments(NameOf(GetRendition), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId), CParam(NameOf(streamId), streamId), If(GetType(TStream) Is GetType(MemoryStream), New Parameter, CParam(NameOf(streamFactory), streamFactory)))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         If TypeOf objectTypeId Is ObjectTypeId.Resource Then
            Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
            If provider.Failure IsNot Nothing Then
               Return provider.Failure
            End If
            Return GenContractRequest(provider, Function() provider.Value.GetRendition(streamId, streamFactory), requestToken)
         Else
            If _owner._serverConnection Is Nothing AndAlso _owner.OpenConnectionCore() Is Nothing Then
               Return _notConnectedException
            End If

            Return GenContractRequest(Nothing, Function() _owner._serverConnection.File.GetRendition(objectTypeId, objectId, streamId, streamFactory), requestToken)
         End If
      End Function

      ''' <summary>
      ''' maxItems and skipCount are nullable and are neither verified nor changed here. They reach
      ''' the provider exactly as given.
      ''' </summary>
      Protected NotOverridable Overrides Function GetRenditionsCore(detail As ResourceInfo, renditionFilter As String, maxItems As Long?, skipCount As Long?, requestToken As RequestToken) As ContentStream
         Dim verification = VerifyArguments(NameOf(GetRenditions), CParam(NameOf(detail), detail), CParam(NameOf(renditionFilter), renditionFilter))
         If verification.HasFailure Then
            Return verification.Failure
         End If

         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, Nothing, Nothing)
         If provider.Failure IsNot Nothing Then
            Return provider.Failure
         End If

         Return GenContractRequest(provider, Function() provider.Value.GetRenditions(renditionFilter, maxItems, skipCount), requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function GetRenditionsCore(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, maxItems As Long?, skipCount As Long?, requestToken As RequestToken) As ContentStream
         ' renditionFilter is verified together with the id pair, while maxItems and skipCount are
         ' not checked.
         Dim verification = VerifyArguments(NameOf(GetRenditions), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId), CParam(NameOf(renditionFilter), renditionFilter))

         If verification.HasFailure Then
            Return verification.Failure
         End If

         If TypeOf objectTypeId Is ObjectTypeId.Resource Then
            Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)
            If provider.Failure IsNot Nothing Then
               Return provider.Failure
            End If
            Return GenContractRequest(provider, Function() provider.Value.GetRenditions(renditionFilter, maxItems, skipCount), requestToken)
         Else
            If _owner._serverConnection Is Nothing AndAlso _owner.OpenConnectionCore() Is Nothing Then
               Return _notConnectedException
            End If

            ' The same nullable maxItems and skipCount go unchanged to the server connection's
            ' GetRenditions.
            Return GenContractRequest(Nothing, Function() _owner._serverConnection.File.GetRenditions(objectTypeId, objectId, renditionFilter, maxItems, skipCount), requestToken)
         End If
      End Function

      ''' <summary>
      ''' A verification failure is turned into False rather than reported. The result cannot
      ''' distinguish invalid arguments from a document that is not a private working copy.
      ''' </summary>
      Protected NotOverridable Overrides Function IsPrivateWorkingCopyCore(detail As ResourceInfo, requestToken As RequestToken) As Boolean

         ' verify, whether the parameters are valid
         Dim verification = VerifyArguments(NameOf(IsPrivateWorkingCopy), CParam(NameOf(detail), detail))
         If verification.HasFailure Then
            Return False
         End If

         '+++ Using provider's method
         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(detail, Nothing, Nothing)

         ' The provider's own failure is not checked here. The private overload does that and
         ' answers False in that case too.
         Return IsPrivateWorkingCopyCore(provider, requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function IsPrivateWorkingCopyCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean

         ' verify, whether the parameters are valid
         Dim verification = VerifyArguments(NameOf(IsPrivateWorkingCopy), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId))
         If verification.HasFailure Then
            Return False
         End If

         '+++ Using provider's method
         Dim provider As Response(Of ResourceProvider) = _owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing)

         ' Delegates like the detail overload, so a failed provider lookup for this id pair also
         ' ends in False.
         Return IsPrivateWorkingCopyCore(provider, requestToken)
      End Function

      ''' <summary>
      ''' Same flow as IsPrivateWorkingCopyCore, but it goes through the provider's
      ''' RefreshIsPrivateWorkingCopy. Errors again become False.
      ''' </summary>
      Protected NotOverridable Overrides Function RefreshIsPrivateWorkingCopyCore(detail As ResourceInfo, requestToken As RequestToken) As Boolean
         ' verify, whether the parameters are valid
         Dim verification = VerifyArguments(NameOf(RefreshIsPrivateWorkingCopy), CParam(NameOf(detail), detail))
         If verification.HasFailure Then
            Return False
         End If
         Return RefreshIsPrivateWorkingCopyCore(_owner.GetResourceProvider(detail, Nothing, Nothing), requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function RefreshIsPrivateWorkingCopyCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean
         Dim verification = VerifyArguments(NameOf(RefreshIsPrivateWorkingCopy), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId))
         If verification.HasFailure Then
            Return False
         End If
         ' The provider response is passed unchecked, because the private overload handles its
         ' failure.
         Return RefreshIsPrivateWorkingCopyCore(_owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing), requestToken)
      End Function

      ''' <summary>
      ''' Renames the resource. False covers invalid arguments, a missing provider, a refused rename
      ''' and a failed request alike.
      ''' </summary>
      Protected NotOverridable Overrides Function RenameResourceCore(detail As ResourceInfo, name As String, requestToken As RequestToken) As Boolean
         Dim verification = VerifyArguments(NameOf(RenameResource), CParam(NameOf(detail), detail), CParam(NameOf(name), name))
         If verification.HasFailure Then
            Return False
         End If
         Return RenameResourceCore(_owner.GetResourceProvider(detail, Nothing, Nothing), name, requestToken)
      End Function

      Protected NotOverridable Overloads Overrides Function RenameResourceCore(objectTypeId As ObjectTypeId, objectId As String, name As String, requestToken As RequestToken) As Boolean
         Dim verification = VerifyArguments(NameOf(RenameResource), CParam(NameOf(objectTypeId), objectTypeId), CParam(NameOf(objectId), objectId), CParam(NameOf(name), name))
         If verification.HasFailure Then
            Return False
         End If
         ' The new name is verified before the provider is built, so an invalid name never causes
         ' a provider lookup.
         Return RenameResourceCore(_owner.GetResourceProvider(objectTypeId, objectId, Nothing, Nothing), name, requestToken)
      End Function

      ''' <summary>
      ''' Shared by both public rename overloads. A provider failure gives False without any
      ''' request.
      ''' </summary>
      Private Overloads Function RenameResourceCore(provider As Response(Of ResourceProvider), name As String, requestToken As RequestToken) As Boolean

         If provider.Failure IsNot Nothing Then
            Return False
         End If

         ' The provider's Boolean is mapped into a stream as in CheckOutCore. True yields an empty
         ' ContentStream, and False yields Nothing, which reads as False below.
         Dim content As ContentStream = GenContractRequest(provider, Function() If(provider.Value.RenameResource(name), New ContentStream(), Nothing), requestToken)
         If content Is Nothing Then
            Return False
         End If
         ' A returned stream counts as a successful rename only when it carries no failure.
         Return content.Failure Is Nothing
      End Function

   End Class

End Class
End Namespace

#End If
