' Routes each document operation of a resource provider to the file service of a server
' connection, always passing the provider's current resource detail. Beyond forwarding calls, it
' keeps the cached private-working-copy state in step with the server. Calls that can end a
' check-out re-query the server afterwards and reset the state to notCheckedOut. A successful
' check-out marks it checkedOutByServer, and a rename swaps the stored detail so later calls
' address the renamed object.
#Region "Imports"

Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reactive
Imports Lib02.Common.My.Resources
Imports Lib02.Common.[Enum]
Imports Lib02.Common.Generic
Imports Int02.Common.Exceptions
Imports Int02.Common.IO
Imports Lib02.Communication
Imports Lib02.Communication.IO
Imports StringHlp

#End Region

Namespace Communication.IO
Partial Public Class ResourceProvider

  Implements IResourceProvider

#Region "Nested Types"

  ''' <summary>
  ''' Server-backed variant of ResourceProviderImpl; _detail, the cached check-out state and the
  ''' other members it uses come from the base class.
  ''' </summary>
  Private Class ServerFileResourceProvider
    Inherits ResourceProvider.ResourceProviderImpl

#Region "Fields"

    ''' <summary>
    ''' Every operation in this class goes through this connection's File service; it is set once in
    ''' the constructor.
    ''' </summary>
    Private ReadOnly _serverConnection As ServerConnection

#End Region

#Region "Constructors"

    Public Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String, serverConnection As ServerConnection)

      MyBase.New(detail, storageItem, userId)

      _serverConnection = serverConnection

    End Sub

#End Region

#Region "Methods"

    Public Overrides Function CancelCheckOut() As ContentStream

      Try
        Return _serverConnection.File.CancelCheckOut(_detail)

      Finally
        ' Sitting in Finally, the re-query runs even when the server call throws, so a cancel that
        ' failed midway still leaves a correct cached state. The state is only ever cleared here,
        ' never set.
        If Not _serverConnection.File.IsPrivateWorkingCopy(_detail) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Try

    End Function

    Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream

      Try
        Return _serverConnection.File.CheckIn(_detail, major, checkinComment)

      Finally
        If Not _serverConnection.File.IsPrivateWorkingCopy(_detail) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Try

    End Function

    Protected Friend Overrides Function CommitMovement(Optional checkinComment As String = Nothing) As ContentStream

      Try
        Return _serverConnection.File.FinalizeMovement(_detail, checkinComment)

      Finally
        If Not _serverConnection.File.IsPrivateWorkingCopy(_detail) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Try

    End Function

    Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)

      ' The server's response decides the outcome; the cached state changes only on an explicit
      ' success.
      Dim co As Response(Of Boolean) = _serverConnection.File.CheckOut(_detail)
      If co Is Nothing Then
        ' A missing response becomes a Boolean False converted to Response(Of Boolean), so callers
        ' never receive Nothing.
        Return CType(False, Response(Of Boolean))
      ElseIf co.Failure IsNot Nothing Then
        ' A failed response is handed back untouched and the cached state stays as it was.
        Return co
      End If

      ' A response without a failure whose Success is False also leaves the state unchanged.
      If (co.Success) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.checkedOutByServer
      Return co
    End Function

    Protected Friend Overrides Function RollbackMovement() As ContentStream

      Try
        Return _serverConnection.File.FinalizeMovement(_detail, False)

      Finally
        If Not _serverConnection.File.IsPrivateWorkingCopy(_detail) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Try

    End Function

    Protected Friend Overrides Function CreateDocumentCore(Optional content As Stream = Nothing) As ContentStream
      Return _serverConnection.File.Create(_detail, content)
    End Function

    Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception

      Try
        Return _serverConnection.File.Delete(_detail, allVersions)

      Finally
        If Not _serverConnection.File.IsPrivateWorkingCopy(_detail) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Try

    End Function

    Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception

      Try
        ' If(a, b) returns the base result when it is not Nothing. Only when the base returns
        ' Nothing is the given detail deleted on the server, and only its current version
        ' (allVersions False). The Finally block below re-queries _detail, not the passed detail.
        Return If(MyBase.DeleteDocument(detail), _serverConnection.File.Delete(detail, False))

      Finally
        If Not _serverConnection.File.IsPrivateWorkingCopy(_detail) Then IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End Try

    End Function

    Public Overrides Function GetAllVersions() As ContentStream
      Return _serverConnection.File.GetAllVersions(_detail)
    End Function

    Public Overrides Function GetContentStream(Of TStream As Stream)(streamFactory As Func(Of TStream)) As ContentStream
      Return _serverConnection.File.GetContentStream(Of TStream)(_detail, streamFactory)
    End Function

    Public Overrides Function GetObject() As ContentStream
      Return _serverConnection.File.GetObject(_detail)
    End Function

    Public Overrides Function GetRendition(Of TStream As Stream)(streamId As String, streamFactory As Func(Of TStream)) As ContentStream
      Return _serverConnection.File.GetRendition(Of TStream)(_detail, streamId, streamFactory)
    End Function

    Public Overrides Function GetRenditions(renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As ContentStream
      Return _serverConnection.File.GetRenditions(_detail, renditionFilter, maxItems, skipCount)
    End Function

    Public Overrides Function SetContentStream(content As Stream) As ContentStream
      Return _serverConnection.File.SetContentStream(_detail, content)
    End Function

    Protected Friend Overrides Function GetContentStreamLength() As Long

      ' The length is read from a full object fetch. For example, a fetch with a Failure yields
      ' -1, while a clean fetch reporting 2048 yields 2048.
      Dim cs = GetObject()

      If cs Is Nothing OrElse cs.Failure IsNot Nothing Then
        Return -1
      Else
        Return cs.StreamLength
      End If

    End Function

#End Region

#Region "Properties"

    ''' <summary>
    ''' The cached base value wins unless it is notCheckedOut; only then is the server asked. For
    ''' example, a cached checkedOutByServer is returned with no server call. A cached notCheckedOut
    ''' becomes checkedOutByServer if the server reports a working copy.
    ''' </summary>
    Default Public Overrides Property IsPrivateWorkingCopy(detail As ResourceInfo) As enumPrivateWorkingCopy
      Get

        Dim isPwc = MyBase.IsPrivateWorkingCopy(detail)

        If isPwc = enumPrivateWorkingCopy.notCheckedOut Then
          isPwc = If(_serverConnection.File.IsPrivateWorkingCopy(detail), enumPrivateWorkingCopy.checkedOutByServer, enumPrivateWorkingCopy.notCheckedOut)
        End If

        Return isPwc
      End Get
      Set(value As enumPrivateWorkingCopy)
        MyBase.IsPrivateWorkingCopy(detail) = value
      End Set
    End Property

#End Region

#Region "IRessourceProvider Implementation"

    Public Overrides Function RefreshIsPrivateWorkingCopy() As enumPrivateWorkingCopy
      ' Unlike the indexer, this always asks the server to re-evaluate, and it overwrites the
      ' cached state with the answer.
      Dim pwc = If(_serverConnection.File.RefreshIsPrivateWorkingCopy(_detail), enumPrivateWorkingCopy.checkedOutByServer, enumPrivateWorkingCopy.notCheckedOut)
      IsPrivateWorkingCopy = pwc

      Return pwc
    End Function

    Public Overrides Function RenameResource(name As String) As Boolean
      ' When the server rejects the rename, _detail is left as it was, so the provider still
      ' targets the old name.
      If Not _serverConnection.File.RenameResource(_detail, name) Then Return False
      ' From now on the provider's document is the renamed one, as with the "file" storage.
      _detail = _detail.Copy(New Dictionary(Of String, Object) From {{"ObjectId", name}, {"OriginalObjectId", name}, {"Name", name}})
      Return True
    End Function

#End Region

  End Class

#End Region

End Class
End Namespace
