' Describes a document backed by an external resource service, with bookmarks, passages, its
' provider and resource details as properties. Most content operations come twice: as a blocking
' call and as a Begin/End pair. Callers start an operation with BeginX, optionally passing an
' AsyncCallback and a state object, then hand the returned IAsyncResult to the matching EndX. EndX
' yields the same result type as the blocking X.
Imports Lib02.Common.Generic
Imports Lib02.Communication.IO

''' <summary>
''' Dokument welches einen eigenen ExternalResourceService haben kann
''' </summary>
Public Interface IExternalResourceServiceDocument
	''' <summary>
	''' Bookmarks as an XML document. The same Bookmarks and Passages pair also appears on
	''' IFileDocument and IFileViewer.
	''' </summary>
	Property Bookmarks As System.Xml.XmlDocument
	''' <summary>
	''' Passages travel as a DataTable, whose columns this contract does not fix.
	''' </summary>
	Property Passages As DataTable

	''' <summary>
	''' Provider already resolved for this document. GetResourceProvider below instead returns one
	''' wrapped in a Response and takes optional byte-array reader and writer delegates.
	''' </summary>
	ReadOnly Property ResourceProvider As Lib02.Communication.IO.ResourceProvider

	''' <summary>
	''' Resource information as a plain value, while GetResourceInfo returns the same type wrapped
	''' in a Response.
	''' </summary>
	ReadOnly Property Details As ResourceInfo
	''' <summary>
	''' Read-only here, whereas IFileDocument exposes IsTemporaryFile as a settable property.
	''' </summary>
	ReadOnly Property IsTemporaryFile As Boolean

#Region "Methods"

    ''' <summary>
    ''' Every Begin method ends with optional callback and asyncState parameters, both Nothing by
    ''' default. A caller may therefore start the call without a callback and collect the result
    ''' only by passing the returned IAsyncResult to the matching End method.
    ''' </summary>
    Function BeginCancelCheckOut(Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' The comment defaults to Nothing here, whereas the blocking CheckIn requires a checkInComment
    ''' argument.
    ''' </summary>
    Function BeginCheckIn(Optional ByVal checkInComment As String = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginCheckOut(Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' Create may start with no content stream at all. The optional dbObjectReader (returns a byte
    ''' array) and dbObjectWriter (receives a byte array) recur on every create, get-content and
    ''' set-content call.
    ''' </summary>
    Function BeginCreate(Optional ByVal content As System.IO.Stream = Nothing, Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' allVersions defaults to True, so omitting it requests deletion across all versions; pass
    ''' False otherwise.
    ''' </summary>
    Function BeginDelete(Optional ByVal allVersions As Boolean = True, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginGetAllVersions(Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' Three overloads choose where content goes: a target path, a factory creating a caller-chosen
    ''' Stream subtype, or neither. All three finish through the single EndGetContentStream.
    ''' </summary>
    Function BeginGetContentStream(ByVal targetPath As String, Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginGetContentStream(Of TStream As System.IO.Stream)(ByVal streamFactory As System.Func(Of TStream), Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginGetContentStream(Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginGetObject(Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' streamId selects the rendition. As with content streams, the path, factory and plain
    ''' overloads all complete through one EndGetRendition.
    ''' </summary>
    Function BeginGetRendition(ByVal streamId As String, ByVal targetPath As String, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginGetRendition(Of TStream As System.IO.Stream)(ByVal streamId As String, ByVal streamFactory As System.Func(Of TStream), Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginGetRendition(ByVal streamId As String, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' maxItems and skipCount are nullable Long values defaulting to Nothing, so callers may omit
    ''' either one when listing renditions that match the filter.
    ''' </summary>
    Function BeginGetRenditions(ByVal renditionFilter As String, Optional ByVal maxItems As System.Nullable(Of Long) = Nothing, Optional ByVal skipCount As System.Nullable(Of Long) = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginIsPrivateWorkingCopy(Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    Function BeginSetContentStream(ByVal content As System.IO.Stream, Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, Optional ByVal callback As System.AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As System.IAsyncResult
    ''' <summary>
    ''' Blocking counterparts start here. Most return a ContentStream, while CheckOut yields a
    ''' Response(Of Boolean), Delete returns an Exception value and IsPrivateWorkingCopy a plain
    ''' Boolean.
    ''' </summary>
    Function CancelCheckOut() As Lib02.Communication.IO.ContentStream
    Function CheckIn(ByVal checkInComment As String) As Lib02.Communication.IO.ContentStream
    Function CheckOut() As Lib02.Common.Generic.Response(Of Boolean)
    Function Create(Optional ByVal content As System.IO.Stream = Nothing, Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream
    Function Delete(Optional ByVal allVersions As Boolean = True) As System.Exception
    Function EndCancelCheckOut(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function EndCheckIn(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function EndCheckOut(ByVal ar As System.IAsyncResult) As Lib02.Common.Generic.Response(Of Boolean)
    Function EndCreate(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function EndDelete(ByVal ar As System.IAsyncResult) As System.Exception
    Function EndGetAllVersions(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    ''' <summary>
    ''' One End method serves all three BeginGetContentStream overloads, so callers pass whichever
    ''' IAsyncResult they got from any of them.
    ''' </summary>
    Function EndGetContentStream(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function EndGetObject(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function EndGetRendition(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function EndGetRenditions(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    ''' <summary>
    ''' Unlike the other End methods, this returns a bare Boolean with no ContentStream or Response
    ''' wrapper.
    ''' </summary>
    Function EndIsPrivateWorkingCopy(ByVal ar As System.IAsyncResult) As Boolean
    Function EndSetContentStream(ByVal ar As System.IAsyncResult) As Lib02.Communication.IO.ContentStream
    Function GetAllVersions() As Lib02.Communication.IO.ContentStream
    Function GetContentStream(ByVal targetPath As String, Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream
    ''' <summary>
    ''' TStream is constrained to System.IO.Stream, so the factory may return any stream subtype,
    ''' for example a MemoryStream, to receive the content.
    ''' </summary>
    Function GetContentStream(Of TStream As System.IO.Stream)(ByVal streamFactory As System.Func(Of TStream), Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream
    Function GetContentStream(Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream
    Function GetObject() As Lib02.Communication.IO.ContentStream
    Function GetRendition(ByVal streamId As String, ByVal targetPath As String) As Lib02.Communication.IO.ContentStream
    Function GetRendition(Of TStream As System.IO.Stream)(ByVal streamId As String, ByVal streamFactory As System.Func(Of TStream)) As Lib02.Communication.IO.ContentStream
    Function GetRendition(ByVal streamId As String) As Lib02.Communication.IO.ContentStream
    Function GetRenditions(ByVal renditionFilter As String, Optional ByVal maxItems As System.Nullable(Of Long) = Nothing, Optional ByVal skipCount As System.Nullable(Of Long) = Nothing) As Lib02.Communication.IO.ContentStream
    ''' <summary>
    ''' Resource info and provider lookups have only synchronous forms, and both wrap their result
    ''' in a Lib02 Response.
    ''' </summary>
    Function GetResourceInfo() As Lib02.Common.Generic.Response(Of Lib02.Communication.IO.ResourceInfo)
    Function GetResourceProvider(Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Common.Generic.Response(Of Lib02.Communication.IO.ResourceProvider)
    Function IsPrivateWorkingCopy() As Boolean
    Function SetContentStream(ByVal content As System.IO.Stream, Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream

#End Region
End Interface
