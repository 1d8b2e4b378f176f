' Collects requests under the Integer ids that AddRequest and AddRequestIndirect return, which
' later map back to a refId and target context; it can be sealed and streamed to or from a byte
' array or MemoryStream, with StreamOut taking an enumContentType.
Imports System.IO
Imports ObroFen.Common

Namespace Data.Specialized.Interfaces
  Public Interface IRequestCollector

    Function AddRequest(targetContext As String, refId As String) As Integer
    Function AddRequestIndirect(priorTargetContext As String, priorQMode As String, priorRefId As String, valueIndFIGalbetoColFunc As String, refId As String) As Integer
    Function GetRefId(requestId As Integer) As String
    Function GetTargetContext(requestId As Integer) As String
    Function RefIdExists(requestId As Integer) As Boolean

    Sub Seal()
    Event Sealead As EventHandler
    Sub StreamIn(data() As Byte)
    Sub StreamIn(ms As MemoryStream)
    Function StreamOut(contentType As enumContentType) As Byte()
    Sub StreamOut(ms As MemoryStream, contentType As enumContentType)

  End Interface

End Namespace
