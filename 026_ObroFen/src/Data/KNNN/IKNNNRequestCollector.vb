Imports System.IO

Namespace Data.KNNN
  ''' <summary>
  ''' Collects requests per table and refId. A collector can be sealed, and can be streamed to and
  ''' from bytes with a content-type selector.
  ''' </summary>
  Public Interface IKNNNRequestCollector
    Function AddRequest(tableId As Integer, refId As String) As Integer
    Function AddTable(context As String, tableSelector As String, preCondition As String, isDetailTable As Boolean, ParamArray fields As FieldDefinition()) As Integer
    Sub Clear()
    Function GetItemArrays(requestId As Integer) As IEnumerable(Of Object())
    Function GetRefId(requestId As Integer) As String
    Function GetRequestId(tableId As Integer, refId As String) As Integer
    Function GetUnionExpressions() As IEnumerable(Of String)
    ReadOnly Property Identifier As Integer
    ReadOnly Property IsSealed As Boolean
    Sub Seal()
    Event Sealed As EventHandler
    ''' <summary>
    ''' preserveFirm defaults to False on both StreamIn overloads.
    ''' </summary>
    Sub StreamIn(data() As Byte, Optional preserveFirm As Boolean = False)
    Sub StreamIn(ms As MemoryStream, Optional preserveFirm As Boolean = False)
    ''' <summary>
    ''' contentType is a flag set. It may combine data, metadata and the platform bits.
    ''' </summary>
    Function StreamOut(contentType As Common.Enums.enumContentType) As Byte()
    Sub StreamOut(ms As MemoryStream, contentType As Common.Enums.enumContentType)
    Sub Write(reader As IDataReader)
    ''' <summary>
    ''' The values read for a request (Nothing where none were read).
    ''' </summary>
    Default ReadOnly Property ItemArray(requestId As Integer) As Object()
    ''' <summary>
    ''' The values read for the request of refId in the table tableId.
    ''' </summary>
    Default ReadOnly Property ItemArray(tableId As Integer, refId As String) As Object()
  End Interface
End Namespace
